<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BCFlex5CBForm
    Inherits System.Windows.Forms.Form

End Class
