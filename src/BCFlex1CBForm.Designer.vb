<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BCFlex1CBForm
    Inherits System.Windows.Forms.Form

End Class
