<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BCFlex3CBForm
    Inherits System.Windows.Forms.Form

End Class
