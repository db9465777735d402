<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog32
    Inherits System.Windows.Forms.Form

End Class
