<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalculateMemberBilinearParametersbyProgramRectForm
    Inherits System.Windows.Forms.Form

End Class
