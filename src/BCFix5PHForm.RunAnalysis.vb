' Handles the toolbar command that starts an analysis: it saves the form, checks that every
' required input has been entered, deletes earlier listed files, asks for confirmation, saves the
' project to the database, then writes the data file and runs the solver. The input checks walk
' text boxes, the committed rows of DeadLoadDataGridView and the first row of TemplateDataGridView
' and InelasticDataGridView in a fixed order, and they stop at the first empty value with a
' message. After the checks, the file paths listed in two combo boxes on Form2 are deleted, and
' the form caption becomes pn, the project name used by Dialog17, the Project_Info lookup and the
' save that follows. The lookup decides between saveNew and saveOld, and the flags saveNewFail and
' saveOldFail decide whether TextFile and runFORTRAN run.
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.IO
Imports System.Data.OleDb
Partial Public Class BCFix5PHForm
    Inherits System.Windows.Forms.Form

    ' Local variables
    ' Module level database connections

    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Runs the whole check, save and solve sequence for one click. Every early Exit Sub leaves the
    ''' project unsaved in the database and the solver not run, although saveAll and InelasticFill
    ''' have already executed by then.
    ''' </summary>
    Private Sub ToolStripButton131_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton131.Click
        ' saveAll runs before any check, so it executes even when a required value turns out to be
        ' missing and the handler stops.
        saveAll()
        ' InelasticFill is called before the checks, so the InelasticDataGridView cells tested
        ' from column 5 onward are read only after it has run.
        Call InelasticFill()
        'This module is to check whether the necessary data are inserted.
        '...............................Structural Model
        If ModelRichTextBox.Text = "" Then
            ' Each check shows one padded message and returns, so a click reports only the first
            ' missing value, in the order the checks appear here.
            MsgBox("                            Missing ' Name of Structural Model ' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................Project Title / Remark
        If TitleRichTextBox.Text = "" Then
            ' The project title is required in the same way as the model name: both rich text
            ' boxes are tested for an empty Text.
            MsgBox("                            Missing ' Project Title / Remark ' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................L1
        If TextBox1.Text = "" Then
            ' Only an exactly empty Text counts as missing; a box holding spaces or non-numeric
            ' text passes this check.
            MsgBox("                            Missing 'L1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................L2
        If TextBox2.Text = "" Then
            MsgBox("                            Missing 'L2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................S1
        If TextBox5.Text = "" Then
            MsgBox("                            Missing 'S1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................S2
        If TextBox6.Text = "" Then
            MsgBox("                            Missing 'S2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................S3
        If TextBox7.Text = "" Then
            MsgBox("                            Missing 'S3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................S4
        If TextBox8.Text = "" Then
            MsgBox("                            Missing 'S4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................S5
        If TextBox9.Text = "" Then
            MsgBox("                            Missing 'S5' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................S6
        If S6TextBox.Text = "" Then
            ' S1 to S5 are read from TextBox5 to TextBox9, while S6 has its own named box; all six
            ' are required.
            MsgBox("                            Missing 'S6' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................D
        If TextBox10.Text = "" Then
            ' D is read from TextBox10. TextBox3 and TextBox4 are not tested in this handler.
            MsgBox("                            Missing 'D' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' j drives both file-deletion loops further down, and p drives the dead-load row loop.
        Dim j As Integer
        Dim p As Integer
        ' i is the last row index, and the loop stops one row short of it, so the final row is
        ' left out. This is the row a DataGridView adds for new entry when adding rows is allowed.
        ' With RowCount = 4, i = 3 and rows 0, 1 and 2 are checked; with RowCount = 1, i = 0 and
        ' no row is checked.
        Dim i As Integer = DeadLoadDataGridView.RowCount - 1

        '...............................Pi  and Ri
        If i > 0 Then
            For p = 0 To (i - 1)
                ' Column 2 holds Pi and column 3 holds Ri for each dead-load row. Pi is tested
                ' before Ri within a row, and the first row with either one empty stops the
                ' handler.
                If DeadLoadDataGridView.Rows(p).Cells(2).Value.ToString = "" Then
                    MsgBox("                            Missing 'Pi' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
                If DeadLoadDataGridView.Rows(p).Cells(3).Value.ToString = "" Then
                    MsgBox("                            Missing 'Ri' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Next p
        End If

        '...............................Xc
        If TemplateDataGridView.Rows(0).Cells(36).Value.ToString = "" Then
            MsgBox("                            Missing 'Xc' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................N
        If TemplateDataGridView.Rows(0).Cells(37).Value.ToString = "" Then
            MsgBox("                            Missing 'N' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................I
        If TemplateDataGridView.Rows(0).Cells(38).Value.ToString = "" Then
            MsgBox("                            Missing 'I' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................CS
        If TemplateDataGridView.Rows(0).Cells(21).Value.ToString = "" Then
            MsgBox("                            Missing 'CS' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................C1
        If TemplateDataGridView.Rows(0).Cells(22).Value.ToString = "" Then
            MsgBox("                            Missing 'C1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................C2
        If TemplateDataGridView.Rows(0).Cells(23).Value.ToString = "" Then
            MsgBox("                            Missing 'C2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................C3
        If TemplateDataGridView.Rows(0).Cells(24).Value.ToString = "" Then
            MsgBox("                            Missing 'C3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................C4
        If TemplateDataGridView.Rows(0).Cells(25).Value.ToString = "" Then
            MsgBox("                            Missing 'C4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................C5
        If TemplateDataGridView.Rows(0).Cells(26).Value.ToString = "" Then
            MsgBox("                            Missing 'C5' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................CE
        If TemplateDataGridView.Rows(0).Cells(28).Value.ToString = "" Then
            MsgBox("                            Missing 'CE' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................W1
        If TemplateDataGridView.Rows(0).Cells(29).Value.ToString = "" Then
            MsgBox("                            Missing 'W1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................W2
        If TemplateDataGridView.Rows(0).Cells(30).Value.ToString = "" Then
            MsgBox("                            Missing 'W2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................W3
        If TemplateDataGridView.Rows(0).Cells(31).Value.ToString = "" Then
            MsgBox("                            Missing 'W3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................W4
        If TemplateDataGridView.Rows(0).Cells(32).Value.ToString = "" Then
            MsgBox("                            Missing 'W4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................W5
        If TemplateDataGridView.Rows(0).Cells(33).Value.ToString = "" Then
            MsgBox("                            Missing 'W5' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................W6
        If TemplateDataGridView.Rows(0).Cells(34).Value.ToString = "" Then
            MsgBox("                            Missing 'W6' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................Young's Modulus E
        If TemplateDataGridView.Rows(0).Cells(39).Value.ToString = "" Then
            ' Young's Modulus E, Shear Modulus, Iyy and A come from template columns 39, 40, 42
            ' and 43. The inelastic grid later asks for its own E and A in columns 6 and 11.
            MsgBox("                            Missing 'Young's Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................Shear Modulus
        If TemplateDataGridView.Rows(0).Cells(40).Value.ToString = "" Then
            MsgBox("                            Missing 'Shear Modulus' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................Moment of inertia Iyy
        If TemplateDataGridView.Rows(0).Cells(42).Value.ToString = "" Then
            MsgBox("                            Missing 'Moment of inertia Iyy' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................Cross-sectional Area A
        If TemplateDataGridView.Rows(0).Cells(43).Value.ToString = "" Then
            MsgBox("                            Missing 'Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................Plastic Yield Hardening Ratio
        If InelasticDataGridView.Rows(0).Cells(5).Value.ToString = "" Then
            MsgBox("                            Missing 'Plastic Yield Hardening Ratio' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................Elastic Modulus E
        If InelasticDataGridView.Rows(0).Cells(6).Value.ToString = "" Then
            MsgBox("                            Missing 'Elastic Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................Elastic Moment of Inertia I
        If InelasticDataGridView.Rows(0).Cells(7).Value.ToString = "" Then
            MsgBox("                            Missing 'Elastic Moment of Inertia I' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................Plastic Moment  Mp
        If InelasticDataGridView.Rows(0).Cells(8).Value.ToString = "" Then
            MsgBox("                            Missing 'Plastic Moment  Mp' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................Plastic Rotation Capacity
        If InelasticDataGridView.Rows(0).Cells(9).Value.ToString = "" Then
            MsgBox("                            Missing 'Plastic Rotation Capacity' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................Axial Yield Load Py
        If InelasticDataGridView.Rows(0).Cells(10).Value.ToString = "" Then
            MsgBox("                            Missing 'Axial Yield Load Py' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................Cross-sectional Area A
        If InelasticDataGridView.Rows(0).Cells(11).Value.ToString = "" Then
            MsgBox("                            Missing 'Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................Interaction
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "" Then
            MsgBox("                            Missing 'Interaction' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' A0 to A3 in columns 13 to 16 are required only when the Interaction cell holds exactly
        ' this text; any other non-empty interaction value skips these four checks.
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Plastic Moment-Axial Load Interaction" Then
            '...............................A0
            If InelasticDataGridView.Rows(0).Cells(13).Value.ToString = "" Then
                MsgBox("                            Missing 'A0' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
            '...............................A1
            If InelasticDataGridView.Rows(0).Cells(14).Value.ToString = "" Then
                MsgBox("                            Missing 'A1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
            '...............................A2
            If InelasticDataGridView.Rows(0).Cells(15).Value.ToString = "" Then
                MsgBox("                            Missing 'A2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
            '...............................A3
            If InelasticDataGridView.Rows(0).Cells(16).Value.ToString = "" Then
                MsgBox("                            Missing 'A3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If

        End If

        '...............................Horizontal Bracing, Elastic Modulus E
        If InelasticDataGridView.Rows(0).Cells(74).Value.ToString = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Elastic Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................Horizontal Bracing, Cross-sectional Area A
        If InelasticDataGridView.Rows(0).Cells(75).Value.ToString = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................Horizontal Bracing, Radius of gyration R
        If InelasticDataGridView.Rows(0).Cells(76).Value.ToString = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Radius of gyration R' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................Horizontal Bracing, Yield Stress Ys
        If InelasticDataGridView.Rows(0).Cells(77).Value.ToString = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Yield Stress Ys' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................Horizontal Bracing, Failure Ductilities Due to Elongation
        If InelasticDataGridView.Rows(0).Cells(78).Value.ToString = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Failure Ductilities Due to Elongation' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        '...............................Horizontal Bracing, Cross Section Shape
        If InelasticDataGridView.Rows(0).Cells(80).Value.ToString = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Cross Section Shape' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Each item text of Form2.ComboBox1 is taken as a file path and deleted when the file
        ' exists. The Exists test avoids the exception that DeleteFile raises for a missing file.
        ' This runs before Dialog17 is shown, so the files are gone even if the user then cancels.
        Dim a As Integer = Form2.ComboBox1.Items.Count
        If a > 0 Then
            For j = 0 To (a - 1)
                Dim fileItem As String = Form2.ComboBox1.Items.Item(j).ToString
                If System.IO.File.Exists(fileItem) = True Then
                    My.Computer.FileSystem.DeleteFile(
                        fileItem)
                End If
                fileItem = ""
            Next
        End If
        ' The same deletion is repeated for the paths listed in Form2.ComboBox2, with j reused as
        ' the index.
        Dim b As Integer = Form2.ComboBox2.Items.Count
        If b > 0 Then
            For j = 0 To (b - 1)
                Dim fileItem As String = Form2.ComboBox2.Items.Item(j).ToString
                If System.IO.File.Exists(fileItem) = True Then
                    My.Computer.FileSystem.DeleteFile(
                    fileItem)
                End If
                fileItem = ""
            Next
        End If
        '..............................Run FORTRAN
        pn = Text
        Dialog17.Text = pn
        ' For a caption of Bridge, Label3 shows Bridge.dat and Label5 shows BridgeOut.dat.
        Dialog17.Label3.Text = pn & ".dat"
        Dialog17.Label5.Text = pn & "Out.dat"
        ' ShowDialog blocks until Dialog17 closes. Any result other than OK ends the handler with
        ' nothing saved or run, even though the listed files were already deleted above.
        Dialog17.ShowDialog()
        If Dialog17.DialogResult = Windows.Forms.DialogResult.OK Then
            ' The wait cursor is set back to the default in the Catch and again after the run
            ' below.
            Cursor.Current = Cursors.WaitCursor
            ' isNew starts at 1 and drops to 0 once any Project_Info row has a name equal to pn.
            ' Later matches, including duplicate names, leave it at 0.
            Dim isNew As Integer = 1
            ' The Order By does not change the outcome, since every row is read and compared
            ' against pn.
            Dim sql As String = "Select * from Project_Info Order by Project_Name"
            Dim cmd As New OleDbCommand(sql, myConn)
            ' myConn is the shared connection; this Open is paired with the Close in the Finally
            ' block.
            myConn.Open()
            Dim reader As OleDbDataReader = Nothing
            ' Any exception while opening or reading the list is reported and the handler returns
            ' without saving.
            Try
                reader = cmd.ExecuteReader()
                While reader.Read()
                    ' CStr on a database null raises an exception, which the Catch reports as a
                    ' message before the handler returns.
                    Dim projectName As String = CStr(reader("Project_Name"))
                    If projectName = pn Then isNew = 0
                End While
            Catch ex As Exception
                Cursor.Current = Cursors.Default
                MsgBox(ex.Message, MsgBoxStyle.Information)
                Exit Sub
            Finally
                ' The shared connection is closed here on every path after Open, so the next
                ' click can call Open again.
                If reader IsNot Nothing Then reader.Close()
                myConn.Close()
            End Try
            ' Exactly one of saveNew and saveOld runs, since isNew is only ever set to 1 or 0.
            If isNew = 1 Then
                saveNew()
            End If
            If isNew = 0 Then
                saveOld()
            End If
            ' A save refused on this click (saveOld writes through saveNew) ends it here, without
            ' writing the data file or running the solver. The flags are cleared, so the next
            ' click saves again.
            If saveNewFail = 1 Or saveOldFail = 1 Then
                saveNewFail = 0
                saveOldFail = 0
                Exit Sub
            End If
            ' TextFile and runFORTRAN are reached only when both failure flags were 0 after the
            ' save, and TextFile is always called before runFORTRAN.
            Call TextFile()
            Call runFORTRAN()
            ' The Struct menu items are enabled only here, after TextFile and runFORTRAN have
            ' returned; a click that stops earlier leaves them as they were.
            Struct.ViewGeneratedDataFileToolStripMenuItem.Enabled = True
            Struct.PrintToolStripMenuItem.Enabled = True
            Struct.ToolStripDropDownButton6.Enabled = True
            ' The default cursor is restored once the run has finished and the menu items are
            ' enabled.
            Cursor.Current = Cursors.Default
        End If
    End Sub
End Class
