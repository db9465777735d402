''' <summary>
''' The section results of Dialog31 and Dialog36: yield and ultimate curvature and moment, with the
''' events that end each. OK hands them on to the model form; Cancel leaves it as it is.
''' </summary>
Public Class Dialog38

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
