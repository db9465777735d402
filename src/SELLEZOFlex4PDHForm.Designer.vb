<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SELLEZOFlex4PDHForm
    Inherits System.Windows.Forms.Form

End Class
