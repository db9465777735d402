' Gives the form Enter-to-next-field navigation, keeps two groups of coefficient inputs enabled or
' disabled to match the choice in ComboBox4, lets the user pick a column number for the current
' Inelastic row through Dialog33, and opens help forms that show local HTML pages. The field pn
' holds the form caption; it is set just before the Inelastic table is reloaded and is used as the
' reload filter. ComboBox4_SelectionChangeCommitted and TextBox68_TextChanged use the same rule to
' choose which group is enabled. Only the first handler asks the user and clears values; the
' second only switches the groups. Button12_Click calls InelasticUpdate2 and then
' InelasticUpdate1, then refills the table, and then puts the saved row back under the cursor.
Partial Public Class BCFlex2CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TextBox50, TextBox51, TextBox66 and TextBox67 are always cleared together as one coefficient
    ''' group, and so are TextBox52 through TextBox55. WithEvents is what lets the Handles clauses
    ''' below attach to these controls.
    ''' </summary>
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' GroupBox4 holds the TextBox52–TextBox55 group. It is enabled only when ComboBox4 is at index
    ''' 2 or 3.
    ''' </summary>
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' GroupBox2 holds the TextBox50/51/66/67 group. It is enabled only when ComboBox4 is at index
    ''' 1 or 3.
    ''' </summary>
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    Friend WithEvents InelasticDataGridView As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' The caption of the form, captured in Button12_Click and passed to FillByProjectName as the
    ''' filter for the Inelastic rows.
    ''' </summary>
    Dim pn As String

    ''' <summary>
    ''' Asks for a column number, 1 or 2, and rejects the number already shown in TextBox68. When a
    ''' different number is confirmed with OK, it runs both update routines, reloads the grid, and
    ''' selects the same row again.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click

        ' Copied here, just before the reload at the end, so the filter always matches the current
        ' caption.
        pn = Me.Text

        ' Dialog33 is a shared instance that is reused on every click, so its list is cleared
        ' before filling. Without the Clear, each click would add another 1 and 2.
        Dialog33.ComboBox1.Items.Clear()
        For dum1 = 1 To 2
            Dialog33.ComboBox1.Items.Add(dum1)
        Next
        ' Preselecting the first item makes the default answer "1". The combo text then always
        ' holds a number when the dialog opens.
        Dialog33.ComboBox1.SelectedIndex = 0
        Dialog33.Text = Me.Text

        ' ShowDialog blocks until the dialog closes, so the combo text and DialogResult read below
        ' are the user's final choice.
        Dialog33.ShowDialog()

        ' Val turns the selected text into a number, for example "2" becomes 2. It returns 0 for
        ' text that is not a number.
        Dim ColumnType As Integer = Val(Dialog33.ComboBox1.Text)

        If Dialog33.DialogResult = Windows.Forms.DialogResult.OK Then

            ' This stops a choice that equals the current column. For example, if TextBox68 shows
            ' "2" and the user picks 2, the message appears and nothing is written or reloaded.
            If ColumnType = Val(TextBox68.Text) Then
                MsgBox("                            Please select another column number !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If

            ' The row position is saved before the reload, because FillByProjectName rebinds the
            ' grid and the current row does not survive the refill.
            Dim i As Integer = InelasticDataGridView.CurrentRow.Index

            ' Both update routines run before the table is reloaded, so whatever they write is
            ' already there when the grid is refilled.
            InelasticUpdate2()
            InelasticUpdate1()

            ' Refills the Inelastic table with only the rows for the project named by pn.
            InelasticTableAdapter.FillByProjectName(AccessDatabase1DataSet.Inelastic, pn)

            ' Moves the cursor back to the first cell of the saved row position. This assumes the
            ' reload returns at least that many rows.
            InelasticDataGridView.CurrentCell = InelasticDataGridView.Rows.Item(i).Cells(0)

        End If


    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted is raised only for a change the user makes, so the prompts here
    ''' never appear when code sets the selection. Index 0 disables both groups, 1 enables only
    ''' GroupBox2, 2 enables only GroupBox4, and 3 enables both.
    ''' </summary>
    Private Sub ComboBox4_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectionChangeCommitted

        ' Index 0 turns both groups off. Only the first box of each group is checked to decide
        ' whether to ask. For example, if only TextBox51 holds text, no prompt is shown and the
        ' groups are disabled with that text left in place.
        If ComboBox4.SelectedIndex = 0 Then
            If TextBox50.Text <> "" Or TextBox52.Text <> "" Then
                Dim rr As MsgBoxResult = MsgBox("                            Click 'OK' the values of A0, A1, A2, A3  and/or  B0, B1, B2, B3 will be removed !                               ", MsgBoxStyle.OkCancel)
                ' If the user chooses Cancel, no box is cleared and the groups keep their current
                ' enabled state, even though the combo now shows index 0.
                If rr = MsgBoxResult.Ok Then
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
                GroupBox2.Enabled = False
                GroupBox4.Enabled = False
            End If
        End If

        ' Index 1: the TextBox52 group is cleared only after OK. GroupBox2 is enabled whatever the
        ' answer, and after that the user may also reset the TextBox50 group.
        If ComboBox4.SelectedIndex = 1 Then
            If TextBox52.Text <> "" Then
                Dim rr As MsgBoxResult = MsgBox("                            Click 'OK' the values of B0, B1, B2, B3 will be removed !                               ", MsgBoxStyle.OkCancel)
                If rr = MsgBoxResult.Ok Then
                    TextBox52.Text = ""
                    TextBox53.Text = ""
                    TextBox54.Text = ""
                    TextBox55.Text = ""
                End If
            End If
            ' These are set after the prompt, so choosing Cancel above keeps the B values but
            ' still disables their group.
            GroupBox4.Enabled = False
            GroupBox2.Enabled = True
            If TextBox50.Text <> "" Then
                Dim rr As MsgBoxResult = MsgBox("                            Would you like to reset the values of A0, A1, A2 and A3 ?                               ", MsgBoxStyle.YesNo)
                If rr = MsgBoxResult.Yes Then
                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""
                End If
            End If
        End If

        ' Index 2 mirrors index 1 with the roles swapped. The TextBox50 group is cleared after OK,
        ' GroupBox4 is enabled, and the TextBox52 group may be reset.
        If ComboBox4.SelectedIndex = 2 Then
            If TextBox50.Text <> "" Then
                Dim rr As MsgBoxResult = MsgBox("                            Click 'OK' the values of A0, A1, A2, A3 will be removed !                               ", MsgBoxStyle.OkCancel)
                If rr = MsgBoxResult.Ok Then
                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""
                End If
            End If
            GroupBox2.Enabled = False
            GroupBox4.Enabled = True

            If TextBox52.Text <> "" Then
                Dim rr As MsgBoxResult = MsgBox("                            Would you like to reset the values of B0, B1, B2 and B3 ?                               ", MsgBoxStyle.YesNo)
                If rr = MsgBoxResult.Yes Then
                    TextBox52.Text = ""
                    TextBox53.Text = ""
                    TextBox54.Text = ""
                    TextBox55.Text = ""
                End If
            End If
        End If

        ' Index 3 enables both groups first and does not ask before doing so. The only question is
        ' whether to wipe the existing values.
        If ComboBox4.SelectedIndex = 3 Then

            GroupBox2.Enabled = True
            GroupBox4.Enabled = True

            If TextBox50.Text <> "" Or TextBox52.Text <> "" Then
                Dim rr As MsgBoxResult = MsgBox("                            Would you like to reset the values of A0, A1, A2, A3  and/or  B0, B1, B2, B3 ?                               ", MsgBoxStyle.YesNo)
                If rr = MsgBoxResult.Yes Then
                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""
                    ' Only this branch also clears TextBox1 through TextBox14 on Dialog32 and
                    ' Dialog34. The other indexes leave those dialogs as they are.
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
    ''' Applies the same index-to-group mapping as ComboBox4_SelectionChangeCommitted each time
    ''' TextBox68 changes. It never asks the user and never clears values, so stored coefficients
    ''' stay in the boxes.
    ''' </summary>
    Private Sub TextBox68_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox68.TextChanged

        ' An empty combo text is checked before the index. When nothing is chosen, both groups are
        ' disabled whatever SelectedIndex holds.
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

            ' For example, at index 3 both groups are enabled. Exactly one of the four index
            ' checks can match, so the result never depends on the order of the tests.
            If ComboBox4.SelectedIndex = 3 Then
                GroupBox2.Enabled = True
                GroupBox4.Enabled = True
            End If

        End If


    End Sub

    ''' <summary>
    ''' Pressing Enter sends a Tab keystroke, which moves focus to the next control in tab order.
    ''' Any exception raised by SendKeys is swallowed, and the key press then does nothing more.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unlike its neighbours, this handler has no Handles clause, so this declaration does not
    ''' attach it to any control. The same holds for the TextBox4, 8, 9, 37–40, 69–72 and 76
    ''' handlers.
    ''' </summary>
    Private Sub TextBox3_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox4_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox5_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox5.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox6_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox6.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox7_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox7.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox8_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox9_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox37_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox38_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox39_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox40_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox42_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox42.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox43_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox43.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox44_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox44.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox45_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox45.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox46_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox46.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox47_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox47.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox48_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox48.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' This handler and the ones up to TextBox55 let the user move through the coefficient boxes
    ''' with Enter alone.
    ''' </summary>
    Private Sub TextBox50_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox50.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox51_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox51.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox52_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox52.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox53_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox53.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox54_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox54.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox55_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox55.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox66_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox66.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same Enter-to-Tab rule as above. The TextBox73–75 and TextBox79 handlers below work the same
    ''' way.
    ''' </summary>
    Private Sub TextBox78_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox78.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox69_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox70_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox71_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox72_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox73_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox73.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox74_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox74.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox75_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox75.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox76_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub


    Private Sub TextBox79_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox79.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Help buttons first close their form if ShowInTaskbar is True. The next reference to the form
    ''' name then gets a new default instance, which is shown and pointed at a page in the Help1
    ''' folder next to the executable.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        If StructuralDimensionsForm.ShowInTaskbar = True Then StructuralDimensionsForm.Close()
        StructuralDimensionsForm.Show()
        ' The path is built from the application folder, so the page opens the same way whatever
        ' the current working directory is.
        StructuralDimensionsForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\StructuralDimensions.htm")
        StructuralDimensionsForm.WebBrowser1.Show()

    End Sub

    ''' <summary>
    ''' Opens the load help page, Load.htm, with the same close-then-show order as Button4.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click

        If LoadHelpForm.ShowInTaskbar = True Then LoadHelpForm.Close()
        LoadHelpForm.Show()
        LoadHelpForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\Load.htm")
        LoadHelpForm.WebBrowser1.Show()

    End Sub

    ''' <summary>
    ''' Opens Capbeam.htm in CapBeamPropertiesForm. The form is closed first only when ShowInTaskbar
    ''' is True.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click

        If CapBeamPropertiesForm.ShowInTaskbar = True Then CapBeamPropertiesForm.Close()
        CapBeamPropertiesForm.Show()
        CapBeamPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\Capbeam.htm")
        CapBeamPropertiesForm.WebBrowser1.Show()

    End Sub

    ''' <summary>
    ''' Opens ColumnProperties.htm in ColumnPropertiesForm, following the same order of steps.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click

        If ColumnPropertiesForm.ShowInTaskbar = True Then ColumnPropertiesForm.Close()
        ColumnPropertiesForm.Show()
        ColumnPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\ColumnProperties.htm")
        ColumnPropertiesForm.WebBrowser1.Show()

    End Sub

    ''' <summary>
    ''' Opens FoundationSprings.htm in FoundationSpringsForm, following the same order of steps.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click

        If FoundationSpringsForm.ShowInTaskbar = True Then FoundationSpringsForm.Close()
        FoundationSpringsForm.Show()
        FoundationSpringsForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\FoundationSprings.htm")
        FoundationSpringsForm.WebBrowser1.Show()

    End Sub

End Class
