' Handles the part of a Windows form that edits a project's inelastic properties. It saves a set
' of text box and combo box values as one row of the Inelastic table, and controls whether
' GroupBox2, the group holding A0 to A3, is enabled. The interaction combo box ComboBox4 drives
' that group, both when the user changes the selection and after the Button7 dialog closes with
' OK. Many KeyDown handlers turn Enter into Tab, so data entry steps through the fields in tab
' order. Four buttons open help forms that load local HTML pages. InelasticUpdate2 reads the
' controls at the moment it runs, so text cleared by the interaction prompts is saved as empty
' strings.
Imports System.Data
Imports System.Drawing.Printing
Imports System.Data.OleDb


Partial Public Class BCFix5PHForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These four boxes hold A0 to A3: TextBox50 is A0, TextBox51 is A1, TextBox66 is A2 and
    ''' TextBox67 is A3. WithEvents lets the Handles clauses below attach to them, as
    ''' TextBox51_KeyDown and TextBox66_KeyDown do.
    ''' </summary>
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Opens Dialog42 modally with copies of TextBox46 and TextBox48, the boxes InelasticUpdate2
    ''' saves as Mu and EA. The dialog's default instance is reused, so its caption is set to this
    ''' form's caption on every click. Nothing in this handler reads values back from the dialog.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dialog42.TextBox46.Text = TextBox46.Text
        Dialog42.TextBox48.Text = TextBox48.Text
        Dialog42.Text = Me.Text
        ' ShowDialog blocks until the dialog closes, so the DialogResult checked next is the one
        ' from this showing.
        Dialog42.ShowDialog()
        ' On OK, GroupBox2 is enabled only when ComboBox4 is at index 1. Any other index, or
        ' Cancel, leaves GroupBox2 as it was; this handler never disables it.
        If Dialog42.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim Va As String
            Va = Nothing
            ' Va stays Nothing unless index 1 is selected. For example, index 0 leaves Va as
            ' Nothing, the test below is False, and the group keeps its current state.
            If ComboBox4.SelectedIndex = 1 Then
                Va = "1"
            End If
            If Va = "1" Then
                GroupBox2.Enabled = True
            End If
        End If
    End Sub

  
    ''' <summary>
    ''' Writes the current control values into the Inelastic row whose Project_Name equals the form
    ''' caption and whose Col_Num is 1. Each value is bound as the control's text, so an empty box
    ''' binds an empty string rather than DBNull. Converting the text to the column types is left to
    ''' the provider.
    ''' </summary>
    Private Sub InelasticUpdate2()
        ' pn receives the form caption here, and the Project_Name parameter added later reads it.
        pn = Me.Text
        ' id is fixed at 1, so only the Col_Num 1 row is ever targeted; it is bound as the string
        ' "1".
        Dim id As Integer = 1
        ' Each local starts as Nothing and is overwritten below before any parameter reads it.
        Dim JN As String = Nothing
        Dim MN As String = Nothing
        Dim Ju As String = Nothing
        Dim Mu As String = Nothing
        Dim PRC As String = Nothing
        Dim EA As String = Nothing
        Dim JG As String = Nothing
        Dim Intract As String = Nothing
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
        Dim F8 As String = Nothing
        Dim F9 As String = Nothing
        Dim F10 As String = Nothing
        Dim F11 As String = Nothing
        Dim F12 As String = Nothing
        Dim F14 As String = Nothing

        ' The order of these assignments doesn't matter; only the order of the Parameters.Add
        ' calls must match the placeholders.
        JN = TextBox43.Text
        MN = TextBox44.Text
        Ju = TextBox45.Text
        Mu = TextBox46.Text
        PRC = TextBox47.Text
        EA = TextBox48.Text
        JG = TextBox49.Text
        Intract = ComboBox4.Text
        A0 = TextBox50.Text
        A1 = TextBox51.Text
        A2 = TextBox66.Text
        A3 = TextBox67.Text

        F1 = F1TextBox.Text
        F2 = F2TextBox.Text
        F3 = F3TextBox.Text
        F4 = F4TextBox.Text
        ' F7 and F14 come from combo box text rather than text boxes. Like Intract, they are stored as
        ' the visible item text.
        F7 = ComboBox7.Text
        F5 = F5TextBox.Text
        F8 = F8TextBox.Text
        F9 = F9TextBox.Text
        F10 = F10TextBox.Text
        F11 = F11TextBox.Text
        F14 = ComboBox8.Text
        F12 = F12TextBox.Text
        
        ' Only the row for this project with Col_Num 1 is updated. If no row matches,
        ' ExecuteNonQuery writes nothing and raises no error. The row must already exist in the
        ' Inelastic table.
        Dim InelasticCmd As String = "UPDATE Inelastic SET Jn = ?, Mn = ?, Ju = ?" & _
              ", Mu = ?, PRC = ?, EA = ?" & _
              ", JG = ?, Interaction = ?" & _
              ", A0 = ?, A1 = ?, A2 = ?, A3 = ?" & _
              ", f1 = ?, f2 = ?, f3 = ?" & _
              ", f4 = ?, f5 = ?, f7 = ?" & _
              ", f8 = ?, f9 = ?" & _
              ", f10 = ?, f11 = ?, f12 = ?" & _
              ", f14 = ? Where Project_Name = ? AND Col_Num = ?"
        ' OleDbCommand with CommandType.Text binds parameters by position, not by name. The names
        ' such as "@Jn" are labels only, and the Nth parameter added fills the Nth question mark.
        ' The statement has 26 placeholders: 8 for Jn through Interaction, 4 for A0 to A3, 12 for
        ' f1 to f5, f7 to f12 and f14, then Project_Name and Col_Num. Exactly 26 parameters are
        ' added in that order, so adding, removing or reordering a column means editing the SQL
        ' and these calls together.
        Dim InelasticComm As New OleDbCommand(InelasticCmd, myConn)
        InelasticComm.CommandType = CommandType.Text
        InelasticComm.Parameters.AddWithValue("@Jn", JN)
        InelasticComm.Parameters.AddWithValue("@Mn", MN)
        InelasticComm.Parameters.AddWithValue("@Ju", Ju)
        InelasticComm.Parameters.AddWithValue("@Mu", Mu)
        InelasticComm.Parameters.AddWithValue("@PRC", PRC)
        InelasticComm.Parameters.AddWithValue("@EA", EA)
        InelasticComm.Parameters.AddWithValue("@JG", JG)
        ' Interaction takes the ComboBox4 text,
        ' and A0 to A3 take TextBox50, TextBox51, TextBox66 and TextBox67. These are the same four
        ' boxes the interaction prompts clear as A0, A1, A2 and A3.
        InelasticComm.Parameters.AddWithValue("@Interaction", Intract)
        InelasticComm.Parameters.AddWithValue("@A0", A0)
        InelasticComm.Parameters.AddWithValue("@A1", A1)
        InelasticComm.Parameters.AddWithValue("@A2", A2)
        InelasticComm.Parameters.AddWithValue("@A3", A3)
        InelasticComm.Parameters.AddWithValue("@f1", F1)
        InelasticComm.Parameters.AddWithValue("@f2", F2)
        InelasticComm.Parameters.AddWithValue("@f3", F3)
        InelasticComm.Parameters.AddWithValue("@f4", F4)
        InelasticComm.Parameters.AddWithValue("@f5", F5)
        ' F7 was assigned between F4 and F5, but it must be added here, after f5, because that is
        ' where its placeholder sits.
        InelasticComm.Parameters.AddWithValue("@f7", F7)
        InelasticComm.Parameters.AddWithValue("@f8", F8)
        InelasticComm.Parameters.AddWithValue("@f9", F9)
        InelasticComm.Parameters.AddWithValue("@f10", F10)
        InelasticComm.Parameters.AddWithValue("@f11", F11)
        InelasticComm.Parameters.AddWithValue("@f12", F12)
        InelasticComm.Parameters.AddWithValue("@f14", F14)
        ' The last two parameters fill the WHERE clause; swapping them would compare the project
        ' name with Col_Num.
        InelasticComm.Parameters.AddWithValue("@Project_Name", pn)
        InelasticComm.Parameters.AddWithValue("@Col_Num", id.ToString)
        ' myConn must be closed on entry, because calling Open on an open OleDbConnection throws.
        ' Open runs before the Try, so a failure to open skips the Finally.
        myConn.Open()
        Try
            ' The row count returned by ExecuteNonQuery is discarded, so an update that matches
            ' nothing looks the same as one that succeeds.
            InelasticComm.ExecuteNonQuery()
        Finally
            ' Finally closes the connection even when the update throws. With no Catch, the
            ' exception still reaches the caller.
            myConn.Close()
        End Try
    End Sub

    
    ''' <summary>
    ''' SelectionChangeCommitted fires only for a user-committed choice, not when SelectedIndex is
    ''' set in code. Index 0 turns the A0 to A3 group off and index 1 turns it on, and each offers
    ''' to clear the four values first. Other indices do nothing here.
    ''' </summary>
    Private Sub ComboBox4_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectionChangeCommitted
        If ComboBox4.SelectedIndex = 0 Then
            ' Only TextBox50, A0, is tested to decide whether values exist. If it is empty, the
            ' group is disabled without a prompt and the other three boxes are left as they are.
            If TextBox50.Text <> "" Then
                Dim mydialogresult7 As MsgBoxResult
                mydialogresult7 = MsgBox("                            Click 'OK' the values of A0, A1, A2, A3  will be removed !                               ", MsgBoxStyle.OkCancel)
                ' On Cancel, both the values and GroupBox2's enabled state stay unchanged, even
                ' though the combo box now shows index 0.
                If mydialogresult7 = MsgBoxResult.Ok Then
                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""
                    GroupBox2.Enabled = False
                   
                End If
            Else
                GroupBox2.Enabled = False
            End If
        End If
        If ComboBox4.SelectedIndex = 1 Then
            ' The group is enabled before the prompt, so it ends up enabled whether the user
            ' answers Yes or No.
            GroupBox2.Enabled = True
            If TextBox50.Text <> "" Then
                Dim mydialogresult7 As MsgBoxResult
                mydialogresult7 = MsgBox("                            Would you like to reset the values of A0, A1, A2 and A3 ?                               ", MsgBoxStyle.YesNo)
                ' Yes clears all four boxes and No keeps them. Either way, InelasticUpdate2 later
                ' saves whatever text remains.
                If mydialogresult7 = MsgBoxResult.Yes Then
                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""
                End If
            End If
        End If

    End Sub

    
    ''' <summary>
    ''' When Enter is pressed, SendKeys queues a Tab keystroke, so focus moves to the next control
    ''' in tab order as if Tab had been pressed. e.Handled is not set, so the control still receives
    ''' the Enter key itself. The empty Catch discards any exception from SendKeys, so a failed send
    ''' leaves focus where it is. Every KeyDown handler below repeats this same body for a different
    ''' control.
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

    Private Sub S6TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles S6TextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Without a Handles clause, this and the next three handlers run only if attached to a
    ''' control's KeyDown event with AddHandler.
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

    ''' <summary>
    ''' TextBox43 through TextBox49 are the boxes InelasticUpdate2 saves as Jn, Mn, Ju, Mu, PRC, EA
    ''' and JG, so Enter steps through them in tab order.
    ''' </summary>
    Private Sub TextBox43_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox43.KeyDown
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
    ''' Like TextBox37_KeyDown, this handler has no Handles clause, unlike its neighbours for A1 and
    ''' A2.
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

    ''' <summary>
    ''' The F-numbered boxes feed the f columns of InelasticUpdate2, so Enter moves through the same
    ''' fields the update saves.
    ''' </summary>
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
    ''' ComboBox7 and ComboBox8 supply f7 and f14. Sending Tab here moves focus off the combo box in
    ''' the same way as the text boxes above.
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
    ''' StructuralDimensionsForm is used through its default instance. ShowInTaskbar is True by
    ''' default for a form, so in that case the current instance is closed first. Closing a default
    ''' instance disposes it, and naming the form again creates a new one, which Show then displays.
    ''' The help page path is the application directory plus "\Help1\" and the file name;
    ''' DirectoryPath has no trailing separator, so the backslash is needed.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If StructuralDimensionsForm.ShowInTaskbar Then StructuralDimensionsForm.Close()
        StructuralDimensionsForm.Show()
        StructuralDimensionsForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\StructuralDimensionsForSteelPileCapBent.htm")
        StructuralDimensionsForm.WebBrowser1.Show()
    End Sub

    ''' <summary>
    ''' Same close, show and navigate sequence as Button4, loading Load.htm into LoadHelpForm's
    ''' browser.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        If LoadHelpForm.ShowInTaskbar Then LoadHelpForm.Close()
        LoadHelpForm.Show()
        LoadHelpForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\Load.htm")
        LoadHelpForm.WebBrowser1.Show()
    End Sub

    ''' <summary>
    ''' Same sequence again, loading Capbeam.htm into CapBeamPropertiesForm.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If CapBeamPropertiesForm.ShowInTaskbar Then CapBeamPropertiesForm.Close()
        CapBeamPropertiesForm.Show()
        CapBeamPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\Capbeam.htm")
        CapBeamPropertiesForm.WebBrowser1.Show()
    End Sub

    ''' <summary>
    ''' Same sequence, loading SteelPileProperties.htm into ColumnPropertiesForm. The file name and
    ''' the form name differ, so renaming either does not update the other.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If ColumnPropertiesForm.ShowInTaskbar Then ColumnPropertiesForm.Close()
        ColumnPropertiesForm.Show()
        ColumnPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\SteelPileProperties.htm")
        ColumnPropertiesForm.WebBrowser1.Show()
    End Sub

    
End Class
