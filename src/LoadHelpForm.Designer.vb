<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoadHelpForm
    Inherits System.Windows.Forms.Form

End Class
