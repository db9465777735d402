<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BCFlex5PForm
    Inherits System.Windows.Forms.Form

End Class
