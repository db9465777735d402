<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BCFlex4PForm
    Inherits System.Windows.Forms.Form

End Class
