Imports System.Data.OleDb
Partial Public Class SELLEZOFix6CBForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' GroupBox2 and GroupBox4 are switched on or off by Button7_Click and Button13_Click,
    ''' depending on the moment condition chosen in ComboBox4 after the user confirms a dialog.
    ''' </summary>
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' Sends the value in TextBox68 and the current V1 text to Dialog32 and shows it modally. Only
    ''' an OK result changes the group boxes. Index 1 turns on GroupBox2 alone, and index 3 turns on
    ''' both. Any other index leaves MoCondition as Nothing, so both boxes keep their current state.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dialog32.TextBox15.Text = TextBox68.Text
        Dialog32.TextBox16.Text = V1TextBox.Text
        Dialog32.Text = Me.Text

        ' ShowDialog blocks until Dialog32 closes, so the DialogResult read below is the one the
        ' user just chose.
        Dialog32.ShowDialog()

        If Dialog32.DialogResult = DialogResult.OK Then

            'Moment Condition

            Dim MoCondition As String = Nothing

            If ComboBox4.SelectedIndex = 1 Then
                MoCondition = "1"
            End If

            If ComboBox4.SelectedIndex = 3 Then
                MoCondition = "3"
            End If

            If MoCondition = "1" Then
                GroupBox2.Enabled = True
                GroupBox4.Enabled = False
            End If

            If MoCondition = "3" Then
                GroupBox2.Enabled = True
                GroupBox4.Enabled = True
            End If


        End If

    End Sub

    ''' <summary>
    ''' Loads the stored V1 for this project and then opens the section dialog that matches it. If
    ''' no section is stored yet, the user picks one through Dialog37 and confirms it. The chosen
    ''' text is then saved by the dialog routine.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click

        ' to read data stored in V1 

        Dim myReader As OleDbDataReader
        Dim mySQL As String

        ' The form caption serves as the project key here and in saveV1, and the dialogs show the
        ' same caption.
        Dim ProjectName As String = Me.Text
        mySQL = "Select * from Template Where Project_Name = ?"

        Dim myCMD As OleDbCommand = New OleDbCommand(mySQL, myConn)
        ' OLE DB binds "?" placeholders by position, so this single value fills the Project_Name
        ' condition.
        myCMD.Parameters.AddWithValue("?", ProjectName)

        myConn.Open()

        Try
            myReader = myCMD.ExecuteReader()


            ' If several rows match, the last row's V1 wins. If none match, V1TextBox keeps
            ' whatever text it already had.
            Do While myReader.Read()
                ' A DBNull V1 becomes an empty string through ToString, which sends the flow into
                ' the section-choice branch below.
                V1TextBox.Text = myReader.Item("V1").ToString()

            Loop
        Catch ex As Exception
            ' The stored V1 could not be read, so nothing is opened or saved.
            MsgBox(ex.Message)
            ' Finally still runs after Exit Sub, so the reader and connection close before the
            ' handler returns.
            Exit Sub
        Finally
            ' Reader and connection are closed even when reading fails.
            If myReader IsNot Nothing Then myReader.Close()
            myConn.Close()
        End Try


        'Circular cross section selection for super imposed load directly above the stem, C1(kips)

        If V1TextBox.Text = "" Then
            ' An empty V1 means no section type is stored yet, so the user chooses one.
            Dialog37.Text = Me.Text
            Dialog37.ShowDialog()

            'cicular cross section with steel rebars
            If Dialog37.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The two radio checks are separate tests. If neither is checked, OK does nothing.
                ' Pressing Cancel on the confirmation box exits before anything is written.
                If Dialog37.RadioButton1.Checked = True Then
                    Dim result As MsgBoxResult = MsgBox("                            Click  'OK'  to  select  Circular  Cross  Section .                               ", MsgBoxStyle.OkCancel)
                    If result = MsgBoxResult.Ok Then

                        ' These exact strings are what the comparisons in the Else branch look
                        ' for. V1 is set before the call so that saveV1 stores the choice.
                        V1TextBox.Text = "Circular Section with Steel Rebars"
                        Call showDialog31()
                    Else
                        Exit Sub
                    End If
                End If

                'rectangular cross section
                If Dialog37.RadioButton2.Checked = True Then
                    Dim result As MsgBoxResult = MsgBox("                            Click  'OK'  to  select  Rectangular  Cross  Section .                               ", MsgBoxStyle.OkCancel)
                    If result = MsgBoxResult.Ok Then

                        V1TextBox.Text = "Rectangular Concrete Section"
                        Call showDialog36()
                    Else
                        Exit Sub
                    End If

                End If
            End If

        Else


            ' The stored text must match exactly. Any other non-empty value opens no dialog.
            If V1TextBox.Text = "Circular Section with Steel Rebars" Then
                Call showDialog31()
            ElseIf V1TextBox.Text = "Rectangular Concrete Section" Then
                Call showDialog36()
            End If

        End If


    End Sub

    ''' <summary>
    ''' Saves V1, computes the Lg value and the span length, and shows Dialog31 for the circular
    ''' section.
    ''' </summary>
    Private Sub showDialog31()

        ' Saving comes first, so the section choice persists even if Dialog31 is later cancelled.
        Call saveV1()

        Dim C7 As Double
        Dim C8 As Double
        Dim C2gross As Double

        ' Val returns 0 for blank or non-numeric text and reads only a leading number, so "12abc"
        ' adds 12 and an empty box adds nothing.
        C7 = Val(TextBox69.Text) + Val(TextBox70.Text) + Val(TextBox71.Text) + Val(TextBox72.Text) + Val(C5TextBox.Text) + Val(C6TextBox.Text) + Val(TextBox78.Text) + Val(TextBox79.Text)

        ' Each term multiplies a pair of boxes. For example, "2" in TextBox5 and "3" in TextBox73
        ' contribute 6.
        C8 = Val(TextBox5.Text) * Val(TextBox73.Text) + Val(TextBox6.Text) * Val(TextBox74.Text) + Val(TextBox7.Text) * Val(TextBox75.Text) + Val(TextBox8.Text) * Val(TextBox76.Text) + Val(TextBox9.Text) * Val(TextBox77.Text) + Val(S6TextBox.Text) * Val(W6TextBox.Text) + Val(S7TextBox.Text) * Val(W7TextBox.Text)

        'Sum the dead loads from the grid
        Dim i As Integer
        ' Sums column index 2 of every grid row, relying on implicit conversion of each cell value
        ' to Double.
        For i = 0 To DeadLoadDataGridView.RowCount - 1

            C2gross += DeadLoadDataGridView.Rows(i).Cells(2).Value
        Next

        'Lg Calculation

        Dialog31.TextBox16.Text = (C7 + C8 + C2gross) / 6

        ' TextBox68 picks which span length goes to the dialog. Values other than "1" to "6" leave
        ' LTextBox with its previous content.
        If TextBox68.Text = "1" Then
            Dialog31.LTextBox.Text = TextBox1.Text

        End If

        If TextBox68.Text = "2" Then
            Dialog31.LTextBox.Text = TextBox2.Text

        End If

        If TextBox68.Text = "3" Then
            Dialog31.LTextBox.Text = TextBox3.Text
        End If

        If TextBox68.Text = "4" Then
            Dialog31.LTextBox.Text = TextBox4.Text

        End If

        If TextBox68.Text = "5" Then
            Dialog31.LTextBox.Text = L5TextBox.Text

        End If

        If TextBox68.Text = "6" Then
            Dialog31.LTextBox.Text = L6TextBox.Text
        End If

        ' TextBox13 is always "1" here, and TextBox14 receives the span index taken from
        ' TextBox68.
        Dialog31.TextBox13.Text = "1"
        Dialog31.TextBox14.Text = TextBox68.Text
        Dialog31.Text = Me.Text

        Dialog31.ShowDialog()

    End Sub

    ''' <summary>
    ''' Writes V1TextBox into the V1 column of every Template row whose Project_Name equals the
    ''' caption. A caption with no matching row updates nothing and raises no error.
    ''' </summary>
    Private Sub saveV1()

        Dim myCMD As OleDbCommand
        Dim mySQL As String
        Dim ProjectName As String = Me.Text

        mySQL = "UPDATE Template SET V1 = ? Where Project_Name = ?"
        myCMD = New OleDbCommand(mySQL, myConn)
        myCMD.CommandType = CommandType.Text
        ' Parameters must be added in placeholder order, V1 first and then Project_Name, because
        ' OLE DB ignores the names.
        myCMD.Parameters.AddWithValue("?", V1TextBox.Text)
        myCMD.Parameters.AddWithValue("?", ProjectName)
        myConn.Open()

        ' Execute the UPDATE method.
        Try
            myCMD.ExecuteNonQuery()
        Finally
            ' The connection closes even if the update throws. The exception still reaches
            ' showDialog31 or showDialog36.
            myConn.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Does the same work as showDialog31 but fills and shows Dialog36 for the rectangular section.
    ''' A change to the load sums or the span mapping must be made in both routines.
    ''' </summary>
    Private Sub showDialog36()

        Call saveV1()
        Dim C7 As Double
        Dim C8 As Double
        Dim C2gross As Double

        C7 = Val(TextBox69.Text) + Val(TextBox70.Text) + Val(TextBox71.Text) + Val(TextBox72.Text) + Val(C5TextBox.Text) + Val(C6TextBox.Text) + Val(TextBox78.Text) + Val(TextBox79.Text)

        C8 = Val(TextBox5.Text) * Val(TextBox73.Text) + Val(TextBox6.Text) * Val(TextBox74.Text) + Val(TextBox7.Text) * Val(TextBox75.Text) + Val(TextBox8.Text) * Val(TextBox76.Text) + Val(TextBox9.Text) * Val(TextBox77.Text) + Val(S6TextBox.Text) * Val(W6TextBox.Text) + Val(S7TextBox.Text) * Val(W7TextBox.Text)

        'Sum the dead loads from the grid
        Dim i As Integer
        For i = 0 To DeadLoadDataGridView.RowCount - 1

            C2gross += DeadLoadDataGridView.Rows(i).Cells(2).Value
        Next

        'Lg Calculation

        Dialog36.TextBox16.Text = (C7 + C8 + C2gross) / 6

        If TextBox68.Text = "1" Then
            Dialog36.LTextBox.Text = TextBox1.Text

        End If

        If TextBox68.Text = "2" Then
            Dialog36.LTextBox.Text = TextBox2.Text

        End If

        If TextBox68.Text = "3" Then
            Dialog36.LTextBox.Text = TextBox3.Text
        End If

        If TextBox68.Text = "4" Then
            Dialog36.LTextBox.Text = TextBox4.Text

        End If

        If TextBox68.Text = "5" Then
            Dialog36.LTextBox.Text = L5TextBox.Text

        End If

        If TextBox68.Text = "6" Then
            Dialog36.LTextBox.Text = L6TextBox.Text
        End If

        Dialog36.TextBox13.Text = "1"
        Dialog36.TextBox14.Text = TextBox68.Text
        Dialog36.Text = Me.Text

        Dialog36.ShowDialog()


    End Sub

    ''' <summary>
    ''' Mirrors Button7_Click for Dialog34 and also passes TextBox42. After OK, index 2 turns on
    ''' GroupBox4 alone, and index 3 turns on both. Other indexes change nothing.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dialog34.TextBox15.Text = TextBox68.Text
        Dialog34.TextBox16.Text = V1TextBox.Text
        Dialog34.TextBox31.Text = TextBox42.Text

        Dialog34.Text = Me.Text

        Dialog34.ShowDialog()

        If Dialog34.DialogResult = DialogResult.OK Then

            'Moment Condition
            Dim MoCondition As String = Nothing

            If ComboBox4.SelectedIndex = 2 Then
                MoCondition = "2"
            End If

            If ComboBox4.SelectedIndex = 3 Then
                MoCondition = "3"

            End If

            If MoCondition = "2" Then
                GroupBox2.Enabled = False
                GroupBox4.Enabled = True
            End If

            If MoCondition = "3" Then
                GroupBox2.Enabled = True
                GroupBox4.Enabled = True
            End If

        End If

    End Sub

End Class
