' Handles the toolbar of a text-output viewer. One button reads the file whose path is in TextBox1
' into ListBox1, one line per item, and another empties the list. A third button opens Form2 as a
' child window of Struct, titled from Dialog17. A fourth opens the help page for this view.
Imports System.IO
Public Class OutputText

    Private Sub ToolStripButton131_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton131.Click
        Dim reader As IO.StreamReader
        Try
            ' Any failure to open or read, including an empty or wrong path, goes to the catch and
            ' shows the same message.
            reader = My.Computer.FileSystem.OpenTextFileReader(TextBox1.Text)
            Using reader
                ' The list is cleared only after the file has opened, so a failed open leaves the
                ' previous contents in place.
                ListBox1.Items.Clear()
                Do Until reader.EndOfStream
                    ListBox1.Items.Add(reader.ReadLine())
                Loop
            End Using
        Catch ex As Exception
            MessageBox.Show("          File not found!          ")
        End Try

    End Sub

    Private Sub ToolStripButton132_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton132.Click
        ListBox1.Items.Clear()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Only the exact text "4" blocks the button.
        If TextBox2.Text = "4" Then
            MsgBox("                    No further data !                    ")
        Else

            Dim filename1 As String = Dialog17.DirectoryTextBox.Text
            Dim filename2 As String = Dialog17.Text
            Struct.ActiveMdiChild.Hide()
            Form2.MdiParent = Struct
            ' Only the exact value "steel" selects the member-capacity wording.
            If TextBox3.Text = "steel" Then

                Form2.Label6.Text = "First member ultimate capacity occurred at : "

            Else
                Form2.Label6.Text = "First ultimate moment occurred at : "

            End If
            Form2.Show()
            ' For example, "Work" and "Frame1" give the title "Work\Frame1Out - Pushover".
            Form2.Text = filename1 + "\" + filename2 + "Out - Pushover"

        End If
    End Sub

    Private Sub ToolStripButton59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton59.Click
        ' When ShowInTaskbar is True, the help form is closed before Show is called again.
        If OutputTextHelpForm.ShowInTaskbar = True Then
            OutputTextHelpForm.Close()
        End If

        OutputTextHelpForm.Show()
        ' The page path is relative to the folder the application runs from.
        OutputTextHelpForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\OutputTextData.htm")
        OutputTextHelpForm.WebBrowser1.Show()
    End Sub
End Class
