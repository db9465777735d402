<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog18
    Inherits System.Windows.Forms.Form

End Class
