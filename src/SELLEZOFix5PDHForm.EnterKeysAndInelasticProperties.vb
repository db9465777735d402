' Edits inelastic-property inputs on the form and saves them to the database. Button7 copies two
' values into Dialog42 and may enable GroupBox2 afterwards. The ComboBox4 commit handler keeps
' GroupBox2's Enabled state and the four A-coefficient boxes in step with the selected entry,
' asking before it clears anything. InelasticUpdate2 reads the inelastic controls and writes them
' into one Inelastic row over the shared myConn, keyed by the form caption and column 1. The many
' KeyDown handlers turn Enter into Tab so users can move through fields with Enter, and four
' buttons show help forms whose embedded browsers load HTML pages from the Help1 folder beside the
' executable.
Imports System
Imports System.Data
Imports System.Data.OleDb

Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic

Partial Public Class SELLEZOFix5PDHForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Two handlers here set its Enabled flag. Button7 only turns it on. The ComboBox4 handler
    ''' turns it on for index 1 and off for index 0, but only when no values are left to lose or the
    ''' user agrees to clear them.
    ''' </summary>
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' TextBox46 and TextBox48 and the caption are copied in before ShowDialog, so the dialog opens
    ''' showing the current values. Nothing is read back from the dialog here. After OK, GroupBox2
    ''' is enabled only when ComboBox4 is on index 1. Any other index, or Cancel, leaves GroupBox2
    ''' as it was rather than disabling it.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dialog42.TextBox46.Text = TextBox46.Text
        Dialog42.TextBox48.Text = TextBox48.Text
        Dialog42.Text = Me.Text
        Dialog42.ShowDialog()
        ' DialogResult holds the button that closed the modal dialog, so it is checked after
        ' ShowDialog returns.
        If Dialog42.DialogResult = Windows.Forms.DialogResult.OK Then
            ' h works as a flag. It stays Nothing unless index 1 is selected.
            Dim h As String = Nothing
            If ComboBox4.SelectedIndex = 1 Then
                h = "1"
            End If

            ' VB string comparison treats Nothing as an empty string, so this test is simply False
            ' when h was never set, and it cannot throw.
            If h = "1" Then
                GroupBox2.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the current inelastic inputs to the database. The pn field is overwritten with the
    ''' caption first, which also changes pn for any other code that reads it. myConn must be closed
    ''' on entry, because Open throws on an already open connection. The statement is an UPDATE
    ''' only: if no row matches the caption and column 1, zero rows change, nothing is inserted and
    ''' no error is raised.
    ''' </summary>
    Private Sub InelasticUpdate2()
        pn = Me.Text
        ' Fixed at 1, so only the row with Col_Num 1 for this project is ever updated by this
        ' method.
        Dim col As Integer = 1

        Dim Jn As String = Nothing
        Dim Mn As String = Nothing
        Dim Ju As String = Nothing
        Dim Mu As String = Nothing
        Dim PRC As String = Nothing
        Dim EA As String = Nothing
        Dim GA As String = Nothing
        Dim Int As String = Nothing
        Dim A0 As String = Nothing
        Dim A1 As String = Nothing
        Dim A2 As String = Nothing
        Dim A3 As String = Nothing
        Dim f1 As String = Nothing
        Dim f2 As String = Nothing
        Dim f3 As String = Nothing
        Dim f4 As String = Nothing
        Dim f5 As String = Nothing
        Dim f7 As String = Nothing
        Dim f8 As String = Nothing
        Dim f9 As String = Nothing
        Dim f10 As String = Nothing
        Dim f11 As String = Nothing
        Dim f14 As String = Nothing
        Dim f12 As String = Nothing

        Jn = TextBox43.Text
        Mn = TextBox44.Text
        Ju = TextBox45.Text
        Mu = TextBox46.Text
        PRC = TextBox47.Text
        EA = TextBox48.Text
        GA = TextBox49.Text
        ' The Interaction value stored is the combo's displayed text, not its SelectedIndex, so
        ' renaming a list entry changes what gets saved.
        Int = ComboBox4.Text
        A0 = TextBox50.Text
        A1 = TextBox51.Text
        A2 = TextBox66.Text
        A3 = TextBox67.Text
        f1 = F1TextBox.Text
        f2 = F2TextBox.Text
        f3 = F3TextBox.Text
        f4 = F4TextBox.Text
        f7 = ComboBox7.Text
        f5 = F5TextBox.Text
        f8 = F8TextBox.Text
        f9 = F9TextBox.Text
        f10 = F10TextBox.Text
        f11 = F11TextBox.Text
        f14 = ComboBox8.Text
        f12 = F12TextBox.Text


        ' Column order here sets the required parameter order below. f7 comes after f5, and f12
        ' comes before f14, not in numeric order.
        Dim queryString As String = "UPDATE Inelastic SET Jn = ?, Mn = ?, Ju = ?, Mu = ?, PRC = ?" & _
                          ", EA = ?, JG = ?, Interaction = ?, A0 = ?, A1 = ?, A2 = ?" & _
                          ", A3 = ?, f1 = ?, f2 = ?, f3 = ?, f4 = ?, f5 = ?, f7 = ?" & _
                          ", f8 = ?, f9 = ?, f10 = ?, f11 = ?, f12 = ?, f14 = ?" & _
                          " Where Project_Name = ? AND Col_Num = ?"
        ' The command runs on the form-level myConn, so this method shares that connection's
        ' open/closed state with the rest of the form.
        Dim cmd As OleDbCommand = New OleDbCommand(queryString, myConn)
        cmd.CommandType = CommandType.Text
        ' OleDb binds ? placeholders by position and ignores the "@" names. Each AddWithValue must
        ' therefore follow the column order of the SQL exactly, or values land in the wrong
        ' columns. Every value is a String taken from Text, so an empty box sends an empty string
        ' rather than DBNull.
        cmd.Parameters.AddWithValue("@Jn", Jn)
        cmd.Parameters.AddWithValue("@Mn", Mn)
        cmd.Parameters.AddWithValue("@Ju", Ju)
        cmd.Parameters.AddWithValue("@Mu", Mu)
        cmd.Parameters.AddWithValue("@PRC", PRC)
        cmd.Parameters.AddWithValue("@EA", EA)
        ' GA is bound to the JG column. The variable and column names differ, but the position
        ' matches the seventh placeholder.
        cmd.Parameters.AddWithValue("@JG", GA)
        cmd.Parameters.AddWithValue("@Interaction", Int)
        cmd.Parameters.AddWithValue("@A0", A0)
        cmd.Parameters.AddWithValue("@A1", A1)
        cmd.Parameters.AddWithValue("@A2", A2)
        cmd.Parameters.AddWithValue("@A3", A3)
        cmd.Parameters.AddWithValue("@f1", f1)
        cmd.Parameters.AddWithValue("@f2", f2)
        cmd.Parameters.AddWithValue("@f3", f3)
        cmd.Parameters.AddWithValue("@f4", f4)
        cmd.Parameters.AddWithValue("@f5", f5)
        ' Added after f5 to match the SQL order "f5 = ?, f7 = ?", even though the value was read
        ' from ComboBox7 before f5.
        cmd.Parameters.AddWithValue("@f7", f7)
        cmd.Parameters.AddWithValue("@f8", f8)
        cmd.Parameters.AddWithValue("@f9", f9)
        cmd.Parameters.AddWithValue("@f10", f10)
        cmd.Parameters.AddWithValue("@f11", f11)
        ' f12 goes before f14 to match the SQL. Swapping these two would store each value in the
        ' other column without any error.
        cmd.Parameters.AddWithValue("@f12", f12)
        cmd.Parameters.AddWithValue("@f14", f14)
        ' The two WHERE parameters must be the last two added, because their placeholders come
        ' last in the statement.
        cmd.Parameters.AddWithValue("@Project_Name", pn)
        ' col.ToString() gives "1", so the key is sent as text.
        cmd.Parameters.AddWithValue("@Col_Num", col.ToString())
        ' Open is outside the Try, so if it fails the exception propagates and Close is not
        ' needed.
        myConn.Open()
        Try
            ' The row count returned is discarded, so an update that matched no row looks the same
            ' to the caller as a successful one.
            cmd.ExecuteNonQuery()
        Finally
            ' Runs whether or not ExecuteNonQuery throws, so myConn is always closed when this
            ' method exits after a successful Open.
            myConn.Close()
        End Try


    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires for user selections, not for SelectedIndex set in code, so
    ''' loading values programmatically does not trigger these prompts. Only TextBox50 is checked
    ''' for content. If TextBox50 is empty while the other three A boxes hold values, index 0
    ''' disables the group without asking and keeps those values. Indexes other than 0 and 1 do
    ''' nothing.
    ''' </summary>
    Private Sub ComboBox4_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectionChangeCommitted
        If ComboBox4.SelectedIndex = 0 Then
            If Not TextBox50.Text = "" Then
                Dim result2 As MsgBoxResult
                result2 = MsgBox("                            Click 'OK' the values of A0, A1, A2, A3  will be removed !                               ", MsgBoxStyle.OkCancel)
                ' On Cancel, nothing changes: the four values stay and GroupBox2 keeps its current
                ' Enabled state, even though index 0 is now selected.
                If result2 = MsgBoxResult.Ok Then
                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""
                    GroupBox2.Enabled = False
                End If
            Else
                ' Nothing to lose, so the group is disabled without a prompt.
                GroupBox2.Enabled = False
            End If
        End If
        If ComboBox4.SelectedIndex = 1 Then
            ' Enabled before the prompt, so the group is usable whether the user answers Yes or
            ' No.
            GroupBox2.Enabled = True
            If Not TextBox50.Text = "" Then
                Dim result As MsgBoxResult
                result = MsgBox("                            Would you like to reset the values of A0, A1, A2 and A3 ?                               ", MsgBoxStyle.YesNo)
                ' On No, the existing A values are kept as they are.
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
    ''' Enter-to-Tab pattern repeated by every KeyDown handler below. SendKeys queues a Tab to the
    ''' active window, so focus moves to the next control in tab order. e.Handled and
    ''' SuppressKeyPress are not set, so the control still receives the Enter keystroke itself. Any
    ''' exception from SendKeys is swallowed, so a failure just leaves focus where it was.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown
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

    Private Sub S6TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles S6TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub XsTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles XsTextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This handler and the ones for TextBox38, TextBox39 and TextBox40 have no Handles clause. The
    ''' declarations in this file therefore do not attach them to any control.
    ''' </summary>
    Private Sub TextBox37_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox38_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox39_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox40_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    'Inelastic
    Private Sub TextBox43_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox43.KeyDown
        ' Enter-to-Tab handlers for the inelastic fields start here. Their order in the file has
        ' no effect; the form's tab order decides where focus lands.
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
    ''' Unlike TextBox51 and TextBox66, the A0 box's handler has no Handles clause, so these
    ''' declarations do not connect Enter-to-Tab to TextBox50.
    ''' </summary>
    Private Sub TextBox50_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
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

    Private Sub C5TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C5TextBox.KeyDown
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

    Private Sub TextBox77_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox77.KeyDown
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
    ''' On the combo boxes whose text is saved as f7 and f14, Enter also moves on to the next field.
    ''' ComboBox4 gets no such handler in this file.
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
    ''' ShowInTaskbar is a display setting, not a visibility flag. It is True by default for forms,
    ''' so with that default each click closes the current default instance and Show then uses a new
    ''' one. The page path is built from the executable's folder, so the Help1 folder must sit
    ''' beside the executable for the page to load.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If StructuralDimensionsForm.ShowInTaskbar Then
            StructuralDimensionsForm.Close()
        End If
        StructuralDimensionsForm.Show()
        StructuralDimensionsForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath + "\Help1\StructuralDimensionsForSteelPileCapBent.htm")
        StructuralDimensionsForm.WebBrowser1.Show()
    End Sub

    ''' <summary>
    ''' Same close-then-show pattern as Button4, loading Load.htm into LoadHelpForm's browser.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        If LoadHelpForm.ShowInTaskbar Then
            LoadHelpForm.Close()
        End If
        LoadHelpForm.Show()
        LoadHelpForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath + "\Help1\Load.htm")
        LoadHelpForm.WebBrowser1.Show()
    End Sub

    ''' <summary>
    ''' Same pattern for CapBeamPropertiesForm, loading Capbeam.htm from the Help1 folder.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If CapBeamPropertiesForm.ShowInTaskbar Then
            CapBeamPropertiesForm.Close()
        End If
        CapBeamPropertiesForm.Show()
        CapBeamPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath + "\Help1\Capbeam.htm")
        CapBeamPropertiesForm.WebBrowser1.Show()
    End Sub

    ''' <summary>
    ''' Same pattern for ColumnPropertiesForm. The page it loads is SteelPileProperties.htm, not a
    ''' column page, so renaming or moving that file breaks this button even though the form name
    ''' stays the same.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If ColumnPropertiesForm.ShowInTaskbar Then
            ColumnPropertiesForm.Close()
        End If
        ColumnPropertiesForm.Show()
        ColumnPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath + "\Help1\SteelPileProperties.htm")
        ColumnPropertiesForm.WebBrowser1.Show()
    End Sub
End Class
