<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SELLEZOFlex5PHForm
    Inherits System.Windows.Forms.Form

End Class
