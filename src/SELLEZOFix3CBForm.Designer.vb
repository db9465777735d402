<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SELLEZOFix3CBForm
    Inherits System.Windows.Forms.Form

End Class
