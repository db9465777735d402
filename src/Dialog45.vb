''' <summary>
''' The results of a moment-curvature analysis (RectMCForm, CirMCForm): yield and ultimate curvature
''' and moment, with the events that end each.
''' </summary>
Public Class Dialog45

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
