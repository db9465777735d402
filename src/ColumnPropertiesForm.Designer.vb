<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ColumnPropertiesForm
    Inherits System.Windows.Forms.Form

End Class
