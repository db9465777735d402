''' <summary>
''' Modal dialog whose OK handler reports DialogResult.OK to the ShowDialog caller before closing
''' the form.
''' </summary>
Public Class Dialog29

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Sets Cancel as the result of ShowDialog before closing.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
End Class
