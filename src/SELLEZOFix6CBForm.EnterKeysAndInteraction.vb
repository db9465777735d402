' Manages the mode drop-down that decides which of two groups of values can be edited, lets the
' Enter key move focus to the next field, and opens the help page for structural dimensions. The A
' values live in TextBox50, TextBox51, TextBox66 and TextBox67 inside GroupBox2, and the B values
' live in TextBox52 to TextBox55 inside GroupBox4. When the user picks a new mode in ComboBox4,
' the groups are enabled to match it, and any values already entered are cleared after a message
' box asks first. TextBox68_TextChanged applies the same enabled states again whenever TextBox68
' changes, but it never asks and never clears anything. Each KeyDown handler turns Enter into a
' Tab keystroke, so moving through the fields follows the form's tab order.
Partial Public Class SELLEZOFix6CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SelectionChangeCommitted is raised only when the user commits a choice, so setting
    ''' SelectedIndex in code does not run this handler. Each index gets its own If block, and at
    ''' most one block matches because SelectedIndex holds one value. An index of -1 matches none of
    ''' them and changes nothing. Index 0 means neither group, 1 means GroupBox2 (A) only, 2 means
    ''' GroupBox4 (B) only, and 3 means both.
    ''' </summary>
    Private Sub ComboBox4_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectionChangeCommitted
        If Me.ComboBox4.SelectedIndex = 0 Then
            ' Only the first box of each set is tested: TextBox50 for A and TextBox52 for B. For
            ' example, if only TextBox51 holds "2.5", no prompt is shown, the Else branch disables
            ' both groups, and the text in TextBox51 is kept.
            If Me.TextBox50.Text <> "" Or Me.TextBox52.Text <> "" Then
                Dim response As MsgBoxResult
                response = MsgBox("                            Click 'OK' the values of A0, A1, A2, A3  and/or  B0, B1, B2, B3 will be removed !                               ", MsgBoxStyle.OkCancel)
                ' On OK, all eight A and B boxes are cleared and both groups are disabled. On
                ' Cancel, neither the values nor the groups' enabled states change, so the groups
                ' stay as they were under the previous mode.
                If response = MsgBoxResult.Ok Then
                    Me.TextBox52.Text = ""
                    Me.TextBox53.Text = ""
                    Me.TextBox54.Text = ""
                    Me.TextBox55.Text = ""
                    Me.TextBox50.Text = ""
                    Me.TextBox51.Text = ""
                    Me.TextBox66.Text = ""
                    Me.TextBox67.Text = ""
                    Me.GroupBox2.Enabled = False
                    Me.GroupBox4.Enabled = False
                End If
            Else
                ' There is nothing to clear, so both groups are disabled without asking.
                Me.GroupBox2.Enabled = False
                Me.GroupBox4.Enabled = False
            End If
        End If

        If Me.ComboBox4.SelectedIndex = 1 Then
            ' Because B is not editable in this mode, the user must confirm before the B values
            ' are removed.
            If Me.TextBox52.Text <> "" Then
                Dim response As MsgBoxResult
                response = MsgBox("                            Click 'OK' the values of B0, B1, B2, B3 will be removed !                               ", MsgBoxStyle.OkCancel)
                If response = MsgBoxResult.Ok Then
                    Me.TextBox52.Text = ""
                    Me.TextBox53.Text = ""
                    Me.TextBox54.Text = ""
                    Me.TextBox55.Text = ""
                End If
            End If

            ' Runs whatever the answer above was, so after a Cancel the B text is still there but
            ' sits in a disabled group.
            Me.GroupBox4.Enabled = False
            Me.GroupBox2.Enabled = True

            ' GroupBox2 stays enabled, so resetting A is optional (Yes/No instead of OK/Cancel).
            ' Answering No keeps the A values and leaves them editable.
            If Me.TextBox50.Text <> "" Then
                Dim response As MsgBoxResult
                response = MsgBox("                            Would you like to reset the values of A0, A1, A2 and A3 ?                               ", MsgBoxStyle.YesNo)
                If response = MsgBoxResult.Yes Then    ' User chose Yes
                    Me.TextBox50.Text = ""
                    Me.TextBox51.Text = ""
                    Me.TextBox66.Text = ""
                    Me.TextBox67.Text = ""
                End If
            End If
        End If

        ' Mirrors index 1 with the sets swapped: A is offered for removal with OK/Cancel,
        ' GroupBox4 is enabled, and resetting B is optional.
        If Me.ComboBox4.SelectedIndex = 2 Then
            If Me.TextBox50.Text <> "" Then
                Dim response As MsgBoxResult
                response = MsgBox("                            Click 'OK' the values of A0, A1, A2, A3 will be removed !                               ", MsgBoxStyle.OkCancel)
                If response = MsgBoxResult.Ok Then
                    Me.TextBox50.Text = ""
                    Me.TextBox51.Text = ""
                    Me.TextBox66.Text = ""
                    Me.TextBox67.Text = ""
                End If
            End If

            ' Runs whatever the answer was, so after a Cancel the A values stay inside the
            ' disabled GroupBox2.
            Me.GroupBox2.Enabled = False
            Me.GroupBox4.Enabled = True

            If Me.TextBox52.Text <> "" Then
                Dim response As MsgBoxResult
                response = MsgBox("                            Would you like to reset the values of B0, B1, B2 and B3 ?                               ", MsgBoxStyle.YesNo)
                If response = MsgBoxResult.Yes Then    ' User chose Yes
                    Me.TextBox52.Text = ""
                    Me.TextBox53.Text = ""
                    Me.TextBox54.Text = ""
                    Me.TextBox55.Text = ""
                End If

            End If
        End If


        ' Both groups are enabled before the prompt, so answering No leaves both sets as they are
        ' and editable.
        If Me.ComboBox4.SelectedIndex = 3 Then

            Me.GroupBox2.Enabled = True
            Me.GroupBox4.Enabled = True

            ' The prompt appears when either first box has text. Yes clears both sets together,
            ' even when only one of them was filled. For example, with TextBox50 = "1.2" and
            ' TextBox52 empty, answering Yes still clears TextBox52 to TextBox55 along with the A
            ' boxes.
            If Me.TextBox50.Text <> "" Or Me.TextBox52.Text <> "" Then
                Dim response As MsgBoxResult
                response = MsgBox("                            Would you like to reset the values of A0, A1, A2, A3  and/or  B0, B1, B2, B3 ?                               ", MsgBoxStyle.YesNo)
                If response = MsgBoxResult.Yes Then    ' User chose Yes
                    Me.TextBox50.Text = ""
                    Me.TextBox51.Text = ""
                    Me.TextBox66.Text = ""
                    Me.TextBox67.Text = ""
                    ' Dialog32 is used through its class name, which is Visual Basic's default
                    ' form instance. Its fourteen boxes are cleared only in this branch, so
                    ' indexes 0 to 2 never clear anything on Dialog32.
                    Dialog32.TextBox1.Text = ""    'A0 A
                    Dialog32.TextBox2.Text = ""    'A0r A
                    Dialog32.TextBox3.Text = ""    'Alpha0 A
                    Dialog32.TextBox4.Text = ""    'A0App A
                    Dialog32.TextBox5.Text = ""    'A0 I
                    Dialog32.TextBox6.Text = ""    'A0r I
                    Dialog32.TextBox7.Text = ""    'Alpha0 I
                    Dialog32.TextBox8.Text = ""    'A0App I
                    Dialog32.TextBox9.Text = ""    'A0 F
                    Dialog32.TextBox10.Text = ""    'A0r F
                    Dialog32.TextBox11.Text = ""    'Alpha0 F
                    Dialog32.TextBox12.Text = ""    'A0App F
                    Dialog32.TextBox13.Text = ""    'u'g'/h'2' 0
                    Dialog32.TextBox14.Text = ""    'u'3'0

                    ' The B boxes on the form are cleared in the same Yes branch, right after the
                    ' A boxes and Dialog32.
                    Me.TextBox52.Text = ""
                    Me.TextBox53.Text = ""
                    Me.TextBox54.Text = ""
                    Me.TextBox55.Text = ""

                    ' Dialog34 is handled the same way as Dialog32: its fourteen boxes on the
                    ' default instance are cleared only when the user answers Yes with index 3
                    ' selected.
                    Dialog34.TextBox1.Text = ""    'B0 A
                    Dialog34.TextBox2.Text = ""    'B0r A
                    Dialog34.TextBox3.Text = ""    'Beta0 A
                    Dialog34.TextBox4.Text = ""    'B0App A
                    Dialog34.TextBox5.Text = ""    'B0 I
                    Dialog34.TextBox6.Text = ""    'B0r I
                    Dialog34.TextBox7.Text = ""    'Beta0 I
                    Dialog34.TextBox8.Text = ""    'B0App I
                    Dialog34.TextBox9.Text = ""    'B0 F
                    Dialog34.TextBox10.Text = ""    'B0r F
                    Dialog34.TextBox11.Text = ""    'Beta0 F
                    Dialog34.TextBox12.Text = ""    'B0App F
                    Dialog34.TextBox13.Text = ""    'v'g'/h'2' 0
                    Dialog34.TextBox14.Text = ""    'v'3'0
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' Applies the same group mapping as ComboBox4_SelectionChangeCommitted, but without any
    ''' prompts or clearing. This lets the enabled states follow the combo box whenever TextBox68's
    ''' text changes, including changes made in code.
    ''' </summary>
    Private Sub TextBox68_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox68.TextChanged
        ' An empty combo box text disables both groups, and Exit Sub skips the index checks below.
        ' If the text is not empty but nothing is selected (index -1), none of the checks below
        ' match, and both groups keep their current state.
        If Me.ComboBox4.Text = "" Then
            Me.GroupBox2.Enabled = False
            Me.GroupBox4.Enabled = False
            Exit Sub
        End If

        ' Index 0 turns off both groups, 1 turns on only GroupBox2, 2 turns on only GroupBox4, and
        ' 3 turns on both, the same as the committed-selection handler.
        If Me.ComboBox4.SelectedIndex = 0 Then
            Me.GroupBox2.Enabled = False
            Me.GroupBox4.Enabled = False
        End If

        If Me.ComboBox4.SelectedIndex = 1 Then
            Me.GroupBox2.Enabled = True
            Me.GroupBox4.Enabled = False
        End If

        If Me.ComboBox4.SelectedIndex = 2 Then
            Me.GroupBox2.Enabled = False
            Me.GroupBox4.Enabled = True
        End If

        If Me.ComboBox4.SelectedIndex = 3 Then
            Me.GroupBox2.Enabled = True
            Me.GroupBox4.Enabled = True
        End If
    End Sub

