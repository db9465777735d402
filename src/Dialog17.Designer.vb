<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog17
    Inherits System.Windows.Forms.Form

End Class
