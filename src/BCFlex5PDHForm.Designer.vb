<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BCFlex5PDHForm
    Inherits System.Windows.Forms.Form

End Class
