<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SELLEZOFlex4CBForm
    Inherits System.Windows.Forms.Form

End Class
