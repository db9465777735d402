' Keeps the entry group GroupBox2 in step with the two-item combo box ComboBox4, moves focus to
' the next control when Enter is pressed in the text and combo boxes handled here, and opens local
' HTML help pages in separate viewer forms. The ComboBox4 handler is the only code in this file
' that clears the four boxes TextBox50, TextBox51, TextBox66 and TextBox67, which its prompts call
' A0 to A3. It asks first whenever TextBox50 holds text. TextBox68_TextChanged applies the same
' enable rule without touching any values. The Enter handlers share one stateless pattern, and
' each help button either rebuilds or reuses its viewer form and points that form's WebBrowser1 at
' a page in the Help1 folder beside the executable.
Partial Public Class BCFix4PHForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets the Handles clauses below attach to these boxes; TextBox50, TextBox51 and
    ''' TextBox66 have KeyDown handlers in this file, and all four are cleared together by the
    ''' ComboBox4 handler.
    ''' </summary>
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' SelectionChangeCommitted is raised only when the user commits a choice, not when
    ''' SelectedIndex is set from code, so a selection restored programmatically neither prompts nor
    ''' changes GroupBox2 here. Any index other than 0 or 1, including -1, leaves everything
    ''' untouched.
    ''' </summary>
    Private Sub ComboBox4_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectionChangeCommitted
        ' Index 0 always ends with the group disabled, unless the user cancels the prompt; whether
        ' the values are wiped first depends on TextBox50 and on the answer.
        If ComboBox4.SelectedIndex = 0 Then
            ' Only TextBox50 is tested: if it is empty, the group is disabled at once without a
            ' prompt, and the other three boxes keep whatever text they hold.
            If Not TextBox50.Text = "" Then
                ' MsgBox blocks until it is answered, so the clearing and disabling below run only
                ' after the user chooses; the leading and trailing spaces pad the displayed
                ' message.
                Dim result As MsgBoxResult = MsgBox("                            Click 'OK' the values of A0, A1, A2, A3  will be removed !                               ", MsgBoxStyle.OkCancel)
                ' On Cancel nothing changes, so the combo shows index 0 while GroupBox2 keeps its
                ' current enabled state and its values.
                If result = MsgBoxResult.Ok Then
                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""

                    ' Disabling after clearing means the emptied boxes cannot be edited or reached
                    ' with Tab until index 1 is chosen again.
                    GroupBox2.Enabled = False
                End If
            Else
                GroupBox2.Enabled = False
            End If

        End If

        ' Index 1 enables the group before asking, so the boxes are usable whichever answer is
        ' given.
        If ComboBox4.SelectedIndex = 1 Then
            GroupBox2.Enabled = True
            If Not TextBox50.Text = "" Then
                ' Both answers leave the group enabled; Yes only adds clearing of the four boxes,
                ' and No keeps the existing values for editing.
                Dim result As MsgBoxResult = MsgBox("                            Would you like to reset the values of A0, A1, A2 and A3 ?                               ", MsgBoxStyle.YesNo)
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
    ''' Applies the same enable rule as the ComboBox4 handler but never prompts or clears, so
    ''' running it repeatedly only re-syncs GroupBox2 with the current selection.
    ''' </summary>
    Private Sub TextBox68_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Text is tested before SelectedIndex, so a blank combo text disables the group even when
        ' an index is selected.
        If ComboBox4.Text = "" Then

            GroupBox2.Enabled = False
        Else
            ' If Text is non-empty but SelectedIndex is -1, neither branch runs and GroupBox2
            ' keeps its previous state; for example, text that matches no item leaves the group as
            ' it was.
            If ComboBox4.SelectedIndex = 0 Then
                GroupBox2.Enabled = False
            End If

            If ComboBox4.SelectedIndex = 1 Then
                GroupBox2.Enabled = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' SendKeys.Send("{TAB}") queues a Tab keystroke to the active window, so focus moves to the
    ''' next control by TabIndex, just as if Tab were pressed. The destination therefore changes
    ''' whenever the tab order is rearranged in the designer.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        ' Any exception from SendKeys is swallowed with no message, so a failure simply leaves
        ' focus where it is.
        Try
            ' e.Handled is not set, so the Enter key is still processed by the text box itself
            ' after the Tab is queued.
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The body is identical to the TextBox1 handler; each Enter handler in this file differs only
    ''' in its name and its Handles clause.
    ''' </summary>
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

    Private Sub TextBox49_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox49.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' TextBox50 is the box whose emptiness decides whether ComboBox4 prompts before clearing, but
    ''' pressing Enter here only moves focus and never runs that check.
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

    ''' <summary>
    ''' Where focus lands among TextBox69 to TextBox79 depends on their TabIndex values, not on the
    ''' numbers in their names.
    ''' </summary>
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



    Private Sub TextBox79_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox79.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' For the F-numbered boxes, this lets the user enter values in sequence by pressing Enter
    ''' after each one, without Tab or the mouse.
    ''' </summary>
    Private Sub F1TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F1TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub F2TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F2TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub F3TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F3TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub F4TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F4TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub F5TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F5TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub F8TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F8TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub F9TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F9TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub F10TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F10TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub F11TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F11TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A combo box takes the queued Tab as well, so Enter moves focus out of ComboBox7 and leaves
    ''' its current selection as it is.
    ''' </summary>
    Private Sub ComboBox7_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox7.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ComboBox8_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox8.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each help button follows one order: close the viewer if ShowInTaskbar is True, show it,
    ''' navigate, then show the browser control. Naming StructuralDimensionsForm by its class uses
    ''' the Visual Basic default instance, so once Close disposes a shown instance, the next
    ''' reference builds a new form and Show opens a fresh window.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' ShowInTaskbar works only as a switch here. With its default of True, the window is
        ' recreated on every click, while a form designed with it set to False is reused as it is.
        If StructuralDimensionsForm.ShowInTaskbar = True Then
            StructuralDimensionsForm.Close()
        End If
        StructuralDimensionsForm.Show()
        ' The page path is built from the executable's folder, so the Help1 folder must be
        ' deployed beside the program. Navigate starts loading asynchronously, and a missing file
        ' is not detected here.
        StructuralDimensionsForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\StructuralDimensionsForSteelPileCapBent.htm")
        ' Makes WebBrowser1 visible, whether or not the viewer form's designer left it hidden.
        StructuralDimensionsForm.WebBrowser1.Show()
    End Sub

    ''' <summary>
    ''' The same close, show and navigate order as Button4, for the Load.htm page in LoadHelpForm.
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
    ''' The same sequence for CapBeamPropertiesForm with Capbeam.htm; each file name here must match
    ''' its file in Help1 as spelled, although Windows file lookup ignores case.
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
    ''' ColumnPropertiesForm is the viewer for the SteelPileProperties.htm page. As with the other
    ''' help buttons, anything on a previously open instance is lost when its ShowInTaskbar is True.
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
