' Turns the Enter key into a Tab keystroke across the form's entry fields and combo boxes, so
' pressing Enter moves focus to the next control in tab order. It also lets the ComboBox4 choice
' decide whether GroupBox2 is editable and whether the four fields the prompts call A0, A1, A2 and
' A3 are cleared, and it opens help pages. The ComboBox4 handler and TextBox68_TextChanged share
' one rule: index 0 disables GroupBox2 and index 1 enables it. Only the committed-selection
' handler offers to clear TextBox50, TextBox51, TextBox66 and TextBox67. Each help button reopens
' a help form and points its WebBrowser1 at an .htm file in the Help1 folder beside the
' executable.
Imports Microsoft.VisualBasic
Imports System
Imports Microsoft.VisualBasic.Strings
Imports System.Data.OleDb
Imports System.Drawing.Image
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports System.IO.Stream
Imports vb = Microsoft.VisualBasic
Partial Public Class SELLEZOFix4PForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SelectionChangeCommitted fires only when the user commits a new choice in the list, not when
    ''' code sets SelectedIndex, so setting the index from code raises no prompts. Index 0 locks
    ''' GroupBox2 and index 1 unlocks it. Any other index falls through both blocks and changes
    ''' nothing. Only TextBox50 is tested to decide whether values exist, so if it is empty while
    ''' the other three fields hold text, those fields are left untouched.
    ''' </summary>
    Private Sub ComboBox4_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectionChangeCommitted
        ' Example: the user picks index 0 while TextBox50 holds "1.2" and the OK/Cancel prompt
        ' appears. OK clears all four fields and disables GroupBox2. Cancel leaves the fields and
        ' GroupBox2's enabled state as they were, even though the combo now shows index 0.
        If ComboBox4.SelectedIndex = 0 Then
            If TextBox50.Text <> "" Then
                Dim result As MsgBoxResult

                result = MsgBox("                            Click 'OK' the values of A0, A1, A2, A3  will be removed !                               ", MsgBoxStyle.OkCancel)
                If result = MsgBoxResult.Ok Then
                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""

                    ' Disabling is tied to OK, so the group is locked only after its four fields
                    ' have been emptied.
                    GroupBox2.Enabled = False

                End If
            Else
                ' TextBox50 is empty, so the group is locked at once without asking.
                GroupBox2.Enabled = False
            End If
        End If

        ' This is a separate If rather than ElseIf. The first block never changes SelectedIndex,
        ' so at most one of the two blocks runs per selection.
        If ComboBox4.SelectedIndex = 1 Then
            ' The group is enabled before the prompt and regardless of the answer, so it is
            ' editable whether the user answers Yes or No.
            GroupBox2.Enabled = True
            If TextBox50.Text <> "" Then
                Dim result As MsgBoxResult
                ' The Yes/No prompt makes clearing optional here, while the switch to index 1
                ' takes effect either way.
                result = MsgBox("                            Would you like to reset the values of A0, A1, A2 and A3 ?                               ", MsgBoxStyle.YesNo)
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
    ''' Applies the same enable rule as the ComboBox4 handler from the combo's current state, but
    ''' never prompts or clears any field.
    ''' </summary>
    Private Sub TextBox68_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' When ComboBox4 shows no text the group is disabled whatever SelectedIndex holds.
        If ComboBox4.Text = "" Then
            GroupBox2.Enabled = False
        Else

            ' If text is present but SelectedIndex is neither 0 nor 1, neither branch runs and
            ' GroupBox2 keeps its current state.
            If ComboBox4.SelectedIndex = 0 Then
                GroupBox2.Enabled = False
            End If
            If ComboBox4.SelectedIndex = 1 Then
                GroupBox2.Enabled = True
            End If
        End If
    End Sub
    
    
    
    ''' <summary>
    ''' Every KeyDown handler in this file follows this pattern. SendKeys queues a Tab keystroke to
    ''' the active control, so focus advances to the next control in tab order as if Tab had been
    ''' pressed. e.Handled is not set, so the control still receives the Enter key as usual.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox1.KeyDown
        Try
            ' KeyCode 13 is Keys.Enter. KeyCode excludes modifier flags, so Shift+Enter and
            ' Ctrl+Enter also pass this test.
            If e.KeyCode = 13 Then
                ' Any exception raised by SendKeys is caught and discarded, so a failed send
                ' simply leaves focus where it was and shows no message.
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    
    Private Sub TextBox5_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox5.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox6_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox6.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox7_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox7.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox8_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox8.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox9_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox9.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox10_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox10.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Focus goes wherever the form's tab order points next, not to the control whose handler
    ''' follows in this file.
    ''' </summary>
    Private Sub XsTextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles XsTextBox.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox37_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox37.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox38_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox38.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox39_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox40_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox40.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox42_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox42.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox43_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox43.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox44_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox44.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox45_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox45.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox46_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox46.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox47_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox47.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox48_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox48.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox49_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox49.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' TextBox50 is also the field the ComboBox4 handler tests to decide whether the four values
    ''' exist. Enter here only moves focus and does not check the text.
    ''' </summary>
    Private Sub TextBox50_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox50.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox51_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox51.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' TextBox66 is one of the four fields the ComboBox4 prompts clear. Pressing Enter in it just
    ''' moves focus on, like the other fields.
    ''' </summary>
    Private Sub TextBox66_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox66.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox78_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox78.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox69_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox69.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox70_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox70.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox71_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox71.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox72_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox72.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox73_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox73.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox74_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox74.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox75_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox75.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox76_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox76.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox79_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox79.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The F-numbered text boxes use the same Enter-to-Tab handling, so a user can type a value and
    ''' press Enter to reach the next field.
    ''' </summary>
    Private Sub F1TextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles F1TextBox.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub F2TextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles F2TextBox.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub F3TextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles F3TextBox.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub F4TextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles F4TextBox.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub F5TextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles F5TextBox.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub F8TextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles F8TextBox.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub F9TextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles F9TextBox.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub F10TextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles F10TextBox.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub F11TextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles F11TextBox.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Combo boxes get the same Enter-to-Tab handling as the text boxes, so Enter moves focus past
    ''' the combo after a choice is made.
    ''' </summary>
    Private Sub ComboBox7_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles ComboBox7.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ComboBox8_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles ComboBox8.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    
    ''' <summary>
    ''' Each help button follows this pattern. ShowInTaskbar is a form property, True by default,
    ''' and does not test whether the form is open. When it is True, the default instance is closed,
    ''' and the next reference to the form name creates a new default instance that is then shown.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If StructuralDimensionsForm.ShowInTaskbar = True Then
            StructuralDimensionsForm.Close()
        End If
        ' Show comes before Navigate, so the page loads in the instance that is on screen.
        StructuralDimensionsForm.Show()
        ' The path is the running program's folder plus Help1. The .htm file must exist there, or
        ' the browser shows its own error page; no exception is caught here.
        StructuralDimensionsForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\StructuralDimensionsForSteelPileCapBent.htm")
        ' Showing WebBrowser1 explicitly makes the browser visible on the help form even if it
        ' starts hidden.
        StructuralDimensionsForm.WebBrowser1.Show()
    End Sub

    ''' <summary>
    ''' Same close-reopen-navigate steps as Button4, using LoadHelpForm and the Load.htm page.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        If LoadHelpForm.ShowInTaskbar = True Then
            LoadHelpForm.Close()
        End If
        LoadHelpForm.Show()
        LoadHelpForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\Load.htm")
        LoadHelpForm.WebBrowser1.Show()
    End Sub
    ''' <summary>
    ''' Same close-reopen-navigate steps, using CapBeamPropertiesForm and the Capbeam.htm page in
    ''' Help1.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If CapBeamPropertiesForm.ShowInTaskbar = True Then
            CapBeamPropertiesForm.Close()
        End If
        CapBeamPropertiesForm.Show()
        CapBeamPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\Capbeam.htm")
        CapBeamPropertiesForm.WebBrowser1.Show()
    End Sub
    ''' <summary>
    ''' ColumnPropertiesForm is opened here but loads SteelPileProperties.htm. The file name passed
    ''' to Navigate, not the form name, decides which page appears.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If ColumnPropertiesForm.ShowInTaskbar = True Then
            ColumnPropertiesForm.Close()
        End If
        ColumnPropertiesForm.Show()
        ColumnPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\SteelPileProperties.htm")
        ColumnPropertiesForm.WebBrowser1.Show()
    End Sub
End Class
