<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog16
    Inherits System.Windows.Forms.Form

End Class
