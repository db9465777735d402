' Handles the toolbar button that checks a structural model's inputs, saves it and passes it on
' for analysis. The handler first calls saveAll and InelasticFill, then checks required text boxes
' and fixed cells of the dead-load, template and inelastic grids in a set order, stopping with a
' message at the first empty value. After every check passes, it deletes the files listed in
' Form2's two combo boxes and asks for confirmation in Dialog17. Once confirmed, it looks up the
' form caption in the Project_Info table to choose between saveNew and saveOld. If the save does
' not report failure, it calls TextFile and then runFORTRAN, and enables menu items on Struct.
Imports System.Data.OleDb
Imports System.IO
Partial Public Class BCFix1CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order of steps matters: checks first, then file cleanup, then confirmation, the database
    ''' lookup and the save, and only then file generation and runFORTRAN. Every Exit Sub before the
    ''' dialog leaves the model unsaved and the files listed in Form2 untouched.
    ''' </summary>
    Private Sub ToolStripButton131_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton131.Click
        ' saveAll and InelasticFill run before any check, so they run on every click, including
        ' clicks that a check below then stops.
        saveAll()
        InelasticFill() ' imitate existing button click events codes
        ' J is reused as the index of each of the loops below. I2 is the one-based column number
        ' shown in the shear-mode messages. I3 is a flag: 1 means the project name was not found
        ' in Project_Info, and 0 means it was.
        Dim RowCountDeadLoad, ComboBox1Count, ComboBox2Count, J, I2 As Integer
        Dim I3 As Integer
        Dim File1, File2 As String
        'Check Name of Structural Model, Project Title data
        If ModelRichTextBox.Text = "" Then
            MsgBox("                            Missing ' Name of Structural Model ' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        ElseIf TitleRichTextBox.Text = "" Then
            MsgBox("                            Missing ' Project Title / Remark ' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub

        ElseIf TextBox1.Text = "" Then
            MsgBox("                            Missing 'L1' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        ElseIf TextBox5.Text = "" Then
            MsgBox("                            Missing 'S1' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub

        ElseIf TextBox6.Text = "" Then
            MsgBox("                            Missing 'S2' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub

        ElseIf TextBox10.Text = "" Then
            MsgBox("                            Missing 'D' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub

        End If
        ' Check if All input DataGridViews data have been fully entered or NOT
        RowCountDeadLoad = DeadLoadDataGridView.RowCount - 1 ' Dead Load Dist DataGridView
        If RowCountDeadLoad > 0 Then
            For J = 0 To RowCountDeadLoad - 1
                ' Only cells 2 and 3 of each counted row are required. The cell indexes are
                ' positional, so moving columns in the grid would make these checks test other
                ' data.
                If DeadLoadDataGridView.Rows(J).Cells(2).Value.ToString() = "" Then
                    MsgBox("                            Missing 'Pi' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                ElseIf DeadLoadDataGridView.Rows(J).Cells(3).Value.ToString() = "" Then
                    MsgBox("                            Missing 'Ri' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                End If
            Next
        End If
        ' Only row 0 of TemplateDataGridView is checked, and the cells are tested in the order the
        ' messages appear, not in index order (36, 37, 38, 21, 22, 28, 29, 30, 39, 40, 42, 43).
        ' Cells that are skipped, such as 41, are not required here.
        If TemplateDataGridView.Rows(0).Cells(36).Value.ToString() = "" Then
            MsgBox("                            Missing 'Xc' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(37).Value.ToString() = "" Then
            MsgBox("                            Missing 'N' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(38).Value.ToString() = "" Then
            MsgBox("                            Missing 'I' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(21).Value.ToString() = "" Then
            MsgBox("                            Missing 'CS' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(22).Value.ToString() = "" Then
            MsgBox("                            Missing 'C1' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(28).Value.ToString() = "" Then
            MsgBox("                            Missing 'CE' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(29).Value.ToString() = "" Then
            MsgBox("                            Missing 'W1' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(30).Value.ToString() = "" Then
            MsgBox("                            Missing 'W2' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub

        ElseIf TemplateDataGridView.Rows(0).Cells(39).Value.ToString() = "" Then
            MsgBox("                            Missing 'Young's Modulus E' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(40).Value.ToString() = "" Then
            MsgBox("                            Missing 'Shear Modulus' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub

        ElseIf TemplateDataGridView.Rows(0).Cells(42).Value.ToString() = "" Then
            MsgBox("                            Missing 'Moment of inertia Iyy' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(43).Value.ToString() = "" Then
            MsgBox("                            Missing 'Cross-sectional Area A' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub

        End If
        ' The loop bound 0 To 0 runs the body exactly once, so only row 0 of InelasticDataGridView
        ' is checked. Because I2 = J + 1, every message below names Column 1.
        For J = 0 To 0
            ' Cells 4 to 12 are always required. Once cell 12 is known to be non-empty, its exact
            ' text decides which coefficient cells are also required.
            If InelasticDataGridView.Rows(J).Cells(4).Value.ToString() = "" Then
                MsgBox("                            Missing 'Lp' data ! Please enter data then try again !                               ", vbInformation)
                Exit Sub
            ElseIf InelasticDataGridView.Rows(J).Cells(5).Value.ToString() = "" Then
                MsgBox("                            Missing 'Jn' data ! Please enter data then try again !                               ", vbInformation)
                Exit Sub
            ElseIf InelasticDataGridView.Rows(J).Cells(6).Value.ToString() = "" Then
                MsgBox("                            Missing 'Mn' data ! Please enter data then try again !                               ", vbInformation)
                Exit Sub
            ElseIf InelasticDataGridView.Rows(J).Cells(7).Value.ToString() = "" Then
                MsgBox("                            Missing 'Ju' data ! Please enter data then try again !                               ", vbInformation)
                Exit Sub
            ElseIf InelasticDataGridView.Rows(J).Cells(8).Value.ToString() = "" Then
                MsgBox("                            Missing 'Mu' data ! Please enter data then try again !                               ", vbInformation)
                Exit Sub
            ElseIf InelasticDataGridView.Rows(J).Cells(9).Value.ToString() = "" Then
                MsgBox("                            Missing 'Plastic Rotation Capacity' data ! Please enter data then try again !                               ", vbInformation)
                Exit Sub

            ElseIf InelasticDataGridView.Rows(J).Cells(10).Value.ToString() = "" Then
                MsgBox("                            Missing 'Axial Stiffness EA' data ! Please enter data then try again !                               ", vbInformation)
                Exit Sub
            ElseIf InelasticDataGridView.Rows(J).Cells(11).Value.ToString() = "" Then
                MsgBox("                            Missing 'Torsional Stiffness GJ' data ! Please enter data then try again !                               ", vbInformation)
                Exit Sub
            ElseIf InelasticDataGridView.Rows(J).Cells(12).Value.ToString() = "" Then
                MsgBox("                            Missing 'Interaction' data ! Please enter data then try again !                               ", vbInformation)
                Exit Sub

            ElseIf InelasticDataGridView.Rows(J).Cells(12).Value.ToString() = "Considering only Nominal Moment-Axial Load Interaction" Then
                If InelasticDataGridView.Rows(J).Cells(13).Value.ToString() = "" Then
                    MsgBox("                            Missing 'A0' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(J).Cells(14).Value.ToString() = "" Then
                    MsgBox("                            Missing 'A1' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(J).Cells(15).Value.ToString() = "" Then
                    MsgBox("                            Missing 'A2' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(J).Cells(16).Value.ToString() = "" Then
                    MsgBox("                            Missing 'A3' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                End If
            ElseIf InelasticDataGridView.Rows(J).Cells(12).Value.ToString() = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
                If InelasticDataGridView.Rows(J).Cells(17).Value.ToString() = "" Then
                    MsgBox("                            Missing 'B0' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(J).Cells(18).Value.ToString() = "" Then
                    MsgBox("                            Missing 'B1' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(J).Cells(19).Value.ToString() = "" Then
                    MsgBox("                            Missing 'B2' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(J).Cells(20).Value.ToString() = "" Then
                    MsgBox("                            Missing 'B3' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                End If
            ElseIf InelasticDataGridView.Rows(J).Cells(12).Value.ToString() = "Considering both Interactions" Then
                If InelasticDataGridView.Rows(J).Cells(13).Value.ToString() = "" Then
                    MsgBox("                            Missing 'A0' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(J).Cells(14).Value.ToString() = "" Then
                    MsgBox("                            Missing 'A1' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(J).Cells(15).Value.ToString() = "" Then
                    MsgBox("                            Missing 'A2' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(J).Cells(16).Value.ToString() = "" Then
                    MsgBox("                            Missing 'A3' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(J).Cells(17).Value.ToString() = "" Then
                    MsgBox("                            Missing 'B0' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(J).Cells(18).Value.ToString() = "" Then
                    MsgBox("                            Missing 'B1' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(J).Cells(19).Value.ToString() = "" Then
                    MsgBox("                            Missing 'B2' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(J).Cells(20).Value.ToString() = "" Then
                    MsgBox("                            Missing 'B3' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                End If
            End If
            ' I2 converts the zero-based row index to the number used in the messages. For
            ' example, J = 0 gives I2 = 1, so a message reads "Missing Column 1 ...".
            I2 = J + 1
            ' This group is required only when cell 91 holds exactly "1". Any other value,
            ' including an empty cell, skips the checks of cells 92 to 96.
            If InelasticDataGridView.Rows(J).Cells(91).Value.ToString() = "1" Then 'Check (false)shear failure mode at bottom
                If InelasticDataGridView.Rows(J).Cells(92).Value.ToString() = "" Then
                    MsgBox("                            Missing Column " & I2 & " Shear Failure Mode 'VCI' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(J).Cells(93).Value.ToString() = "" Then
                    MsgBox("                            Missing Column " & I2 & " Shear Failure Mode 'VCF' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(J).Cells(94).Value.ToString() = "" Then
                    MsgBox("                            Missing Column " & I2 & " Shear Failure Mode 'VS' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(J).Cells(95).Value.ToString() = "" Then
                    MsgBox("                            Missing Column " & I2 & " Shear Failure Mode 'C' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(J).Cells(96).Value.ToString() = "" Then
                    MsgBox("                            Missing Column " & I2 & " Shear Failure Mode 'ALFA' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                End If
            End If
            ' The three flag tests are separate If blocks, not an ElseIf chain. Each group whose
            ' flag cell holds "1" is checked in turn: cell 97 controls cells 98 to 103 here.
            If InelasticDataGridView.Rows(J).Cells(97).Value.ToString() = "1" Then ' Check connection shear failure mode at bottom
                If InelasticDataGridView.Rows(J).Cells(98).Value.ToString() = "" Then
                    MsgBox("                            Missing Column " & I2 & " Connection Shear Failure Mode at Column Bottom  'Initial Concrete Principle Tensile Stress' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(J).Cells(99).Value.ToString() = "" Then
                    MsgBox("                            Missing Column " & I2 & " Connection Shear Failure Mode at Column Bottom 'HH' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(J).Cells(100).Value.ToString() = "" Then
                    MsgBox("                            Missing Column " & I2 & " Connection Shear Failure Mode at Column Bottom 'UU' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub

                ElseIf InelasticDataGridView.Rows(J).Cells(101).Value.ToString() = "" Then
                    MsgBox("                            Missing Column " & I2 & " Connection Shear Failure Mode at Column Bottom 'Beam Depth' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(J).Cells(102).Value.ToString() = "" Then
                    MsgBox("                            Missing Column " & I2 & " Connection Shear Failure Mode at Column Bottom 'Beam Width' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(J).Cells(103).Value.ToString() = "" Then
                    MsgBox("                            Missing Column " & I2 & " Connection Shear Failure Mode at Column Bottom 'Prestress Force at Beam' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub

                End If
            End If
            ' Cell 104 controls cells 105 to 110 in the same way. An empty cell stops the click
            ' even if the earlier groups all passed.
            If InelasticDataGridView.Rows(J).Cells(104).Value.ToString() = "1" Then ' Check connection shear failure mode at top
                If InelasticDataGridView.Rows(J).Cells(105).Value.ToString() = "" Then
                    MsgBox("                            Missing Column " & I2 & " Connection Shear Failure Mode at Column Top  'Initial Concrete Principle Tensile Stress' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(J).Cells(106).Value.ToString() = "" Then
                    MsgBox("                            Missing Column " & I2 & " Connection Shear Failure Mode at Column Top 'HH' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(J).Cells(107).Value.ToString() = "" Then
                    MsgBox("                            Missing Column " & I2 & " Connection Shear Failure Mode at Column Top 'UU' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub

                ElseIf InelasticDataGridView.Rows(J).Cells(108).Value.ToString() = "" Then
                    MsgBox("                            Missing Column " & I2 & " Connection Shear Failure Mode at Column Top 'Footing Depth' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(J).Cells(109).Value.ToString() = "" Then
                    MsgBox("                            Missing Column " & I2 & " Connection Shear Failure Mode at Column Top 'Footing Width' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(J).Cells(110).Value.ToString() = "" Then
                    MsgBox("                            Missing Column " & I2 & " Connection Shear Failure Mode at Column Top 'Prestress Force at Footing' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub

                End If
            End If
        Next J

        'To Check for and remove out-dated record file(*.dat,Out.Dat) incase Form2 is re-open
        ComboBox1Count = Form2.ComboBox1.Items.Count
        ' Each item in Form2's first combo box is treated as a file path. A listed file that
        ' exists is deleted, and a path with no file behind it is skipped without a message. An
        ' empty list does nothing.
        If ComboBox1Count > 0 Then
            For J = 0 To ComboBox1Count - 1
                File1 = Form2.ComboBox1.Items.Item(J).ToString
                If File.Exists(File1) Then
                    My.Computer.FileSystem.DeleteFile(File1)
                End If
                ' The path variable is cleared after each item. The next pass assigns it again
                ' before using it.
                File1 = ""
            Next
        End If
        ' The second combo box goes through the same delete-if-exists pass, with File2 as the path
        ' variable.
        ComboBox2Count = Form2.ComboBox2.Items.Count
        If ComboBox2Count > 0 Then
            For J = 0 To ComboBox2Count - 1
                File2 = Form2.ComboBox2.Items.Item(J).ToString
                If File.Exists(File2) Then
                    My.Computer.FileSystem.DeleteFile(File2)
                End If
                File2 = ""
            Next
        End If

        ' Save new model (in Table and as *.dat)
        pn = Text
        ' pn takes the form caption, and the dialog shows the two file names derived from it. For
        ' example, a caption of "Frame1" shows "Frame1.dat" and "Frame1Out.dat". pn is not
        ' declared in this method, so its value stays in place after the click ends.
        Dialog17.Text = pn
        Dialog17.Label3.Text = pn + ".dat"
        Dialog17.Label5.Text = pn + "Out.dat"
        Dialog17.ShowDialog()
        ' Only an OK result goes on. Any other result ends the click with nothing saved, although
        ' the files listed in Form2 have already been deleted by then.
        If Dialog17.DialogResult = Windows.Forms.DialogResult.OK Then
            ' The wait cursor is restored on the read-error path and at the end of the successful
            ' path.
            Cursor.Current = Cursors.WaitCursor
            Dim pr1 As String

            ' I3 starts at 1 ("new project") and is cleared to 0 only when a stored Project_Name
            ' equals pn.
            I3 = 1
            Dim sql As String = "Select * from Project_Info Order by Project_Name"
            ' The shared connection myConn is opened just for this lookup, and the Finally block
            ' below closes it again.
            Dim command As OleDbCommand = New OleDbCommand(sql, myConn)
            myConn.Open()
            Dim cmpname As OleDbDataReader = Nothing
            Try
                cmpname = command.ExecuteReader
                ' Any exception while reading is reported and stops the click before anything is
                ' saved or solved.
                Do While cmpname.Read()
                    ' Every row is read, even after a match is found. Once I3 is 0 it is never set
                    ' back to 1, so one match among any number of rows is enough to mark the
                    ' project as existing.
                    pr1 = CStr(cmpname("Project_Name"))
                    If pr1 = pn Then
                        I3 = 0
                    End If
                Loop
            Catch ex As Exception
                Cursor.Current = Cursors.Default
                MsgBox("Unable to read project data: " & ex.Message, MsgBoxStyle.Information)
                Exit Sub
            Finally
                ' Finally runs both after a normal read and after the Catch block's Exit Sub. The
                ' reader is closed before the connection, and the Nothing test covers a failure
                ' inside ExecuteReader, before any reader exists.
                If cmpname IsNot Nothing Then cmpname.Close()
                myConn.Close()
            End Try

            ' I3 can only be 0 or 1 at this point, so exactly one of saveNew or saveOld runs:
            ' saveNew for a name that was not found, saveOld for one that was.
            If I3 = 1 Then
                ' The flag is tested after saveNew, so a failed save stops this click before the
                ' data file is written or the solver runs, and is reset for the next click.
                saveNew()
                ' saveNewFail is set outside this method. It is cleared here so that a failure
                ' does not block the next click.
                If saveNewFail = 1 Then
                    saveNewFail = 0
                    Exit Sub
                End If
            End If
            If I3 = 0 Then
                ' saveOldFail follows the same rule as saveNewFail. A failed save stops the click
                ' and is cleared, and TextFile and runFORTRAN are not reached.
                saveOld()
                If saveOldFail = 1 Then
                    saveOldFail = 0
                    Exit Sub
                End If
            End If
            ' TextFile runs before runFORTRAN, and both are reached only after a successful save
            ' of the chosen kind.
            TextFile()
            runFORTRAN()
            ' The Struct menu items are enabled only after runFORTRAN returns, so a click that
            ' stops earlier leaves them in whatever state they were already in.
            Struct.ViewGeneratedDataFileToolStripMenuItem.Enabled = True
            Struct.PrintToolStripMenuItem.Enabled = True
            Struct.ToolStripDropDownButton6.Enabled = True
            Cursor.Current = Cursors.Default

        End If
    End Sub

End Class
