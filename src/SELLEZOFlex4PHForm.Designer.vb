<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SELLEZOFlex4PHForm
    Inherits System.Windows.Forms.Form

End Class
