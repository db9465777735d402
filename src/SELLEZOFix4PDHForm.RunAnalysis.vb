' Runs the pushover analysis when the toolbar button is clicked. The handler first saves and calls
' InelasticFill. It then checks, in a fixed order, that every required text box and grid cell is
' non-empty, and stops at the first gap with a message. Next it asks for confirmation through
' Dialog17 and deletes the files listed in Form2's two combo boxes. It then looks up the form
' caption (held in the shared pn) in the Project_Info table over the shared myConn to choose
' saveNew or saveOld. Finally it writes the data file with TextFile, calls runFORTRAN and enables
' three menu items on Struct.
Partial Public Class SELLEZOFix4PDHForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' saveAll and InelasticFill run before any check, so they happen even when a later check ends
    ''' the click. The InelasticFill call also comes before every check on InelasticDataGridView.
    ''' </summary>
    Private Sub ToolStripButton131_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton131.Click

        saveAll()

        InelasticFill()

        ' z, m and n hold counts, and i, k and j are loop indices. v acts as a found flag: it
        ' starts at 1 and becomes 0 when the project name is found in Project_Info.
        Dim z, j, k, m, n, v As Integer
        Dim Fname1, Fname2 As String
        Dim Conn As System.Data.OleDb.OleDbCommand
        Dim DR As System.Data.OleDb.OleDbDataReader
        Dim SqlString, PnameDB As String
        Dim ex As Exception
        Dim i As Integer

        ' Each check tests only for empty text, so text that is not a number still passes. The
        ' first empty field shows its message and returns, and later fields are not examined. A
        ' user with several gaps therefore sees them one click at a time.
        If ModelRichTextBox.Text = "" Then
            ' The Space padding on both sides of every message pads the text out inside the
            ' message box. The same pattern repeats for every message below.
            MsgBox(Space(28) & "Missing ' Name of Structural Model ' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If TitleRichTextBox.Text = "" Then
            MsgBox(Space(28) & "Missing ' Project Title / Remark ' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        'Global length
        If TextBox1.Text = "" Then
            MsgBox(Space(28) & "Missing 'L1' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBox2.Text = "" Then
            MsgBox(Space(28) & "Missing 'L2' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        'Global Stories
        If TextBox5.Text = "" Then
            MsgBox(Space(28) & "Missing 'S1' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBox6.Text = "" Then
            MsgBox(Space(28) & "Missing 'S2' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBox7.Text = "" Then
            MsgBox(Space(28) & "Missing 'S3' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBox8.Text = "" Then
            MsgBox(Space(28) & "Missing 'S4' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBox9.Text = "" Then
            MsgBox(Space(28) & "Missing 'S5' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBox10.Text = "" Then
            MsgBox(Space(28) & "Missing 'D' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If XsTextBox.Text = "" Then
            MsgBox(Space(28) & "Missing 'Xs' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If EsTextBox.Text = "" Then
            MsgBox(Space(28) & "Missing 'Es' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        'Global Dead Load Data
        z = DeadLoadDataGridView.RowCount - 1
        ' z is RowCount minus one, and the loop runs to z - 1, so rows 0 through RowCount - 2 are
        ' checked. For example, 4 rows give z = 3 and rows 0, 1 and 2 are checked, while the last
        ' row is not. A grid with one row gives z = 0 and nothing is checked.
        If z > 0 Then
            For i = 0 To z - 1
                ' Cells 2 and 3 of every checked row must both be non-empty. The first row with a
                ' gap ends the click.
                If DeadLoadDataGridView.Rows(i).Cells(2).Value.ToString = "" Then
                    MsgBox(Space(28) & "Missing 'Pi' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
                    Exit Sub
                End If

                If DeadLoadDataGridView.Rows(i).Cells(3).Value.ToString = "" Then
                    MsgBox(Space(28) & "Missing 'Ri' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
                    Exit Sub
                End If

            Next i
        End If

        ' Only row 0 of TemplateDataGridView is checked. The checked cell indices are not
        ' contiguous: 36 to 38, then 21 to 25, 28 to 33, 39, 40, 42 and 43. Cells 26, 27, 34, 35
        ' and 41 are not among them.
        If TemplateDataGridView.Rows(0).Cells(36).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'Xc' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows(0).Cells(37).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'N' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows(0).Cells(38).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'I' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        'Global Beam Section
        If TemplateDataGridView.Rows(0).Cells(21).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'CS' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows(0).Cells(22).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'C1' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows(0).Cells(23).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'C2' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows(0).Cells(24).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'C3' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows(0).Cells(25).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'C4' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        'Global Column Section
        If TemplateDataGridView.Rows(0).Cells(28).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'CE' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows(0).Cells(29).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'W1' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows(0).Cells(30).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'W2' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows(0).Cells(31).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'W3' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows(0).Cells(32).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'W4' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows(0).Cells(33).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'W5' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        'Global Materials
        If TemplateDataGridView.Rows(0).Cells(39).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'Young's Modulus E' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows(0).Cells(40).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'Shear Modulus' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows(0).Cells(42).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'Moment of inertia Iyy' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows(0).Cells(43).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'Cross-sectional Area A' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If


        'Elastoplastic Behaviour
        If InelasticDataGridView.Rows(0).Cells(5).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'Plastic Yield Hardening Ratio' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows(0).Cells(6).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'Elastic Modulus E' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows(0).Cells(7).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'Elastic Moment of Inertia I' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows(0).Cells(8).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'Plastic Moment  Mp' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows(0).Cells(9).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'Plastic Rotation Capacity' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows(0).Cells(10).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'Axial Yield Load Py' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows(0).Cells(11).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'Cross-sectional Area A' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'Interaction' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        Else
            ' A0 to A3 (cells 13 to 16) are required only when cell 12 equals this exact text. Any
            ' other non-empty value in cell 12 skips those four checks.
            If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Plastic Moment-Axial Load Interaction" Then
                If InelasticDataGridView.Rows(0).Cells(13).Value.ToString = "" Then
                    MsgBox(Space(28) & "Missing 'A0' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
                    Exit Sub
                End If

                If InelasticDataGridView.Rows(0).Cells(14).Value.ToString = "" Then
                    MsgBox(Space(28) & "Missing 'A1' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
                    Exit Sub
                End If

                If InelasticDataGridView.Rows(0).Cells(15).Value.ToString = "" Then
                    MsgBox(Space(28) & "Missing 'A2' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
                    Exit Sub
                End If

                If InelasticDataGridView.Rows(0).Cells(16).Value.ToString = "" Then
                    MsgBox(Space(28) & "Missing 'A3' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If

        End If

        ' Horizontal bracing uses cells 74 to 78 and 80. Diagonal bracing below uses cells 81 to
        ' 85 and 87. Cells 79 and 86 are not checked.
        If InelasticDataGridView.Rows(0).Cells(74).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'Horizontal Bracing, Elastic Modulus E' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows(0).Cells(75).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'Horizontal Bracing, Cross-sectional Area A' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows(0).Cells(76).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'Horizontal Bracing, Radius of gyration R' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows(0).Cells(77).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'Horizontal Bracing, Yield Stress Ys' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows(0).Cells(78).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'Horizontal Bracing, Failure Ductilities Due to Elongation' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows(0).Cells(80).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'Horizontal Bracing, Cross Section Shape' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If


        If InelasticDataGridView.Rows(0).Cells(81).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'Diagonal Bracing, Elastic Modulus E' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows(0).Cells(82).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'Diagonal Bracing, Cross-sectional Area A' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows(0).Cells(83).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'Diagonal Bracing, Radius of gyration R' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows(0).Cells(84).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'Diagonal Bracing, Yield Stress Ys' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows(0).Cells(85).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'Diagonal Bracing, Failure Ductilities Due to Elongation' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows(0).Cells(87).Value.ToString = "" Then
            MsgBox(Space(28) & "Missing 'Diagonal Bracing, Cross Section Shape' data ! Please enter data then try again !" & Space(31), MsgBoxStyle.Information)
            Exit Sub
        End If


        'Save data files?

        pn = Text
        ' pn is set from the form's caption. The same value titles the dialog, names the two data
        ' files shown in its labels and is later matched against Project_Name. For example, a
        ' caption of Frame1 shows Frame1.dat and Frame1Out.dat.
        Dialog17.Text = pn
        Dialog17.Label3.Text = pn & ".dat"
        Dialog17.Label5.Text = pn & "Out.dat"

        Dialog17.ShowDialog()

        ' Any result other than OK ends the click here, before any file is deleted, any record is
        ' saved or the analysis runs.
        If Dialog17.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

        'Delete the temporary data file
        'before re-running
        m = Form2.ComboBox1.Items.Count
        ' Each combo box item is taken as a file path. The existence check means paths already
        ' gone are skipped. These deletions happen only once the save dialog is confirmed.
        If m > 0 Then
            For k = 0 To m - 1
                ' Items are read with ToString and used as paths as they stand, so any relative
                ' path is resolved against the process's current directory.
                Fname1 = Form2.ComboBox1.Items(k).ToString
                If System.IO.File.Exists(Fname1) = True Then
                    My.Computer.FileSystem.DeleteFile(Fname1)
                End If
                Fname1 = ""
            Next k
        End If

        'Delete the temporary data file 
        'before re-running
        n = Form2.ComboBox2.Items.Count
        ' The second list is handled the same way as the first, and only after every path in the
        ' first list has been processed.
        If n > 0 Then
            For j = 0 To n - 1
                Fname2 = Form2.ComboBox2.Items(j).ToString
                If System.IO.File.Exists(Fname2) = True Then
                    My.Computer.FileSystem.DeleteFile(Fname2)
                End If
                Fname2 = ""
            Next j
        End If

        ' Reaching this point means the dialog returned OK, so this block holds the save,
        ' file-writing and run steps.
        If Dialog17.DialogResult = Windows.Forms.DialogResult.OK Then

            Cursor.Current = Cursors.WaitCursor

            'see if the project name already exist in primary database
            v = 1

            ' The loop reads every row rather than stopping at the first match. The ORDER BY
            ' therefore does not affect the result: v ends at 0 if any name matches pn exactly.
            ' For example, names A and B with pn = B give v = 0, which leads to saveOld.
            SqlString = "Select * from Project_Info Order by Project_Name"
            ' The command uses the shared myConn, which is opened just below and closed in the
            ' Finally block. Neither the connection nor the reader stays open after the lookup.
            Conn = New System.Data.OleDb.OleDbCommand(SqlString, myConn)

            'we use a data-reader to browse the records in the DB
            myConn.Open()
            DR = Conn.ExecuteReader
            Try
                ' Any error while reading is reported and ends this click with nothing saved,
                ' written or run.
                Do While (DR.Read())
                    'verify field by field if project already exists
                    PnameDB = DR("Project_Name")
                    ' The match is a plain string comparison of the whole name. Once v is 0, it is
                    ' never set back to 1.
                    If PnameDB = pn Then

                        v = 0

                    End If
                Loop
            Catch ex
                ' The Exit Sub inside Catch still runs the Finally block, so the reader and the
                ' connection are closed before the method returns.
                MsgBox(Space(28) & ex.Message & Space(31), MsgBoxStyle.Exclamation)
                Exit Sub
            Finally
                'close both db and datareader
                DR.Close()
                ' The connection is closed here, before saveNew or saveOld runs.
                myConn.Close()
            End Try


            'open save form
            If v = 1 Then
                'new project
                saveNew()
                ' saveNew is reached only when no row in Project_Info had the same name.
                If saveNewFail = 1 Then
                    ' The flag is read after saveNew runs, so it reflects this attempt.
                    ' Reading it resets it and ends this click with nothing written or run.
                    saveNewFail = 0
                    Exit Sub
                End If

            End If

            ' v can only be 1 or 0 at this point, so exactly one of the two save branches runs on
            ' each click.
            If v = 0 Then
                'existing project
                ' The input file is written only after the save, and the analysis runs only after
                ' the file is written; the run reads that file.
                saveOld()
                If saveOldFail = 1 Then
                    ' Same rule as the new-project flag: it is reset and the click ends without
                    ' writing the file or running the analysis.
                    saveOldFail = 0
                    Exit Sub
                End If

            End If

            'Save data to *.dat file
            'Call procedure to tranfer data from databases to text files for FORTRAN analyses

            TextFile()

            'Run FORTRAN pushover analysis program
            runFORTRAN()

            'unlock menu-related items
            Struct.ViewGeneratedDataFileToolStripMenuItem.Enabled = True
            ' No result from TextFile or runFORTRAN is checked here. These three items are enabled
            ' once both calls return.
            Struct.PrintToolStripMenuItem.Enabled = True
            Struct.ToolStripDropDownButton6.Enabled = True

            ' This restores the wait cursor set when the save block began. The early exits above
            ' return without reaching this line.
            Cursor.Current = Cursors.Default

        End If

    End Sub

End Class
