' Saves the column's inelastic input values to the database and makes Enter move to the next field
' across the dialog's input boxes. testupdate reads the text and combo boxes, binds them in order
' to an UPDATE on the Inelastic table, and opens and closes the shared connection myConn around
' that one statement. Some key handlers also call draw on every key press, so the drawing tracks
' edits as the user types. Button16 opens one of two help pages, chosen by the value in TextBox13.
Imports System


Partial Public Class Dialog36
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the current box values into the one Inelastic row whose project name is the form
    ''' caption and whose col_Num is TextBox14. Every value is passed as the control's raw text, so
    ''' any conversion to the column types happens in the provider.
    ''' </summary>
    Private Sub testupdate()

        Dim myCmd As System.Data.OleDb.OleDbCommand
        Dim sqlstr As String
        Dim myproj As String

        ' The caption serves as the project key, so the caption must be set to the project name
        ' before this runs, or the WHERE clause matches nothing.
        myproj = Me.Text

        ' OleDb binds ? placeholders by position, not by name, so the AddWithValue calls below
        ' must stay in exactly this order.
        sqlstr = "UPDATE Inelastic SET HH = ?, UU = ?, ST = ?, G = ?, IREV4 = ?, NLBAR = ?, YS = ?, " & _
                "IREV1 = ?, IREV2 = ?, YSHOOP = ?, EM = ?, RATIO3 = ?, PRC_replace = ?, PHL_replace = ? " & _
                "Where Project_Name = ? AND col_Num = ?"

        myCmd = New System.Data.OleDb.OleDbCommand(sqlstr, myConn)
        myCmd.CommandType = CommandType.Text
        ' Box numbers do not follow column order: TextBox3 feeds IREV4 and TextBox4 feeds ST, so
        ' reordering by box number would write values into the wrong columns.
        myCmd.Parameters.AddWithValue("@HH", TextBox1.Text)
        myCmd.Parameters.AddWithValue("@UU", TextBox2.Text)
        myCmd.Parameters.AddWithValue("@ST", TextBox4.Text)
        myCmd.Parameters.AddWithValue("@G", TextBox5.Text)
        myCmd.Parameters.AddWithValue("@IREV4", TextBox3.Text)
        myCmd.Parameters.AddWithValue("@NLBAR", TextBox7.Text)
        myCmd.Parameters.AddWithValue("@YS", TextBox22.Text)
        myCmd.Parameters.AddWithValue("@IREV1", TextBox23.Text)
        myCmd.Parameters.AddWithValue("@IREV2", TextBox24.Text)
        myCmd.Parameters.AddWithValue("@YSHOOP", TextBox25.Text)
        myCmd.Parameters.AddWithValue("@EM", TextBox26.Text)
        myCmd.Parameters.AddWithValue("@RATIO3", TextBox27.Text)
        myCmd.Parameters.AddWithValue("@PRC_replace", ComboBox1.Text)
        myCmd.Parameters.AddWithValue("@PHL_replace", ComboBox2.Text)
        myCmd.Parameters.AddWithValue("@Project_Name", myproj)
        myCmd.Parameters.AddWithValue("@col_Num", TextBox14.Text)
        ' Open sits outside the Try, so a failed Open needs no Close; once it is open, Finally
        ' closes it even if the update throws, and the exception still reaches the caller.
        myConn.Open()
        Try
            ' The affected-row count is ignored, so an unmatched project or column number changes
            ' nothing and reports no error.
            myCmd.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Handlers that call draw do so first, on every key and not only Enter. KeyDown fires before
    ''' the keystroke reaches the text, so draw sees the text as it was before this key.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox1.KeyDown
        ' draw is outside the Try, so its exceptions are not swallowed here.
        Call draw()
        Try
            If e.KeyCode = Keys.Enter Then
                ' Sending Tab moves focus to the next control in tab order, making Enter advance
                ' through the fields; the empty Catch hides any failure of SendKeys.
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox2.KeyDown
        Call draw()
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox3_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox3.KeyDown
        Call draw()
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' From here, only the handlers for TextBox7, TextBox9 and TextBox11 also redraw; the others
    ''' only turn Enter into Tab.
    ''' </summary>
    Private Sub TextBox4_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox4.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox5_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox5.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox6_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox6.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox7_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox7.KeyDown
        Call draw()
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub TextBox8_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox8.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox9_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox9.KeyDown
        Call draw()
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox10_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox10.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox11_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox11.KeyDown
        Call draw()
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox22_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox22.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox23_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox23.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox24_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox24.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox25_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox25.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox26_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox26.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox27_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox27.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RHOOPDIATextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles RHOOPDIATextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RHOOPSPATextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles RHOOPSPATextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub STRPERIODTextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles STRPERIODTextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The help topic depends on the exact text of TextBox13: only "7" opens the interaction-curve
    ''' page, and anything else, including an empty box, opens the bilinear-parameters page.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If TextBox13.Text = "7" Then
            ' When the help form reports ShowInTaskbar, it is closed first, and then shown again
            ' and navigated.
            If OptiontoCalculateInteractionCurvefromRCCrosssectionRectForm.ShowInTaskbar = True Then
                OptiontoCalculateInteractionCurvefromRCCrosssectionRectForm.Close()
            End If
            OptiontoCalculateInteractionCurvefromRCCrosssectionRectForm.Show()
            ' The help file path is built from the application's folder plus Help1, so the page
            ' must be deployed there beside the executable.
            OptiontoCalculateInteractionCurvefromRCCrosssectionRectForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\OptiontoCalculateInteractionCurvefromRCCrosssectionRect.htm")
            OptiontoCalculateInteractionCurvefromRCCrosssectionRectForm.WebBrowser1.Show()

        Else
            If CalculateMemberBilinearParametersbyProgramRectForm.ShowInTaskbar = True Then
                CalculateMemberBilinearParametersbyProgramRectForm.Close()
            End If
            CalculateMemberBilinearParametersbyProgramRectForm.Show()
            CalculateMemberBilinearParametersbyProgramRectForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\CalculateMemberBilinearParametersbyProgramRect.htm")
            CalculateMemberBilinearParametersbyProgramRectForm.WebBrowser1.Show()
        End If

    End Sub

   
End Class
