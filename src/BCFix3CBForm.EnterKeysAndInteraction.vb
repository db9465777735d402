' Keeps two groups of input boxes in step with the choice in ComboBox4: GroupBox2 holds the values
' the prompts call A0–A3 and GroupBox4 holds B0–B3. Each group is enabled or disabled to match
' that choice, and any values that would conflict are cleared after the user confirms. Changing
' TextBox68 applies the same enabling rules again, but without prompts or clearing. Most text
' boxes here turn the Enter key into a Tab so that focus moves to the next field, and four buttons
' open help forms that load a page from the Help1 folder beside the executable.
Option Explicit On
Partial Public Class BCFix3CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below can attach to them. TextBox50, 51, 66 and
    ''' 67 are always cleared together as the set the prompts name A0–A3, and TextBox52 to 55 as the
    ''' set named B0–B3.
    ''' </summary>
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Maps the committed index to the two groups: 0 disables both, 1 enables GroupBox2 only, 2
    ''' enables GroupBox4 only, and 3 enables both. Values in a group that becomes disabled are
    ''' cleared after an OK/Cancel prompt. Values in a group that stays enabled may be reset after a
    ''' Yes/No prompt. Only TextBox50 and TextBox52 are tested to decide whether a set holds values,
    ''' so a set whose first box is empty is never prompted about, even if its other boxes have
    ''' text.
    ''' </summary>
    Private Sub ComboBox4_SelectionChangeCommitted( _
       ByVal sender As System.Object, ByVal e As System.EventArgs) _
       Handles ComboBox4.SelectionChangeCommitted

        ' Each variable holds the answer to exactly one prompt; at most two prompts appear per
        ' selection, in branches 1 and 2.
        Dim boxValue1, boxValue2, boxValue3, boxValue4, boxValue5, boxValue6 As MsgBoxResult

        ' Index 0 leaves neither set in use, so both sets conflict and both groups must end up
        ' disabled.
        If ComboBox4.SelectedIndex = 0 Then
            ' The Or means a single prompt covers both sets; if either first box has text, OK
            ' clears all eight boxes, not only the filled set.
            If TextBox50.Text <> "" Or TextBox52.Text <> "" Then
                boxValue1 = MsgBox("                            " & _
                                           "Click 'OK' the values of A0, A1, A2, A3  and/or  " & _
                                           "B0, B1, B2, B3 will be removed !   " & _
                                           "                            ", _
                                           MsgBoxStyle.OkCancel) 'Remove confliting global variables
                ' On Cancel nothing changes, including the Enabled state, so both groups keep
                ' whatever state they had before the selection.
                If (boxValue1 = MsgBoxResult.Ok) Then
                    TextBox52.Text = ""
                    TextBox53.Text = ""
                    TextBox54.Text = ""
                    TextBox55.Text = ""
                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""
                    GroupBox2.Enabled = False
                    GroupBox4.Enabled = False
                End If
            Else
                ' With nothing to clear, both groups are disabled without asking.
                GroupBox2.Enabled = False
                GroupBox4.Enabled = False
            End If
        End If
        ' Index 1 uses only the A set, so B values conflict and must be cleared or kept by the
        ' user's OK or Cancel.
        If ComboBox4.SelectedIndex = 1 Then
            If TextBox52.Text <> "" Then
                boxValue2 = MsgBox("                            " & _
                                           "Click 'OK' the values of B0, B1, B2, B3 will be removed !   " & _
                                           "                            ", _
                                           MsgBoxStyle.OkCancel) 'Remove confliting global variables
                If (boxValue2 = MsgBoxResult.Ok) Then
                    TextBox52.Text = ""
                    TextBox53.Text = ""
                    TextBox54.Text = ""
                    TextBox55.Text = ""
                End If
            End If
            ' Runs whatever the answer was, so B values kept by Cancel stay in their boxes but are
            ' locked inside the disabled GroupBox4.
            GroupBox4.Enabled = False
            GroupBox2.Enabled = True
            ' The A set stays valid under index 1, so this is an optional reset: Yes empties the
            ' four boxes, No keeps them as they are.
            If TextBox50.Text <> "" Then
                boxValue5 = MsgBox("                            " & _
                                           "Would you like to reset the values of A0, A1, A2 and A3 ?   " & _
                                           "                            ", _
                                           MsgBoxStyle.YesNo) 'Remove confliting global variables
                If (boxValue5 = MsgBoxResult.Yes) Then
                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""
                End If
            End If
        End If
        ' Mirror of index 1: the A set now conflicts and the B set is kept, and the same prompts
        ' are used with the roles swapped.
        If ComboBox4.SelectedIndex = 2 Then
            If TextBox50.Text <> "" Then
                boxValue3 = MsgBox("                            " & _
                                           "Click 'OK' the values of A0, A1, A2, A3 will be removed !   " & _
                                           "                            ", _
                                           MsgBoxStyle.OkCancel) 'Remove confliting global variables
                If (boxValue3 = MsgBoxResult.Ok) Then
                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""
                End If
            End If
            ' As in the index 1 branch, these are set after the OK/Cancel prompt regardless of its
            ' result, so a cancelled A set remains filled but disabled.
            GroupBox2.Enabled = False
            GroupBox4.Enabled = True
            ' Optional reset of the B set, which remains valid under index 2.
            If TextBox52.Text <> "" Then
                boxValue6 = MsgBox("                            " & _
                                           "Would you like to reset the values of B0, B1, B2 and B3 ?   " & _
                                           "                            ", _
                                           MsgBoxStyle.YesNo) 'Remove confliting global variables
                If (boxValue6 = MsgBoxResult.Yes) Then
                    TextBox52.Text = ""
                    TextBox53.Text = ""
                    TextBox54.Text = ""
                    TextBox55.Text = ""
                End If
            End If
        End If
        ' Index 3 uses both sets, so nothing conflicts; the groups are enabled before the prompt,
        ' and answering No leaves every value in place.
        If ComboBox4.SelectedIndex = 3 Then
            GroupBox2.Enabled = True
            GroupBox4.Enabled = True
            If TextBox50.Text <> "" Or TextBox52.Text <> "" Then
                boxValue4 = MsgBox("                            " & _
                                           "Would you like to reset the values of A0, A1, A2, A3  and/or  " & _
                                           "B0, B1, B2, B3 ?   " & _
                                           "                            ", _
                                           MsgBoxStyle.YesNo) 'Remove confliting global variables
                ' Yes is the only path that also clears TextBox1 through TextBox14 on Dialog32 and
                ' Dialog34; the branches for indexes 0 to 2 never touch those dialogs.
                If (boxValue4 = MsgBoxResult.Yes) Then
                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""
                    ' Dialog32's fourteen boxes are cleared right after the A-set boxes and
                    ' Dialog34's after the B-set boxes, keeping each dialog's reset next to its
                    ' set.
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
    ''' Applies the same index-to-group mapping as ComboBox4_SelectionChangeCommitted, but with no
    ''' prompts and no clearing. Any text change in TextBox68 therefore only fixes the Enabled state
    ''' of the groups to match the current selection.
    ''' </summary>
    Private Sub TextBox68_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox68.TextChanged
        ' Tests Text rather than SelectedIndex, so an empty combo disables both groups. If Text is
        ' not empty but SelectedIndex falls outside 0–3 (for example −1), none of the branches
        ' below runs and both groups keep their current state.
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
    ''' <summary>
    ''' SendKeys.Send queues a Tab keystroke to the focused control, so pressing Enter moves focus
    ''' to the next control in tab order. The KeyDown is not marked handled, so the Enter key itself
    ''' still reaches the box. The empty Catch discards any exception from the send, in which case
    ''' Enter simply does nothing extra. Every KeyDown handler below repeats this body unchanged.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox3.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox5.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox6.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox7.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox8.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox37_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox37.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox38_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox38.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox39_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox40_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox40.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox42_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox42.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox43_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox43.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox44_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox44.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox45_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox45.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox46_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox46.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox47_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox47.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox48_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox48.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' First box of the set that ComboBox4_SelectionChangeCommitted clears as A0–A3; its emptiness
    ''' is what decides whether that set gets a prompt.
    ''' </summary>
    Private Sub TextBox50_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox50.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox51_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox51.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' First box of the B0–B3 set, tested in the same way by the selection handler before it
    ''' prompts.
    ''' </summary>
    Private Sub TextBox52_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox52.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox53_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox53.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox54_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox54.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox55_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox55.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' TextBox66 is the third box of the A0–A3 set. TextBox67, the fourth, gets no Enter-to-Tab
    ''' handler in this code, so Enter there does not move focus.
    ''' </summary>
    Private Sub TextBox66_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox66.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox78_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox78.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox69_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox69.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox70_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox71_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox71.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox72_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox73_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox73.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox74_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox74.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox75_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox75.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox76_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox76.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox79_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox79.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' A help form is closed first only when its ShowInTaskbar is True. Closing a default form
    ''' instance disposes it, and the next reference creates a new one, so Show then opens a fresh
    ''' window. The WebBrowser navigates to the application folder plus
    ''' "\Help1\StructuralDimensions.htm"; the file is resolved relative to the executable, not the
    ''' working directory.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If StructuralDimensionsForm.ShowInTaskbar Then StructuralDimensionsForm.Close()
        StructuralDimensionsForm.Show()
        StructuralDimensionsForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\StructuralDimensions.htm")
        StructuralDimensionsForm.WebBrowser1.Show()
    End Sub
    ''' <summary>
    ''' Same close, show and navigate sequence as Button4_Click, using LoadHelpForm and the page
    ''' Help1\Load.htm.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        If LoadHelpForm.ShowInTaskbar Then LoadHelpForm.Close()
        LoadHelpForm.Show()
        LoadHelpForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\Load.htm")
        LoadHelpForm.WebBrowser1.Show()
    End Sub
    ''' <summary>
    ''' Same sequence again, opening CapBeamPropertiesForm on Help1\Capbeam.htm.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If CapBeamPropertiesForm.ShowInTaskbar Then CapBeamPropertiesForm.Close()
        CapBeamPropertiesForm.Show()
        CapBeamPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\Capbeam.htm")
        CapBeamPropertiesForm.WebBrowser1.Show()
    End Sub

    ''' <summary>
    ''' Same sequence for ColumnPropertiesForm with Help1\ColumnProperties.htm; Navigate is called
    ''' after Show, so the browser control already exists on a visible form when loading begins.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If ColumnPropertiesForm.ShowInTaskbar Then ColumnPropertiesForm.Close()
        ColumnPropertiesForm.Show()
        ColumnPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\ColumnProperties.htm")
        ColumnPropertiesForm.WebBrowser1.Show()
    End Sub
End Class
