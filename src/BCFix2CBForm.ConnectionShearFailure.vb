' Passes two of this form's entries and its caption to the default Dialog40 instance, then shows
' that dialog modally.
Partial Public Class BCFix2CBForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        My.Forms.Dialog40.TextBox15.Text = Me.TextBox68.Text
        My.Forms.Dialog40.TextBox16.Text = Me.V1TextBox.Text
        My.Forms.Dialog40.Text = Me.Text
        ' Blocks until the dialog closes.
        My.Forms.Dialog40.ShowDialog()

    End Sub
End Class
