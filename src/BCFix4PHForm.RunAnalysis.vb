' Runs a structural analysis from this form. The toolbar click handler first calls saveAll and
' InelasticFill, then checks that every required text box and grid cell is filled. It then asks
' Dialog17 for a directory and file names and stores the project in the Project_Info table, as a
' new record or an update. Last it calls TextFile and runFORTRAN in that order. runFORTRAN starts
' INRESB3D.exe, answers its prompts with typed keystrokes and loads the output file into the
' OutputText window. Both methods take the form title as the project and file base name and read
' the directory from Dialog17, so runFORTRAN depends on the accepted dialog and on TextFile having
' run first.
Imports System.Data.OleDb

Partial Public Class BCFix4PHForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label

    ''' <summary>
    ''' Each check below stops the run at the first empty field and names that field in a message
    ''' box, so nothing is saved, written or analysed until all checked inputs are present. saveAll
    ''' and InelasticFill run before the checks, so the grids are read as those two calls leave
    ''' them.
    ''' </summary>
    Private Sub ToolStripButton131_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton131.Click
        saveAll()
        InelasticFill()

        ' ****** Checking Missing Data ******

        If ModelRichTextBox.Text = "" Then
            MsgBox("                            Missing ' Name of Structural Model ' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TitleRichTextBox.Text = "" Then
            MsgBox("                            Missing ' Project Title / Remark ' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBox1.Text = "" Then
            MsgBox("                            Missing 'L1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBox2.Text = "" Then
            MsgBox("                            Missing 'L2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBox5.Text = "" Then
            MsgBox("                            Missing 'S1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBox6.Text = "" Then
            MsgBox("                            Missing 'S2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBox7.Text = "" Then
            MsgBox("                            Missing 'S3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBox8.Text = "" Then
            MsgBox("                            Missing 'S4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBox9.Text = "" Then
            MsgBox("                            Missing 'S5' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBox10.Text = "" Then
            MsgBox("                            Missing 'D' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        '///// Check Dead Load Input
        Dim rowNo As Integer
        Dim rowCon As Integer

        ' RowCount - 1 leaves the last grid row out of the check. With RowCount 4, rowNo is 3 and
        ' rows 0 to 2 are checked. With RowCount 1, rowNo is 0 and no row is checked. Going by the
        ' messages, cell 2 holds Pi and cell 3 holds Ri.
        rowNo = DeadLoadDataGridView.RowCount - 1
        If rowNo > 0 Then
            For rowCon = 0 To rowNo - 1

                If DeadLoadDataGridView.Rows(rowCon).Cells(2).Value.ToString = "" Then
                    MsgBox("                            Missing 'Pi' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
                If DeadLoadDataGridView.Rows(rowCon).Cells(3).Value.ToString = "" Then
                    MsgBox("                            Missing 'Ri' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Next
        End If

        ' The template and inelastic checks read row 0 only, by fixed column index. The order of
        ' the template checks is 36 to 38 and then 21 to 43, and cells 26, 27, 34, 35 and 41 are
        ' not checked.
        If TemplateDataGridView.Rows(0).Cells(36).Value.ToString = "" Then
            MsgBox("                            Missing 'Xc' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(37).Value.ToString = "" Then
            MsgBox("                            Missing 'N' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(38).Value.ToString = "" Then
            MsgBox("                            Missing 'I' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(21).Value.ToString = "" Then
            MsgBox("                            Missing 'CS' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(22).Value.ToString = "" Then
            MsgBox("                            Missing 'C1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(23).Value.ToString = "" Then
            MsgBox("                            Missing 'C2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(24).Value.ToString = "" Then
            MsgBox("                            Missing 'C3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(25).Value.ToString = "" Then
            MsgBox("                            Missing 'C4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows(0).Cells(28).Value.ToString = "" Then
            MsgBox("                            Missing 'CE' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(29).Value.ToString = "" Then
            MsgBox("                            Missing 'W1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(30).Value.ToString = "" Then
            MsgBox("                            Missing 'W2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(31).Value.ToString = "" Then
            MsgBox("                            Missing 'W3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(32).Value.ToString = "" Then
            MsgBox("                            Missing 'W4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(33).Value.ToString = "" Then
            MsgBox("                            Missing 'W5' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows(0).Cells(39).Value.ToString = "" Then
            MsgBox("                            Missing 'Young's Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(40).Value.ToString = "" Then
            MsgBox("                            Missing 'Shear Modulus' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(42).Value.ToString = "" Then
            MsgBox("                            Missing 'Moment of inertia Iyy' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(43).Value.ToString = "" Then
            MsgBox("                            Missing 'Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        '///// Check Inelastic Input
        If InelasticDataGridView.Rows(0).Cells(5).Value.ToString = "" Then
            MsgBox("                            Missing 'Plastic Yield Hardening Ratio' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(6).Value.ToString = "" Then
            MsgBox("                            Missing 'Elastic Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(7).Value.ToString = "" Then
            MsgBox("                            Missing 'Elastic Moment of Inertia I' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(8).Value.ToString = "" Then
            MsgBox("                            Missing 'Plastic Moment  Mp' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(9).Value.ToString = "" Then
            MsgBox("                            Missing 'Plastic Rotation Capacity' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(10).Value.ToString = "" Then
            MsgBox("                            Missing 'Axial Yield Load Py' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(11).Value.ToString = "" Then
            MsgBox("                            Missing 'Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "" Then
            MsgBox("                            Missing 'Interaction' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' The A0 to A3 coefficients in cells 13 to 16 are required only when cell 12 holds exactly
        ' this text. Any other interaction choice skips these four checks.
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Plastic Moment-Axial Load Interaction" Then
            If InelasticDataGridView.Rows(0).Cells(13).Value.ToString = "" Then
                MsgBox("                            Missing 'A0' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
            If InelasticDataGridView.Rows(0).Cells(14).Value.ToString = "" Then
                MsgBox("                            Missing 'A1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
            If InelasticDataGridView.Rows(0).Cells(15).Value.ToString = "" Then
                MsgBox("                            Missing 'A2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
            If InelasticDataGridView.Rows(0).Cells(16).Value.ToString = "" Then
                MsgBox("                            Missing 'A3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
        End If

        '---Horizontal Bracing, Elastic
        If InelasticDataGridView.Rows(0).Cells(74).Value.ToString = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Elastic Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(75).Value.ToString = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(76).Value.ToString = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Radius of gyration R' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        '---Horizontal Bracing, Inelastic
        If InelasticDataGridView.Rows(0).Cells(77).Value.ToString = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Yield Stress Ys' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(78).Value.ToString = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Failure Ductilities Due to Elongation' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        '---Horizontal Bracing, Cross section 
        If InelasticDataGridView.Rows(0).Cells(80).Value.ToString = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Cross Section Shape' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' ****** End Checking Missing Data ******

        pn = Me.Text 'get name of active form to be passed to to check if structure is new 
        ' as in save database if new project to database instead of updating
        Dialog17.Text = pn 'new project name
        ' The names shown in the dialog follow the same pattern that runFORTRAN types later. For
        ' example, title Frame1 gives Frame1.dat and Frame1Out.dat.
        Dialog17.Label3.Text = pn + ".dat" ' Analysis data file
        Dialog17.Label5.Text = pn + "Out.dat" 'output data file from running executable

        ' ShowDialog blocks until the dialog closes, and its DialogResult is read on the next
        ' test.
        Dialog17.ShowDialog() 'Show save as dialog box to save directory and default text file names

        ' Everything below runs only when the dialog is accepted. Cancelling leaves the module
        ' files in place.
        If Dialog17.DialogResult = Windows.Forms.DialogResult.OK Then

            Cursor.Current = Cursors.WaitCursor

            ' ****** Delete Module (txt) files because DirectoryTextBox is going to change for the current analysis  
            '        Module file are generated into this directory, which cannot be viewed 
            '        but could cause errors during editing module files (e.g. adding element) because old module file exist there.
            Dim deleteFile As String
            Dim deleteControl As Integer
            Dim maxDeleteNum As Integer
            Dim checkName As String
            ' Form2's two combo boxes hold file paths. Each listed path that exists is deleted,
            ' and a path that is already gone is passed over, so a repeated run does not fail on a
            ' file deleted earlier. The lists themselves are left unchanged here.
            maxDeleteNum = Form2.ComboBox1.Items.Count
            If maxDeleteNum > 0 Then
                For deleteControl = 0 To maxDeleteNum - 1
                    deleteFile = Form2.ComboBox1.Items(deleteControl).ToString
                    If System.IO.File.Exists(deleteFile) Then
                        My.Computer.FileSystem.DeleteFile(deleteFile)
                    End If
                    deleteFile = ""
                Next
            End If
            maxDeleteNum = Form2.ComboBox2.Items.Count
            If maxDeleteNum > 0 Then
                For deleteControl = 0 To maxDeleteNum - 1
                    checkName = Form2.ComboBox2.Items(deleteControl).ToString
                    If System.IO.File.Exists(checkName) Then
                        My.Computer.FileSystem.DeleteFile(checkName)
                    End If
                    checkName = ""
                Next
            End If
            ' ****** End Delete txt file ******

            Dim x As Integer = 1

            ' x starts at 1, meaning a new project. It drops to 0 when any row's Project_Name
            ' equals the form title and is never set back, so one match is enough. The loop still
            ' reads every row after a match.
            Dim sqlGetProject As String = "Select * from Project_Info Order by Project_Name"
            ' The connection opened here is closed again in the Finally block, before saveNew or
            ' saveOld runs.
            Dim s1Command As OleDbCommand = New OleDbCommand(sqlGetProject, myConn)
            myConn.Open()
            Dim myReader As OleDb.OleDbDataReader = s1Command.ExecuteReader
            Try
                'cycle through project list database and check if there is already a project with that name 
                While myReader.Read

                    Dim item As String = myReader("Project_Name")
                    If item = pn Then 'already exist
                        x = 0
                    End If
                End While
            Catch ex As Exception
                ' On a read error the cursor is reset, the message is shown and the sub exits. The
                ' Finally block still closes the reader and the connection first.
                Cursor.Current = Cursors.Default
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                Exit Sub
            Finally
                myReader.Close()
                myConn.Close()
            End Try

            ' x can only be 1 or 0 here, so exactly one of the two saves runs.
            If x = 1 Then 'project not in database, save to project database, add new project
                saveNew()
                ' A 1 set in saveNewFail by this save ends this run before anything is analysed.
                ' The flag is reset to 0, so the next click goes on.
                If saveNewFail = 1 Then
                    saveNewFail = 0
                    Exit Sub
                End If
            End If
            If x = 0 Then 'same project name exist in datbase so update it
                saveOld()
                ' saveOldFail is handled like saveNewFail above: a 1 stops this run before any
                ' file is written, and the flag is reset to 0.
                If saveOldFail = 1 Then
                    saveOldFail = 0
                    Exit Sub
                End If
            End If

            ' TextFile must run before runFORTRAN, because the keystrokes sent there name pn.dat
            ' in Dialog17's directory as the input file of the executable.
            TextFile() 'create data text file for input to executable file for analysis
            runFORTRAN()    'run executable file

            ' These menu items on Struct are enabled only when a run gets this far. A cancelled
            ' dialog, a failed check or a failed save leaves them as they were.
            Struct.ViewGeneratedDataFileToolStripMenuItem.Enabled = True
            Struct.PrintToolStripMenuItem.Enabled = True
            Struct.ToolStripDropDownButton6.Enabled = True

            ' The wait cursor set above stays until here, which covers the whole save, file
            ' writing and external run.
            Cursor.Current = Cursors.Default
        End If 'for main save as dialog button

    End Sub

    ''' <summary>
    ''' Starts INRESB3D.exe from the application directory and feeds it the directory, input name
    ''' and output name by keystrokes. It blocks until the program exits, then shows the output file
    ''' line by line in OutputText as an MDI child of Struct. The base name is the form title, which
    ''' matches pn and the names shown in Dialog17.
    ''' </summary>
    Private Sub runFORTRAN()

        Dim filename As String 'save text file
        Dim filenamePass As String 'name of text file for input into fortran executable file
        Dim filenamePassOut As String 'name of text file output by fortran executable file

        Dim dirPath As String

        ' The directory comes from the accepted Dialog17, and the base name comes from the form
        ' title, as in the click handler.
        dirPath = Dialog17.DirectoryTextBox.Text
        filename = Me.Text
        filenamePass = dirPath + "\" + filename + ".dat" 'file name to be looking for when running fortran executable
        filenamePassOut = filename + "Out.dat"
        ' This line replaces the input path from the line before with the full output path, so
        ' from here on filenamePass names, for example, Dir\Frame1Out.dat, and that file is
        ' deleted, read and shown. filenamePassOut keeps only the bare output name, which is typed
        ' to the program.
        filenamePass = dirPath + "\" + filename + "Out.dat"

        Dim p1 As Process

        ' Removing an earlier output file means the read below finds only what this run writes. If
        ' the program writes nothing, opening the file fails and 'File not found!' is shown, not
        ' stale results.
        If System.IO.File.Exists(filenamePass) Then
            My.Computer.FileSystem.DeleteFile(filenamePass)
        End If

        ' The program gets no command-line arguments. Its input comes only through the keystrokes
        ' sent next.
        p1 = Process.Start(My.Application.Info.DirectoryPath + "\" + "INRESB3D.exe") ' Start the executable file 
        ' The 350 ms pause gives the new process time to open its window and take focus before the
        ' keys are sent. If it is slower than that, the keys go to another window.
        Threading.Thread.Sleep(350)
        ' The keys answer the program's prompts in this order: directory, input file name, output
        ' file name, each ended by Enter. With directory Dir and form title Frame1, it types Dir,
        ' Enter, Frame1.dat, Enter, Frame1Out.dat, Enter. SendKeys goes to whichever window has
        ' focus. The characters + ^ % ~ ( ) { } [ ] in a path or title are enclosed in braces so
        ' they are typed as written.
        Dim typed = Function(t As String) System.Text.RegularExpressions.Regex.Replace(t, "[+^%~(){}[\]]", "{$0}")
        SendKeys.SendWait(typed(dirPath) + "{ENTER}" + typed(filename) + ".dat" + "{ENTER}" + typed(filenamePassOut) + "{ENTER}")
        ' WaitForExit blocks the UI thread until the program ends, so the forms do not respond in
        ' the meantime. The second 350 ms pause comes after exit and before the output file is
        ' opened.
        p1.WaitForExit()
        p1.Dispose()
        Threading.Thread.Sleep(350)

        ' The form is hidden, and OutputText is shown inside Struct with both its title and
        ' TextBox1 set to the full output path.
        Me.Hide() 'Hide this current window
        OutputText.MdiParent = Struct
        OutputText.TextBox3.Text = "steel" 'identifier for output text that it is reporting data for steel program
        OutputText.Show()
        OutputText.Text = filenamePass 'title the name of output text file 
        OutputText.TextBox1.Text = filenamePass 'place the name of the output text file
        Try
            ' Using closes the reader even if a read throws. Any exception, not only a missing
            ' file, gives the same message. ListBox1 is cleared only after the file opens, so on
            ' failure the lines from an earlier run stay visible.
            Using fileReader As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(filenamePass)
                OutputText.ListBox1.Items.Clear() 'clear output data text box
                'read each line of text of output text file to output text box until end of file
                Do Until fileReader.EndOfStream
                    OutputText.ListBox1.Items.Add(fileReader.ReadLine())
                Loop
            End Using
        Catch ex As Exception
            MsgBox("                      File not found!                  ")
        End Try

        ' tempFileCopy and tempFileDelete run whether or not the output was read, because the
        ' Catch block does not leave the sub.
        tempFileCopy()
        tempFileDelete()

    End Sub

End Class
