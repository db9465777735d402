' Handles user interaction on the inelastic data form. One action asks for a column number (1 or
' 2) in Dialog33 and refuses the number already in TextBox68. It then reruns InelasticUpdate2 and
' InelasticUpdate1 and reloads the Inelastic table for the project named by the form caption.
' ComboBox4 decides which of GroupBox2 and GroupBox4 are enabled and which A0..A3 and B0..B3
' values get cleared, and TextBox68_TextChanged reapplies the same index-to-group-box mapping
' without prompting, so the two must be changed together. The KeyDown handlers turn Enter into Tab
' for field-by-field entry, the help buttons open local pages, and state is shared through
' controls, the default instances Dialog32, Dialog33 and Dialog34, and the field pn.
Partial Public Class SELLEZOFlex2CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills Dialog33 with 1 and 2 and shows it modally. On OK with a number different from
    ''' TextBox68, it runs the two update routines, reloads the Inelastic table for project pn and
    ''' puts the grid's current cell back on the row that was current before.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ' pn is taken from the caption before anything else, so the reload at the end filters the
        ' Inelastic table by the project named in Me.Text.
        pn = Me.Text
        ' Clearing first keeps repeated clicks from appending 1 and 2 again to the same dialog
        ' instance.
        Dialog33.ComboBox1.Items.Clear()
        Dim k As Integer = 1
        For k = 1 To 2
            Dialog33.ComboBox1.Items.Add(k)
        Next
        ' Preselecting index 0 makes the dialog open showing 1, so ComboBox1.Text is not empty
        ' when the user accepts without choosing.
        Dialog33.ComboBox1.SelectedIndex = 0
        Dialog33.Text = Me.Text
        ' ShowDialog blocks until the dialog closes, so the reads below see the user's final
        ' choice and button.
        Dialog33.ShowDialog()
        Dim original As Integer

        ' Val parses the leading number of the text and CInt turns it into an Integer, e.g. "2"
        ' gives 2. It is read before the result check but only used on OK.
        original = CInt(Val(Dialog33.ComboBox1.Text))
        If Dialog33.DialogResult = Windows.Forms.DialogResult.OK Then

            ' Val also parses TextBox68, so a choice of 1 against a TextBox68 of "1" shows the
            ' message and returns with data and grid untouched.
            If original = Val(TextBox68.Text) Then
                MsgBox("                            Please select another column number !                               ", MsgBoxStyle.Information)
                Return
            End If

            ' The row index is saved before the reload because refilling the table rebinds the
            ' grid and moves its current row.
            Dim copyRowIndex As Integer = InelasticDataGridView.CurrentRow.Index

            ' Both updates run before the fill, so the grid is reloaded only after both have
            ' finished.
            Call InelasticUpdate2()
            Call InelasticUpdate1()
            Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)

            ' Position is restored by index, not by record, so the row at that index after the
            ' refill becomes current. Column 0 is used because setting CurrentCell needs a
            ' specific cell and also selects its row.
            InelasticDataGridView.CurrentCell = InelasticDataGridView.Rows(copyRowIndex).Cells(0)
        End If

    End Sub

    ''' <summary>
    ''' Maps the ComboBox4 index to enabled group boxes: 0 enables neither, 1 only GroupBox2, 2 only
    ''' GroupBox4, and 3 both. Where values will be removed it asks OK/Cancel, and where removal is
    ''' optional it asks Yes/No. A0..A3 are TextBox50, 51, 66 and 67, and B0..B3 are TextBox52 to
    ''' 55. The four If blocks are separate but exclusive because none changes ComboBox4, and index
    ''' -1 matches none.
    ''' </summary>
    Private Sub ComboBox4_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectionChangeCommitted
        If ComboBox4.SelectedIndex = 0 Then

            ' Only A0 and B0 are tested for their groups. If TextBox50 and TextBox52 are both
            ' empty, no prompt appears even when A1..A3 or B1..B3 hold text, and the group boxes
            ' are disabled directly.
            If (TextBox50.Text <> "" Or TextBox52.Text <> "") Then
                Dim m As Integer
                m = MsgBox("                            Click 'OK' the values of A0, A1, A2, A3  and/or  B0, B1, B2, B3 will be removed !                               ", MsgBoxStyle.OkCancel)
                ' On Cancel nothing is cleared and both group boxes keep their current enabled
                ' state while the combo box shows index 0, until TextBox68_TextChanged next
                ' reapplies the mapping.
                If m = MsgBoxResult.Ok Then
                    TextBox52.Text = "" 'B0
                    TextBox53.Text = "" 'B1
                    TextBox54.Text = "" 'B2
                    TextBox55.Text = "" 'B3

                    TextBox50.Text = "" 'A0
                    TextBox51.Text = "" 'A1
                    TextBox66.Text = "" 'A2
                    TextBox67.Text = "" 'A3

                    GroupBox2.Enabled = False
                    GroupBox4.Enabled = False
                End If
            Else
                GroupBox2.Enabled = False
                GroupBox4.Enabled = False
            End If
        End If

        If ComboBox4.SelectedIndex = 1 Then
            ' Only B0 is tested. OK clears the four B fields and Cancel keeps them, but GroupBox4
            ' is disabled below either way.
            If (TextBox52.Text <> "") Then
                Dim m As Integer
                m = MsgBox("                            Click 'OK' the values of B0, B1, B2, B3 will be removed !                               ", MsgBoxStyle.OkCancel)
                If m = MsgBoxResult.Ok Then
                    TextBox52.Text = "" 'B0
                    TextBox53.Text = "" 'B1
                    TextBox54.Text = "" 'B2
                    TextBox55.Text = "" 'B3


                End If

            End If
            GroupBox4.Enabled = False
            GroupBox2.Enabled = True

            ' Keeping the A values is offered because GroupBox2 stays enabled, so answering No
            ' leaves them available for editing.
            If (TextBox50.Text <> "") Then
                Dim m As Integer
                m = MsgBox("                            Would you like to reset the values of A0, A1, A2 and A3 ?                               ", MsgBoxStyle.YesNo)
                If m = MsgBoxResult.Yes Then
                    TextBox50.Text = "" 'A0
                    TextBox51.Text = "" 'A1
                    TextBox66.Text = "" 'A2
                    TextBox67.Text = "" 'A3
                End If
            End If

        End If

        If ComboBox4.SelectedIndex = 2 Then
            ' Mirrors index 1 with the groups swapped: A values are removed on OK, GroupBox2 is
            ' disabled regardless of the answer, and B values may be kept.
            If (TextBox50.Text <> "") Then
                Dim m As Integer
                m = MsgBox("                            Click 'OK' the values of A0, A1, A2, A3 will be removed !                               ", MsgBoxStyle.OkCancel)
                If m = MsgBoxResult.Ok Then
                    TextBox50.Text = "" 'A0
                    TextBox51.Text = "" 'A1
                    TextBox66.Text = "" 'A2
                    TextBox67.Text = "" 'A3

                End If

            End If

            GroupBox2.Enabled = False
            GroupBox4.Enabled = True

            If TextBox52.Text <> "" Then
                Dim m As Integer
                m = MsgBox("                            Would you like to reset the values of B0, B1, B2 and B3 ?                               ", MsgBoxStyle.YesNo)
                If m = MsgBoxResult.Yes Then
                    TextBox52.Text = "" 'B0
                    TextBox53.Text = "" 'B1
                    TextBox54.Text = "" 'B2
                    TextBox55.Text = "" 'B3
                End If
            End If

        End If

        ' Both groups are enabled before the prompt, so neither answer changes which fields are
        ' editable.
        If ComboBox4.SelectedIndex = 3 Then

            GroupBox2.Enabled = True
            GroupBox4.Enabled = True

            If (TextBox50.Text <> "" Or TextBox52.Text <> "") Then
                Dim m As Integer
                m = MsgBox("                            Would you like to reset the values of A0, A1, A2, A3  and/or  B0, B1, B2, B3 ?                               ", MsgBoxStyle.YesNo)
                ' Yes clears all eight coefficient fields plus text boxes 1 to 14 of Dialog32 and
                ' Dialog34. This is the only branch that touches those dialogs, so their contents
                ' survive switches to indexes 0, 1 and 2.
                If m = MsgBoxResult.Yes Then
                    TextBox50.Text = "" 'A0
                    TextBox51.Text = "" 'A1
                    TextBox66.Text = "" 'A2
                    TextBox67.Text = "" 'A3

                    Dialog32.TextBox1.Text = ""
                    Dialog32.TextBox2.Text = ""
                    Dialog32.TextBox3.Text = ""
                    Dialog32.TextBox4.Text = ""
                    Dialog32.TextBox5.Text = ""
                    Dialog32.TextBox6.Text = ""
                    Dialog32.TextBox7.Text = ""
                    Dialog32.TextBox8.Text = ""
                    Dialog32.TextBox9.Text = ""
                    Dialog32.TextBox10.Text = ""
                    Dialog32.TextBox11.Text = ""
                    Dialog32.TextBox12.Text = ""
                    Dialog32.TextBox13.Text = ""
                    Dialog32.TextBox14.Text = ""

                    TextBox52.Text = "" 'B0
                    TextBox53.Text = "" 'B1
                    TextBox54.Text = "" 'B2
                    TextBox55.Text = "" 'B3

                    Dialog34.TextBox1.Text = ""
                    Dialog34.TextBox2.Text = ""
                    Dialog34.TextBox3.Text = ""
                    Dialog34.TextBox4.Text = ""
                    Dialog34.TextBox5.Text = ""
                    Dialog34.TextBox6.Text = ""
                    Dialog34.TextBox7.Text = ""
                    Dialog34.TextBox8.Text = ""
                    Dialog34.TextBox9.Text = ""
                    Dialog34.TextBox10.Text = ""
                    Dialog34.TextBox11.Text = ""
                    Dialog34.TextBox12.Text = ""
                    Dialog34.TextBox13.Text = ""
                    Dialog34.TextBox14.Text = ""

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reapplies the ComboBox4 index-to-group-box mapping whenever TextBox68 changes, with no
    ''' prompts and no clearing. Empty ComboBox4 text disables both groups, while non-empty text
    ''' with index -1 leaves them as they are.
    ''' </summary>
    Private Sub TextBox68_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox68.TextChanged
        If ComboBox4.Text = "" Then
            GroupBox2.Enabled = False
            GroupBox4.Enabled = False
        Else
            If ComboBox4.SelectedIndex = 0 Then
                GroupBox2.Enabled = False
                GroupBox4.Enabled = False
            End If
            If ComboBox4.SelectedIndex = 1 Then
                GroupBox2.Enabled = True
                GroupBox4.Enabled = False
            End If
            If ComboBox4.SelectedIndex = 2 Then
                GroupBox2.Enabled = False
                GroupBox4.Enabled = True
            End If
            If ComboBox4.SelectedIndex = 3 Then
                GroupBox2.Enabled = True
                GroupBox4.Enabled = True
            End If
        End If

    End Sub

    'KEYBOARD CHANGES START HERE


    Private Sub TextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        ' Enter queues a Tab keystroke, so focus moves to the next control in tab order and skips
        ' disabled controls, including those inside a disabled group box. The Enter key itself is
        ' not marked handled; only the extra Tab is added. Any exception from SendKeys is
        ' swallowed, which leaves focus where it was.
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox3_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox4_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox5_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox5.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox6_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox6.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox7_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox7.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox8_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox9_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox10_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox10.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' XsTextBox gets the same Enter-to-Tab step as the numbered text boxes, so it fits into the
    ''' same keyboard sequence.
    ''' </summary>
    Private Sub XsTextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles XsTextBox.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox37_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox37.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox38_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox38.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox39_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox40_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox40.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox42_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox42.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox43_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox43.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox44_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox44.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox45_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox45.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox46_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox46.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox47_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox47.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox48_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox48.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' TextBox50, 51, 66 and TextBox52 to 55 are the A0..A3 and B0..B3 fields named in
    ''' ComboBox4_SelectionChangeCommitted. With Enter acting as Tab, the user steps through
    ''' whichever coefficient group is enabled, and the fields of a disabled group are passed over.
    ''' </summary>
    Private Sub TextBox50_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox50.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox51_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox51.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox52_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox52.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox53_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox53.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox54_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox54.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox55_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox55.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox66_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox66.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox78_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox69_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox70_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox71_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox72_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The field Tab lands on after TextBox73 to 75 depends on the TabIndex values set on the form,
    ''' not on anything in these handlers.
    ''' </summary>
    Private Sub TextBox73_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox73.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox74_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox74.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox75_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox75.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox76_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextBox79_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens the structural dimensions help page. When ShowInTaskbar is True, the default instance
    ''' is closed first. A shown form is disposed on Close, and the next reference through the
    ''' default instance then yields a new form. Otherwise the existing instance is shown again and
    ''' only re-navigated.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If StructuralDimensionsForm.ShowInTaskbar = True Then StructuralDimensionsForm.Close()
        StructuralDimensionsForm.Show()
        ' DirectoryPath is the executable's folder without a trailing separator, hence the leading
        ' backslash before Help1. Navigate loads asynchronously, so the page may still be loading
        ' when the browser is shown.
        StructuralDimensionsForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\StructuralDimensions.htm")
        StructuralDimensionsForm.WebBrowser1.Show()
    End Sub

    ''' <summary>
    ''' Same close, show and navigate sequence as Button4_Click, applied to LoadHelpForm and
    ''' Load.htm in the Help1 folder.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        If LoadHelpForm.ShowInTaskbar = True Then LoadHelpForm.Close()
        LoadHelpForm.Show()
        LoadHelpForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\Load.htm")
        LoadHelpForm.WebBrowser1.Show()
    End Sub

    ''' <summary>
    ''' Same sequence for CapBeamPropertiesForm, which loads Capbeam.htm from the Help1 folder next
    ''' to the executable.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        If CapBeamPropertiesForm.ShowInTaskbar = True Then CapBeamPropertiesForm.Close()
        CapBeamPropertiesForm.Show()
        CapBeamPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\Capbeam.htm")
        CapBeamPropertiesForm.WebBrowser1.Show()
    End Sub

    ''' <summary>
    ''' Same sequence for ColumnPropertiesForm and ColumnProperties.htm. The ShowInTaskbar test
    ''' alone decides whether the instance is closed before it is shown again.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        If ColumnPropertiesForm.ShowInTaskbar = True Then ColumnPropertiesForm.Close()
        ColumnPropertiesForm.Show()
        ColumnPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\ColumnProperties.htm")
        ColumnPropertiesForm.WebBrowser1.Show()
    End Sub


End Class
