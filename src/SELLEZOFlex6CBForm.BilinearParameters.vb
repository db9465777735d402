' Opens modal dialogs from this form, seeded with its current values, and unlocks input groups
' after some of them. Button11 reads the project's stored V1 value, using the form caption as the
' project name, from the Template table through the shared myConn. If that value is empty, the
' user picks a section type, and saveV1 writes it back before showDialog31 or showDialog36 opens
' the matching dialog. Both of those routines compute the same load total and copy the length
' chosen by TextBox68. Button7 and Button13 enable GroupBox2 and GroupBox4 from ComboBox4's index,
' but only after the dialog returns OK.
Imports System.Data.OleDb

Partial Public Class SELLEZOFlex6CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class bind to these controls.
    ''' </summary>
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DeadLoadDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents S7TextBox As System.Windows.Forms.TextBox
    Friend WithEvents S6TextBox As System.Windows.Forms.TextBox
    Friend WithEvents L6TextBox As System.Windows.Forms.TextBox
    Friend WithEvents L5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents V1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents W7TextBox As System.Windows.Forms.TextBox
    Friend WithEvents W6TextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox76 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox75 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox77 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox79 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox72 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox78 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox71 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox
    Friend WithEvents C6TextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox70 As System.Windows.Forms.TextBox
    Friend WithEvents C5TextBox As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Sends TextBox68 and V1TextBox to Dialog32. On OK, ComboBox4 index 1 enables GroupBox2 and
    ''' disables GroupBox4, and index 3 enables both; any other index, including -1 for no
    ''' selection, leaves both groups as they were.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dialog32.TextBox15.Text = TextBox68.Text
        Dialog32.TextBox16.Text = V1TextBox.Text
        Dialog32.Text = Me.Text
        Dialog32.ShowDialog()
        If Dialog32.DialogResult = System.Windows.Forms.DialogResult.OK Then

            Dim Boundary As String
            ' Starting at Nothing means neither test below matches unless index 1 or 3 set a
            ' value, because Nothing compares equal to "" and not to "1" or "3".
            Boundary = Nothing

            If ComboBox4.SelectedIndex = 1 Then Boundary = "1"
            If ComboBox4.SelectedIndex = 3 Then Boundary = "3"

            If Boundary = "1" Then
                GroupBox2.Enabled = True
                GroupBox4.Enabled = False
            End If
            If Boundary = "3" Then
                GroupBox2.Enabled = True
                GroupBox4.Enabled = True
            End If

        End If

    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim ProjectName As String = Me.Text
        Dim sqlstring As String = "Select * from Template Where Project_Name = ?"
        ' myConn is a shared connection, so it must be closed on entry or Open throws; the Finally
        ' below closes it again for saveV1, which reopens it.
        Dim cmd As New OleDbCommand(sqlstring, myConn)
        cmd.Parameters.AddWithValue("@Project_Name", ProjectName)
        myConn.Open()
        Dim reader As OleDbDataReader = Nothing
        Try
            reader = cmd.ExecuteReader()
            ' When several rows share the project name, the last row read decides V1TextBox; with
            ' no rows the box keeps its earlier text.
            While reader.Read()
                ' A null V1 cannot convert to String and throws here; the empty Catch swallows it,
                ' so the box keeps its earlier text and the empty-value path below runs if that
                ' text is "".
                V1TextBox.Text = reader.Item("V1")
            End While
        Catch ex As Exception
        Finally
            If reader IsNot Nothing Then reader.Close()
            myConn.Close()
        End Try

        ' An empty V1 means no section type has been chosen yet, so Dialog37 asks for one.
        If V1TextBox.Text = "" Then

            Dialog37.Text = Me.Text
            Dialog37.ShowDialog()
            If Dialog37.DialogResult = System.Windows.Forms.DialogResult.OK Then

                If Dialog37.RadioButton1.Checked = True Then

                    Dim result2 As MsgBoxResult
                    ' Cancel exits with V1TextBox still empty, so nothing is saved and no dialog
                    ' opens.
                    result2 = MsgBox("                            Click  'OK'  to  select  Circular  Cross  Section .                               ", MsgBoxStyle.OkCancel)
                    If result2 = MsgBoxResult.Ok Then
                        V1TextBox.Text = "Circular Section with Steel Rebars"
                        showDialog31()
                    ElseIf result2 = MsgBoxResult.Cancel Then
                        Exit Sub
                    End If

                End If

                If Dialog37.RadioButton2.Checked = True Then

                    Dim result2 As MsgBoxResult
                    result2 = MsgBox("                            Click  'OK'  to  select  Rectangular  Cross  Section .                               ", MsgBoxStyle.OkCancel)
                    If result2 = MsgBoxResult.Ok Then
                        V1TextBox.Text = "Rectangular Concrete Section"
                        showDialog36()
                    ElseIf result2 = MsgBoxResult.Cancel Then
                        Exit Sub
                    End If

                End If

            End If

        Else

            ' The stored text must equal one of these two literals exactly; any other value opens
            ' no dialog.
            If V1TextBox.Text = "Circular Section with Steel Rebars" Then
                showDialog31()
            ElseIf V1TextBox.Text = "Rectangular Concrete Section" Then
                showDialog36()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Saves V1 first, so the chosen section type persists even if the user cancels Dialog31, then
    ''' fills and shows that dialog.
    ''' </summary>
    Private Sub showDialog31()
        saveV1()

        Dim Cantilever1 As Double
        ' Val gives 0 for blank or non-numeric text and reads only a leading number, so "12.5 kN"
        ' counts as 12.5 and empty boxes add nothing.
        Cantilever1 = Val(TextBox69.Text) + Val(TextBox70.Text) + Val(TextBox71.Text) + Val(TextBox72.Text) + Val(C5TextBox.Text) + Val(C6TextBox.Text) + Val(TextBox78.Text) + Val(TextBox79.Text)

        Dim Cantilever2 As Double
        ' Seven products, each pairing one box from the first group with its partner box.
        Cantilever2 = Val(TextBox5.Text) * Val(TextBox73.Text) + Val(TextBox6.Text) * Val(TextBox74.Text) + _
        Val(TextBox7.Text) * Val(TextBox75.Text) + Val(TextBox8.Text) * Val(TextBox76.Text) + _
        Val(TextBox9.Text) * Val(TextBox77.Text) + Val(S6TextBox.Text) * Val(W6TextBox.Text) + Val(S7TextBox.Text) * Val(W7TextBox.Text)

        Dim Cantilever3 As Double
        Dim i As Integer
        ' Each grid row adds the value in its third column; under late binding an empty cell
        ' converts to 0.
        For i = 0 To DeadLoadDataGridView.RowCount - 1
            Cantilever3 += DeadLoadDataGridView.Rows(i).Cells(2).Value
        Next

        ' Example: Cantilever1 = 10, Cantilever2 = 2×3 = 6 and grid total 2 give (10 + 6 + 2) / 6
        ' = 3, shown as "3".
        Dialog31.TextBox16.Text = (Cantilever1 + Cantilever2 + Cantilever3) / 6
        ' Only TextBox68 values "1" to "6" copy a length; any other value leaves LTextBox holding
        ' its previous text.
        If TextBox68.Text = "1" Then Dialog31.LTextBox.Text = TextBox1.Text
        If TextBox68.Text = "2" Then Dialog31.LTextBox.Text = TextBox2.Text
        If TextBox68.Text = "3" Then Dialog31.LTextBox.Text = TextBox3.Text
        If TextBox68.Text = "4" Then Dialog31.LTextBox.Text = TextBox4.Text
        If TextBox68.Text = "5" Then Dialog31.LTextBox.Text = L5TextBox.Text
        If TextBox68.Text = "6" Then Dialog31.LTextBox.Text = L6TextBox.Text
        ' TextBox13 is always "1" here, and TextBox14 carries the same index that chose the
        ' length.
        Dialog31.TextBox13.Text = "1"
        Dialog31.TextBox14.Text = TextBox68.Text
        Dialog31.Text = Me.Text
        Dialog31.ShowDialog()
    End Sub

    ''' <summary>
    ''' Writes V1TextBox into V1 for rows whose Project_Name equals the caption. OleDb binds ?
    ''' placeholders by position, so the AddWithValue calls must keep this order; the names are
    ''' ignored.
    ''' </summary>
    Private Sub saveV1()
        Dim ProjectName As String = Me.Text

        Dim sqlstring As String = "UPDATE Template SET V1 = ? Where Project_Name = ?"
        Dim cmd As New OleDbCommand(sqlstring, myConn)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@V1", V1TextBox.Text)
        cmd.Parameters.AddWithValue("@Project_Name", ProjectName)
        ' If the update throws, Finally still closes the connection and the exception reaches the
        ' calling showDialog routine before its dialog opens.
        myConn.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Repeats showDialog31's totals and length choice for Dialog36, so any change to the formula
    ''' must be made in both routines.
    ''' </summary>
    Private Sub showDialog36()
        saveV1()

        Dim Cantilever1 As Double
        Cantilever1 = Val(TextBox69.Text) + Val(TextBox70.Text) + Val(TextBox71.Text) + Val(TextBox72.Text) + Val(C5TextBox.Text) + Val(C6TextBox.Text) + Val(TextBox78.Text) + Val(TextBox79.Text)

        Dim Cantilever2 As Double
        Cantilever2 = Val(TextBox5.Text) * Val(TextBox73.Text) + Val(TextBox6.Text) * Val(TextBox74.Text) + _
        Val(TextBox7.Text) * Val(TextBox75.Text) + Val(TextBox8.Text) * Val(TextBox76.Text) + _
        Val(TextBox9.Text) * Val(TextBox77.Text) + Val(S6TextBox.Text) * Val(W6TextBox.Text) + Val(S7TextBox.Text) * Val(W7TextBox.Text)

        Dim Cantilever3 As Double
        Dim i As Integer
        For i = 0 To DeadLoadDataGridView.RowCount - 1
            Cantilever3 += DeadLoadDataGridView.Rows(i).Cells(2).Value
        Next

        Dialog36.TextBox16.Text = (Cantilever1 + Cantilever2 + Cantilever3) / 6
        If TextBox68.Text = "1" Then Dialog36.LTextBox.Text = TextBox1.Text
        If TextBox68.Text = "2" Then Dialog36.LTextBox.Text = TextBox2.Text
        If TextBox68.Text = "3" Then Dialog36.LTextBox.Text = TextBox3.Text
        If TextBox68.Text = "4" Then Dialog36.LTextBox.Text = TextBox4.Text
        If TextBox68.Text = "5" Then Dialog36.LTextBox.Text = L5TextBox.Text
        If TextBox68.Text = "6" Then Dialog36.LTextBox.Text = L6TextBox.Text
        Dialog36.TextBox13.Text = "1"
        Dialog36.TextBox14.Text = TextBox68.Text
        Dialog36.Text = Me.Text
        Dialog36.ShowDialog()
    End Sub

    ''' <summary>
    ''' Like Button7 but through Dialog34, which also receives TextBox42. On OK, index 2 disables
    ''' GroupBox2 and enables GroupBox4, and index 3 enables both; other indexes change nothing.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dialog34.TextBox15.Text = TextBox68.Text
        Dialog34.TextBox16.Text = V1TextBox.Text
        Dialog34.TextBox31.Text = TextBox42.Text
        Dialog34.Text = Me.Text
        Dialog34.ShowDialog()
        If Dialog34.DialogResult = System.Windows.Forms.DialogResult.OK Then

            Dim Boundary As String
            Boundary = Nothing

            If ComboBox4.SelectedIndex = 2 Then Boundary = "2"
            If ComboBox4.SelectedIndex = 3 Then Boundary = "3"

            If Boundary = "2" Then
                GroupBox2.Enabled = False
                GroupBox4.Enabled = True
            End If
            If Boundary = "3" Then
                GroupBox2.Enabled = True
                GroupBox4.Enabled = True
            End If

        End If

    End Sub

End Class
