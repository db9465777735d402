' Handles keyboard and button events for the form: Enter in many inputs is turned into Tab so
' entry moves from field to field, a committed ComboBox4 choice sets whether GroupBox2 is editable
' and may wipe the values in TextBox50, TextBox51, TextBox66 and TextBox67, and four buttons open
' help pages. The ComboBox4 handler and the TextBox68 text-change routine both map index 0 to a
' disabled GroupBox2 and index 1 to an enabled one, so the two must be changed together. The Enter
' handlers share no state; where focus lands depends on the form's tab order. Each help button
' closes its help form when ShowInTaskbar is True, shows it, and loads a page from the Help1
' folder beside the running program.
Partial Public Class BCFix4PForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs only when the user commits a choice in ComboBox4, not when code sets SelectedIndex, so
    ''' programmatic changes skip these prompts and leave GroupBox2 alone. Only indexes 0 and 1 are
    ''' handled; -1 or any other index changes nothing.
    ''' </summary>
    Private Sub ComboBox4_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectionChangeCommitted
        Dim response As MsgBoxResult

        ' Index 0 should leave GroupBox2 disabled, after any A0 to A3 values are cleared. Only
        ' TextBox50 is tested, so when it is empty the other three boxes are never examined and
        ' keep whatever they hold.
        If ComboBox4.SelectedIndex = 0 Then

            If TextBox50.Text <> "" Then

                ' OkCancel lets the user back out of the switch to index 0 without losing the
                ' values.
                response = MsgBox("                            Click 'OK' the values of A0, A1, A2, A3  will be removed !                               ", MsgBoxStyle.OkCancel)

                ' Example: GroupBox2 is enabled under index 1 and TextBox50 holds 2.5; the user
                ' picks index 0 and presses Cancel, so 2.5 stays and GroupBox2 stays enabled even
                ' though the combo now shows index 0.
                If response = MsgBoxResult.Ok Then

                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""
                    ' Disabling comes last, so the group is locked only after its four values have
                    ' been emptied.
                    GroupBox2.Enabled = False

                End If

            Else

                ' With TextBox50 empty there is nothing to confirm, so the group is disabled
                ' without a prompt.
                GroupBox2.Enabled = False

            End If

        End If

        ' A separate If rather than ElseIf; the outcome is the same because SelectedIndex cannot
        ' be both 0 and 1 in one call.
        If ComboBox4.SelectedIndex = 1 Then

            ' Enabling happens before the prompt, so the group becomes editable whichever answer
            ' the user gives.
            GroupBox2.Enabled = True

            If TextBox50.Text <> "" Then


                response = MsgBox("                            Would you like to reset the values of A0, A1, A2 and A3 ?                               ", MsgBoxStyle.YesNo)
                ' Yes empties all four boxes so the values can be typed fresh; No keeps them in
                ' the now-enabled group for further editing.
                If response = MsgBoxResult.Yes Then

                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Applies the same index-to-Enabled rule as the ComboBox4 handler but with no prompts and no
    ''' clearing, so running it repeatedly never alters the A0 to A3 values.
    ''' </summary>
    Private Sub TextBox68_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Empty combo text counts as no choice and locks the group.
        If ComboBox4.Text = "" Then

            GroupBox2.Enabled = False

        Else

            ' With text present but an index other than 0 or 1, neither branch runs and GroupBox2
            ' keeps its current state.
            If ComboBox4.SelectedIndex = 0 Then

                GroupBox2.Enabled = False

            End If

            If ComboBox4.SelectedIndex = 1 Then

                GroupBox2.Enabled = True

            End If

        End If

    End Sub


    ''' <summary>
    ''' Turns Enter into Tab for keyboard-driven entry: SendKeys queues a Tab keystroke and the
    ''' form's focus handling moves to the next control by TabIndex, so changing TabIndex values
    ''' changes where Enter leads. Every KeyDown handler below has this same body.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown

        ' Any exception raised while sending the keystroke is swallowed, so focus stays where it
        ' was and data entry is not interrupted.
        Try

            ' Only Enter is acted on, and neither e.Handled nor e.SuppressKeyPress is set, so the
            ' Enter key itself still reaches the control alongside the queued Tab.
            If e.KeyCode = Windows.Forms.Keys.Enter Then

                ' Send returns without waiting for the Tab to be processed; the focus change
                ' happens after this event handler has finished.
                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same Enter-to-Tab behaviour; the next field is chosen by TabIndex, not by the order these
    ''' handlers appear in the class.
    ''' </summary>
    Private Sub TextBox5_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox5.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox6_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox6.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox7_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox7.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox8_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox8.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox9_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox9.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' TextBox37 starts another run of fields with identical handling; a new input that should
    ''' advance on Enter needs its own KeyDown handler like these.
    ''' </summary>
    Private Sub TextBox37_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox37.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox38_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox38.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox39_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox40_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox40.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox42_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox42.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox43_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox43.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox44_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox44.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox45_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox45.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox46_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox46.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox47_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox47.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox48_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox48.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox49_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox49.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' TextBox50 is the box the ComboBox4 handler tests before prompting; pressing Enter here only
    ''' moves focus and never runs that check, which needs a committed combo selection.
    ''' </summary>
    Private Sub TextBox50_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox50.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' TextBox51 is one of the four boxes the ComboBox4 prompts empty together.
    ''' </summary>
    Private Sub TextBox51_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox51.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' TextBox66 is also emptied by the ComboBox4 prompts, together with TextBox50, TextBox51 and
    ''' TextBox67.
    ''' </summary>
    Private Sub TextBox66_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox66.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' TextBox78's handler sits out of numeric order here; that has no effect on focus order, which
    ''' TabIndex alone decides.
    ''' </summary>
    Private Sub TextBox78_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox78.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox69_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox69.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox70_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox70.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox71_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox71.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox72_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox72.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox73_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox73.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox74_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox74.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox75_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox75.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox76_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox76.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox79_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox79.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The F-numbered text boxes get the same Enter-to-Tab handling, one method per control because
    ''' each Handles clause here names a single control.
    ''' </summary>
    Private Sub F1TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F1TextBox.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub F2TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F2TextBox.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub F3TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F3TextBox.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub F4TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F4TextBox.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub F5TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F5TextBox.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try
    End Sub


    Private Sub F8TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F8TextBox.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub F9TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F9TextBox.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub F10TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F10TextBox.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub F11TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F11TextBox.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Combo boxes get the same treatment, so Enter after typing or choosing an entry moves on to
    ''' the next control.
    ''' </summary>
    Private Sub ComboBox7_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox7.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ComboBox8_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox8.KeyDown

        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the structural dimensions help page for the steel pile cap bent in its own window.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' When the help form's ShowInTaskbar property is True the form is closed before Show is
        ' called; when it is False, Show acts on the form as it currently is.
        If StructuralDimensionsForm.ShowInTaskbar = True Then

            StructuralDimensionsForm.Close()

        End If

        ' Show is modeless, so the help window stays open beside this form and the handler returns
        ' at once.
        StructuralDimensionsForm.Show()

        'Changed to lookin to installation folder.
        StructuralDimensionsForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath + "\Help1\StructuralDimensionsForSteelPileCapBent.htm")
        ' The page is found by joining the program's directory with a fixed relative path, so the
        ' Help1 folder must sit beside the executable; WebBrowser1.Show only makes the browser
        ' control visible and does not reload anything.
        StructuralDimensionsForm.WebBrowser1.Show()
    End Sub

    ''' <summary>
    ''' Same close, show and navigate sequence as Button4, here for the load help page.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click

        If LoadHelpForm.ShowInTaskbar = True Then

            LoadHelpForm.Close()

        End If

        LoadHelpForm.Show()

        'Changed to lookin to installation folder.
        LoadHelpForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath + "\Help1\Load.htm")
        LoadHelpForm.WebBrowser1.Show()
    End Sub

    ''' <summary>
    ''' Same sequence for the cap beam page; CapBeamPropertiesForm is a separate window, so several
    ''' help windows can be open at once.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click

        If CapBeamPropertiesForm.ShowInTaskbar = True Then

            CapBeamPropertiesForm.Close()

        End If

        CapBeamPropertiesForm.Show()

        'Changed to lookin to installation folder.
        CapBeamPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath + "\Help1\Capbeam.htm")
        CapBeamPropertiesForm.WebBrowser1.Show()
    End Sub

    ''' <summary>
    ''' Same sequence again, loading the steel pile properties page into ColumnPropertiesForm.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click

        If ColumnPropertiesForm.ShowInTaskbar = True Then

            ColumnPropertiesForm.Close()

        End If

        ColumnPropertiesForm.Show()

        'Changed to lookin to installation folder.
        ColumnPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath + "\Help1\SteelPileProperties.htm")
        ' Navigate starts the load and returns without waiting, so the page can finish loading
        ' after this handler has ended.
        ColumnPropertiesForm.WebBrowser1.Show()
    End Sub
End Class
