' Partial form logic that opens modal parameter dialogs, enables the parameter group boxes
' according to ComboBox4, and stores the project's cross-section type (V1) in the Template table.
' Rows are matched on the form's caption, used as Project_Name. Button11 reads V1 through the
' shared myConn connection. If V1 is empty, Dialog37 asks the user to choose a section type. The
' choice is saved through saveV1, and Dialog31 or Dialog36 opens pre-filled with a summed load.
' Each query opens myConn and closes it before returning.
Partial Public Class SELLEZOFlex1CBForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents V1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox79 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox78 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Sends TextBox68 and V1 to Dialog32. After OK, ComboBox4 index 1 enables only GroupBox2 and
    ''' index 3 enables both group boxes; any other index leaves them unchanged.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dialog32.TextBox15.Text = Me.TextBox68.Text
        Dialog32.TextBox16.Text = Me.V1TextBox.Text
        Dialog32.Text = Me.Text
        Dialog32.ShowDialog()
        If Dialog32.DialogResult = Windows.Forms.DialogResult.OK Then

            Dim action As String = Nothing
            If Me.ComboBox4.SelectedIndex = 1 Then action = "1"
            If Me.ComboBox4.SelectedIndex = 3 Then action = "3"

            If action = "1" Then

                Me.GroupBox2.Enabled = True
                Me.GroupBox4.Enabled = False
            ElseIf action = "3" Then
                Me.GroupBox2.Enabled = True
                Me.GroupBox4.Enabled = True
            End If
        End If

    End Sub


    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim projectName As String = Me.Text
        Dim stStatement As String = "Select * from Template Where Project_Name = ?"
        Dim myCommand As New OleDb.OleDbCommand(stStatement, myConn)
        ' OleDb binds "?" placeholders by position, so the order of the parameters matters and
        ' their names do not.
        myCommand.Parameters.AddWithValue("@Project_Name", projectName)
        myConn.Open()
        Dim myReader As OleDb.OleDbDataReader
        ' If ExecuteReader throws, the connection is closed before rethrowing, so the next Open on
        ' the shared myConn does not find it still open.
        Try
            myReader = myCommand.ExecuteReader
        Catch
            myConn.Close()
            Throw
        End Try
        Try
            ' If several rows match, the last row's V1 is kept. If none match, V1TextBox keeps its
            ' previous text.
            Do While myReader.Read
                Me.V1TextBox.Text = myReader("V1")
            Loop
        Catch exc As Exception
        Finally
            myReader.Close()
            myConn.Close()
        End Try
        ' An empty V1 means no section type has been chosen yet. The strings assigned below are
        ' the same ones tested by the ElseIf branches, so a later click goes straight to the
        ' matching dialog.
        If Me.V1TextBox.Text = "" Then
            Dialog37.Text = Me.Text
            Dialog37.ShowDialog()
            If Dialog37.DialogResult = Windows.Forms.DialogResult.OK Then
                If Dialog37.RadioButton1.Checked = True Then
                    Dim answer2 As MsgBoxResult = MsgBox("                            Click  'OK'  to  select  Circular  Cross  Section . " & _
                                                            "                              ", MsgBoxStyle.OkCancel)
                    If answer2 = MsgBoxResult.Ok Then
                        Me.V1TextBox.Text = "Circular Section with Steel Rebars"
                        showDialog31()

                    Else
                        ' Cancel returns before saveV1 runs, but V1TextBox stays empty, so the
                        ' next click asks again.
                        Return
                    End If

                End If
                If Dialog37.RadioButton2.Checked = True Then
                    Dim answer2 As MsgBoxResult = MsgBox("                            Click  'OK'  to  select  Rectangular  Cross  Section . " & _
                                                            "                              ", MsgBoxStyle.OkCancel)
                    If answer2 = MsgBoxResult.Ok Then
                        Me.V1TextBox.Text = "Rectangular Concrete Section"

                        showDialog36()

                    Else
                        Return
                    End If
                End If

            End If
        ElseIf Me.V1TextBox.Text = "Circular Section with Steel Rebars" Then
            showDialog31()

        ElseIf Me.V1TextBox.Text = "Rectangular Concrete Section" Then
            showDialog36()

        End If

    End Sub
    ''' <summary>
    ''' Saves V1 first, then sums the loads for Dialog31. Example: TextBox69=2, TextBox78=3,
    ''' TextBox79 blank, TextBox5=4, TextBox73=0.5, TextBox6 blank gives 5 + 2 = 7, plus the total
    ''' of grid column 2.
    ''' </summary>
    Private Sub showDialog31()
        saveV1()
        ' Val reads only a leading number and returns 0 for blank or non-numeric text, so empty
        ' fields add nothing.
        Dim sum1 As Double = Val(Me.TextBox69.Text) + Val(Me.TextBox78.Text) + Val(Me.TextBox79.Text)
        Dim sum2 As Double = Val(Me.TextBox5.Text) * Val(Me.TextBox73.Text) + Val(Me.TextBox6.Text) * Val(Me.TextBox74.Text)

        Dim sum3 As Double
        For n As Integer = 0 To Me.DeadLoadDataGridView.RowCount - 1
            ' Each value in cell 2 is converted to Double implicitly when it is added.
            sum3 += Me.DeadLoadDataGridView.Rows(n).Cells(2).Value
        Next
        ' The Double total is converted implicitly to text for display.
        Dialog31.TextBox16.Text = sum1 + sum2 + sum3
        Dialog31.LTextBox.Text = Me.TextBox1.Text
        Dialog31.TextBox13.Text = "1"
        Dialog31.TextBox14.Text = Me.TextBox68.Text
        Dialog31.Text = Me.Text
        Dialog31.ShowDialog()
    End Sub
    ''' <summary>
    ''' Updates V1 on every Template row whose Project_Name equals the caption. If no row matches,
    ''' nothing changes and no error is raised.
    ''' </summary>
    Private Sub saveV1()

        Dim projectName As String = Me.Text
        Dim stStatement As String = "UPDATE Template SET V1 = ? Where Project_Name = ?"
        Dim myCommand As New OleDb.OleDbCommand(stStatement, myConn)
        ' Parameters are added in the order of the placeholders: V1 first, then Project_Name.
        myCommand.Parameters.AddWithValue("@V1", Me.V1TextBox.Text)
        myCommand.Parameters.AddWithValue("@Project_Name", projectName)
        myCommand.CommandType = CommandType.Text
        myConn.Open()
        Try
            myCommand.ExecuteNonQuery()
        Finally
            ' The connection is closed even if the update throws, and the exception still reaches
            ' the caller.
            myConn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Same calculation and order of steps as showDialog31, but it fills and shows Dialog36 for the
    ''' rectangular section.
    ''' </summary>
    Private Sub showDialog36()
        saveV1()
        Dim sum1 As Double = Val(Me.TextBox69.Text) + Val(Me.TextBox78.Text) + Val(Me.TextBox79.Text)
        Dim sum2 As Double = Val(Me.TextBox5.Text) * Val(Me.TextBox73.Text) + Val(Me.TextBox6.Text) * Val(Me.TextBox74.Text)

        Dim sum3 As Double
        For n As Integer = 0 To Me.DeadLoadDataGridView.RowCount - 1
            sum3 += Me.DeadLoadDataGridView.Rows(n).Cells(2).Value
        Next
        Dialog36.TextBox16.Text = sum1 + sum2 + sum3
        Dialog36.LTextBox.Text = Me.TextBox1.Text
        Dialog36.TextBox13.Text = "1"
        Dialog36.TextBox14.Text = Me.TextBox68.Text
        Dialog36.Text = Me.Text
        Dialog36.ShowDialog()
    End Sub


    ''' <summary>
    ''' Like Button7, but it also passes TextBox42. After OK, ComboBox4 index 2 enables only
    ''' GroupBox4 and index 3 enables both, so index 3 ends with both enabled whichever dialog was
    ''' confirmed.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dialog34.TextBox15.Text = Me.TextBox68.Text
        Dialog34.TextBox16.Text = Me.V1TextBox.Text
        Dialog34.TextBox31.Text = Me.TextBox42.Text
        Dialog34.Text = Me.Text
        Dialog34.ShowDialog()
        If Dialog34.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim action As String = Nothing
            If Me.ComboBox4.SelectedIndex = 2 Then action = "2"
            If Me.ComboBox4.SelectedIndex = 3 Then action = "3"
            If action = "2" Then
                Me.GroupBox2.Enabled = False
                Me.GroupBox4.Enabled = True
            ElseIf action = "3" Then
                Me.GroupBox2.Enabled = True
                Me.GroupBox4.Enabled = True
            End If
        End If


    End Sub


End Class
