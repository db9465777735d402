' Backs the inelastic-property part of the form: ComboBox4 decides whether the A0 to A3 group
' (GroupBox2) can be edited, and InelasticUpdate2 writes the entered values to the Inelastic
' table. The form title (Me.Text) is the project key. It is copied into the shared field pn and
' into Dialog42's caption. It also selects the row in the WHERE clause. The shared connection
' myConn is opened and closed inside each update, so it must be closed when InelasticUpdate2
' starts. Most of the remaining handlers turn Enter into Tab for data entry, and four buttons open
' HTML help pages in helper forms.
Imports System.Data.OleDb

Partial Public Class BCFix4PDHForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies TextBox46 and TextBox48 into Dialog42 and shows it modally. After an OK it may enable
    ''' GroupBox2, the same group that ComboBox4_SelectionChangeCommitted enables and disables.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dialog42.TextBox46.Text = TextBox46.Text
        Dialog42.TextBox48.Text = TextBox48.Text
        ' Gives the dialog the form's title, which is also the project name InelasticUpdate2 later
        ' uses as its key.
        Dialog42.Text = Me.Text
        Dialog42.ShowDialog()
        ' DialogResult is read after ShowDialog returns, so this branch runs once the dialog has
        ' closed. Cancel or any other result leaves GroupBox2 unchanged.
        If Dialog42.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim ComboResult As String = Nothing
            ' ComboResult becomes "1" only when the second entry (index 1) is selected. Index 0,
            ' or -1 with nothing selected, leaves it Nothing. This handler can enable GroupBox2
            ' but never disables it.
            If ComboBox4.SelectedIndex = 1 Then ComboResult = "1"
            If ComboResult = "1" Then GroupBox2.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Saves the current row of inelastic inputs with one parameterized UPDATE and no return value.
    ''' Each value is sent as the raw control text, so an empty box is written as an empty string,
    ''' not as a null. The number of rows changed is not checked, so a missing matching row goes
    ''' unnoticed.
    ''' </summary>
    Private Sub InelasticUpdate2()
        ' The form title is stored in the shared field pn and becomes the Project_Name filter at
        ' the end of the WHERE clause.
        pn = Me.Text
        ' Counter is never changed after this line, so the Col_Num filter is always the string
        ' "1".
        Dim Counter As Integer = 1
        Dim Jn As String = Nothing
        Dim Mn As String = Nothing
        Dim Ju As String = Nothing
        Dim Mu As String = Nothing
        Dim PRC As String = Nothing
        Dim EM As String = Nothing
        Dim EA As String = Nothing
        Dim Instruct As String = Nothing
        '------------------------------------------------------------------------
        Dim A0 As String = Nothing
        Dim A1 As String = Nothing
        Dim A2 As String = Nothing
        Dim A3 As String = Nothing
        '------------------------------------------------------------------------
        Dim f1 As String = Nothing
        Dim f2 As String = Nothing
        Dim f3 As String = Nothing
        Dim f4 As String = Nothing
        Dim F5 As String = Nothing
        Dim F6 As String = Nothing
        Dim F7 As String = Nothing
        Dim F8 As String = Nothing
        Dim F9 As String = Nothing
        Dim F10 As String = Nothing
        Dim F11 As String = Nothing
        Dim F12 As String = Nothing
        '---------------------------------
        Jn = TextBox43.Text
        Mn = TextBox44.Text
        Ju = TextBox45.Text
        Mu = TextBox46.Text
        PRC = TextBox47.Text
        EM = TextBox48.Text
        EA = TextBox49.Text
        ' Instruct takes ComboBox4's display text, while the other handlers here test its
        ' SelectedIndex. The Interaction column therefore gets the entry's wording, not its
        ' position.
        Instruct = ComboBox4.Text
        A0 = TextBox50.Text
        A1 = TextBox51.Text
        A2 = TextBox66.Text
        A3 = TextBox67.Text
        f1 = F1TextBox.Text
        f2 = F2TextBox.Text
        f3 = F3TextBox.Text
        f4 = F4TextBox.Text
        ' F5 through F12 come from a mix of combo boxes and text boxes whose numbers differ from
        ' the local names. For example, ComboBox7 feeds F5 and F5TextBox feeds F6.
        F5 = ComboBox7.Text
        F6 = F5TextBox.Text
        F7 = F8TextBox.Text
        F8 = F9TextBox.Text
        F9 = F10TextBox.Text
        F10 = F11TextBox.Text
        F11 = ComboBox8.Text
        F12 = F12TextBox.Text
        '-------------------------------
        '---------------------------------
        '----Update SQL----
        Dim queryString As String = "UPDATE Inelastic SET Jn = ?, Mn = ?, Ju = ?, Mu = ?, PRC = ?, EA = ?, JG = ?, Interaction = ?, A0 = ?, A1 = ?, A2 = ?, A3 = ?, f1 = ?, f2 = ?, f3 = ?, f4 = ?, f5 = ?, f7 = ?, f8 = ?, f9 = ?, f10 = ?, f11 = ?, f12 = ?, f14 = ?" & " Where Project_Name = ?" & " AND Col_Num = ?"
        ' myConn is a shared field, not created here, so this method borrows it and depends on the
        ' rest of the form for its connection string.
        Dim command As New OleDbCommand(queryString, myConn)
        command.CommandType = CommandType.Text
        ' OleDb binds "?" placeholders by position and ignores the "@" names. The order of these
        ' calls is what decides which column each value reaches, so adding or moving a column
        ' means moving its call to the same position.
        command.Parameters.AddWithValue("@Jn", Jn)
        command.Parameters.AddWithValue("@Mn", Mn)
        command.Parameters.AddWithValue("@Ju", Ju)
        command.Parameters.AddWithValue("@Mu", Mu)
        command.Parameters.AddWithValue("@PRC", PRC)
        ' By position, TextBox48 (held in EM) fills column EA and TextBox49 (held in EA) fills
        ' column JG, whatever the parameter names say.
        command.Parameters.AddWithValue("@EA", EM)
        command.Parameters.AddWithValue("@JG", EA)
        command.Parameters.AddWithValue("@Interaction", Instruct)
        command.Parameters.AddWithValue("@A0", A0)
        command.Parameters.AddWithValue("@A1", A1)
        command.Parameters.AddWithValue("@A2", A2)
        command.Parameters.AddWithValue("@A3", A3)
        command.Parameters.AddWithValue("@f1", f1)
        command.Parameters.AddWithValue("@f2", f2)
        command.Parameters.AddWithValue("@f3", f3)
        command.Parameters.AddWithValue("@f4", f4)
        ' By position, F5TextBox (held in F6) goes to column f5 and ComboBox7 (held in F5) goes to
        ' column f7.
        command.Parameters.AddWithValue("@f5", F6)
        command.Parameters.AddWithValue("@f7", F5)
        command.Parameters.AddWithValue("@f8", F7)
        command.Parameters.AddWithValue("@f9", F8)
        command.Parameters.AddWithValue("@f10", F9)
        command.Parameters.AddWithValue("@f11", F10)
        command.Parameters.AddWithValue("@f12", F12)
        ' ComboBox8 (held in F11) goes to column f14, the last SET placeholder. F12TextBox (held
        ' in F12) went to column f12 just before it.
        command.Parameters.AddWithValue("@f14", F11)
        command.Parameters.AddWithValue("@Project_Name", pn)
        ' These last two values feed the WHERE clause. Passing Counter as a string means the
        ' provider converts it to whatever type Col_Num has.
        command.Parameters.AddWithValue("@Col_Num", Counter.ToString)
        ' Open is called before the Try. If it fails, the exception leaves the method with no
        ' Close needed. OleDbConnection.Open also throws if the connection is already open.
        myConn.Open()
        Try
            command.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the A0 to A3 inputs consistent with the ComboBox4 choice. Only TextBox50 (A0) is
    ''' tested to decide whether values exist, so values typed only into A1 to A3 are cleared or
    ''' kept without a prompt.
    ''' </summary>
    Private Sub ComboBox4_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectionChangeCommitted
        If ComboBox4.SelectedIndex = 0 Then
            If Not TextBox50.Text = "" Then
                ' Cancel skips the clearing and also skips disabling, so GroupBox2 stays enabled
                ' with its values while index 0 is shown.
                Dim sa As MsgBoxResult = MsgBox("                            Click 'OK' the values of A0, A1, A2, A3  will be removed !                               ", MsgBoxStyle.OkCancel)
                If sa = MsgBoxResult.Ok Then
                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""
                    ' The group is disabled only after its boxes are emptied, so a disabled group
                    ' never keeps hidden A values from this path.
                    GroupBox2.Enabled = False
                End If
            Else
                ' With A0 empty there is nothing to lose, so the group is disabled without asking.
                GroupBox2.Enabled = False
            End If
        End If
        ' Index 1 enables the group before asking. The fields are editable whether the answer is
        ' Yes (cleared) or No (kept).
        If ComboBox4.SelectedIndex = 1 Then
            GroupBox2.Enabled = True
            If Not TextBox50.Text = "" Then
                Dim sc As MsgBoxResult = MsgBox("                            Would you like to reset the values of A0, A1, A2 and A3 ?                               ", MsgBoxStyle.YesNo)
                If sc = MsgBoxResult.Yes Then
                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Moves focus to the next control in tab order when Enter is pressed, by sending a Tab
    ''' keystroke to the active window. The key event itself is not marked handled. Any exception
    ''' from SendKeys is caught and dropped, so a failure only means focus does not move.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same Enter-to-Tab behaviour as TextBox1_KeyDown. The next control reached depends on the
    ''' TabIndex order set in the designer, not on the number in the control name.
    ''' </summary>
    Private Sub TextBox2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same Enter-to-Tab body as the other KeyDown handlers. It runs for TextBox3 only if attached
    ''' to that control's KeyDown event.
    ''' </summary>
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

    ''' <summary>
    ''' Enter-to-Tab for the Jn box (TextBox43), the first value InelasticUpdate2 reads.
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

    ''' <summary>
    ''' Enter-to-Tab for the A0 box (TextBox50). While GroupBox2 is disabled this box cannot take
    ''' focus, so the handler does not fire.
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
    ''' Enter-to-Tab for the F1 box, whose text InelasticUpdate2 saves to column f1.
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
    ''' Enter-to-Tab for ComboBox7. Pressing Enter also commits any text typed into the combo before
    ''' focus moves on.
    ''' </summary>
    Private Sub ComboBox7_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox7.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter-to-Tab for ComboBox8, whose text is saved to column f14.
    ''' </summary>
    Private Sub ComboBox8_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox8.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Opens the help page for structural dimensions. The help forms are reached through their
    ''' default instances, and each of the four buttons below follows the same steps.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' When ShowInTaskbar is True, any existing instance is closed first, so Show gives a
        ' freshly displayed form rather than leaving an old one behind.
        If StructuralDimensionsForm.ShowInTaskbar = True Then StructuralDimensionsForm.Close()
        StructuralDimensionsForm.Show()
        ' The page path is built from the application's install directory plus the Help1 folder.
        ' If the file is missing, the browser shows its own error page instead of throwing here.
        StructuralDimensionsForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\StructuralDimensionsForSteelPileCapBent.htm")
        StructuralDimensionsForm.WebBrowser1.Show()
    End Sub

    ''' <summary>
    ''' Same close, show and navigate steps as Button4, using LoadHelpForm and the Load.htm page.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        If LoadHelpForm.ShowInTaskbar = True Then LoadHelpForm.Close()
        LoadHelpForm.Show()
        LoadHelpForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\Load.htm")
        LoadHelpForm.WebBrowser1.Show()
    End Sub

    ''' <summary>
    ''' Same steps for the cap beam help page in CapBeamPropertiesForm.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If CapBeamPropertiesForm.ShowInTaskbar = True Then CapBeamPropertiesForm.Close()
        CapBeamPropertiesForm.Show()
        CapBeamPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\Capbeam.htm")
        CapBeamPropertiesForm.WebBrowser1.Show()
    End Sub

    ''' <summary>
    ''' Same steps for the steel pile help page in ColumnPropertiesForm.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If ColumnPropertiesForm.ShowInTaskbar = True Then ColumnPropertiesForm.Close()
        ColumnPropertiesForm.Show()
        ColumnPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\SteelPileProperties.htm")
        ColumnPropertiesForm.WebBrowser1.Show()
    End Sub

End Class
