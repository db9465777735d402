<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SELLEZOFix5CBForm
    Inherits System.Windows.Forms.Form

End Class
