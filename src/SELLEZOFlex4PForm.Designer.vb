<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SELLEZOFlex4PForm
    Inherits System.Windows.Forms.Form

End Class
