<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalculateMemberBilinearParametersbyProgramCircForm
    Inherits System.Windows.Forms.Form

End Class
