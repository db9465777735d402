' Edits one row of the Inelastic table and makes Enter move focus between the data-entry boxes.
' testupdate writes the twelve text boxes and two combo boxes back to the row chosen by the form's
' caption and TextBox14. It uses the shared myConn connection, opening and closing it itself, so
' myConn must be closed when testupdate is called. The KeyDown handlers turn Enter into a Tab, and
' four of them also call draw(). Button16 opens one of two help forms, chosen by TextBox13.
Partial Public Class Dialog31
    Inherits System.Windows.Forms.Form

    Private Sub testupdate()
        Dim cmd As OleDb.OleDbCommand
        Dim updatedate As String
        Dim project_name As String

        ' The form's caption is used as the project key, so changing Me.Text elsewhere changes
        ' which row is updated.
        project_name = Me.Text

        ' OleDb binds the ? markers by position, not by the @ names given below. The AddWithValue
        ' calls must therefore keep the marker order: the fourteen SET values, then Project_Name,
        ' then col_Num.
        updatedate = "UPDATE Inelastic" & " SET HH = ?, UU = ?, ST = ?, G = ?, IREV4 = ?, NLBAR = ?, YS = ?, IREV1 = ?" _
     & ", IREV2 = ?, YSHOOP = ?, EM = ?, RATIO3 = ?, PRC_replace = ?, PHL_replace = ?" _
     & " Where Project_Name = ? AND col_Num = ?"

        cmd = New OleDb.OleDbCommand(updatedate, myConn)
        cmd.CommandType = CommandType.Text
        ' Every value is passed as the raw string from its control, so any conversion to a numeric
        ' column's type happens in the provider when the command runs.
        cmd.Parameters.AddWithValue("@HH", TextBox1.Text)
        cmd.Parameters.AddWithValue("@UU", TextBox2.Text)
        cmd.Parameters.AddWithValue("@ST", TextBox3.Text)
        cmd.Parameters.AddWithValue("@G", TextBox4.Text)
        cmd.Parameters.AddWithValue("@IREV4", TextBox5.Text)
        cmd.Parameters.AddWithValue("@NLBAR", TextBox6.Text)
        cmd.Parameters.AddWithValue("@YS", TextBox7.Text)
        cmd.Parameters.AddWithValue("@IREV1", TextBox8.Text)
        cmd.Parameters.AddWithValue("@IREV2", TextBox9.Text)
        cmd.Parameters.AddWithValue("@YSHOOP", TextBox10.Text)
        cmd.Parameters.AddWithValue("@EM", TextBox11.Text)
        cmd.Parameters.AddWithValue("@RATIO3", TextBox12.Text)
        cmd.Parameters.AddWithValue("@PRC_replace", ComboBox1.Text)
        cmd.Parameters.AddWithValue("@PHL_replace", ComboBox2.Text)
        cmd.Parameters.AddWithValue("@Project_Name", project_name)
        ' The row is picked by TextBox14's content. If no row matches, ExecuteNonQuery changes
        ' nothing and its returned row count is ignored, so no error is reported.
        cmd.Parameters.AddWithValue("@col_Num", TextBox14.Text)

        ' Finally closes the connection even when the update throws, so a later Open on myConn
        ' does not find it already open. The exception still propagates to the caller.
        myConn.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try

    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        ' draw() runs on every key press, not only Enter, and it runs before the pressed character
        ' has been added to the box. TextBox2, TextBox5 and TextBox6 behave the same way.
        draw()
        Try
            If (e.KeyCode = Keys.Enter) Then

                ' SendKeys queues a Tab keystroke, so focus moves to the next control in tab
                ' order. The Enter key itself is not marked as handled.
                SendKeys.Send("{TAB}")
            End If
        Catch ex As System.Exception

        End Try
    End Sub

    Private Sub TextBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown
        draw()
        Try
            If (e.KeyCode = Keys.Enter) Then

                SendKeys.Send("{TAB}")
            End If
        Catch ex As System.Exception

        End Try
    End Sub

    ''' <summary>
    ''' This is the same Enter-to-Tab mapping without the draw() call. TextBox4, TextBox7 to
    ''' TextBox12 and STRPERIODTextBox follow this pattern.
    ''' </summary>
    Private Sub TextBox3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox3.KeyDown
        Try
            If (e.KeyCode = Keys.Enter) Then

                SendKeys.Send("{TAB}")
            End If
        Catch ex As System.Exception

        End Try
    End Sub

    Private Sub TextBox4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox4.KeyDown
        Try
            If (e.KeyCode = Keys.Enter) Then

                SendKeys.Send("{TAB}")
            End If
        Catch ex As System.Exception

        End Try
    End Sub

    Private Sub TextBox5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox5.KeyDown
        draw()
        Try
            If (e.KeyCode = Keys.Enter) Then

                SendKeys.Send("{TAB}")
            End If
        Catch ex As System.Exception

        End Try
    End Sub

    Private Sub TextBox6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox6.KeyDown
        draw()
        Try
            If (e.KeyCode = Keys.Enter) Then

                SendKeys.Send("{TAB}")
            End If
        Catch ex As System.Exception

        End Try
    End Sub

    Private Sub TextBox7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox7.KeyDown
        Try
            If (e.KeyCode = Keys.Enter) Then

                SendKeys.Send("{TAB}")
            End If
        Catch ex As System.Exception

        End Try
    End Sub

    Private Sub TextBox8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox8.KeyDown
        Try
            If (e.KeyCode = Keys.Enter) Then

                SendKeys.Send("{TAB}")
            End If
        Catch ex As System.Exception

        End Try
    End Sub

    Private Sub TextBox9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox9.KeyDown
        Try
            If (e.KeyCode = Keys.Enter) Then

                SendKeys.Send("{TAB}")
            End If
        Catch ex As System.Exception

        End Try
    End Sub

    Private Sub TextBox10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox10.KeyDown
        Try
            If (e.KeyCode = Keys.Enter) Then

                SendKeys.Send("{TAB}")
            End If
        Catch ex As System.Exception

        End Try
    End Sub

    Private Sub TextBox11_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox11.KeyDown
        Try
            If (e.KeyCode = Keys.Enter) Then

                SendKeys.Send("{TAB}")
            End If
        Catch ex As System.Exception

        End Try
    End Sub

    Private Sub TextBox12_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox12.KeyDown
        Try
            If (e.KeyCode = Keys.Enter) Then

                SendKeys.Send("{TAB}")
            End If
        Catch ex As System.Exception

        End Try
    End Sub

    Private Sub STRPERIODTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles STRPERIODTextBox.KeyDown
        Try
            If (e.KeyCode = Keys.Enter) Then

                SendKeys.Send("{TAB}")
            End If
        Catch ex As System.Exception

        End Try
    End Sub


    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Dim op As Boolean
        ' Only the exact text "7" selects the interaction-curve help page. Any other value,
        ' including an empty box, selects the bilinear-parameters page.
        If TextBox13.Text = "7" Then
            op = OptiontoCalculateInteractionCurvefromRCCrosssectionCircForm.ShowInTaskbar
            ' If the help form's ShowInTaskbar is True, it is closed first. Because these are VB
            ' default-instance forms, the Show that follows works on a new instance once the
            ' closed one has been disposed.
            If op = True Then
                OptiontoCalculateInteractionCurvefromRCCrosssectionCircForm.Close()
            End If
            OptiontoCalculateInteractionCurvefromRCCrosssectionCircForm.Show()
            ' The page path combines the executable's folder with Help1, so the .htm files must be
            ' installed beside the application for the browser to find them.
            OptiontoCalculateInteractionCurvefromRCCrosssectionCircForm.WebBrowser1.Navigate((My.Application.Info.DirectoryPath + "\Help1\OptiontoCalculateInteractionCurvefromRCCrosssectionCirc.htm"))
            OptiontoCalculateInteractionCurvefromRCCrosssectionCircForm.WebBrowser1.Show()
        Else
            op = CalculateMemberBilinearParametersbyProgramCircForm.ShowInTaskbar
            If op = True Then
                CalculateMemberBilinearParametersbyProgramCircForm.Close()
            End If
            CalculateMemberBilinearParametersbyProgramCircForm.Show()
            ' This branch has the same close, show and navigate steps as the "7" branch, only with
            ' the bilinear-parameters form and page.
            CalculateMemberBilinearParametersbyProgramCircForm.WebBrowser1.Navigate((My.Application.Info.DirectoryPath + "\Help1\CalculateMemberBilinearParametersbyProgramCirc.htm"))
            CalculateMemberBilinearParametersbyProgramCircForm.WebBrowser1.Show()
        End If

    End Sub


End Class
