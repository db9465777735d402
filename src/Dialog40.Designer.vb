<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog40
    Inherits System.Windows.Forms.Form

End Class
