' Keeps this form's input controls in step with a four-way choice in ComboBox4, and adds keyboard
' and help shortcuts. A committed combo selection enables GroupBox2, GroupBox4, both or neither.
' Before blanking anything it asks the user, covering the A0–A3 boxes, the B0–B3 boxes and, for
' the last choice, the text boxes of Dialog32 and Dialog34. A change in TextBox68 reapplies the
' same enabling with no prompts. The KeyDown handlers turn Enter into a Tab so data entry walks
' the tab order, and four buttons open help pages in browser forms.
Partial Public Class SELLEZOFix2CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets the Handles clauses below bind to these boxes. TextBox50, 51, 66 and 67 are
    ''' the four boxes cleared whenever a prompt speaks of A0–A3, and TextBox52 to 55 the four
    ''' cleared for B0–B3.
    ''' </summary>
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Raised only when the user commits a choice, not when code sets SelectedIndex. Each index has
    ''' its own If, so with no selection (index -1) nothing happens. Only TextBox50 and TextBox52,
    ''' the first box of each set, are tested to decide whether a prompt appears.
    ''' </summary>
    Private Sub ComboBox4_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectionChangeCommitted
        ' Index 0 turns both groups off, but filled values need OK first. Cancel returns with all
        ' values and both groups' enabled state unchanged, so the groups stay editable even though
        ' index 0 is now selected.
        If ComboBox4.SelectedIndex = 0 Then
            If TextBox50.Text <> "" Or TextBox52.Text <> "" Then
                Dim msgbox1 As MsgBoxResult = MsgBox("                            Click 'OK' the values of A0, A1, A2, A3  and/or  B0, B1, B2, B3 will be removed !                               ", MsgBoxStyle.OkCancel)
                If msgbox1 = MsgBoxResult.Ok Then
                    ' All eight boxes are blanked: the A set TextBox50, 51, 66, 67 and the B set
                    ' TextBox52 to 55.
                    TextBox52.Text = "" : TextBox53.Text = "" : TextBox54.Text = "" : TextBox55.Text = "" : TextBox50.Text = "" : TextBox51.Text = "" : TextBox66.Text = "" : TextBox67.Text = ""
                    GroupBox2.Enabled = False : GroupBox4.Enabled = False
                End If
            Else
                ' With both first boxes empty there is nothing to confirm, so the groups are
                ' disabled without asking. Any text left in the other six boxes stays in place.
                GroupBox2.Enabled = False : GroupBox4.Enabled = False
            End If
        End If

        ' Index 1 keeps only GroupBox2 usable. B values are removed on OK, but the enabling two
        ' lines below runs whatever the answer. So Cancel still leaves GroupBox4 disabled with its
        ' values inside it.
        If ComboBox4.SelectedIndex = 1 Then
            If TextBox52.Text <> "" Then
                Dim msgbox2 As MsgBoxResult = MsgBox("                            Click 'OK' the values of B0, B1, B2, B3 will be removed !                               ", MsgBoxStyle.OkCancel)
                If msgbox2 = MsgBoxResult.Ok Then
                    TextBox52.Text = "" : TextBox53.Text = "" : TextBox54.Text = "" : TextBox55.Text = ""
                End If
            End If
            GroupBox4.Enabled = False : GroupBox2.Enabled = True
            ' A values are kept unless the user answers Yes, which lets the newly enabled set
            ' start afresh.
            If TextBox50.Text <> "" Then
                Dim msgbox3 As MsgBoxResult = MsgBox("                            Would you like to reset the values of A0, A1, A2 and A3 ?                               ", MsgBoxStyle.YesNo)
                If msgbox3 = MsgBoxResult.Yes Then
                    TextBox50.Text = "" : TextBox51.Text = "" : TextBox66.Text = "" : TextBox67.Text = ""
                End If
            End If
        End If

        ' Mirror of index 1 with the sets swapped: A values go on OK, GroupBox4 alone is enabled,
        ' then the user may reset B. Example: with A0 = 5 and B0 = 2, choosing index 2 and
        ' answering OK then No leaves TextBox50 blank and TextBox52 still showing 2.
        If ComboBox4.SelectedIndex = 2 Then
            If TextBox50.Text <> "" Then
                Dim msgbox3 As MsgBoxResult = MsgBox("                            Click 'OK' the values of A0, A1, A2, A3 will be removed !                               ", MsgBoxStyle.OkCancel)
                If msgbox3 = MsgBoxResult.Ok Then
                    TextBox50.Text = "" : TextBox51.Text = "" : TextBox66.Text = "" : TextBox67.Text = ""
                End If
            End If
            GroupBox2.Enabled = False : GroupBox4.Enabled = True
            If TextBox52.Text <> "" Then
                Dim msgbox4 As MsgBoxResult = MsgBox("                            Would you like to reset the values of B0, B1, B2 and B3 ?                               ", MsgBoxStyle.YesNo)
                If msgbox4 = MsgBoxResult.Yes Then
                    TextBox52.Text = "" : TextBox53.Text = "" : TextBox54.Text = "" : TextBox55.Text = ""
                End If
            End If
        End If

        ' Index 3 enables both groups before asking, so one Yes/No prompt covers both sets and
        ' either answer leaves both editable.
        If ComboBox4.SelectedIndex = 3 Then
            GroupBox2.Enabled = True : GroupBox4.Enabled = True
            If TextBox50.Text <> "" Or TextBox52.Text <> "" Then
                Dim msgbox5 As MsgBoxResult = MsgBox("                            Would you like to reset the values of A0, A1, A2, A3  and/or  B0, B1, B2, B3 ?                               ", MsgBoxStyle.YesNo)
                If msgbox5 = MsgBoxResult.Yes Then
                    TextBox50.Text = "" : TextBox51.Text = "" : TextBox66.Text = "" : TextBox67.Text = ""
                    ' Yes also blanks TextBox1 to TextBox14 on Dialog32 and on Dialog34 along with
                    ' this form's own eight boxes. No leaves all of them as they were.
                    Dialog32.TextBox1.Text = "" : Dialog32.TextBox2.Text = "" : Dialog32.TextBox3.Text = "" : Dialog32.TextBox4.Text = "" : Dialog32.TextBox5.Text = "" : Dialog32.TextBox6.Text = "" : Dialog32.TextBox7.Text = "" : Dialog32.TextBox8.Text = "" : Dialog32.TextBox9.Text = "" : Dialog32.TextBox10.Text = "" : Dialog32.TextBox11.Text = "" : Dialog32.TextBox12.Text = "" : Dialog32.TextBox13.Text = "" : Dialog32.TextBox14.Text = ""
                    TextBox52.Text = "" : TextBox53.Text = "" : TextBox54.Text = "" : TextBox55.Text = ""
                    Dialog34.TextBox1.Text = "" : Dialog34.TextBox2.Text = "" : Dialog34.TextBox3.Text = "" : Dialog34.TextBox4.Text = "" : Dialog34.TextBox5.Text = "" : Dialog34.TextBox6.Text = "" : Dialog34.TextBox7.Text = "" : Dialog34.TextBox8.Text = "" : Dialog34.TextBox9.Text = "" : Dialog34.TextBox10.Text = "" : Dialog34.TextBox11.Text = "" : Dialog34.TextBox12.Text = "" : Dialog34.TextBox13.Text = "" : Dialog34.TextBox14.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the enabled groups from ComboBox4 whenever TextBox68 changes, without prompting
    ''' or clearing anything. The mapping matches the selection handler: 0 none, 1 GroupBox2 only, 2
    ''' GroupBox4 only, 3 both.
    ''' </summary>
    Private Sub TextBox68_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox68.TextChanged
        ' Empty combo text disables both groups and returns early. If the text is non-empty but
        ' SelectedIndex is -1, no branch below matches and the groups keep their current state.
        If ComboBox4.Text = "" Then
            GroupBox2.Enabled = False : GroupBox4.Enabled = False
            Exit Sub
        End If

        If ComboBox4.SelectedIndex = 0 Then
            GroupBox2.Enabled = False : GroupBox4.Enabled = False
        End If

        If ComboBox4.SelectedIndex = 1 Then
            GroupBox2.Enabled = True : GroupBox4.Enabled = False
        End If

        If ComboBox4.SelectedIndex = 2 Then
            GroupBox2.Enabled = False : GroupBox4.Enabled = True
        End If

        If ComboBox4.SelectedIndex = 3 Then
            GroupBox2.Enabled = True : GroupBox4.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter is converted into a Tab keystroke so focus moves to the next control in tab order.
    ''' e.Handled is not set, so the box still receives the Enter key itself. SendKeys.Send throws
    ''' when it cannot deliver keys, for example when the application is not processing Windows
    ''' messages. The empty Catch drops that error, and Enter then has only its default effect.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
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

    Private Sub TextBox3_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox4_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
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

    Private Sub TextBox8_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox9_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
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
    ''' Same Enter-to-Tab rule for XsTextBox. Where Enter moves next is decided by the controls'
    ''' TabIndex values, not by the order of these handlers.
    ''' </summary>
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

    Private Sub TextBox39_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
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

    Private Sub TextBox50_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' TextBox51 and TextBox52 to 55 are among the boxes the ComboBox4 handler can blank. Enter
    ''' moves on from each of them like the other fields whether or not they hold text.
    ''' </summary>
    Private Sub TextBox51_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox51.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub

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


    ''' <summary>
    ''' TextBox66 belongs to the A set cleared together with TextBox50, 51 and 67. Clearing its text
    ''' does not change how Enter moves focus from it.
    ''' </summary>
    Private Sub TextBox66_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox66.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The TextBox69 to TextBox79 handlers repeat the same body. Each is independent, so changing
    ''' one box's Enter behaviour means editing only its own method.
    ''' </summary>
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

    Private Sub TextBox71_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox72_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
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

    Private Sub TextBox76_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox79_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox79.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' ShowInTaskbar is the test for closing first. Closing an open form disposes it, and the
        ' next reference through the default instance builds a new one. Show then opens a fresh
        ' window rather than raising the old one. When the property is False, the existing
        ' instance is shown as it is.
        If StructuralDimensionsForm.ShowInTaskbar = True Then
            StructuralDimensionsForm.Close()
        End If
        Call StructuralDimensionsForm.Show()
        ' The page path is the executable's folder plus the Help1 subfolder, so the help pages
        ' have to sit beside the program for the browser to find them.
        StructuralDimensionsForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\StructuralDimensions.htm")
        StructuralDimensionsForm.WebBrowser1.Show()
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ' Same close, show and navigate order as Button4, aimed at the load help page on
        ' LoadHelpForm.
        If LoadHelpForm.ShowInTaskbar = True Then
            LoadHelpForm.Close()
        End If
        Call LoadHelpForm.Show()
        LoadHelpForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\Load.htm")
        LoadHelpForm.WebBrowser1.Show()
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        ' Same sequence for CapBeamPropertiesForm and its Capbeam page, sharing the Help1 folder
        ' rule above.
        If CapBeamPropertiesForm.ShowInTaskbar = True Then
            CapBeamPropertiesForm.Close()
        End If
        Call CapBeamPropertiesForm.Show()
        CapBeamPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\Capbeam.htm")
        CapBeamPropertiesForm.WebBrowser1.Show()
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ' Same sequence for ColumnPropertiesForm and its column properties page.
        If ColumnPropertiesForm.ShowInTaskbar = True Then
            ColumnPropertiesForm.Close()
        End If
        Call ColumnPropertiesForm.Show()
        ColumnPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\ColumnProperties.htm")
        ColumnPropertiesForm.WebBrowser1.Show()
    End Sub
End Class
