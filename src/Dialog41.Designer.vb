<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog41
    Inherits System.Windows.Forms.Form

End Class
