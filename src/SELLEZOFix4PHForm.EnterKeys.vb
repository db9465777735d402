' Handles the input side of a form partial class: one combo box decides whether GroupBox2 is
' usable, many text and combo boxes turn Enter into Tab, and four buttons open help pages.
' ComboBox4_SelectionChangeCommitted links GroupBox2.Enabled to ComboBox4.SelectedIndex. It also
' clears TextBox50, TextBox51, TextBox66 and TextBox67, the boxes its prompts call A0 to A3, after
' asking the user. TextBox68_TextChanged sets the same Enabled flag from the combo's state but
' never touches those values. Every KeyDown handler uses the same pattern, where Enter queues a
' Tab keystroke so focus follows the TabIndex order. Each Button*_Click handler shows a help form
' and points its WebBrowser1 at a page under the Help1 folder of the application directory.
Partial Public Class SELLEZOFix4PHForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This event is raised only when the user commits a choice, not when code sets SelectedIndex,
    ''' so setting the combo in code does not prompt or toggle GroupBox2. Index 0 turns the group
    ''' off and may clear the four values, index 1 turns it on and offers a reset, and any other
    ''' index (or -1) changes nothing.
    ''' </summary>
    Private Sub ComboBox4_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectionChangeCommitted

        ' TextBox50 alone decides whether there is anything to clear. If TextBox50 is empty but
        ' TextBox51, TextBox66 or TextBox67 still hold text, no prompt appears, the group is
        ' disabled and those values stay as they are.
        If Me.ComboBox4.SelectedIndex = 0 Then
            If TextBox50.Text <> "" Then
                ' OK clears the four boxes and disables the group. Cancel leaves both untouched.
                ' For example, with TextBox50 = "5" and GroupBox2 enabled, choosing index 0 and
                ' pressing Cancel keeps "5" and leaves the group enabled even though the combo now
                ' shows index 0.
                Dim result As MsgBoxResult = MsgBox("                            Click 'OK' the values of A0, A1, A2, A3  will be removed !                               ", vbOKCancel)
                If result = MsgBoxResult.Ok Then
                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""
                    ' The group is disabled after the boxes are emptied. Its children are then
                    ' greyed out, and Tab navigation skips them because disabled controls cannot
                    ' take focus.
                    GroupBox2.Enabled = False
                End If

            Else
                ' There is no value in TextBox50 to lose, so the group is disabled without asking.
                GroupBox2.Enabled = False

            End If
        End If

        ' The group is enabled before the prompt. It stays enabled whether the user answers Yes or
        ' No, and even when TextBox50 is empty and no prompt is shown.
        If Me.ComboBox4.SelectedIndex = 1 Then
            GroupBox2.Enabled = True
            If TextBox50.Text <> "" Then
                Dim result As MsgBoxResult = MsgBox("                            Would you like to reset the values of A0, A1, A2 and A3 ?                               ", vbYesNo)

                ' No keeps the current four values so they can be edited in the now-enabled group.
                ' Yes empties them for fresh entry.
                If result = MsgBoxResult.Yes Then
                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Recomputes GroupBox2.Enabled from ComboBox4 alone. It never clears values or prompts, so it
    ''' can realign the group's state with the combo without the dialogs that
    ''' SelectionChangeCommitted raises.
    ''' </summary>
    Private Sub TextBox68_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Empty combo text counts as no choice and disables the group. Otherwise index 0 disables
        ' it, index 1 enables it, and any other index leaves Enabled as it was.
        If ComboBox4.Text = "" Then
            GroupBox2.Enabled = False

        Else

            If Me.ComboBox4.SelectedIndex = 0 Then
                GroupBox2.Enabled = False

            End If
            If Me.ComboBox4.SelectedIndex = 1 Then
                GroupBox2.Enabled = True

            End If

        End If
    End Sub


    ''' <summary>
    ''' When Enter is pressed, SendKeys.Send("{TAB}") queues a Tab keystroke to the active window,
    ''' so focus moves to the next control by TabIndex. The Enter key is not marked handled, so the
    ''' text box still receives it. The empty Catch discards any exception from SendKeys, which
    ''' means a failed send leaves focus where it was and shows no message.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' The same Enter-to-Tab pattern as TextBox1_KeyDown. The next control reached depends only on
    ''' TabIndex values set on the form.
    ''' </summary>
    Private Sub TextBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The same Enter-to-Tab logic. It only acts when this method is subscribed to the box's
    ''' KeyDown event.
    ''' </summary>
    Private Sub TextBox3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox5.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox6.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox7.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox8.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox9.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox10.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' XsTextBox follows the same Enter-to-Tab rule, so it must sit at the right TabIndex for Enter
    ''' to lead to the intended next field.
    ''' </summary>
    Private Sub XsTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles XsTextBox.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox37_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox37.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox38_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox38.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The same Enter-to-Tab body. It only acts when this method is subscribed to the box's KeyDown
    ''' event.
    ''' </summary>
    Private Sub TextBox39_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox40_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox40.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub


    Private Sub TextBox42_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox42.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox43_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox43.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox44_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox44.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox45_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox45.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox46_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox46.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox47_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox47.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub


    Private Sub TextBox48_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox48.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox49_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox49.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' TextBox50, TextBox51 and TextBox66 are among the boxes cleared by
    ''' ComboBox4_SelectionChangeCommitted. When GroupBox2 is disabled, a Tab sent from a control
    ''' before them skips over any of them inside the group.
    ''' </summary>
    Private Sub TextBox50_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox50.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox51_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox51.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Enter here moves focus like the other boxes. Tab order inside GroupBox2 follows the
    ''' children's TabIndex within that container before it continues past the group.
    ''' </summary>
    Private Sub TextBox66_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox66.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub


    Private Sub TextBox78_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox78.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox69_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox69.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox70_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox70.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox71_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox71.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox72_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox72.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox73_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox73.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox74_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox74.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox75_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox75.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox76_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox76.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub


    Private Sub TextBox79_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox79.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The F*TextBox handlers repeat the same Enter-to-Tab pattern for another run of input boxes.
    ''' </summary>
    Private Sub F1TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F1TextBox.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub F2TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F2TextBox.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub F3TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F3TextBox.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub F4TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F4TextBox.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub F5TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F5TextBox.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub F8TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F8TextBox.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub F9TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F9TextBox.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub F10TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F10TextBox.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub F11TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F11TextBox.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' For combo boxes the same rule applies: Enter sends Tab, and focus leaves the combo with its
    ''' current text or selection as it stands.
    ''' </summary>
    Private Sub ComboBox7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox7.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub ComboBox8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox8.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Each help button follows one pattern. If the help form's ShowInTaskbar property is true, the
    ''' form is closed first. The VB default-instance reference then yields a form again, Show
    ''' displays it, Navigate loads a page from the Help1 folder beside the executable, and the
    ''' browser control is made visible. When ShowInTaskbar is false, the existing instance is shown
    ''' and re-navigated without being closed.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If StructuralDimensionsForm.ShowInTaskbar Then
            StructuralDimensionsForm.Close()
        End If
        StructuralDimensionsForm.Show()
        ' The path is built from My.Application.Info.DirectoryPath, so the page is looked up next
        ' to the installed program and not in the current working directory. The Help1 folder and
        ' this .htm file must ship alongside the executable.
        StructuralDimensionsForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath() & "\Help1\StructuralDimensionsForSteelPileCapBent.htm")
        StructuralDimensionsForm.WebBrowser1.Show()

    End Sub

    ''' <summary>
    ''' Opens LoadHelpForm on Load.htm using the same close, show and navigate order as
    ''' Button4_Click.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        If LoadHelpForm.ShowInTaskbar Then
            LoadHelpForm.Close()
        End If
        LoadHelpForm.Show()
        LoadHelpForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath() & "\Help1\Load.htm")
        LoadHelpForm.WebBrowser1.Show()

    End Sub

    ''' <summary>
    ''' Opens CapBeamPropertiesForm on Capbeam.htm in the same close, show and navigate order.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If CapBeamPropertiesForm.ShowInTaskbar Then
            CapBeamPropertiesForm.Close()
        End If
        CapBeamPropertiesForm.Show()
        CapBeamPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath() & "\Help1\Capbeam.htm")
        CapBeamPropertiesForm.WebBrowser1.Show()

    End Sub

    ''' <summary>
    ''' ColumnPropertiesForm is the host for SteelPileProperties.htm. A change to this help page
    ''' therefore means editing this file name, not the form's name.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If ColumnPropertiesForm.ShowInTaskbar Then
            ColumnPropertiesForm.Close()
        End If
        ColumnPropertiesForm.Show()
        ColumnPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath() & "\Help1\SteelPileProperties.htm")
        ColumnPropertiesForm.WebBrowser1.Show()

    End Sub

End Class
