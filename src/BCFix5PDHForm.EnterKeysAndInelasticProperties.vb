' Edits and stores the inelastic properties of a project on this form. The code copies values into
' Dialog42, enables or disables GroupBox2 (the A0–A3 fields) according to ComboBox4, and writes
' every inelastic field to the Inelastic table through the shared OleDb connection myConn. Many
' fields use Enter as a Tab key, and four buttons open help forms showing local HTML pages.
' InelasticUpdate2 depends on the form caption holding the project name, because it stores the
' caption in pn and uses it as the key of the row it updates.
Imports System.Data.OleDb
Partial Public Class BCFix5PDHForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These four boxes hold A0 to A3: TextBox50 is A0, TextBox51 is A1, TextBox66 is A2 and
    ''' TextBox67 is A3. InelasticUpdate2 reads them in that order, and the ComboBox4 handler clears
    ''' all four together. WithEvents lets Handles clauses in this class attach to their events.
    ''' </summary>
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Opens Dialog42 modally, primed with this form's TextBox46 and TextBox48 values and with this
    ''' form's caption.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        ' Dialog42 is used by its type name, so it is the shared default instance. Values written
        ' here are still there when ShowDialog runs on that same object.
        Dialog42.TextBox46.Text = TextBox46.Text
        Dialog42.TextBox48.Text = TextBox48.Text
        Dialog42.Text = Text
        ' ShowDialog blocks until the dialog closes, so the DialogResult check below reads the
        ' outcome of this one showing.
        Dialog42.ShowDialog()
        If Dialog42.DialogResult = Windows.Forms.DialogResult.OK Then
            ' hc1 becomes "1" only when the second interaction choice (index 1) is selected. In
            ' every other case it stays Nothing and GroupBox2 is left as it was, not disabled. For
            ' example, index 0 after OK leaves GroupBox2 unchanged, and Cancel skips the block
            ' entirely.
            Dim hc1 As String = Nothing
            If ComboBox4.SelectedIndex = 1 Then hc1 = "1"
            If hc1 = "1" Then GroupBox2.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Writes all current inelastic field values from the controls into one row of the Inelastic
    ''' table, matched by project name and column number.
    ''' </summary>
    Private Sub InelasticUpdate2()
        ' The project name comes from the form caption. If the caption has changed or does not
        ' match a stored Project_Name, the WHERE clause matches no row.
        pn = Me.Text
        ' Col_Num is fixed at 1, so only the row for column 1 of the project is updated.
        Dim uID As Integer = 1
        Dim Jn As String = Nothing
        Dim Mn As String = Nothing
        Dim Ju As String = Nothing
        Dim Mu As String = Nothing
        Dim PRC As String = Nothing
        Dim EA As String = Nothing
        Dim JG As String = Nothing
        Dim Interaction As String = Nothing
        Dim A0 As String = Nothing
        Dim A1 As String = Nothing
        Dim A2 As String = Nothing
        Dim A3 As String = Nothing
        Dim F1 As String = Nothing
        Dim F2 As String = Nothing
        Dim F3 As String = Nothing
        Dim F4 As String = Nothing
        Dim F5 As String = Nothing
        Dim F7 As String = Nothing
        Dim f8 As String = Nothing
        Dim f9 As String = Nothing
        Dim f10 As String = Nothing
        Dim f11 As String = Nothing
        Dim f12 As String = Nothing
        Dim f14 As String = Nothing
        ' Each value is the raw control text, so an empty box is stored as an empty string. No
        ' numeric conversion or range check is made here, and the column types decide what the
        ' database accepts.
        Jn = TextBox43.Text
        Mn = TextBox44.Text
        Ju = TextBox45.Text
        Mu = TextBox46.Text
        PRC = TextBox47.Text
        EA = TextBox48.Text
        JG = TextBox49.Text
        ' For combo boxes the displayed text is stored, not the index. This covers Interaction
        ' here and F7/f14 below.
        Interaction = ComboBox4.Text
        A0 = TextBox50.Text
        A1 = TextBox51.Text
        A2 = TextBox66.Text
        A3 = TextBox67.Text
        F1 = F1TextBox.Text
        F2 = F2TextBox.Text
        F3 = F3TextBox.Text
        F4 = F4TextBox.Text
        F7 = ComboBox7.Text
        F5 = F5TextBox.Text
        f8 = F8TextBox.Text
        f9 = F9TextBox.Text
        f10 = F10TextBox.Text
        f11 = F11TextBox.Text
        f14 = ComboBox8.Text
        f12 = F12TextBox.Text


        ' OleDb binds "?" placeholders by position, not by name. The parameters must therefore be
        ' added in exactly the order of this SET list, followed by Project_Name and then Col_Num.
        ' If a column is added or reordered here, the array below must change the same way or
        ' values land in the wrong columns.
        Dim InelasticCmd As String = "UPDATE " & "Inelastic " & _
            "SET Jn = ?" & _
            ", Mn = ?" & _
            ", Ju = ?" & _
            ", Mu = ?" & _
            ", PRC = ?" & _
            ", EA = ?" & _
            ", JG = ?" & _
            ", Interaction = ?" & _
            ", A0 = ?" & _
            ", A1 = ?" & _
            ", A2 = ?" & _
            ", A3 = ?" & _
            ", f1 = ?" & _
            ", f2 = ?" & _
            ", f3 = ?" & _
            ", f4 = ?" & _
            ", f5 = ?" & _
            ", f7 = ?" & _
            ", f8 = ?" & _
            ", f9 = ?" & _
            ", f10 = ?" & _
            ", f11 = ?" & _
            ", f12 = ?" & _
            ", f14 = ?" & _
            " Where Project_Name = ? AND Col_Num = ?"

        ' The command uses the shared connection myConn rather than creating its own, so this
        ' method depends on that connection being configured and currently closed.
        Dim myCmd As New OleDbCommand(InelasticCmd, myConn)
        myCmd.CommandType = CommandType.Text
        ' There are 26 parameters: 24 column values in SET order (F5 comes before F7 here even
        ' though F7 is read first above), then pn and "1" for the WHERE clause. Each is added as a
        ' string, so uID becomes the text "1".
        For Each value As String In New String() {Jn, Mn, Ju, Mu, PRC, EA, JG, Interaction, A0, A1, A2, A3, _
                F1, F2, F3, F4, F5, F7, f8, f9, f10, f11, f12, f14, pn, uID.ToString}
            myCmd.Parameters.AddWithValue("?", value)
        Next
        ' Open sits outside the Try. If it fails, nothing is executed and no Close is attempted.
        ' If myConn is already open, Open throws instead of reusing the connection.
        myConn.Open()
        ' Finally closes the connection whether or not the update throws. An exception from
        ' ExecuteNonQuery still reaches the caller.
        Try
            ' The affected-row count is ignored, so an update that matches no row finishes
            ' silently with nothing saved.
            myCmd.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Runs only when the user commits a new choice in ComboBox4, not when code sets SelectedIndex.
    ''' It keeps the A0–A3 group consistent with the chosen interaction: index 0 disables the group
    ''' and index 1 enables it.
    ''' </summary>
    Private Sub ComboBox4_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectionChangeCommitted

        Dim r1 As MsgBoxResult
        Dim r3 As MsgBoxResult
        ' Index 0: A0–A3 should not be active. Only TextBox50 (A0) is tested, so values left in
        ' A1–A3 while A0 is empty are kept when the group is disabled.
        If ComboBox4.SelectedIndex = 0 Then
            If TextBox50.Text <> "" Then

                ' The spaces padding the message widen the message box. On Cancel, the values stay
                ' and GroupBox2 keeps its current state, even though the combo now shows index 0.
                r1 = MsgBox("                            Click 'OK' the values of A0, A1, A2, A3  will be removed !                               ", MsgBoxStyle.OkCancel)
                If r1 = MsgBoxResult.Ok Then
                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""
                    GroupBox2.Enabled = False
                End If

            Else
                ' A0 is already empty, so the group is disabled without asking.
                GroupBox2.Enabled = False
            End If


        End If

        ' Index 1: A0–A3 apply. The group is enabled first, so the fields are editable whichever
        ' answer the user gives below.
        If ComboBox4.SelectedIndex = 1 Then
            GroupBox2.Enabled = True
            If TextBox50.Text <> "" Then
                ' Choosing No keeps the existing A0–A3 values for reuse with the newly chosen
                ' interaction.
                r3 = MsgBox("                            Would you like to reset the values of A0, A1, A2 and A3 ?                               ", MsgBoxStyle.YesNo)

                If r3 = MsgBoxResult.Yes Then
                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""
                End If
            End If

        End If


    End Sub


    ''' <summary>
    ''' Every KeyDown handler below follows this pattern. Enter queues a Tab keystroke, so focus
    ''' moves to the next control in tab order, letting the user fill the form with Enter alone. Any
    ''' exception from SendKeys is caught and discarded, so a failed send just leaves focus where it
    ''' was.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' SendKeys.Send posts the keystroke to the active application. The Tab is
                ' processed after this handler returns, as a normal Tab press.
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
    Private Sub S6TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles S6TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox37_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox38_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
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
    Private Sub TextBox40_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' TextBox43 through TextBox49 feed Jn, Mn, Ju, Mu, PRC, EA and JG in InelasticUpdate2. Enter
    ''' moves through them in tab order.
    ''' </summary>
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
    Private Sub TextBox50_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' TextBox51 and TextBox66 are A1 and A2. While GroupBox2 is disabled, they cannot take focus,
    ''' so these handlers fire only when the group is enabled.
    ''' </summary>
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
    Private Sub C5TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C5TextBox.KeyDown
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
    Private Sub TextBox77_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox77.KeyDown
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
    ''' The F-field boxes below feed the f1–f11 columns of InelasticUpdate2 and use the same
    ''' Enter-to-Tab behaviour.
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
    ''' The handler is the same for the two combo boxes. Enter moves on to the next control instead
    ''' of leaving focus in the combo, and the chosen text is what InelasticUpdate2 later stores as
    ''' f7 and f14.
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
    ''' Shows the structural-dimensions help page. The same sequence is repeated for the load,
    ''' cap-beam and steel-pile help buttons below.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' StructuralDimensionsForm is the default instance. If it reports ShowInTaskbar it is
        ' closed first, and the next reference below creates a fresh instance, so the help window
        ' reopens on the requested page instead of keeping an old one.
        If StructuralDimensionsForm.ShowInTaskbar = True Then
            StructuralDimensionsForm.Close()
        End If
        StructuralDimensionsForm.Show()
        ' The page path is built from the application's install folder plus the Help1 subfolder,
        ' so the help files must sit beside the executable.
        StructuralDimensionsForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\StructuralDimensionsForSteelPileCapBent.htm")
        StructuralDimensionsForm.WebBrowser1.Show()
    End Sub
    ''' <summary>
    ''' Same close, show and navigate sequence as Button4, using LoadHelpForm and the Load.htm page.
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
    ''' Same sequence, opening CapBeamPropertiesForm on Capbeam.htm.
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
    ''' Same sequence, opening ColumnPropertiesForm on SteelPileProperties.htm. The column
    ''' properties on this form are steel piles.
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
