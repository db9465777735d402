' Handles the options combo box, the Enter key in the input boxes and four help buttons of this
' beam form. A committed choice in ComboBox4 decides which of GroupBox2 and GroupBox4 is enabled.
' GroupBox2 goes with the A0–A3 boxes (TextBox50, 51, 66, 67) and GroupBox4 with the B0–B3 boxes
' (TextBox52 to 55). Before clearing values that the new choice drops or may reset, the handler
' asks the user. A change in TextBox68 reapplies the same index-to-group mapping without any
' prompt. Many input boxes turn Enter into a Tab keystroke, and each help button reopens a help
' form and points its browser at an HTML page under the application folder.
Imports Microsoft.VisualBasic
Partial Public Class SELLEZOFix1CBForm
    Inherits System.Windows.Forms.Form

    '***************************** Option Group **************************
    Private Sub ComboBox4_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectionChangeCommitted
        ' Index 0 turns both groups off. When either first value box holds text, the user must
        ' confirm with OK. On Cancel nothing is cleared and both groups keep their previous
        ' enabled state, so they can stay enabled while index 0 is shown. With both first boxes
        ' empty, the groups are disabled without a prompt.
        If ComboBox4.SelectedIndex = 0 Then
            ' Only the first box of each set is tested. For example, if TextBox50 and TextBox52
            ' are empty but TextBox51 holds a value, no prompt appears and that value stays.
            If TextBox50.Text <> "" Or TextBox52.Text <> "" Then
                Dim responce As MsgBoxResult
                ' The spaces around the text widen the message box; with OkCancel the result is
                ' either Ok or Cancel.
                responce = MsgBox("                            Click 'OK' the values of A0, A1, A2, A3  and/or  B0, B1, B2, B3 will be removed !                               ", MsgBoxStyle.OkCancel)
                If responce = MsgBoxResult.Ok Then
                ' Both the B set and the A set are emptied here, but unlike the index 3 path the
                ' Dialog32 and Dialog34 boxes are left untouched.
                TextBox52.Text = ""
                TextBox53.Text = ""
                TextBox54.Text = ""
                TextBox55.Text = ""

                TextBox50.Text = ""
                TextBox51.Text = ""
                TextBox66.Text = ""
                TextBox67.Text = ""

                ' The groups are disabled only inside the OK branch, so after a Cancel they keep
                ' whatever the previous choice enabled.
                GroupBox2.Enabled = False
                GroupBox4.Enabled = False
                End If

            Else
               ' There is nothing to clear, so the groups go off directly.
               GroupBox2.Enabled = False
               GroupBox4.Enabled = False
            End If
        End If
        ' Index 1 keeps GroupBox2 and disables GroupBox4. The B prompt only decides whether the B
        ' values are cleared. The groups are switched afterwards whatever the answer, so on Cancel
        ' the B values remain inside a disabled group.
        If ComboBox4.SelectedIndex = 1 Then

            If TextBox52.Text <> "" Then
                Dim responce As MsgBoxResult
                responce = MsgBox("                            Click 'OK' the values of B0, B1, B2, B3 will be removed !                               ", MsgBoxStyle.OkCancel)
                If responce = MsgBoxResult.Ok Then
                    TextBox52.Text = ""
                    TextBox53.Text = ""
                    TextBox54.Text = ""
                    TextBox55.Text = ""

                End If
            End If
            ' These run even after Cancel. GroupBox2 is enabled before the A prompt, so the A
            ' boxes are editable after either answer.
            GroupBox4.Enabled = False
            GroupBox2.Enabled = True


            ' This Yes/No question offers to reset the A values that the new option still uses; No
            ' keeps them for editing. For example, moving from index 3 with both sets filled gives
            ' the OK/Cancel prompt for B first, then this prompt for A.
            If TextBox50.Text <> "" Then
                Dim responce As MsgBoxResult

                responce = MsgBox("                            Would you like to reset the values of A0, A1, A2 and A3 ?                               ", MsgBoxStyle.YesNo)
                If responce = MsgBoxResult.Yes Then
                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""

                End If

            End If

        End If
        ' Index 2 mirrors index 1 with the sets swapped. The A values are offered for removal with
        ' OK/Cancel, GroupBox4 is enabled whatever the answer, and then the B values may be reset
        ' with Yes/No.
        If ComboBox4.SelectedIndex = 2 Then

            If TextBox50.Text <> "" Then
                Dim responce As MsgBoxResult
                responce = MsgBox("                            Click 'OK' the values of A0, A1, A2, A3 will be removed !                               ", MsgBoxStyle.OkCancel)
                If responce = MsgBoxResult.Ok Then
                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""

                End If

            End If
            ' These are set after the A prompt, so Cancel leaves the A values in place inside a
            ' disabled GroupBox2.
            GroupBox2.Enabled = False
            GroupBox4.Enabled = True

            ' As with the A set, only TextBox52 decides whether the B reset is offered.
            If TextBox52.Text <> "" Then
                Dim responce As MsgBoxResult
                responce = MsgBox("                            Would you like to reset the values of B0, B1, B2 and B3 ?                               ", MsgBoxStyle.YesNo)
                If responce = MsgBoxResult.Yes Then
                    TextBox52.Text = ""
                    TextBox53.Text = ""
                    TextBox54.Text = ""
                    TextBox55.Text = ""

                End If
            End If

        End If
        ' Index 3 uses both sets, so both groups are enabled before any prompt and no value is
        ' forced out. A single Yes/No question covers both sets, so this path cannot reset just
        ' one of them.
        If ComboBox4.SelectedIndex = 3 Then
            GroupBox2.Enabled = True
            GroupBox4.Enabled = True

            ' The prompt appears if either set has a first value. Yes then clears both sets, even
            ' when one of them was already empty.
            If TextBox50.Text <> "" Or TextBox52.Text <> "" Then
                Dim responce As MsgBoxResult
                responce = MsgBox("                            Would you like to reset the values of A0, A1, A2, A3  and/or  B0, B1, B2, B3 ?                               ", MsgBoxStyle.YesNo)
                If responce = MsgBoxResult.Yes Then
                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""
                    ' Only this path also empties TextBox1 to TextBox14 on Dialog32 and Dialog34.
                    ' Referencing Dialog32 by its type name uses its default instance, which is
                    ' created on first access, so this works even if the dialog has never been
                    ' shown.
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
                    ' The Dialog34 boxes are cleared right after the B set, in the same way the
                    ' Dialog32 boxes follow the A set above.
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
    ''' Reapplies only the enabled state of the two groups from ComboBox4 whenever TextBox68
    ''' changes; it never prompts or clears values. SelectionChangeCommitted is not raised when code
    ''' sets SelectedIndex. So code that changes ComboBox4 must also change TextBox68, or update the
    ''' groups itself, for GroupBox2 and GroupBox4 to follow.
    ''' </summary>
    Private Sub TextBox68_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox68.TextChanged
        ' Empty combo text means no option is chosen, so both groups are locked and the index
        ' tests are skipped. A SelectedIndex of -1 with non-empty text fails every test below and
        ' leaves both groups unchanged.
        If ComboBox4.Text = "" Then
            GroupBox2.Enabled = False
            GroupBox4.Enabled = False
            Exit Sub
        End If
        ' This is the same index-to-group mapping as in ComboBox4_SelectionChangeCommitted and must
        ' match it.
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
    End Sub

    '*****************************---Beam-Empty-Text-Box-Declare---****************************************
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        ' Converts Enter into a Tab keystroke sent to the active control, which moves focus to the
        ' next control in tab order. Neither e.Handled nor e.SuppressKeyPress is set, so the Enter
        ' key itself is not suppressed.
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            ' Any exception from SendKeys is swallowed, so a failed send just leaves focus where
            ' it was.
            Exit Try
        End Try
    End Sub
    ''' <summary>
    ''' This body is identical to TextBox1_KeyDown, and every handler in this block repeats it. A
    ''' change to the Enter behaviour has to be made in each handler separately.
    ''' </summary>
    Private Sub TextBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox5.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox6.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox10.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    ''' <summary>
    ''' This handler names its box rather than numbering it, but it performs the same Enter-to-Tab
    ''' step as the numbered ones.
    ''' </summary>
    Private Sub XsTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles XsTextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox37_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox37.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox38_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox38.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox39_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox40_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox40.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    ''' <summary>
    ''' Here sender is typed System.Object, which is the same type as Object in the other handlers,
    ''' so the behaviour does not differ.
    ''' </summary>
    Private Sub TextBox42_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox42.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try

    End Sub
    Private Sub TextBox43_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox43.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox44_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox44.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub

    Private Sub TextBox45_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox45.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub

    Private Sub TextBox46_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox46.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub

    Private Sub TextBox47_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox47.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox48_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox48.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    ''' <summary>
    ''' Enter on an A or B value box only moves focus. It does not check the value and does not run
    ''' the prompts in ComboBox4_SelectionChangeCommitted.
    ''' </summary>
    Private Sub TextBox50_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox50.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then

                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox51_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox51.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox52_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox52.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox53_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox53.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox54_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox54.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then

                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox55_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox55.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox66_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox66.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox78_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox78.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox69_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox69.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox70_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox71_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox72_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox73_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox73.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub

    Private Sub TextBox74_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox74.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub

    Private Sub TextBox75_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Private Sub TextBox76_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    ''' <summary>
    ''' This is the last Enter-to-Tab handler. Where focus lands after the sent Tab depends on the
    ''' TabIndex order set on the form, not on anything in this code.
    ''' </summary>
    Private Sub TextBox79_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox79.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
            Exit Try
        End Try
    End Sub

    '*******************************---Help---**********************************
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' Each help button follows one pattern. When the help form's ShowInTaskbar is True, it is
        ' closed before being shown. A default instance that was closed after being shown is
        ' disposed, and My.Forms supplies a new instance on the next access, so Show opens a fresh
        ' form.
        If My.Forms.StructuralDimensionsForm.ShowInTaskbar = True Then
            My.Forms.StructuralDimensionsForm.Close()
        End If

        ' This runs in both cases, so the help form is shown whether or not the Close above
        ' happened.
        My.Forms.StructuralDimensionsForm.Show()
        ' The page path is built from the folder of the running executable, so
        ' StructuralDimensions.htm must sit in a Help1 subfolder beside it.
        My.Forms.StructuralDimensionsForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\StructuralDimensions.htm")
        ' Calling Show on the browser control makes it visible if it had been hidden on the help
        ' form.
        My.Forms.StructuralDimensionsForm.WebBrowser1.Show()
    End Sub
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click

        ' The load help page, Load.htm in the same Help1 folder, uses the same close-then-show
        ' sequence.
        If My.Forms.LoadHelpForm.ShowInTaskbar = True Then
            My.Forms.LoadHelpForm.Close()
        End If
        My.Forms.LoadHelpForm.Show()
        My.Forms.LoadHelpForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\Load.htm")
        My.Forms.LoadHelpForm.WebBrowser1.Show()
    End Sub
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click

        ' The cap beam help button repeats the sequence, opening Capbeam.htm in
        ' CapBeamPropertiesForm.
        If My.Forms.CapBeamPropertiesForm.ShowInTaskbar = True Then
            My.Forms.CapBeamPropertiesForm.Close()
        End If
        My.Forms.CapBeamPropertiesForm.Show()
        My.Forms.CapBeamPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\Capbeam.htm")
        My.Forms.CapBeamPropertiesForm.WebBrowser1.Show()
    End Sub
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click

        ' The column help button repeats it once more, showing ColumnProperties.htm in its own
        ' form's WebBrowser1.
        If My.Forms.ColumnPropertiesForm.ShowInTaskbar = True Then
            My.Forms.ColumnPropertiesForm.Close()
        End If
        My.Forms.ColumnPropertiesForm.Show()
        My.Forms.ColumnPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\ColumnProperties.htm")
        My.Forms.ColumnPropertiesForm.WebBrowser1.Show()
    End Sub

End Class
