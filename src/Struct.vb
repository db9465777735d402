' Builds a template code, and a matching form name, for the model in one of two ways. fForm
' assembles the code from radio-button choices in Dialog30 and Dialog3. findType instead reads it
' from the Inelastic table of an Access database for the project picked in Dialog15. Both methods
' write the shared fields fType and f, so whichever runs last determines them.
Partial Public Class Struct
    Inherits System.Windows.Forms.Form

    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ViewMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton5 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripDropDownButton6 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OutputTextFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PushoverOutputDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JointToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ElementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewGeneratedDataFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StructuralDimensionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeadLoadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ElasticPropertiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InelasticPropertiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FundationSpringsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Always fType followed by the literal "Form"; both fields are assigned together in each
    ''' method.
    ''' </summary>
    Private f As String
    Private fType As String
    Private projectName As String
    Private fName As String

    ''' <summary>
    ''' Shared by every instance of the form, so findType opens it just before its query and closes
    ''' it in Finally, leaving it closed between calls.
    ''' </summary>
    Private Shared myConn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")
    ''' <summary>
    ''' Joins three codes in the order s, l, c. A group with no checked button contributes an empty
    ''' string.
    ''' </summary>
    Private Sub fForm()
        Dim c As String = ""
        Dim l As String = ""
        Dim s As String = ""
        ' The checks within a group run in sequence, so if several buttons were checked the last
        ' one tested would win.
        If Dialog30.RadioButton1.Checked = True Then
            c = "1CB"
        End If
        If Dialog30.RadioButton2.Checked = True Then
            c = "2CB"
        End If
        If Dialog30.RadioButton3.Checked = True Then
            c = "3CB"
        End If
        If Dialog30.RadioButton4.Checked = True Then
            c = "4CB"
        End If
        If Dialog30.RadioButton5.Checked = True Then
            c = "5CB"
        End If
        If Dialog30.RadioButton6.Checked = True Then
            c = "6CB"
        End If
        If Dialog30.RadioButton7.Checked = True Then
            l = "Fix"
        End If
        If Dialog30.RadioButton8.Checked = True Then
            l = "Flex"
        End If
        If Dialog30.RadioButton9.Checked = True Then
            s = "BC"
        End If
        If Dialog30.RadioButton10.Checked = True Then
            s = "SELLEZO"
        End If
        ' Dialog3 is tested after Dialog30, so a checked Dialog3 button overwrites whatever
        ' Dialog30 set for the same part.
        If Dialog3.RadioButton1.Checked = True Then
            c = "4P"
        End If
        If Dialog3.RadioButton2.Checked = True Then
            c = "4PH"
        End If
        If Dialog3.RadioButton3.Checked = True Then
            c = "4PDH"
        End If
        If Dialog3.RadioButton4.Checked = True Then
            c = "5P"
        End If
        If Dialog3.RadioButton5.Checked = True Then
            c = "5PH"
        End If
        If Dialog3.RadioButton6.Checked = True Then
            c = "5PDH"
        End If
        If Dialog3.RadioButton7.Checked = True Then
            l = "Fix"
        End If
        If Dialog3.RadioButton8.Checked = True Then
            l = "Flex"
        End If
        If Dialog3.RadioButton9.Checked = True Then
            s = "BC"
        End If
        If Dialog3.RadioButton10.Checked = True Then
            s = "SELLEZO"
        End If
        ' Example: Dialog30 buttons 9, 7 and 2 checked and nothing in Dialog3 gives "BC" + "Fix" +
        ' "2CB" = "BCFix2CB", and f = "BCFix2CBForm".
        fType = s + l + c
        f = s + l + c + "Form"
    End Sub
    ''' <summary>
    ''' Looks up the stored template for the chosen project, restricted to rows whose Col_Num is
    ''' "1".
    ''' </summary>
    Private Sub findType()

        Dim p As String = "1"

        ' If nothing is selected, SelectedItem is Nothing and ToString throws here, before any
        ' database work.
        projectName = Dialog15.ComboBox1.SelectedItem.ToString

        Dim myCommand As OleDb.OleDbCommand
        Dim myReader As OleDb.OleDbDataReader
        Dim Command As String

        ' OleDb binds ? placeholders by position, not by name, so the two AddWithValue calls must
        ' stay in this order.
        Command = "Select * from Inelastic Where Project_Name = ? AND Col_Num = ?"
        myCommand = New OleDb.OleDbCommand(Command, myConn)
        myCommand.Parameters.AddWithValue("@Project_Name", projectName)
        myCommand.Parameters.AddWithValue("@Col_Num", p)
        Try
            myConn.Open()
            myReader = myCommand.ExecuteReader
            ' Each matching row overwrites fType and f, so the last row read wins. With no rows,
            ' or if any exception is caught, both fields keep their previous values.
            While myReader.Read
                fType = CStr(myReader("Template_Type"))
                f = fType + "Form"
            End While
        Catch ex As Exception
        Finally
            ' myReader is Nothing when Open or ExecuteReader failed, hence the check. Closing it
            ' before the connection frees the shared connection for the next call.
            If myReader IsNot Nothing Then myReader.Close()
            myConn.Close()
        End Try

    End Sub

End Class
