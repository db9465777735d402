' Stores and uses the cross-section type chosen for the project named by the form caption, and
' opens the dialogs for that section. Button11 reads the V1 column of the Template table into
' V1TextBox. If V1 is blank, it asks for circular or rectangular through Dialog37. It then calls
' showDialog31 or showDialog36, which save V1 back, sum this form's load fields and pass the
' result to the matching dialog. Button7 and Button13 open Dialog32 and Dialog34, and on OK they
' enable group boxes according to ComboBox4. All queries share myConn, which each routine opens
' and closes itself, so it must be closed again before the next query runs.
Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Data.SqlClient

Partial Public Class BCFlex6CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls read by the routines below; the TextBox69 to TextBox79, C5/C6, S6/S7 and W6/W7
    ''' boxes are the inputs to the load total.
    ''' </summary>
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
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
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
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
    ''' Passes TextBox68 and the section type to Dialog32. On OK, ComboBox4 index 1 enables
    ''' GroupBox2 and disables GroupBox4, and index 3 enables both.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dialog32.TextBox15.Text = TextBox68.Text
        Dialog32.TextBox16.Text = V1TextBox.Text
        Dialog32.Text = Me.Text
        Dialog32.ShowDialog()
        If Dialog32.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim num As String = Nothing
            ' For index 0, 2 or -1, num stays Nothing, so neither branch runs and both group boxes
            ' keep their state.
            If ComboBox4.SelectedIndex = 1 Then num = "1"
            If ComboBox4.SelectedIndex = 3 Then num = "3"
            If num = "1" Then
                GroupBox2.Enabled = True
                GroupBox4.Enabled = False
            End If
            If num = "3" Then
                GroupBox2.Enabled = True
                GroupBox4.Enabled = True
            End If
        End If

    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim projectname As String = Me.Text
        ' OleDb binds ? placeholders by position, so the parameter name is not used and only the
        ' order of Add calls matters.
        Dim mySelectQuery As String = "Select * from Template Where Project_Name = ?"
        Dim myCommand As New OleDbCommand(mySelectQuery, myConn)
        myCommand.Parameters.AddWithValue("@Project_Name", projectname)
        myConn.Open()
        Dim myReader As OleDbDataReader = Nothing
        Try
            myReader = myCommand.ExecuteReader()
            ' If several rows share the project name, the last row's V1 wins; if none match,
            ' V1TextBox keeps its earlier text.
            While myReader.Read
                V1TextBox.Text = (myReader("V1"))
            End While
        Catch ex As Exception

        Finally
            ' The reader is closed before the connection so that saveV1 can reopen myConn later in
            ' this handler.
            If myReader IsNot Nothing Then myReader.Close()
            myConn.Close()
        End Try

        ' A blank V1 means no section type is stored yet, so the user picks one; choosing Cancel
        ' in the message box leaves the sub without saving anything.
        If V1TextBox.Text = "" Then

            Dialog37.Text = Me.Text
            Dialog37.ShowDialog()
            If Dialog37.DialogResult = Windows.Forms.DialogResult.OK Then
                If Dialog37.RadioButton1.Checked = True Then
                    Dim result As MsgBoxResult = MsgBox("                            Click  'OK'  to  select  Circular  Cross  Section .                               ",
                                                MsgBoxStyle.OkCancel)
                    If result = MsgBoxResult.Ok Then
                        ' This exact text is what the Else branch below compares against on later
                        ' clicks and what saveV1 stores, so the two literals must stay identical.
                        V1TextBox.Text = "Circular Section with Steel Rebars"
                        Call showDialog31()

                    Else
                        Exit Sub
                    End If
                End If

                If Dialog37.RadioButton2.Checked = True Then
                    Dim result As MsgBoxResult = MsgBox("                            Click  'OK'  to  select  Rectangular  Cross  Section .                               ",
                                               MsgBoxStyle.OkCancel)
                    If result = MsgBoxResult.Ok Then
                        V1TextBox.Text = "Rectangular Concrete Section"
                        Call showDialog36()

                    Else
                        Exit Sub

                    End If

                End If

            End If
        Else
            ' A stored V1 that matches neither literal opens no dialog.
            If V1TextBox.Text = "Circular Section with Steel Rebars" Then
                showDialog31()
            Else
                If V1TextBox.Text = "Rectangular Concrete Section" Then
                    showDialog36()
                End If
            End If

        End If


    End Sub
    ''' <summary>
    ''' Saves V1 first, then totals three parts. dlV is the sum of eight boxes, lrs is the sum of
    ''' seven products of paired boxes, and wl is the sum of column 2 of the dead-load grid. Val
    ''' turns non-numeric text into 0, so blank boxes add nothing. Example: dlV = 10, one pair 2 × 3
    ''' = 6, and grid rows 1 and 1 give 18 / 6 = 3 in Dialog31.TextBox16.
    ''' </summary>
    Private Sub showDialog31()

        Call saveV1()
        Dim dlV As Double
        Dim lrs, wl As Double

        dlV = Val(TextBox69.Text) + Val(TextBox70.Text) + Val(TextBox71.Text) + Val(TextBox72.Text) +
          Val(C5TextBox.Text) + Val(C6TextBox.Text) + Val(TextBox78.Text) + Val(TextBox79.Text)

        lrs = Val(TextBox5.Text) * Val(TextBox73.Text) + Val(TextBox6.Text) *
            Val(TextBox74.Text) + Val(TextBox7.Text) * Val(TextBox75.Text) + Val(TextBox8.Text) _
            * Val(TextBox76.Text) + Val(TextBox9.Text) * Val(TextBox77.Text) + Val(S6TextBox.Text) * Val(W6TextBox.Text) _
            + Val(S7TextBox.Text) * Val(W7TextBox.Text)

        For i As Integer = 0 To DeadLoadDataGridView.RowCount - 1
            ' Cell values are added with late binding, so each cell must hold something
            ' convertible to a number.
            wl += DeadLoadDataGridView.Rows(i).Cells(2).Value
        Next
        Dialog31.TextBox16.Text = (dlV + lrs + wl) / 6

        ' TextBox68 chooses which length box feeds the dialog; any value outside "1" to "6" leaves
        ' LTextBox with its previous text.
        If TextBox68.Text = "1" Then Dialog31.LTextBox.Text = (TextBox1.Text)
        If TextBox68.Text = "2" Then Dialog31.LTextBox.Text = (TextBox2.Text)
        If TextBox68.Text = "3" Then Dialog31.LTextBox.Text = (TextBox3.Text)
        If TextBox68.Text = "4" Then Dialog31.LTextBox.Text = (TextBox4.Text)
        If TextBox68.Text = "5" Then Dialog31.LTextBox.Text = (L5TextBox.Text)
        If TextBox68.Text = "6" Then Dialog31.LTextBox.Text = (L6TextBox.Text)
        ' TextBox13 always gets "1"; TextBox14 gets the same index from TextBox68.
        Dialog31.TextBox13.Text = "1"
        Dialog31.TextBox14.Text = (TextBox68.Text)
        Dialog31.Text = Me.Text
        Dialog31.ShowDialog()
    End Sub
    ''' <summary>
    ''' Writes V1TextBox into the V1 column for this project. The parameters are added in the order
    ''' of the two ? marks. No matching row means no update and no error. An exception from
    ''' ExecuteNonQuery still closes myConn and then reaches the caller.
    ''' </summary>
    Private Sub saveV1()

        Dim testproject As String = Me.Text
        Dim mySelectQuery As String = "UPDATE Template SET V1 = ? Where Project_Name = ?"
        Dim myCommand As New OleDbCommand(mySelectQuery, myConn)
        myCommand.CommandType = CommandType.Text
        myCommand.Parameters.AddWithValue("@V1", V1TextBox.Text)
        myCommand.Parameters.AddWithValue("@Project_Name", testproject)

        myConn.Open()
        Try
            myCommand.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Same total and field mapping as showDialog31, sent to Dialog36 for the rectangular section.
    ''' </summary>
    Private Sub showDialog36()
        Call saveV1()
        Dim dlV As Double
        Dim lrs, wl As Double

        dlV = Val(TextBox69.Text) + Val(TextBox70.Text) + Val(TextBox71.Text) + Val(TextBox72.Text) +
          Val(C5TextBox.Text) + Val(C6TextBox.Text) + Val(TextBox78.Text) + Val(TextBox79.Text)

        lrs = Val(TextBox5.Text) * Val(TextBox73.Text) + Val(TextBox6.Text) *
            Val(TextBox74.Text) + Val(TextBox7.Text) * Val(TextBox75.Text) + Val(TextBox8.Text) _
            * Val(TextBox76.Text) + Val(TextBox9.Text) * Val(TextBox77.Text) + Val(S6TextBox.Text) * Val(W6TextBox.Text) _
            + Val(S7TextBox.Text) * Val(W7TextBox.Text)

        For i As Integer = 0 To DeadLoadDataGridView.RowCount - 1
            wl += DeadLoadDataGridView.Rows(i).Cells(2).Value
        Next
        Dialog36.TextBox16.Text = (dlV + lrs + wl) / 6

        If TextBox68.Text = "1" Then Dialog36.LTextBox.Text = (TextBox1.Text)
        If TextBox68.Text = "2" Then Dialog36.LTextBox.Text = (TextBox2.Text)
        If TextBox68.Text = "3" Then Dialog36.LTextBox.Text = (TextBox3.Text)
        If TextBox68.Text = "4" Then Dialog36.LTextBox.Text = (TextBox4.Text)
        If TextBox68.Text = "5" Then Dialog36.LTextBox.Text = (L5TextBox.Text)
        If TextBox68.Text = "6" Then Dialog36.LTextBox.Text = (L6TextBox.Text)
        Dialog36.TextBox13.Text = "1"
        Dialog36.TextBox14.Text = (TextBox68.Text)
        Dialog36.Text = Me.Text
        Dialog36.ShowDialog()
    End Sub

    ''' <summary>
    ''' Like Button7, but it also passes TextBox42 to Dialog34. On OK, index 2 enables GroupBox4
    ''' alone and index 3 enables both.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dialog34.TextBox15.Text = TextBox68.Text
        Dialog34.TextBox16.Text = V1TextBox.Text
        Dialog34.TextBox31.Text = TextBox42.Text
        Dialog34.Text = Me.Text
        Dialog34.ShowDialog()
        If Dialog34.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim num As String = Nothing
            If ComboBox4.SelectedIndex = 2 Then num = "2"
            If ComboBox4.SelectedIndex = 3 Then num = "3"
            If num = "2" Then
                GroupBox2.Enabled = False
                GroupBox4.Enabled = True
            End If
            If num = "3" Then
                GroupBox2.Enabled = True
                GroupBox4.Enabled = True
            End If
        End If
    End Sub

End Class
