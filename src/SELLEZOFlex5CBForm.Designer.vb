<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SELLEZOFlex5CBForm
    Inherits System.Windows.Forms.Form

End Class
