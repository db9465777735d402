<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CapBeamPropertiesForm
    Inherits System.Windows.Forms.Form

End Class
