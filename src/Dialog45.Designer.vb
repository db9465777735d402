<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog45
    Inherits System.Windows.Forms.Form

End Class
