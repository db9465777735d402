<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BCFlex4CBForm
    Inherits System.Windows.Forms.Form

End Class
