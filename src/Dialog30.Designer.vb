<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog30
    Inherits System.Windows.Forms.Form

End Class
