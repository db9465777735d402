<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BCFlex5PHForm
    Inherits System.Windows.Forms.Form

End Class
