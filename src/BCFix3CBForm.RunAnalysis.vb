' Checks this form's inputs, saves the project and then hands control to TextFile and runFORTRAN.
' The toolbar handler below refreshes form data and checks that every required text box and grid
' cell is filled. It deletes the files listed in two Form2 combo boxes and waits for confirmation
' in Dialog17. It then looks up the form title in the Project_Info table through the shared
' connection myConn and stores the project with saveNew or saveOld. Only if that save succeeds
' does it call TextFile and runFORTRAN and enable output menu items on Struct. The field pn and
' the flags saveNewFail and saveOldFail are shared with those helpers.
Imports System.Data.OleDb
Partial Public Class BCFix3CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each validation failure shows one message naming the first missing field and returns, so the
    ''' later checks and every file, database and solver step are skipped. Checks run in a fixed
    ''' order: text boxes, dead-load rows, template row 0, then three inelastic rows. Filling one
    ''' field can therefore reveal the next missing one on the following click.
    ''' </summary>
    Private Sub ToolStripButton131_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton131.Click
        ' saveAll and InelasticFill run before any check, so their effects remain even when
        ' validation later stops the handler.
        Call saveAll()
        Call InelasticFill()
        Dim NNMBR, NNMBR1, ln, ln11, ln12, ln2, ln3, k, I2, NNS, NNJ, jj, jj1 As Integer
        Dim delFile, delFile2 As String
        Dim ln21 As Integer
        Dim myCmd As OleDbCommand
        Dim myRdr As OleDbDataReader
        Dim testStr, Psp As String
        Dim ex As Exception
        Dim ln4 As Integer
        Dim NNG As Integer
        Dim NNMBR2 As Integer
        ' Only emptiness is tested here, so a box holding spaces or letters passes this check.
        If ModelRichTextBox.Text = "" Then
            MsgBox("                            Missing ' Name of Structural Model ' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TitleRichTextBox.Text = "" Then
            MsgBox("                            Missing ' Project Title / Remark ' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' The boxes are tested in sequence (model name, title, L1 to L3, S1 to S4, then D), and
        ' only the first empty one is reported.
        If TextBox1.Text = "" Then
            MsgBox("                            Missing 'L1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TextBox2.Text = "" Then
            MsgBox("                            Missing 'L2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TextBox3.Text = "" Then
            MsgBox("                            Missing 'L3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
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

        If TextBox10.Text = "" Then
            MsgBox("                            Missing 'D' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' RowCount - 1 leaves the grid's last row out of the scan. With RowCount 4, rows 0 to 2
        ' are checked. With RowCount 1 or 0, NNMBR is at most 0 and no dead-load row is checked.
        NNMBR = DeadLoadDataGridView.RowCount - 1

        If NNMBR > 0 Then
            For ln = 0 To NNMBR - 1
                ' Cell 2 (Pi) and cell 3 (Ri) must be filled in each scanned row, and the message
                ' does not say which row is incomplete.
                If DeadLoadDataGridView.Rows.Item(ln).Cells(2).Value.ToString = "" Then
                    MsgBox("                            Missing 'Pi' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
                If DeadLoadDataGridView.Rows.Item(ln).Cells(3).Value.ToString = "" Then
                    MsgBox("                            Missing 'Ri' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Next
        End If

        ' Only row 0 of TemplateDataGridView is read. The checks are not in cell order, so the
        ' first message follows the sequence below; for example, Xc in cell 36 is reported before
        ' CS in cell 21.
        If TemplateDataGridView.Rows.Item(0).Cells(36).Value.ToString = "" Then
            MsgBox("                            Missing 'Xc' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows.Item(0).Cells(37).Value.ToString = "" Then
            MsgBox("                            Missing 'N' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows.Item(0).Cells(38).Value.ToString = "" Then
            MsgBox("                            Missing 'I' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' CS, C1 to C3 and CE come from cells 21 to 24 and 28, and W1 to W4 follow in cells 29 to
        ' 32.
        If TemplateDataGridView.Rows.Item(0).Cells(21).Value.ToString = "" Then
            MsgBox("                            Missing 'CS' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows.Item(0).Cells(22).Value.ToString = "" Then
            MsgBox("                            Missing 'C1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows.Item(0).Cells(23).Value.ToString = "" Then
            MsgBox("                            Missing 'C2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows.Item(0).Cells(24).Value.ToString = "" Then
            MsgBox("                            Missing 'C3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows.Item(0).Cells(28).Value.ToString = "" Then
            MsgBox("                            Missing 'CE' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows.Item(0).Cells(29).Value.ToString = "" Then
            MsgBox("                            Missing 'W1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows.Item(0).Cells(30).Value.ToString = "" Then
            MsgBox("                            Missing 'W2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows.Item(0).Cells(31).Value.ToString = "" Then
            MsgBox("                            Missing 'W3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows.Item(0).Cells(32).Value.ToString = "" Then
            MsgBox("                            Missing 'W4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' E, shear modulus, Iyy and A are read from cells 39, 40, 42 and 43 of the same row.
        If TemplateDataGridView.Rows.Item(0).Cells(39).Value.ToString = "" Then
            MsgBox("                            Missing 'Young's Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows.Item(0).Cells(40).Value.ToString = "" Then
            MsgBox("                            Missing 'Shear Modulus' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows.Item(0).Cells(42).Value.ToString = "" Then
            MsgBox("                            Missing 'Moment of inertia Iyy' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(43).Value.ToString = "" Then
            MsgBox("                            Missing 'Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Exactly three rows of InelasticDataGridView, indices 0 to 2, are checked. The grid is
        ' expected to hold at least three rows, since Rows.Item throws for an index past the end.
        For ln = 0 To 2

            ' Cells 4 to 12 are required in every one of these rows, whatever interaction option
            ' is chosen.
            If InelasticDataGridView.Rows.Item(ln).Cells(4).Value.ToString = "" Then
                MsgBox("                            Missing 'Lp' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If

            If InelasticDataGridView.Rows.Item(ln).Cells(5).Value.ToString = "" Then
                MsgBox("                            Missing 'Jn' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If

            If InelasticDataGridView.Rows.Item(ln).Cells(6).Value.ToString = "" Then
                MsgBox("                            Missing 'Mn' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If

            If InelasticDataGridView.Rows.Item(ln).Cells(7).Value.ToString = "" Then
                MsgBox("                            Missing 'Ju' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If

            If InelasticDataGridView.Rows.Item(ln).Cells(8).Value.ToString = "" Then
                MsgBox("                            Missing 'Mu' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If

            If InelasticDataGridView.Rows.Item(ln).Cells(9).Value.ToString = "" Then
                MsgBox("                            Missing 'Plastic Rotation Capacity' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
            If InelasticDataGridView.Rows.Item(ln).Cells(10).Value.ToString = "" Then
                MsgBox("                            Missing 'Axial Stiffness EA' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
            If InelasticDataGridView.Rows.Item(ln).Cells(11).Value.ToString = "" Then
                MsgBox("                            Missing 'Torsional Stiffness GJ' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' An empty interaction choice is reported before the coefficient checks, because those
            ' checks depend on this cell's text.
            If InelasticDataGridView.Rows.Item(ln).Cells(12).Value.ToString = "" Then
                MsgBox("                            Missing 'Interaction' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' Cell 12 selects which coefficient groups are required, by exact text match. This
            ' option needs A0 to A3 in cells 13 to 16. Text other than the three options tested
            ' here requires neither group.
            If InelasticDataGridView.Rows.Item(ln).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
                If InelasticDataGridView.Rows.Item(ln).Cells(13).Value.ToString = "" Then
                    MsgBox("                            Missing 'A0' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(ln).Cells(14).Value.ToString = "" Then
                    MsgBox("                            Missing 'A1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(ln).Cells(15).Value.ToString = "" Then
                    MsgBox("                            Missing 'A2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(ln).Cells(16).Value.ToString = "" Then
                    MsgBox("                            Missing 'A3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If

            ' This option needs B0 to B3 in cells 17 to 20 instead of the A group.
            If InelasticDataGridView.Rows.Item(ln).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
                If InelasticDataGridView.Rows.Item(ln).Cells(17).Value.ToString = "" Then
                    MsgBox("                            Missing 'B0' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(ln).Cells(18).Value.ToString = "" Then
                    MsgBox("                            Missing 'B1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(ln).Cells(19).Value.ToString = "" Then
                    MsgBox("                            Missing 'B2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(ln).Cells(20).Value.ToString = "" Then
                    MsgBox("                            Missing 'B3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If

            ' Both groups, cells 13 to 20, are required, and a gap in the A group is reported
            ' before one in the B group.
            If InelasticDataGridView.Rows.Item(ln).Cells(12).Value.ToString = "Considering both Interactions" Then
                If InelasticDataGridView.Rows.Item(ln).Cells(13).Value.ToString = "" Then
                    MsgBox("                            Missing 'A0' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(ln).Cells(14).Value.ToString = "" Then
                    MsgBox("                            Missing 'A1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(ln).Cells(15).Value.ToString = "" Then
                    MsgBox("                            Missing 'A2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(ln).Cells(16).Value.ToString = "" Then
                    MsgBox("                            Missing 'A3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(ln).Cells(17).Value.ToString = "" Then
                    MsgBox("                            Missing 'B0' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(ln).Cells(18).Value.ToString = "" Then
                    MsgBox("                            Missing 'B1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(ln).Cells(19).Value.ToString = "" Then
                    MsgBox("                            Missing 'B2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(ln).Cells(20).Value.ToString = "" Then
                    MsgBox("                            Missing 'B3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If

            ' ln4 turns the zero-based row index into the one-based number shown in the messages
            ' below, so row 0 is reported as Column 1.
            ln4 = ln + 1
            ' A cell 91 value of exactly "1" turns on the shear failure group and makes cells 92
            ' to 96 required. Any other value, including "0" or an empty cell, skips the group.
            If InelasticDataGridView.Rows.Item(ln).Cells(91).Value.ToString = "1" Then
                If InelasticDataGridView.Rows.Item(ln).Cells(92).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & ln4 & " Shear Failure Mode 'VCI' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(ln).Cells(93).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & ln4 & " Shear Failure Mode 'VCF' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
                If InelasticDataGridView.Rows.Item(ln).Cells(94).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & ln4 & " Shear Failure Mode 'VS' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
                If InelasticDataGridView.Rows.Item(ln).Cells(95).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & ln4 & " Shear Failure Mode 'C' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
                If InelasticDataGridView.Rows.Item(ln).Cells(96).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & ln4 & " Shear Failure Mode 'ALFA' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
            ' Flag cell 97 works the same way for the column-bottom connection group, cells 98 to
            ' 103.
            If InelasticDataGridView.Rows.Item(ln).Cells(97).Value.ToString = "1" Then
                If InelasticDataGridView.Rows.Item(ln).Cells(98).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & ln4 & " Connection Shear Failure Mode at Column Bottom  'Initial Concrete Principle Tensile Stress' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(ln).Cells(99).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & ln4 & " Connection Shear Failure Mode at Column Bottom 'HH' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
                If InelasticDataGridView.Rows.Item(ln).Cells(100).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & ln4 & " Connection Shear Failure Mode at Column Bottom 'UU' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
                If InelasticDataGridView.Rows.Item(ln).Cells(101).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & ln4 & " Connection Shear Failure Mode at Column Bottom 'Beam Depth' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
                If InelasticDataGridView.Rows.Item(ln).Cells(102).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & ln4 & " Connection Shear Failure Mode at Column Bottom 'Beam Width' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
                If InelasticDataGridView.Rows.Item(ln).Cells(103).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & ln4 & " Connection Shear Failure Mode at Column Bottom 'Prestress Force at Beam' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
            ' Flag cell 104 gates the column-top group, cells 105 to 110. The three flags are
            ' independent, so a row may need none, some or all of these groups.
            If InelasticDataGridView.Rows.Item(ln).Cells(104).Value.ToString = "1" Then
                If InelasticDataGridView.Rows.Item(ln).Cells(105).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & ln4 & " Connection Shear Failure Mode at Column Top  'Initial Concrete Principle Tensile Stress' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
                If InelasticDataGridView.Rows.Item(ln).Cells(106).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & ln4 & " Connection Shear Failure Mode at Column Top 'HH' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
                If InelasticDataGridView.Rows.Item(ln).Cells(107).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & ln4 & " Connection Shear Failure Mode at Column Top 'UU' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
                If InelasticDataGridView.Rows.Item(ln).Cells(108).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & ln4 & " Connection Shear Failure Mode at Column Top 'Footing Depth' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
                If InelasticDataGridView.Rows.Item(ln).Cells(109).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & ln4 & " Connection Shear Failure Mode at Column Top 'Footing Width' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
                If InelasticDataGridView.Rows.Item(ln).Cells(110).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & ln4 & " Connection Shear Failure Mode at Column Top 'Prestress Force at Footing' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        Next ln
        ' From here on every required input is filled. Each item in Form2.ComboBox1 is taken as a
        ' file path and deleted before Dialog17 is shown, so cancelling the dialog does not bring
        ' those files back.
        NNMBR1 = Form2.ComboBox1.Items.Count

        If NNMBR1 > 0 Then
            For k = 0 To NNMBR1 - 1
                delFile = Form2.ComboBox1.Items.Item(k).ToString
                ' The existence test skips paths that are already gone, since DeleteFile raises an
                ' exception for a missing file.
                If System.IO.File.Exists(delFile) = True Then
                    My.Computer.FileSystem.DeleteFile(delFile)
                End If
                delFile = ""
            Next
        End If
        ' ComboBox2 is handled the same way as ComboBox1, and an empty list skips its loop
        ' entirely.
        NNMBR2 = Form2.ComboBox2.Items.Count

        If NNMBR2 > 0 Then
            For I2 = 0 To NNMBR2 - 1
                delFile2 = Form2.ComboBox2.Items.Item(I2).ToString
                If System.IO.File.Exists(delFile2) = True Then
                    My.Computer.FileSystem.DeleteFile(delFile2)
                End If
                delFile2 = ""
            Next
        End If

        ' pn, declared outside this method, takes the window title as the project name. It is the
        ' key for the database lookup below and the base of both names shown in Dialog17; a title
        ' Frame1 gives Frame1.dat and Frame1Out.dat.
        pn = Me.Text
        Dialog17.Text = pn
        Dialog17.Label3.Text = pn + ".dat"
        Dialog17.Label5.Text = pn + "Out.dat"
        ' ShowDialog blocks until the dialog closes, and its DialogResult decides whether anything
        ' after this point runs.
        Dialog17.ShowDialog()

        ' Any result other than OK ends the handler with nothing saved, written or run.
        If Dialog17.DialogResult = Windows.Forms.DialogResult.OK Then
            ' The wait cursor stays on through the lookup, save, file writing and solver call. It
            ' is reset on the read-error path and at the end of this block.
            Cursor.Current = Cursors.WaitCursor
            ' ln21 = 1 means no Project_Info row has this name. The scan sets it to 0 on an exact
            ' string match with pn. An error raised during the read ends the scan at once, and
            ' the handler returns without saving, writing files or running the solver.
            ln21 = 1
            ' Every project row is read. The sort order does not change the outcome, because the
            ' loop only asks whether any row's Project_Name equals pn.
            testStr = "Select * from Project_Info Order by Project_Name"
            myCmd = New OleDbCommand(testStr, myConn)
            ' myConn is opened here and closed again in the Finally block on both the success and
            ' error paths, before saveNew or saveOld is called.
            myConn.Open()
            Try
                myRdr = myCmd.ExecuteReader()
                While (myRdr.Read())
                    Psp = myRdr("Project_Name")
                    ' The loop does not stop at the first match, so several rows with the same
                    ' name still leave ln21 at 0.
                    If Psp = pn Then ln21 = 0
                End While
            Catch ex
                ' The cursor is reset here because this Exit Sub skips the reset at the end of the
                ' block. Finally still closes the reader and connection before the handler
                ' returns.
                Cursor.Current = Cursors.Default
                MsgBox("Unable to read project data: " & ex.Message, MsgBoxStyle.Information)
                Exit Sub
            Finally
                ' myRdr is still Nothing if ExecuteReader itself raised, which is why it is tested
                ' before closing.
                If myRdr IsNot Nothing Then myRdr.Close()
                myConn.Close()
            End Try
            ' No row matched, so the project is stored as a new record by saveNew, which reports
            ' failure by setting saveNewFail to 1.
            If ln21 = 1 Then
                Call saveNew()
                If saveNewFail = 1 Then
                    ' The flag is cleared before leaving so that a later click does not see a
                    ' stale failure from this run.
                    saveNewFail = 0
                    Exit Sub

                End If
            End If
            ' A matching name means the existing record is saved by saveOld. Since ln21 is always
            ' 0 or 1 here, exactly one of the two save paths runs.
            If ln21 = 0 Then
                Call saveOld()
                ' saveOldFail is checked and cleared the same way as saveNewFail, and a failed
                ' save skips the file and solver steps.
                If saveOldFail = 1 Then
                    saveOldFail = 0
                    Exit Sub
                End If
            End If
            ' TextFile and then runFORTRAN are reached only after a successful save.
            Call TextFile()
            Call runFORTRAN()
            ' These Struct menu items are enabled only once runFORTRAN has returned, so they keep
            ' their previous state if any earlier step ended the handler.
            Struct.ViewGeneratedDataFileToolStripMenuItem.Enabled = True
            Struct.PrintToolStripMenuItem.Enabled = True
            Struct.ToolStripDropDownButton6.Enabled = True
            ' On the success path, this is the only place the default cursor is restored.
            Cursor.Current = Cursors.Default
        End If
    End Sub

End Class
