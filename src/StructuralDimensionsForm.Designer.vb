<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StructuralDimensionsForm
    Inherits System.Windows.Forms.Form

End Class
