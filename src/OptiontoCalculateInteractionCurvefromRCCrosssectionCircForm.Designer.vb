<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptiontoCalculateInteractionCurvefromRCCrosssectionCircForm
    Inherits System.Windows.Forms.Form

End Class
