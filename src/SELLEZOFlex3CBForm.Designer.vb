<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SELLEZOFlex3CBForm
    Inherits System.Windows.Forms.Form

End Class
