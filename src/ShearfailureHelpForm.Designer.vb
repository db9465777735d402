<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShearfailureHelpForm
    Inherits System.Windows.Forms.Form

End Class
