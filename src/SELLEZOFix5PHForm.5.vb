Imports System.Windows.Forms.Application
Imports System.Data.OleDb
Partial Public Class SELLEZOFix5PHForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Passes the Mu and EA values to Dialog42 under this form's caption and shows it modally.
    ''' After OK, GroupBox2 is enabled again only when the interaction option is index 1.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dialog42.TextBox46.Text = TextBox46.Text
        Dialog42.TextBox48.Text = TextBox48.Text
        Dialog42.Text = Me.Text
        Dialog42.ShowDialog()

        ' ShowDialog has returned by this point, so the dialog's DialogResult holds the user's
        ' final choice.
        If Dialog42.DialogResult = Windows.Forms.DialogResult.OK Then

            Dim Test5 As String = Nothing
            ' Any index other than 1, including -1 for no selection, leaves GroupBox2 as it was.
            If ComboBox4.SelectedIndex = 1 Then
                Test5 = "1"
            End If
            If Test5 = "1" Then
                GroupBox2.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes all 24 inelastic fields from the controls into the project's row. Every value goes as
    ''' a String, and an empty box sends "" rather than DBNull. If no row matches the project name
    ''' and column, the UPDATE changes nothing and raises no error.
    ''' </summary>
    Private Sub InelasticUpdate2()
        ' The form caption is used as the project key. Button7 copies the same caption onto
        ' Dialog42, so both forms refer to the same record.
        pn = Me.Text
        Dim sqlto As String
        Dim sqlupdateto As OleDbCommand
        ' Col_Num is fixed at 1, so only the row for column 1 of the project is ever written. It
        ' is sent as the text "1".
        Dim colnum As Integer = 1
        Dim A As String = Nothing
        Dim B As String = Nothing
        Dim C As String = Nothing
        Dim D As String = Nothing
        Dim E As String = Nothing
        Dim F As String = Nothing
        Dim G As String = Nothing
        Dim H As String = Nothing
        Dim I As String = Nothing
        Dim J As String = Nothing
        Dim K As String = Nothing
        Dim L As String = Nothing
        Dim M As String = Nothing
        Dim N As String = Nothing
        Dim O As String = Nothing
        Dim P As String = Nothing
        Dim Q As String = Nothing
        Dim R As String = Nothing
        Dim S As String = Nothing
        Dim T As String = Nothing
        Dim U As String = Nothing
        Dim V As String = Nothing
        Dim W As String = Nothing
        Dim X As String = Nothing


        ' The controls are read in screen order into A..X. Those letters are then bound in the
        ' order of the SQL columns, not alphabetically.
        A = TextBox43.Text
        B = TextBox44.Text
        C = TextBox45.Text
        D = TextBox46.Text
        E = TextBox47.Text
        F = TextBox48.Text
        G = TextBox49.Text
        H = ComboBox4.Text
        I = TextBox50.Text
        J = TextBox51.Text
        K = TextBox66.Text
        L = TextBox67.Text
        M = F1TextBox.Text
        N = F2TextBox.Text
        O = F3TextBox.Text
        P = F4TextBox.Text
        Q = ComboBox7.Text
        R = F5TextBox.Text

        S = F8TextBox.Text
        T = F9TextBox.Text
        U = F10TextBox.Text
        V = F11TextBox.Text
        W = ComboBox8.Text
        X = F12TextBox.Text
        ' Each ? is filled by position from the parameter list below. Adding or removing a column
        ' here needs a matching AddWithValue at the same position.
        sqlto = "UPDATE Inelastic SET Jn = ?, Mn = ?, Ju = ?" & _
            ", Mu = ?, PRC = ?, EA = ?, JG = ?" & _
            ", Interaction = ?, A0 = ?, A1 = ?, A2 = ?, A3 = ?" & _
            ", f1 = ?, f2 = ?, f3 = ?, f4 = ?, f5 = ?" & _
            ", f7 = ?, f8 = ?, f9 = ?, f10 = ?, f11 = ?" & _
            ", f12 = ?, f14 = ?" & _
            " Where Project_Name = ? AND Col_Num = ?"
        sqlupdateto = New OleDbCommand(sqlto, myConn)

        sqlupdateto.CommandType = CommandType.Text
        ' OLE DB ignores these parameter names and binds by position, so each AddWithValue must
        ' stay in the same order as its ? in the SET list, with Project_Name and Col_Num last.
        ' Reordering these lines writes values into the wrong columns without any error.
        sqlupdateto.Parameters.AddWithValue("Jn", A)
        sqlupdateto.Parameters.AddWithValue("Mn", B)
        sqlupdateto.Parameters.AddWithValue("Ju", C)
        sqlupdateto.Parameters.AddWithValue("Mu", D)
        sqlupdateto.Parameters.AddWithValue("PRC", E)
        sqlupdateto.Parameters.AddWithValue("EA", F)
        sqlupdateto.Parameters.AddWithValue("JG", G)
        sqlupdateto.Parameters.AddWithValue("Interaction", H)
        sqlupdateto.Parameters.AddWithValue("A0", I)
        sqlupdateto.Parameters.AddWithValue("A1", J)
        sqlupdateto.Parameters.AddWithValue("A2", K)
        sqlupdateto.Parameters.AddWithValue("A3", L)
        sqlupdateto.Parameters.AddWithValue("f1", M)
        sqlupdateto.Parameters.AddWithValue("f2", N)
        sqlupdateto.Parameters.AddWithValue("f3", O)
        sqlupdateto.Parameters.AddWithValue("f4", P)
        ' R (F5TextBox) is bound before Q (ComboBox7) because f5 precedes f7 in the statement. The
        ' letters follow the reading order, not the column order.
        sqlupdateto.Parameters.AddWithValue("f5", R)
        sqlupdateto.Parameters.AddWithValue("f7", Q)
        sqlupdateto.Parameters.AddWithValue("f8", S)
        sqlupdateto.Parameters.AddWithValue("f9", T)
        sqlupdateto.Parameters.AddWithValue("f10", U)
        sqlupdateto.Parameters.AddWithValue("f11", V)
        ' X (F12TextBox) goes to f12 and W (ComboBox8) to f14, again following the SET order
        ' rather than the letters.
        sqlupdateto.Parameters.AddWithValue("f12", X)
        sqlupdateto.Parameters.AddWithValue("f14", W)
        sqlupdateto.Parameters.AddWithValue("Project_Name", pn)
        sqlupdateto.Parameters.AddWithValue("Col_Num", colnum.ToString)
        ' The shared connection is opened only for this one statement and closed right after it.
        myConn.Open()

        sqlupdateto.ExecuteNonQuery()
        myConn.Close()
    End Sub

    ''' <summary>
    ''' This is wired to SelectionChangeCommitted, so it runs only when the user picks an item, not
    ''' when code sets SelectedIndex. Index 0 clears the A0 to A3 coefficients, and index 1 enables
    ''' them.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectionChangeCommitted
        If ComboBox4.SelectedIndex = 0 Then
            ' Only A0 decides whether to prompt. If A0 is empty, the group is disabled without
            ' asking, whatever A1 to A3 hold.
            If TextBox50.Text <> "" Then
                Dim result2 As MsgBoxResult
                result2 = MsgBox("                            Click 'OK' the values of A0, A1, A2, A3  will be removed !                               ", MsgBoxStyle.OkCancel)

                ' On Cancel the four values stay and GroupBox2 keeps its current enabled state,
                ' even though index 0 is now selected.
                If result2 = MsgBoxResult.Ok Then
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
            ' The group is enabled before the prompt, so the fields are editable whether the user
            ' answers Yes or No.
            GroupBox2.Enabled = True
            If TextBox50.Text <> "" Then
                Dim result3 As MsgBoxResult
                result3 = MsgBox("                            Would you like to reset the values of A0, A1, A2 and A3 ?                               ", MsgBoxStyle.YesNo)
                ' Yes empties A0 to A3 for fresh entry, and No keeps the saved coefficients.
                If result3 = MsgBoxResult.Yes Then
                    TextBox50.Text = ""
                    TextBox51.Text = ""
                    TextBox66.Text = ""
                    TextBox67.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter becomes a Tab keystroke, which moves focus to the next control in tab order. The same
    ''' pattern repeats for every input below. Any exception from SendKeys is swallowed, so the key
    ''' press is simply lost.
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
    ''' The combo boxes get the same Enter-to-Tab handling, so Enter moves on instead of only
    ''' confirming the selection.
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
    ''' An open help window is closed first so the next Show starts a new default instance. The page
    ''' then loads from the Help1 folder under the application's directory.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If StructuralDimensionsForm.ShowInTaskbar = True Then
            StructuralDimensionsForm.Close()
        End If
        StructuralDimensionsForm.Show()
        ' The path is built from the install directory, so the htm file must ship in Help1 next to
        ' the executable.
        StructuralDimensionsForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\StructuralDimensionsForSteelPileCapBent.htm")
        StructuralDimensionsForm.WebBrowser1.Show()
    End Sub

    ''' <summary>
    ''' Same close-then-show pattern, loading Load.htm.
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
    ''' Same close-then-show pattern, loading Capbeam.htm.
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
    ''' Same close-then-show pattern, loading SteelPileProperties.htm.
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
