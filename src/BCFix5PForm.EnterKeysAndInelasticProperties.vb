' Handles data entry for one project's inelastic properties. Enter acts as Tab so the user can
' step through fields. The interaction choice in ComboBox4 controls GroupBox2 and the A0–A3
' inputs. InelasticUpdate2 writes the values back to the Inelastic table through the class-level
' connection myConn. It updates the row whose Project_Name equals the form caption and whose
' Col_Num is 1, so the caption must hold the project name before it runs. Button7 sends values to
' Dialog42 and may re-enable GroupBox2 afterwards, and four buttons open help pages from the Help1
' folder beside the executable.
Imports System.Data.OleDb
Partial Public Class BCFix5PForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the project name used as the WHERE key in InelasticUpdate2. It is refreshed from the
    ''' form caption at the start of each update, so it only holds a meaningful value after that
    ''' method has run.
    ''' </summary>
    Private pn As String
    ''' <summary>
    ''' Enabled by Button7 after an OK dialog, or by a committed ComboBox4 choice, when ComboBox4 is
    ''' at index 1. Disabled on a committed index 0 if the A0 box is empty or the user confirms
    ''' clearing.
    ''' </summary>
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' TextBox50, TextBox51, TextBox66 and TextBox67 supply A0, A1, A2 and A3 to InelasticUpdate2.
    ''' ComboBox4's handler clears all four together.
    ''' </summary>
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Copies TextBox46 (saved as Mu), TextBox48 (saved as EA) and the caption into Dialog42. It
    ''' then shows the dialog modally, so the check below runs only after the dialog closes. Cancel
    ''' changes nothing here.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dialog42.TextBox46.Text = Me.TextBox46.Text
        Dialog42.TextBox48.Text = Me.TextBox48.Text
        Dialog42.Text = Me.Text
        ' ShowDialog blocks until Dialog42 closes. Its DialogResult is then read from the dialog,
        ' and only OK continues to the GroupBox2 check.
        Dialog42.ShowDialog()
        If Dialog42.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Input stays Nothing unless index 1 is selected. So index 0, or -1 when nothing is
            ' selected, leaves GroupBox2 in whatever state it already had.
            Dim Input As String = Nothing
            If ComboBox4.SelectedIndex = 1 Then Input = "1"
            If Input = "1" Then Me.GroupBox2.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Writes the current form values into one existing Inelastic row. It issues an UPDATE only,
    ''' and the affected-row count from ExecuteNonQuery is ignored. If no row matches the project
    ''' and Col_Num 1, nothing changes and no error is raised.
    ''' </summary>
    Private Sub InelasticUpdate2()
        ' Reading the caption here means the WHERE key follows whatever title the form shows at
        ' the moment of saving.
        pn = Me.Text
        ' Col_Num is fixed at 1, so this method only ever targets the record with Col_Num 1 for
        ' the project.
        Dim TColNum As Integer = 1
        Dim TJn As String = Nothing
        Dim TMn As String = Nothing
        Dim TJu As String = Nothing
        Dim TMu As String = Nothing
        Dim TPRC As String = Nothing
        Dim TEA As String = Nothing
        Dim TJG As String = Nothing
        Dim TInteraction As String = Nothing
        Dim TA0 As String = Nothing
        Dim TA1 As String = Nothing
        Dim TA2 As String = Nothing
        Dim TA3 As String = Nothing
        Dim TF1 As String = Nothing
        Dim TF2 As String = Nothing
        Dim TF3 As String = Nothing
        Dim TF4 As String = Nothing
        Dim TF5 As String = Nothing
        Dim TF7 As String = Nothing
        Dim Tf8 As String = Nothing
        Dim Tf9 As String = Nothing
        Dim Tf10 As String = Nothing
        Dim Tf11 As String = Nothing
        Dim Tf12 As String = Nothing
        Dim Tf14 As String = Nothing
        ' Each value is the raw control text, so an empty box is stored as an empty string rather
        ' than a null. TextBox43 to TextBox49 feed Jn, Mn, Ju, Mu, PRC, EA and JG in that order.
        ' ComboBox4's displayed text, not its index, becomes Interaction.
        TJn = Me.TextBox43.Text
        TMn = Me.TextBox44.Text
        TJu = Me.TextBox45.Text
        TMu = Me.TextBox46.Text
        TPRC = Me.TextBox47.Text
        TEA = Me.TextBox48.Text
        TJG = Me.TextBox49.Text
        TInteraction = Me.ComboBox4.Text
        TA0 = Me.TextBox50.Text
        TA1 = Me.TextBox51.Text
        TA2 = Me.TextBox66.Text
        TA3 = Me.TextBox67.Text
        TF1 = Me.F1TextBox.Text
        TF2 = Me.F2TextBox.Text
        TF3 = Me.F3TextBox.Text
        TF4 = Me.F4TextBox.Text
        TF5 = Me.F5TextBox.Text
        ' ComboBox7 and ComboBox8 contribute their displayed text to f7 and f14, just as ComboBox4
        ' does for Interaction.
        TF7 = Me.ComboBox7.Text
        Tf8 = Me.F8TextBox.Text
        Tf9 = Me.F9TextBox.Text
        Tf10 = Me.F10TextBox.Text
        Tf11 = Me.F11TextBox.Text
        Tf12 = Me.F12TextBox.Text
        Tf14 = Me.ComboBox8.Text
        ' OleDb binds ? placeholders by position and ignores the names given to AddWithValue. The
        ' parameters below must therefore follow this exact order: the 24 SET values, then
        ' Project_Name, then Col_Num. Adding a column to the SQL without a parameter at the same
        ' position shifts every later value into the wrong column. f6 and f13 are not in the list,
        ' so those columns keep their stored values.
        Dim updateString As String = "UPDATE Inelastic SET Jn = ?, Mn = ?, Ju = ?, Mu = ?, PRC = ?, EA = ?, JG = ?, Interaction = ?, A0 = ?, A1 = ?, A2 = ?, A3 = ?, f1 = ?, f2 = ?, f3 = ?, f4 = ?, f5 = ?, f7 = ?, f8 = ?, f9 = ?, f10 = ?, f11 = ?, f12 = ?, f14 = ? Where Project_Name = ? AND Col_Num = ?"
        Dim myCmd As New OleDbCommand(updateString, myConn)
        myCmd.CommandType = CommandType.Text
        myCmd.Parameters.AddWithValue("@Jn", TJn)
        myCmd.Parameters.AddWithValue("@Mn", TMn)
        myCmd.Parameters.AddWithValue("@Ju", TJu)
        myCmd.Parameters.AddWithValue("@Mu", TMu)
        myCmd.Parameters.AddWithValue("@PRC", TPRC)
        myCmd.Parameters.AddWithValue("@EA", TEA)
        myCmd.Parameters.AddWithValue("@JG", TJG)
        myCmd.Parameters.AddWithValue("@Interaction", TInteraction)
        myCmd.Parameters.AddWithValue("@A0", TA0)
        myCmd.Parameters.AddWithValue("@A1", TA1)
        myCmd.Parameters.AddWithValue("@A2", TA2)
        myCmd.Parameters.AddWithValue("@A3", TA3)
        myCmd.Parameters.AddWithValue("@f1", TF1)
        myCmd.Parameters.AddWithValue("@f2", TF2)
        myCmd.Parameters.AddWithValue("@f3", TF3)
        myCmd.Parameters.AddWithValue("@f4", TF4)
        myCmd.Parameters.AddWithValue("@f5", TF5)
        myCmd.Parameters.AddWithValue("@f7", TF7)
        myCmd.Parameters.AddWithValue("@f8", Tf8)
        myCmd.Parameters.AddWithValue("@f9", Tf9)
        myCmd.Parameters.AddWithValue("@f10", Tf10)
        myCmd.Parameters.AddWithValue("@f11", Tf11)
        myCmd.Parameters.AddWithValue("@f12", Tf12)
        myCmd.Parameters.AddWithValue("@f14", Tf14)
        ' Example: with the caption Pier A, the updated row is the one with Project_Name Pier A
        ' and Col_Num passed as the text "1".
        myCmd.Parameters.AddWithValue("@Project_Name", pn)
        myCmd.Parameters.AddWithValue("@Col_Num", TColNum.ToString)
        ' Opening an OleDbConnection that is already open throws, so myConn must be closed when
        ' this method is called. Open sits outside the Try, so the Finally block only runs once
        ' the connection has opened. From then on Close runs even if the UPDATE throws, and the
        ' exception still reaches the caller.
        myConn.Open()
        Try
            myCmd.ExecuteNonQuery()
        Finally
            myConn.Close()
            myCmd.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' This handler is wired to SelectionChangeCommitted, so it runs only when
    ''' the user commits a choice. Setting SelectedIndex from code does not trigger the prompts or
    ''' enable GroupBox2.
    ''' </summary>
    Private Sub ComboBox4_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectionChangeCommitted
        ' Index 0 clears A0–A3 only after confirmation, and only when TextBox50 (A0) holds text.
        ' A1–A3 are not examined, so with A0 empty the group is disabled and any text left in
        ' A1–A3 stays.
        If ComboBox4.SelectedIndex = 0 Then
            If Not Me.TextBox50.Text = "" Then
                Dim answer As MsgBoxResult = MsgBox("                            Click 'OK' the values of A0, A1, A2, A3  will be removed !                               ", MsgBoxStyle.OkCancel)
                ' Choosing Cancel keeps both the values and the group's current enabled state,
                ' even though index 0 is now selected.
                If answer = MsgBoxResult.Ok Then
                    Me.TextBox50.Text = ""
                    Me.TextBox51.Text = ""
                    Me.TextBox66.Text = ""
                    Me.TextBox67.Text = ""
                    Me.GroupBox2.Enabled = False
                End If
            Else
                Me.GroupBox2.Enabled = False
            End If
        End If
        ' Index 1 enables the group before asking, so it stays editable whatever the answer.
        ' Answering No keeps the existing A0–A3 values.
        If ComboBox4.SelectedIndex = 1 Then
            Me.GroupBox2.Enabled = True
            If Not Me.TextBox50.Text = "" Then
                Dim answer2 As MsgBoxResult = MsgBox("                            Would you like to reset the values of A0, A1, A2 and A3 ?                               ", MsgBoxStyle.YesNo)
                If answer2 = MsgBoxResult.Yes Then
                    Me.TextBox50.Text = ""
                    Me.TextBox51.Text = ""
                    Me.TextBox66.Text = ""
                    Me.TextBox67.Text = ""
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Turns Enter into a Tab keystroke so focus moves to the next control in TabIndex order. Every
    ''' KeyDown handler below follows this same pattern. SendKeys.Send queues the Tab for the active
    ''' window, and the Enter key itself is not suppressed. The empty Catch discards any exception
    ''' SendKeys raises, leaving focus where it was.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox5.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox6.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox7.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox8.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox9.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub S6TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles S6TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' TextBox37 through TextBox40 handlers carry no Handles clause, so they respond to keys only
    ''' when attached with AddHandler.
    ''' </summary>
    Private Sub TextBox37_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox38_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox39_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox40_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' TextBox43 to TextBox49 are the Jn to JG inputs. Enter here only moves focus and does not
    ''' save anything.
    ''' </summary>
    Private Sub TextBox43_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox43.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox44_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox44.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox45_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox45.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox46_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox46.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox47_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox47.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox48_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox48.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox49_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox49.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' TextBox50, TextBox51 and TextBox66 are the A0, A1 and A2 inputs that ComboBox4's handler can
    ''' clear.
    ''' </summary>
    Private Sub TextBox50_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox50.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox51_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox51.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox66_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox66.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox78_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox78.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox69_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox69.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox70_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox70.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox71_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox71.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox72_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox72.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub C5TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C5TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox73_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox73.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox74_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox74.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox75_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox75.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox76_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox76.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox77_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox77.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox79_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox79.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' F1TextBox to F5TextBox and F8TextBox to F11TextBox feed columns f1 to f5 and f8 to f11 when
    ''' InelasticUpdate2 runs.
    ''' </summary>
    Private Sub F1TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F1TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub F2TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F2TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub F3TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F3TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub F4TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F4TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub F5TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F5TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub F8TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F8TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub F9TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F9TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub F10TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F10TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub F11TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles F11TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' ComboBox7 and ComboBox8 text becomes f7 and f14 on save. Enter leaves these boxes the same
    ''' way as it leaves the text boxes.
    ''' </summary>
    Private Sub ComboBox7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox7.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ComboBox8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox8.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each help button follows one pattern. When the help form's ShowInTaskbar is True, the
    ''' existing instance is closed first. Show then displays the form's VB default instance, which
    ''' is recreated on access if the previous one was closed. Finally its WebBrowser1 is pointed at
    ''' a page in Help1.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If StructuralDimensionsForm.ShowInTaskbar = True Then StructuralDimensionsForm.Close()
        StructuralDimensionsForm.Show()
        ' DirectoryPath has no trailing separator, hence the leading backslash. For an application
        ' folder X, the page loaded is X\Help1\StructuralDimensionsForSteelPileCapBent.htm.
        StructuralDimensionsForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\StructuralDimensionsForSteelPileCapBent.htm")
        StructuralDimensionsForm.WebBrowser1.Show()
    End Sub

    ''' <summary>
    ''' Uses the same close-then-show sequence to open Load.htm in LoadHelpForm.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        If LoadHelpForm.ShowInTaskbar = True Then LoadHelpForm.Close()
        LoadHelpForm.Show()
        LoadHelpForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\Load.htm")
        LoadHelpForm.WebBrowser1.Show()
    End Sub

    ''' <summary>
    ''' Uses the same sequence to open Capbeam.htm in CapBeamPropertiesForm.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If CapBeamPropertiesForm.ShowInTaskbar = True Then CapBeamPropertiesForm.Close()
        CapBeamPropertiesForm.Show()
        CapBeamPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\Capbeam.htm")
        CapBeamPropertiesForm.WebBrowser1.Show()
    End Sub

    ''' <summary>
    ''' ColumnPropertiesForm is shown with SteelPileProperties.htm, using the same close-then-show
    ''' sequence as the other help buttons.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If ColumnPropertiesForm.ShowInTaskbar = True Then ColumnPropertiesForm.Close()
        ColumnPropertiesForm.Show()
        ColumnPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\SteelPileProperties.htm")
        ColumnPropertiesForm.WebBrowser1.Show()

    End Sub
End Class
