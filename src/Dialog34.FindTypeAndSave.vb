' Part of a dialog whose caption holds the current project name, used as the key for every
' database lookup and update. findType reads the project's template type from the Template table
' into the shared fType and f fields. The OK button saves the design and closes with OK, while
' Cancel closes without saving. savedata writes the 21 text boxes into the Inelastic row for this
' project and the column number in TextBox15. Each database method opens and closes the shared
' myConn itself.
Imports System.Data.OleDb
Imports System.Data

Partial Public Class Dialog34
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every matching row is read, so the last one wins; if no row matches, fType and f keep their
    ''' earlier values. For example, a Template_Type of "Beam" gives f = "BeamForm".
    ''' </summary>
    Private Sub findType()
        Dim projectname As String = Me.Text
        Dim queryString As String = "Select * from Template " & _
        "Where Project_Name = ?"

        Dim myCommand As New OleDbCommand(queryString, myConn)
        ' OleDb binds parameters by position, not name, so the order of Add calls must follow the
        ' order of the "?" marks.
        myCommand.Parameters.AddWithValue("?", projectname)

        ' The connection opens before the Try, so if Open fails the Finally block does not run and
        ' there is nothing to close.
        myConn.Open()

        Dim myReader As OleDbDataReader = Nothing

        Try
            myReader = myCommand.ExecuteReader()

            While myReader.Read
                fType = myReader("Template_Type")
                f = fType + "Form"
            End While

        Catch oExcept As Exception
            ' Rethrowing keeps the original stack trace, and the Finally block still closes the
            ' reader and the connection.
            Throw
        Finally

            If myReader IsNot Nothing Then myReader.Close()
            myConn.Close()
        End Try

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Saves the design and closes the dialog box. The dialog box returns OK.
        Call SaveDesign()

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Closes the dialog box. Any changes made are not saved. The dialog box returns Cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub savedata()

        'Save data into project file
        Dim projectname As String = Me.Text

        ' There are 21 SET values followed by two WHERE keys. The parameters below must come in
        ' that order: TextBox1 to 14, then f8 to f14, then the project name, then Col_Num.
        Dim stSQL As String = "UPDATE Inelastic SET PB1 = ?, PB2 = ?, PB3 = ?, PB4 = ?, PB5 = ?, PB6 = ?, PB7 = ?, " & _
                        "Qp1 = ?, Qp2 = ?, Qp3 = ?, Qp4 = ?, Qp5 = ?, Qp6 = ?, Qp7 = ?, " & _
                        "f8 = ?, f9 = ?, f10 = ?, f11 = ?, f12 = ?, f13 = ?, f14 = ?" & _
                        " Where Project_Name = ?" & _
                        " AND Col_Num = ?"

        Dim myCommand As New OleDbCommand(stSQL, myConn)
        myCommand.CommandType = CommandType.Text
        ' Values are passed as the raw .Text strings.
        myCommand.Parameters.AddWithValue("?", Me.TextBox1.Text)
        myCommand.Parameters.AddWithValue("?", Me.TextBox2.Text)
        myCommand.Parameters.AddWithValue("?", Me.TextBox3.Text)
        myCommand.Parameters.AddWithValue("?", Me.TextBox4.Text)
        myCommand.Parameters.AddWithValue("?", Me.TextBox5.Text)
        myCommand.Parameters.AddWithValue("?", Me.TextBox6.Text)
        myCommand.Parameters.AddWithValue("?", Me.TextBox7.Text)
        myCommand.Parameters.AddWithValue("?", Me.TextBox8.Text)
        myCommand.Parameters.AddWithValue("?", Me.TextBox9.Text)
        myCommand.Parameters.AddWithValue("?", Me.TextBox10.Text)
        myCommand.Parameters.AddWithValue("?", Me.TextBox11.Text)
        myCommand.Parameters.AddWithValue("?", Me.TextBox12.Text)
        myCommand.Parameters.AddWithValue("?", Me.TextBox13.Text)
        myCommand.Parameters.AddWithValue("?", Me.TextBox14.Text)
        myCommand.Parameters.AddWithValue("?", Me.f8TextBox.Text)
        myCommand.Parameters.AddWithValue("?", Me.f9TextBox.Text)
        myCommand.Parameters.AddWithValue("?", Me.f10TextBox.Text)
        myCommand.Parameters.AddWithValue("?", Me.f11TextBox.Text)
        myCommand.Parameters.AddWithValue("?", Me.f12TextBox.Text)
        myCommand.Parameters.AddWithValue("?", Me.f13TextBox.Text)
        myCommand.Parameters.AddWithValue("?", Me.f14TextBox.Text)
        myCommand.Parameters.AddWithValue("?", projectname)
        ' If no row has this project and column number, nothing is updated, and the zero row count
        ' is ignored.
        myCommand.Parameters.AddWithValue("?", Me.TextBox15.Text)
        myConn.Open()
        Try
            myCommand.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try

    End Sub
End Class
