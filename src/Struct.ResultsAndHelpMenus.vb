''' <summary>
''' The Results menu, Print and Help > Contents: the views of the last run of the open project,
''' whose files lie in Dialog17's directory under the project name.
''' </summary>
Partial Public Class Struct

    Private Sub OutputTextFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutputTextFileToolStripMenuItem.Click
        Dim filename As String = Dialog17.DirectoryTextBox.Text & "\" & projectName & "Out.dat"

        ' One view at a time, as the other views are shown.
        If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot OutputText Then ActiveMdiChild.Hide()
        OutputText.MdiParent = Me
        OutputText.Show()
        OutputText.Text = filename
        OutputText.TextBox1.Text = filename
        ' The viewer's own Import Data button reads the file into its list.
        OutputText.ToolStripButton131.PerformClick()
    End Sub

    Private Sub PushoverOutputDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PushoverOutputDataToolStripMenuItem.Click
        If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot Form2 Then ActiveMdiChild.Hide()
        Form2.MdiParent = Me
        ' The steel forms mark their run in OutputText, as its Next button reads it.
        If OutputText.TextBox3.Text = "steel" Then
            Form2.Label6.Text = "First member ultimate capacity occurred at : "
        Else
            Form2.Label6.Text = "First ultimate moment occurred at : "
        End If
        Form2.Show()
        Form2.Text = Dialog17.DirectoryTextBox.Text & "\" & projectName & "Out - Pushover"
    End Sub

    Private Sub JointToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JointToolStripMenuItem1.Click
        Dialog28.ShowDialog()
    End Sub

    Private Sub ElementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ElementToolStripMenuItem.Click
        Dialog29.ShowDialog()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        PrintForm.Show()
    End Sub

    Private Sub ContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click
        If GettingStartHelpForm.ShowInTaskbar = True Then
            GettingStartHelpForm.Close()
        End If

        GettingStartHelpForm.Show()
        GettingStartHelpForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\GettingStart.htm")
    End Sub

End Class
