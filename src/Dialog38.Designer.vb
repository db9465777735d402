<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog38
    Inherits System.Windows.Forms.Form

End Class
