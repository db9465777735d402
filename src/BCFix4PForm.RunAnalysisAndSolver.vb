' Runs a structural analysis from this form. A toolbar click saves the form's data and checks that
' every required geometry, section, load and inelastic value is filled in. It then asks for the
' output location through Dialog17, records the project in the Project_Info table, writes pn.dat
' through TextFile, and starts the external solver, which it drives by simulated keystrokes before
' loading the output lines into OutputText. Files named in Form2's two combo boxes are removed
' before the run and restored afterwards from the paths at the same positions in this form's combo
' boxes. Me.Text serves as the project name throughout: it names the database record and both the
' .dat and Out.dat files.
Imports System.Data.OleDb
Imports System.IO

Partial Public Class BCFix4PForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the source paths that tempFileCopy copies, item by item, onto the path at the same
    ''' index in Form2.ComboBox2.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Holds the source paths that tempFileCopy copies onto the path at the same index in
    ''' Form2.ComboBox1, so the order of items here must match the order there.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label

    ''' <summary>
    ''' saveAll and InelasticFill run before any check, so they run even when a check later fails
    ''' and the click ends. The checks run in a fixed order and stop at the first empty value,
    ''' naming it in a message box. Nothing is deleted, saved or run until every check passes and
    ''' Dialog17 closes with OK.
    ''' </summary>
    Private Sub ToolStripButton131_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton131.Click
        saveAll()
        InelasticFill()
        Dim RowDGV As Integer
        Dim I, J, k, K1, i3 As Integer
        Dim Pfile, Rfile As String
        Dim mysel As String

        ' The model name, the title and the text boxes for L1, S1 to S5 and D must be non-empty;
        ' their contents are not checked for being numbers here.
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
        ' RowCount less one leaves the grid's last row unchecked. With 4 rows, for example, rows 0
        ' to 2 are checked, and with a single row nothing is checked at all.
        RowDGV = DeadLoadDataGridView.RowCount
        RowDGV = RowDGV - 1
        If RowDGV > 0 Then
            For i3 = 0 To RowDGV - 1
                ' In each checked row, column 2 must hold Pi and column 3 must hold Ri. The first
                ' row missing either value ends the click.
                If DeadLoadDataGridView.Rows(i3).Cells(2).Value.ToString = "" Then
                    MsgBox("                            Missing 'Pi' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
                If DeadLoadDataGridView.Rows(i3).Cells(3).Value.ToString = "" Then
                    MsgBox("                            Missing 'Ri' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Next
        End If
        ' Only row 0 of the template grid is checked. Columns 36 to 38 hold Xc, N and I; 21 to 25
        ' hold CS and C1 to C4; 28 holds CE; 29 to 33 hold W1 to W5; 39 holds E; 40 holds the
        ' shear modulus; 42 holds Iyy; and 43 holds the area. Columns 26, 27, 34, 35 and 41 are
        ' not checked.
        If TemplateDataGridView.Rows(0).Cells(36).Value.ToString = "" Then  'check Xc & N & I
            MsgBox("                            Missing 'Xc' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(37).Value.ToString = "" Then  'check Xc & N & I
            MsgBox("                            Missing 'N' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(38).Value.ToString = "" Then  'check Xc & N & I
            MsgBox("                            Missing 'I' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(21).Value.ToString = "" Then  'check CS C1 C2 C3 C4
            MsgBox("                            Missing 'CS' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(22).Value.ToString = "" Then  'check CS C1 C2 C3 C4
            MsgBox("                            Missing 'C1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(23).Value.ToString = "" Then  'check CS C1 C2 C3 C4
            MsgBox("                            Missing 'C2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(24).Value.ToString = "" Then  'check CS C1 C2 C3 C4
            MsgBox("                            Missing 'C3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(25).Value.ToString = "" Then  'check CS C1 C2 C3 C4
            MsgBox("                            Missing 'C4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(28).Value.ToString = "" Then  'check CE
            MsgBox("                            Missing 'CE' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(29).Value.ToString = "" Then  'check W1 W2 W3 W4 W5
            MsgBox("                            Missing 'W1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(30).Value.ToString = "" Then  'check W1 W2 W3 W4 W5
            MsgBox("                            Missing 'W2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(31).Value.ToString = "" Then  'check W1 W2 W3 W4 W5
            MsgBox("                            Missing 'W3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(32).Value.ToString = "" Then  'check W1 W2 W3 W4 W5
            MsgBox("                            Missing 'W4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(33).Value.ToString = "" Then  'check W1 W2 W3 W4 W5
            MsgBox("                            Missing 'W5' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(39).Value.ToString = "" Then  'check Young's Modulus E
            MsgBox("                            Missing 'Young's Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(40).Value.ToString = "" Then  'check Shear Modulus
            MsgBox("                            Missing 'Shear Modulus' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(42).Value.ToString = "" Then  'Moment of inertia
            MsgBox("                            Missing 'Moment of inertia Iyy' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(43).Value.ToString = "" Then  'Cross-sectional Area
            MsgBox("                            Missing 'Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Row 0 of the inelastic grid must have columns 5 through 12 filled, from the hardening
        ' ratio through to the interaction choice.
        If InelasticDataGridView.Rows(0).Cells(5).Value.ToString = "" Then  'Plastic Yield Hardening Ratio
            MsgBox("                            Missing 'Plastic Yield Hardening Ratio' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(6).Value.ToString = "" Then  'Elastic Modulus E
            MsgBox("                            Missing 'Elastic Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(7).Value.ToString = "" Then  'Elastic Moment of Inertia I
            MsgBox("                            Missing 'Elastic Moment of Inertia I' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(8).Value.ToString = "" Then  'Plastic Moment  Mp
            MsgBox("                            Missing 'Plastic Moment  Mp' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(9).Value.ToString = "" Then  'Plastic Rotation Capacity
            MsgBox("                            Missing 'Plastic Rotation Capacity' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows(0).Cells(10).Value.ToString = "" Then  'Axial Yield Load Py
            MsgBox("                            Missing 'Axial Yield Load Py' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(11).Value.ToString = "" Then  'Cross-sectional Area A
            MsgBox("                            Missing 'Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "" Then  ' Interaction 
            MsgBox("                            Missing 'Interaction' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' A0 to A3, in columns 13 to 16, are required only when column 12 holds exactly this text.
        ' Any other interaction choice skips these four checks.
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Plastic Moment-Axial Load Interaction" Then  ' Interaction 
            mysel = InelasticDataGridView.Rows(0).Cells(13).Value.ToString
            If mysel = "" Then
                MsgBox("                            Missing 'A0' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
            mysel = InelasticDataGridView.Rows(0).Cells(14).Value.ToString
            If mysel = "" Then
                MsgBox("                            Missing 'A1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
            mysel = InelasticDataGridView.Rows(0).Cells(15).Value.ToString
            If mysel = "" Then
                MsgBox("                            Missing 'A2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
            mysel = InelasticDataGridView.Rows(0).Cells(16).Value.ToString
            If mysel = "" Then
                MsgBox("                            Missing 'A3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
        End If

        ' pn is a field shared outside this method. Dialog17 shows pn.dat and pnOut.dat as the
        ' file names, and runFORTRAN rebuilds the same names from Me.Text, so the two agree only
        ' while the window title is unchanged.
        pn = Me.Text
        Dialog17.Text = pn


        Dialog17.Label3.Text = pn & ".dat"    'for input data
        Dialog17.Label5.Text = pn & "Out.dat"    'for output data

        ' ShowDialog blocks until the dialog closes, and its result is read twice below. Any
        ' result other than OK ends the click with no files removed, nothing saved and no solver
        ' run.
        Call Dialog17.ShowDialog()

        ' Every file listed in Form2.ComboBox1 and ComboBox2 is deleted here, after the dialog
        ' closes with OK. Only tempFileCopy, after a solver run, puts them back.
        If Dialog17.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Each path listed in Form2.ComboBox1 is removed if it exists. Paths that don't exist
            ' are skipped without error.
            J = Form2.ComboBox1.Items.Count
            If J > 0 Then
                For I = 0 To J - 1
                    Pfile = Form2.ComboBox1.Items.Item(I).ToString
                    If File.Exists(Pfile) Then My.Computer.FileSystem.DeleteFile(Pfile)
                    Pfile = ""
                Next
            End If
            k = Form2.ComboBox2.Items.Count
            If k > 0 Then
                For K1 = 0 To k - 1
                    Rfile = Form2.ComboBox2.Items.Item(K1).ToString
                    If File.Exists(Rfile) Then My.Computer.FileSystem.DeleteFile(Rfile)
                    Rfile = ""
                Next
            End If
        End If



        ' From here on the project is saved, its input file is written and the solver is run, in
        ' that order, so a failed save stops before any files are produced.
        If Dialog17.DialogResult = Windows.Forms.DialogResult.OK Then
            Cursor.Current = Cursors.WaitCursor
            Dim flg As Integer
            Dim sql, Project_Name As String

            ' flg starts at 1 and drops to 0 when any stored Project_Name equals pn. The loop
            ' reads every row instead of stopping at the first match, which gives the same result.
            flg = 1 ' New Project_Name
            sql = "Select * from Project_Info Order by Project_Name"
            Dim cmd As New System.Data.OleDb.OleDbCommand(sql, myConn)
            myConn.Open()
            ' The connection and reader are opened before the Try, and the Finally closes both
            ' whether the read succeeds or fails, including when the Catch exits the sub.
            Dim Reader As OleDbDataReader = cmd.ExecuteReader

            Try
                ' An exception while reading is reported and ends this click without saving,
                ' writing or running.
                While Reader.Read()
                    Project_Name = Reader("Project_Name")
                    If Project_Name = pn Then
                        flg = 0
                    End If
                End While
            Catch ex As Exception
                Cursor.Current = Cursors.Default
                MsgBox(ex.Message, MsgBoxStyle.Information)
                Exit Sub
            Finally
                Reader.Close()
                myConn.Close()
            End Try


            ' flg selects exactly one of saveNew or saveOld, so a project already in Project_Info
            ' is updated instead of being inserted a second time.
            If flg = 1 Then 'New Project_Name
                saveNew()
                ' A failure flag set by this save ends this click without writing or running, and
                ' resets the flag so the next click goes ahead.
                If saveNewFail = 1 Then
                    saveNewFail = 0
                    Exit Sub
                End If
            End If

            ' A failure flag set by saveOld ends the click in the same way as one set by saveNew,
            ' and it is reset so the next click can proceed.
            If flg = 0 Then 'Old Project_Name
                saveOld()
                If saveOldFail = 1 Then
                    saveOldFail = 0
                    Exit Sub
                End If
            End If

            'write to pn.dat
            TextFile()

            'generate pnOut.dat 
            runFORTRAN()

            'able to to view and print generated data
            Struct.ViewGeneratedDataFileToolStripMenuItem.Enabled = True
            ' These menu items are enabled only after runFORTRAN has returned, so viewing and
            ' printing become available only after a solver run.
            Struct.PrintToolStripMenuItem.Enabled = True

            'able to to save undo 
            Struct.ToolStripDropDownButton6.Enabled = True

            Cursor.Current = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Builds the paths from Dialog17's directory box and Me.Text. For example, directory C:\Work
    ''' and title Beam1 give C:\Work\Beam1.dat as the input and C:\Work\Beam1Out.dat as the output,
    ''' while the solver itself is given only Beam1.dat and Beam1Out.dat.
    ''' </summary>
    Private Sub runFORTRAN()
        Dim Dir, pna, ApPath, pnaOut, pnOut, pnaT As String

        Dir = Dialog17.DirectoryTextBox.Text
        pna = Me.Text
        pnaT = pna & ".dat"
        pnOut = pna & "Out.dat"

        ApPath = Dir + "\" + pna & ".dat"
        pnaOut = Dir + "\" + pna & "Out.dat"    'directory + filename

        ' Removing the old output first means that a run that writes nothing ends in the "File not
        ' found!" message instead of showing the previous results.
        If File.Exists(pnaOut) Then My.Computer.FileSystem.DeleteFile(pnaOut)

        ' The solver is started from the application's own directory. SendKeys types into
        ' whichever window has the focus, so the pause below is what gives the solver's window
        ' time to appear before the answers are sent.
        Dim app_handle As Process = Process.Start(My.Application.Info.DirectoryPath + "\INRESB3D.exe")
        Threading.Thread.Sleep(350)   'Delay procesing to allow time for the screen to load

        ' Answers the solver's three prompts in order: the directory, then the input file name and
        ' the output file name. The names are sent without the directory. The characters
        ' + ^ % ~ ( ) { } [ ] are enclosed in braces so they are typed as written.
        Dim typed = Function(t As String) System.Text.RegularExpressions.Regex.Replace(t, "[+^%~(){}[\]]", "{$0}")
        SendKeys.SendWait(typed(Dir) + "{ENTER}" + typed(pnaT) + "{ENTER}" + typed(pnOut) + "{ENTER}")
        ' WaitForExit blocks the UI thread until the solver closes, and only then is the output
        ' file complete and ready to read.
        app_handle.WaitForExit()
        app_handle.Dispose()

        Threading.Thread.Sleep(350)   'Delay procesing to allow time for the screen to load

        ' This form is hidden and OutputText is shown as an MDI child of Struct. Its caption and
        ' TextBox1 receive the full output path, and TextBox3 is set to "steel".
        Me.Hide()

        OutputText.MdiParent = Struct
        OutputText.TextBox3.Text = "steel"
        OutputText.Show()
        OutputText.Text = pnaOut
        OutputText.TextBox1.Text = pnaOut

        Dim FileReader As StreamReader

        ' ListBox1 is cleared first so that a second run replaces the earlier lines instead of
        ' adding to them, and each line of the file becomes one item. Any exception while opening
        ' or reading shows the message, and any lines already added stay in the list.
        Try
            FileReader = My.Computer.FileSystem.OpenTextFileReader(pnaOut)
            Using (FileReader)
                OutputText.ListBox1.Items.Clear()
                Do Until FileReader.EndOfStream
                    OutputText.ListBox1.Items.Add(FileReader.ReadLine)
                Loop
            End Using
        Catch ex As Exception
            MsgBox("                      File not found!                  ")
        End Try

        ' tempFileCopy runs even when the output could not be read, which restores the files
        ' deleted in the click handler. tempFileDelete follows it.
        tempFileCopy()
        tempFileDelete()

    End Sub

    ''' <summary>
    ''' Pairs each path in this form's ComboBox1 and ComboBox2 with the path at the same index in
    ''' Form2's matching combo box and copies the first onto the second. For example, if ComboBox1
    ''' lists A and B and Form2.ComboBox1 lists P and Q, then A is copied to P and B is copied to Q.
    ''' </summary>
    Private Sub tempFileCopy()
        Dim I, J, X, Y As Integer
        Dim ALsource, ALdest As String
        Dim PSsource, PSdest As String

        X = ComboBox1.Items.Count   'ALsource
        If X > 0 Then
            For I = 0 To X - 1
                ALsource = ComboBox1.Items.Item(I).ToString
                ALdest = Form2.ComboBox1.Items.Item(I).ToString
                ' The destination is deleted first because CopyFile without the overwrite argument
                ' throws when the target already exists. Both branches end in the same copy.
                If File.Exists(ALdest) Then
                    My.Computer.FileSystem.DeleteFile(ALdest)
                    My.Computer.FileSystem.CopyFile(ALsource, ALdest)
                Else
                    My.Computer.FileSystem.CopyFile(ALsource, ALdest)
                End If
                ALsource = "" : ALdest = ""
            Next
        End If

        ' The second pair of lists is handled in the same way. Testing Y <> 0 behaves like X > 0
        ' above, since an item count is never negative.
        Y = ComboBox2.Items.Count   'PSsource
        If Y <> 0 Then
            For J = 0 To Y - 1
                PSsource = ComboBox2.Items.Item(J).ToString
                PSdest = Form2.ComboBox2.Items.Item(J).ToString
                If File.Exists(PSdest) Then
                    My.Computer.FileSystem.DeleteFile(PSdest)
                    My.Computer.FileSystem.CopyFile(PSsource, PSdest)
                Else
                    My.Computer.FileSystem.CopyFile(PSsource, PSdest)
                End If
                PSsource = "" : PSdest = ""
            Next
        End If
    End Sub
End Class