#Region " Key Down "
    ''' <summary>
    ''' Every KeyDown handler in this region has the same body. Each one is bound to a single
    ''' control through its own Handles clause, so a new field gets Enter-to-next behaviour only if
    ''' it gets a handler like this one.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            ' Only Enter is acted on, and all other keys pass through untouched. e.Handled and
            ' e.SuppressKeyPress are left unset, so the Enter press also reaches the text box's
            ' normal key handling.
            If e.KeyCode = Keys.Enter Then
                ' SendKeys.Send puts a Tab keystroke on the input of the active window. Focus then
                ' moves to the next control in TabIndex order, and controls that are disabled,
                ' including those inside a disabled group box, are skipped.
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Any exception from SendKeys is caught and discarded, so if the keystroke cannot be sent,
    ''' focus simply stays where it is and no error appears.
    ''' </summary>
    Private Sub TextBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox3.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox4.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' L5TextBox and L6TextBox follow the same Enter-to-Tab pattern. Where the Tab lands depends
    ''' only on their TabIndex values, not on the order of the handlers in this file.
    ''' </summary>
    Private Sub L5TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles L5TextBox.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub L6TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles L6TextBox.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox5.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox6.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox7.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox8.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox9.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox10.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub S6TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles S6TextBox.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub S7TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles S7TextBox.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' XsTextBox uses the same pattern, and the Enter key still reaches the control after the Tab
    ''' is queued.
    ''' </summary>
    Private Sub XsTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles XsTextBox.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox37_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox37.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox38_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox38.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox40_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox40.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox42_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox42.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox43_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox43.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox44_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox44.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox45_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox45.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox46_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox46.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox47_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox47.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox48_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox48.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' TextBox50 is the first A box in GroupBox2. While ComboBox4 has GroupBox2 disabled, this box
    ''' cannot take focus, and a Tab sent from an earlier field passes over the whole A set.
    ''' </summary>
    Private Sub TextBox50_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox50.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' TextBox51 is one of the A boxes that modes 0, 2 and 3 can clear. Its Enter handling works
    ''' whether or not it holds text.
    ''' </summary>
    Private Sub TextBox51_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox51.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' TextBox52 is the first B box in GroupBox4 and the one the mode handler checks to decide
    ''' whether B has values. When GroupBox4 is disabled, a Tab skips this box along with TextBox53
    ''' to TextBox55.
    ''' </summary>
    Private Sub TextBox52_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox52.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox53_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox53.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox54_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox54.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox55_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox55.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' TextBox66 belongs to the A set that is cleared together with TextBox50 and TextBox51, and it
    ''' follows GroupBox2's enabled state.
    ''' </summary>
    Private Sub TextBox66_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox66.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox78_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox78.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox69_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox69.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox70_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox70.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox71_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox71.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox72_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox72.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' C5TextBox and C6TextBox use the same Enter-to-Tab mapping. The exception handling means
    ''' nothing happens if the keystroke cannot be queued.
    ''' </summary>
    Private Sub C5TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C5TextBox.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub C6TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C6TextBox.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox73_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox73.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox74_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox74.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox75_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox75.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox76_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox76.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox77_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox77.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' W6TextBox follows the same pattern. Like every handler here, it leaves e.Handled unset.
    ''' </summary>
    Private Sub W6TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles W6TextBox.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' TextBox79 is the last handler in this region. Tab order from here is set by TabIndex, not by
    ''' where this handler sits in the file.
    ''' </summary>
    Private Sub TextBox79_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox79.KeyDown
        'Press Enter Key to Focus on Next Control
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "    Help"


    ''' <summary>
    ''' Shows StructuralDimensionsForm with the help page loaded in its WebBrowser1 control. The
    ''' form is used through its Visual Basic default instance, so every click works with that one
    ''' shared form object.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' When the default instance reports ShowInTaskbar as True, it is closed first. Closing
        ' disposes the default instance, so the next reference to the class name builds a new one,
        ' and Show below then opens that new form.
        If StructuralDimensionsForm.ShowInTaskbar = True Then

            StructuralDimensionsForm.Close()

        End If

        ' Show is called before Navigate, so the form is already visible when the page request
        ' starts.
        StructuralDimensionsForm.Show()
        ' The path is built from the folder of the running executable, with
        ' Help1\StructuralDimensions.htm added to it. For example, a program run from folder X
        ' opens X\Help1\StructuralDimensions.htm. If the file is missing, the browser control
        ' shows its own error page.
        StructuralDimensionsForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\StructuralDimensions.htm")
        ' Makes sure the browser control is visible after navigating, whatever state it had in the
        ' form's layout.
        StructuralDimensionsForm.WebBrowser1.Show()

    End Sub

#End Region


End Class
