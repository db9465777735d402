<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BCFix4CBForm
    Inherits System.Windows.Forms.Form

End Class
