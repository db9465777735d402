<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SELLEZOFlex5PDHForm
    Inherits System.Windows.Forms.Form

End Class
