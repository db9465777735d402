' Opens section-parameter dialogs from the project form and stores which cross-section type the
' project uses. Button11 reads the project's saved V1 value from the Template table. If it is
' empty, Dialog37 asks for a circular or rectangular section; otherwise the stored text picks the
' dialog directly. showDialog31 and showDialog36 both save V1 through saveV1, then pass Dialog31
' or Dialog36 a total built from form fields and the dead-load grid. The shared myConn is opened
' and closed inside each database step, so these steps must run one after another, never nested.
Imports System.Data.OleDb
Partial Public Class SELLEZOFix1CBForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        Dialog32.TextBox15.Text = TextBox68.Text
        Dialog32.TextBox16.Text = V1TextBox.Text

        Dialog32.Text = Me.Text

        Dialog32.ShowDialog()

        If Dialog32.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim jointrestvalue As String = Nothing

            ' Only indices 1 and 3 set a value. Any other selection leaves both group boxes as
            ' they were after OK.
            If ComboBox4.SelectedIndex = 1 Then
                jointrestvalue = "1"
            End If

            If ComboBox4.SelectedIndex = 3 Then
                jointrestvalue = "3"
            End If

            ' Index 1 enables only GroupBox2, while index 3 enables both boxes.
            If jointrestvalue = "1" Then
                GroupBox2.Enabled = True
                GroupBox4.Enabled = False
            End If

            If jointrestvalue = "3" Then
                GroupBox2.Enabled = True
                GroupBox4.Enabled = True
            End If

        End If

    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click

        ' to not disply repeated value so are retrive from database and store in variable
        Dim myProject As String = Me.Text
        Dim myQuery As String = "Select * from Template Where Project_Name = ?"

        Dim mySelectCommand As OleDbCommand = New OleDbCommand(myQuery, myConn)
        ' OleDb matches "?" markers by position, not by name, so this single parameter fills the
        ' project name.
        mySelectCommand.Parameters.AddWithValue("?", myProject)

        myConn.Open()
        Dim myReader As OleDbDataReader = Nothing
        Try
            myReader = mySelectCommand.ExecuteReader()

            ' If several rows share the project name, the V1 from the last row read wins. If no
            ' row matches, V1TextBox keeps whatever text it already had.
            While myReader.Read()
                V1TextBox.Text = myReader("V1").ToString()
            End While
        Catch myException As Exception
            ' The stored V1 could not be read, so nothing is opened or saved.
            MsgBox(myException.Message)
            Exit Sub
        Finally
            ' Clean up is always a good idea!
            If myReader IsNot Nothing Then myReader.Close()
            myConn.Close()
        End Try

        ' An empty V1 means no section type has been chosen yet, so the user is asked for one.
        ' Cancelling either Dialog37 or the confirmation box leaves without saving anything.
        If V1TextBox.Text = "" Then

            Dialog37.Text = Me.Text
            Dialog37.ShowDialog()

            If Dialog37.DialogResult = Windows.Forms.DialogResult.OK Then

                If Dialog37.RadioButton1.Checked = True Then
                    Dim result As MsgBoxResult
                    result = MsgBox("                            Click  'OK'  to  select  Circular  Cross  Section .                               ", MsgBoxStyle.OkCancel)
                    If result = MsgBoxResult.Ok Then
                        V1TextBox.Text = "Circular Section with Steel Rebars"
                        showDialog31()
                    Else
                        Exit Sub
                    End If

                End If

                If Dialog37.RadioButton2.Checked = True Then
                    Dim result As MsgBoxResult
                    result = MsgBox("                            Click  'OK'  to  select  Rectangular  Cross  Section .                               ", MsgBoxStyle.OkCancel)
                    If result = MsgBoxResult.Ok Then
                        V1TextBox.Text = "Rectangular Concrete Section"
                        showDialog36()
                    Else
                        Exit Sub
                    End If
                End If

            End If

        Else

            ' Any other non-empty text matches neither branch, so no dialog opens.
            If V1TextBox.Text = "Circular Section with Steel Rebars" Then
                showDialog31()
            ElseIf V1TextBox.Text = "Rectangular Concrete Section" Then
                showDialog36()
            End If
        End If

    End Sub

    Private Sub showDialog31()
        ' Saving first stores the chosen type before the dialog appears. If the update throws, the
        ' exception leaves this method and Dialog31 is not shown.
        saveV1()

        Dim DeadLoadSum1 As Double

        ' Val turns blank or non-numeric text into 0, so empty fields add nothing to the total.
        Dim temp13 As Double = Val(TextBox69.Text) + Val(TextBox78.Text) + Val(TextBox79.Text)
        ' temp14 is the sum of two products. For example, TextBox5=2, TextBox73=3, TextBox6=4 and
        ' TextBox74=5 give 2*3 + 4*5 = 26.
        Dim temp14 As Double = Val(TextBox5.Text) * Val(TextBox73.Text) + Val(TextBox6.Text) * Val(TextBox74.Text)

        Dim i As Integer
        For i = 0 To Me.DeadLoadDataGridView.RowCount - 1
            ' The third column of every grid row, including the last one, is added to the
            ' dead-load sum.
            DeadLoadSum1 += Me.DeadLoadDataGridView.Rows(i).Cells(2).Value
        Next
        ' The Double total becomes text through VB's implicit conversion when it is assigned to
        ' Text.
        Dialog31.TextBox16.Text = temp13 + temp14 + DeadLoadSum1
        Dialog31.LTextBox.Text = TextBox1.Text
        Dialog31.TextBox13.Text = "1"
        Dialog31.TextBox14.Text = TextBox68.Text

        Dialog31.Text = Me.Text

        Dialog31.ShowDialog()

    End Sub

    Private Sub saveV1()
        Dim myProject As String = Me.Text
        Dim myQuery As String = "UPDATE Template SET V1 = ? Where Project_Name = ?"
        Dim myUpdateCommand As OleDbCommand = New OleDbCommand(myQuery, myConn)
        ' The parameter order must follow the markers: V1 first, then the project name. Swapping
        ' the two lines would update the wrong column value or the wrong row.
        myUpdateCommand.Parameters.AddWithValue("?", V1TextBox.Text)
        myUpdateCommand.Parameters.AddWithValue("?", myProject)

        myUpdateCommand.CommandType = CommandType.Text
        myConn.Open()
        Try
            myUpdateCommand.ExecuteNonQuery()
        Finally
            ' The connection closes even when the update fails, so the next Open call does not
            ' meet an already-open connection.
            myConn.Close()
        End Try

    End Sub

    Private Sub showDialog36()
        saveV1()

        Dim DeadLoadSum1 As Double

        ' The total is computed exactly as in showDialog31 but goes to Dialog36, so any change to
        ' the formula must be made in both places.
        Dim temp13 As Double = Val(TextBox69.Text) + Val(TextBox78.Text) + Val(TextBox79.Text)
        Dim temp14 As Double = Val(TextBox5.Text) * Val(TextBox73.Text) + Val(TextBox6.Text) * Val(TextBox74.Text)

        Dim i As Integer
        For i = 0 To Me.DeadLoadDataGridView.RowCount - 1
            DeadLoadSum1 += Me.DeadLoadDataGridView.Rows(i).Cells(2).Value
        Next
        Dialog36.TextBox16.Text = temp13 + temp14 + DeadLoadSum1
        Dialog36.LTextBox.Text = TextBox1.Text
        Dialog36.TextBox13.Text = "1"
        Dialog36.TextBox14.Text = TextBox68.Text

        Dialog36.Text = Me.Text

        Dialog36.ShowDialog()

    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dialog34.TextBox15.Text = TextBox68.Text
        Dialog34.TextBox16.Text = V1TextBox.Text
        ' Unlike Button7, this handler also passes TextBox42 into the dialog's TextBox31.
        Dialog34.TextBox31.Text = TextBox42.Text
        Dialog34.Text = Me.Text

        Dialog34.ShowDialog()

        If Dialog34.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim jointrestvalue As String = Nothing

            ' Here indices 2 and 3 matter. Index 2 enables only GroupBox4, and index 3 enables
            ' both boxes. Other selections change nothing.
            If ComboBox4.SelectedIndex = 2 Then
                jointrestvalue = "2"
            End If

            If ComboBox4.SelectedIndex = 3 Then
                jointrestvalue = "3"
            End If

            If jointrestvalue = "2" Then
                GroupBox2.Enabled = False
                GroupBox4.Enabled = True
            End If

            If jointrestvalue = "3" Then
                GroupBox2.Enabled = True
                GroupBox4.Enabled = True
            End If

        End If
    End Sub

End Class
