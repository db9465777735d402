<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BCFlex4PHForm
    Inherits System.Windows.Forms.Form

End Class
