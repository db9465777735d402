<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SELLEZOFlex5PForm
    Inherits System.Windows.Forms.Form

End Class
