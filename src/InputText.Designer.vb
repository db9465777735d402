<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InputText
    Inherits System.Windows.Forms.Form

End Class
