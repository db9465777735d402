' Handles the interactive parts of the form. A column-choice dialog saves and then reloads the
' Inelastic rows of the current project. A mode combo box decides which of two coefficient groups
' can be edited and offers to clear values that no longer apply. A TextBox68 change re-applies
' that group state, and a long run of KeyDown handlers makes Enter move to the next field. The
' mapping from combo index to enabled groups lives in both ComboBox4_SelectionChangeCommitted and
' TextBox68_TextChanged, so a change to one must be copied to the other. Button12_Click stores the
' form caption in the class-level field pn, which then serves as the project filter for the
' reload.
Imports System.Data.OleDb

Partial Public Class SELLEZOFlex6CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks for a column number from 1 to 6 through Dialog33. If the choice differs from the number
    ''' in TextBox68, it runs both Inelastic updates, reloads the project's rows and puts the grid
    ''' back on the row that was current before.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim n As Integer
        Dim colnum As Integer
        Dim colH As String
        Dim w As Integer

        ' The caption is the only project key used here: the same pn value filters
        ' FillByProjectName below, so the caption must hold the project name before this runs.
        pn = Me.Text

        ' Clearing first keeps repeated clicks from stacking items; without it, a second click
        ' would leave twelve entries, 1 to 6 twice.
        Dialog33.ComboBox1.Items.Clear()

        ' 6 * 1 evaluates to 6, so the list offers the numbers 1 to 6.
        For n = 1 To 6 * 1
            Dialog33.ComboBox1.Items.Add(n)
        Next
        ' Preselecting the first item means a user who just presses OK picks column 1, and the
        ' combo text is never empty when read below.
        Dialog33.ComboBox1.SelectedIndex = 0
        Dialog33.Text = Me.Text
        ' ShowDialog blocks until the dialog closes, so the reads that follow see the user's final
        ' choice and result.
        Dialog33.ShowDialog()

        ' The number is read whether or not the dialog was confirmed, but it is only used on OK.
        ' Val turns text such as "4" into 4 before CInt converts it.
        colnum = CInt(Val(Dialog33.ComboBox1.Text))

        ' Cancel or closing the dialog leaves the grid, the database and the current row
        ' untouched.
        If Dialog33.DialogResult = Windows.Forms.DialogResult.OK Then
            colH = TextBox68.Text
            ' Val(colH) reads the number in TextBox68. If TextBox68 holds "3", choosing 3 shows
            ' the message and stops, while choosing 5 gives 5 <> 3 and goes on to the updates.
            If colnum = Val(colH) Then
                MsgBox("                            Please select another column number !                               ", MsgBoxStyle.Information)
                Exit Sub
            Else
                ' The row index is saved before the updates and the refill, because reloading the
                ' bound table can move the grid's current row. The handler also needs a current
                ' row to exist at this point.
                w = InelasticDataGridView.CurrentRow.Index

                InelasticUpdate2()
                InelasticUpdate1()

                ' Reloads the Inelastic table with only the rows whose project matches pn, so rows
                ' of other projects never show in the grid.
                Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)

                ' This only works if the reloaded grid still has a row at index w; it reselects
                ' that row's first cell.
                InelasticDataGridView.CurrentCell = InelasticDataGridView.Rows(w).Cells(0) 'To keep the current row index

            End If

        End If


    End Sub

    ''' <summary>
    ''' Maps the four combo choices to the state of the two coefficient groups. Index 0 enables
    ''' neither group, 1 enables GroupBox2 (A values), 2 enables GroupBox4 (B values) and 3 enables
    ''' both. Values that the new mode cannot use are removed only after the user confirms.
    ''' </summary>
    Private Sub ComboBox4_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectionChangeCommitted
        Dim ch, ch1, ch2, ch3, ch4, ch5 As MsgBoxResult
        Dim b4, b5 As Boolean

        ' Index 0 means neither coefficient set is used, so any values present are offered for
        ' removal.
        b5 = ComboBox4.SelectedIndex = 0


        If b5 Then

            ' Only the first field of each set, TextBox50 for A and TextBox52 for B, is checked to
            ' decide whether that set is filled. Values in the other fields alone raise no prompt.
            b4 = TextBox50.Text <> "" Or TextBox52.Text <> ""

            If b4 Then

                ' OK/Cancel is used here because choosing this mode implies the values should go;
                ' Cancel leaves them in place.
                ch5 = MsgBox("                            Click 'OK' the values of A0, A1, A2, A3  and/or  B0, B1, B2, B3 will be removed !                               ", MsgBoxStyle.OkCancel)
                b4 = ch5 = MsgBoxResult.Ok


                If b4 Then

                    ' Clears all eight fields of both sets, the four B fields and the four A
                    ' fields.
                    TextBox52.Text = ""
                    TextBox53.Text = ""
                    TextBox54.Text = ""
                    TextBox55.Text = ""
                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""
                    ' Both groups are disabled only when the user confirms. On Cancel the values
                    ' stay and the groups keep their previous enabled state.
                    GroupBox2.Enabled = False
                    GroupBox4.Enabled = False

                End If

            Else
                ' With nothing to clear, the groups are simply disabled.
                GroupBox2.Enabled = False
                GroupBox4.Enabled = False
            End If


        End If


        ' SelectedIndex does not change inside this handler, so at most one of the four blocks
        ' acts. An index of -1 matches none of them and changes nothing.
        b4 = ComboBox4.SelectedIndex = 1

        If b4 Then

            ' Mode 1 does not use the B set, so a filled TextBox52 triggers the removal prompt.
            b5 = TextBox52.Text <> ""

            If b5 Then

                ch4 = MsgBox("                            Click 'OK' the values of B0, B1, B2, B3 will be removed !                               ", MsgBoxStyle.OkCancel)
                b5 = ch4 = MsgBoxResult.Ok

                If b5 Then

                    TextBox52.Text = ""
                    TextBox53.Text = ""
                    TextBox54.Text = ""
                    TextBox55.Text = ""

                End If
            End If
            ' The group state is set whatever the user answered. B values kept after Cancel stay
            ' in a disabled group.
            GroupBox4.Enabled = False
            GroupBox2.Enabled = True

            b5 = TextBox50.Text <> ""

            If b5 Then

                ' Yes/No rather than OK/Cancel, because the A values are still valid in this mode;
                ' clearing them is optional.
                ch1 = MsgBox("                            Would you like to reset the values of A0, A1, A2 and A3 ?                               ", MsgBoxStyle.YesNo)
                b5 = ch1 = MsgBoxResult.Yes

                If b5 Then

                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""

                End If
            End If

        End If


        ' Mirror of mode 1: the A set is offered for removal, GroupBox4 becomes editable and
        ' resetting B is optional.
        b5 = ComboBox4.SelectedIndex = 2


        If b5 Then

            b4 = TextBox50.Text <> ""

            If b4 Then

                ch2 = MsgBox("                            Click 'OK' the values of A0, A1, A2, A3 will be removed !                               ", MsgBoxStyle.OkCancel)
                b4 = ch2 = MsgBoxResult.Ok

                If b4 Then

                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""

                End If
            End If

            ' As in mode 1, the groups follow the selection even if the user chose Cancel.
            GroupBox2.Enabled = False
            GroupBox4.Enabled = True

            b5 = TextBox52.Text <> ""

            If b5 Then

                ch3 = MsgBox("                            Would you like to reset the values of B0, B1, B2 and B3 ?                               ", MsgBoxStyle.YesNo)
                b5 = ch3 = MsgBoxResult.Yes

                If b5 Then

                    TextBox52.Text = ""
                    TextBox53.Text = ""
                    TextBox54.Text = ""
                    TextBox55.Text = ""

                End If
            End If
        End If

        b5 = ComboBox4.SelectedIndex = 3

        If b5 Then

            ' Both groups are enabled before any prompt, so both sets stay editable whatever the
            ' user answers.
            GroupBox2.Enabled = True
            GroupBox4.Enabled = True


            b5 = TextBox50.Text <> "" Or TextBox52.Text <> ""

            If b5 Then

                ' A single Yes resets both sets together; there is no way to reset only one of
                ' them in this mode.
                ch = MsgBox("                            Would you like to reset the values of A0, A1, A2, A3  and/or  B0, B1, B2, B3 ?                               ", MsgBoxStyle.YesNo)
                b5 = ch = MsgBoxResult.Yes

                If b5 Then

                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""

                    ' Dialog32 and Dialog34 are reached through their class names, which in VB
                    ' refers to the default form instances. Clearing them here empties the same
                    ' instances that are shown elsewhere. This is the only branch that clears the
                    ' dialogs.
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

                    TextBox52.Text = ""
                    TextBox53.Text = ""
                    TextBox54.Text = ""
                    TextBox55.Text = ""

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
    ''' Re-applies the group state for the current ComboBox4 value whenever TextBox68 changes, with
    ''' no prompts and no clearing. The index-to-group mapping here must match the one in the combo
    ''' handler.
    ''' </summary>
    Private Sub TextBox68_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox68.TextChanged


        ' An empty combo text is checked first and disables both groups, whatever SelectedIndex
        ' reports.
        If ComboBox4.Text = "" Then
            GroupBox2.Enabled = False
            GroupBox4.Enabled = False

        Else

            ' The four checks below are independent, but they test one unchanging index, so only
            ' one of them applies.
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

    ''' <summary>
    ''' Makes Enter act like Tab: the next control in the form's tab order receives focus. The
    ''' handlers that follow repeat this pattern for each entry field.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' SendKeys queues a Tab keystroke to the active window, so focus moves after this
                ' handler returns. Any exception is swallowed, so a failed send leaves focus where
                ' it was.
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox3_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox3.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox4_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox4.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same Enter-to-Tab behaviour. Where focus goes next depends on the TabIndex values set in the
    ''' form designer, not on anything in this handler.
    ''' </summary>
    Private Sub L5TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles L5TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub L6TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles L6TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox5_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox5.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox6_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox6.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox7_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox7.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox8_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox8.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox9_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox9.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox10_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox10.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only the Enter key is checked here; every other key reaches the text box unchanged.
    ''' </summary>
    Private Sub S6TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles S6TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub S7TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles S7TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub XsTextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles XsTextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox37_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox37.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox38_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox38.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox40_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox40.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox42_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox42.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox43_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox43.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox44_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox44.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox45_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox45.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox46_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox46.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox47_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox47.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox48_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox48.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' TextBox50, the first A field, also gets Enter-to-Tab. The mode handler checks this same
    ''' field to decide whether the A set is filled.
    ''' </summary>
    Private Sub TextBox50_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox50.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox51_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox51.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' TextBox52, the first B field, is the one the mode handler checks for the B set.
    ''' </summary>
    Private Sub TextBox52_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox52.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox53_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox53.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox54_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox54.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox55_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox55.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox66_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox66.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox78_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox78.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox69_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox69.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox70_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox70.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox71_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox71.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox72_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox72.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern. A new entry field needs its own handler like this one to get Enter-to-Tab
    ''' navigation.
    ''' </summary>
    Private Sub C5TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C5TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub C6TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C6TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox73_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox73.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox74_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox74.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox75_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox75.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox76_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox76.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Last handler of the run. Each one handles a single text box, so removing a handler changes
    ''' only how Enter behaves in that field.
    ''' </summary>
    Private Sub TextBox77_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox77.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
        End Try
    End Sub
End Class
