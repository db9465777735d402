<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BCFlex4PDHForm
    Inherits System.Windows.Forms.Form

End Class
