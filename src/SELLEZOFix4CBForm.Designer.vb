<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SELLEZOFix4CBForm
    Inherits System.Windows.Forms.Form

End Class
