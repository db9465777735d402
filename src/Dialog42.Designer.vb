<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog42
    Inherits System.Windows.Forms.Form

End Class
