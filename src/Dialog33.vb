''' <summary>
''' Dialog whose OK and Cancel buttons set the matching DialogResult and close the form, so
''' ShowDialog's caller learns which button was pressed.
''' </summary>
Public Class Dialog33

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' Close also shuts the form when it is shown modelessly, where setting DialogResult alone
        ' would not.
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
