<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog15
    Inherits System.Windows.Forms.Form

End Class
