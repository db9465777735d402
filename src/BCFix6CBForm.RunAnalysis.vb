' Handles the run command for this model form: it saves the form's state, checks that every
' required input is filled in, deletes files listed in two Form2 combo boxes, then asks Dialog17
' to confirm a run named after the form's caption. On OK it looks up that name in the Project_Info
' table through myConn and saves the project as new or existing. If that save is not refused, it
' writes the text file, calls runFORTRAN and enables output menu items on Struct. Every check
' stops at the first empty field with a single message, so one click reports only one gap. The
' order matters: the grid checks read InelasticDataGridView after InelasticFill, and a refused
' save stops the handler before TextFile and runFORTRAN.
Imports System.IO
Imports System.Data.OleDb

Partial Public Class BCFix6CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole validate, save and run sequence for one click. Each failing check shows a
    ''' message box and returns before the project lookup. A Dialog17 result other than OK returns
    ''' after the file deletions have already been done.
    ''' </summary>
    Private Sub ToolStripButton131_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton131.Click

        ' saveAll and InelasticFill are called before any check, so they run even when a later
        ' check stops the handler. The InelasticDataGridView checks further down read the grid as
        ' it stands after InelasticFill.
        Call saveAll()

        Call InelasticFill()

        ' Header and span checks: the model name, then the title, then L1–L6, S1–S7 and D. The
        ' ElseIf chain reports only the first empty field; if TextBox3 and TextBox7 are both
        ' empty, only the 'L3' message appears. Only an exact empty string fails, so a box holding
        ' a single space passes.
        If ModelRichTextBox.Text = "" Then
            ' The message label, not the control name, tells which value is checked: TextBox5
            ' holds 'S1', TextBox9 holds 'S5' and TextBox10 holds 'D', while L5, L6, S6 and S7
            ' have their own named boxes.
            MsgBox("                            Missing ' Name of Structural Model ' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TitleRichTextBox.Text = "" Then
            MsgBox("                            Missing ' Project Title / Remark ' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TextBox1.Text = "" Then
            MsgBox("                            Missing 'L1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TextBox2.Text = "" Then
            MsgBox("                            Missing 'L2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TextBox3.Text = "" Then
            MsgBox("                            Missing 'L3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TextBox4.Text = "" Then
            MsgBox("                            Missing 'L4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf L5TextBox.Text = "" Then
            MsgBox("                            Missing 'L5' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf L6TextBox.Text = "" Then
            MsgBox("                            Missing 'L6' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TextBox5.Text = "" Then
            MsgBox("                            Missing 'S1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TextBox6.Text = "" Then
            MsgBox("                            Missing 'S2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TextBox7.Text = "" Then
            MsgBox("                            Missing 'S3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TextBox8.Text = "" Then
            MsgBox("                            Missing 'S4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TextBox9.Text = "" Then
            MsgBox("                            Missing 'S5' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf S6TextBox.Text = "" Then
            MsgBox("                            Missing 'S6' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf S7TextBox.Text = "" Then
            MsgBox("                            Missing 'S7' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TextBox10.Text = "" Then
            MsgBox("                            Missing 'D' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim h As Integer

        Dim Row As Integer
        ' Row is RowCount minus one, so the loop checks rows 0 to RowCount − 2 and leaves the last
        ' grid row unchecked. With 4 rows it checks rows 0, 1 and 2; with a single row Row is 0
        ' and the If skips the loop entirely.
        Row = DeadLoadDataGridView.RowCount - 1
        If Row > 0 Then
            For j = 0 To Row - 1
                ' Cell 2 holds 'Pi' and cell 3 holds 'Ri'. The first row with either cell empty
                ' stops the handler, and Pi is reported before Ri in the same row.
                If DeadLoadDataGridView.Rows(j).Cells(2).Value.ToString = "" Then
                    MsgBox("                            Missing 'Pi' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf DeadLoadDataGridView.Rows(j).Cells(3).Value.ToString = "" Then
                    MsgBox("                            Missing 'Ri' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Next j
        End If

        ' Only row 0 of TemplateDataGridView is checked. The checks don't follow cell order: cells
        ' 36–38 (Xc, N, I) come first, then 21–35 (CS, C1–C6, CE, W1–W7), then 39, 40, 42 and 43.
        ' When several are empty, the message names the first in this sequence, not the lowest
        ' cell index.
        If TemplateDataGridView.Rows(0).Cells(36).Value.ToString = "" Then
            MsgBox("                            Missing 'Xc' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(37).Value.ToString = "" Then
            MsgBox("                            Missing 'N' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(38).Value.ToString = "" Then
            MsgBox("                            Missing 'I' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(21).Value.ToString = "" Then
            MsgBox("                            Missing 'CS' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(22).Value.ToString = "" Then
            MsgBox("                            Missing 'C1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(23).Value.ToString = "" Then
            MsgBox("                            Missing 'C2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(24).Value.ToString = "" Then
            MsgBox("                            Missing 'C3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(25).Value.ToString = "" Then
            MsgBox("                            Missing 'C4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(26).Value.ToString = "" Then
            MsgBox("                            Missing 'C5' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(27).Value.ToString = "" Then
            MsgBox("                            Missing 'C6' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(28).Value.ToString = "" Then
            MsgBox("                            Missing 'CE' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(29).Value.ToString = "" Then
            MsgBox("                            Missing 'W1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(30).Value.ToString = "" Then
            MsgBox("                            Missing 'W2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(31).Value.ToString = "" Then
            MsgBox("                            Missing 'W3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(32).Value.ToString = "" Then
            MsgBox("                            Missing 'W4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(33).Value.ToString = "" Then
            MsgBox("                            Missing 'W5' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(34).Value.ToString = "" Then
            MsgBox("                            Missing 'W6' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(35).Value.ToString = "" Then
            MsgBox("                            Missing 'W7' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(39).Value.ToString = "" Then
            ' Cell 41 lies between Shear Modulus (40) and Iyy (42) and is not part of this chain,
            ' so an empty cell 41 does not stop the run here.
            MsgBox("                            Missing 'Young's Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(40).Value.ToString = "" Then
            MsgBox("                            Missing 'Shear Modulus' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(42).Value.ToString = "" Then
            MsgBox("                            Missing 'Moment of inertia Iyy' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(43).Value.ToString = "" Then
            MsgBox("                            Missing 'Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Checks rows 0 to 5 of InelasticDataGridView, one row per column, so the grid needs at
        ' least six rows. Rows are checked in order, so a gap in row 1 is reported before any gap
        ' in row 2.
        For h = 0 To 5
            ' Cells 4 to 11 hold Lp, Jn, Mn, Ju, Mu, plastic rotation capacity, EA and GJ, in that
            ' order, and all are required in every row. These messages do not say which column the
            ' gap is in, unlike the shear messages further down.
            If InelasticDataGridView.Rows(h).Cells(4).Value.ToString = "" Then
                MsgBox("                            Missing 'Lp' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            ElseIf InelasticDataGridView.Rows(h).Cells(5).Value.ToString = "" Then
                MsgBox("                            Missing 'Jn' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            ElseIf InelasticDataGridView.Rows(h).Cells(6).Value.ToString = "" Then
                MsgBox("                            Missing 'Mn' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            ElseIf InelasticDataGridView.Rows(h).Cells(7).Value.ToString = "" Then
                MsgBox("                            Missing 'Ju' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            ElseIf InelasticDataGridView.Rows(h).Cells(8).Value.ToString = "" Then
                MsgBox("                            Missing 'Mu' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            ElseIf InelasticDataGridView.Rows(h).Cells(9).Value.ToString = "" Then
                MsgBox("                            Missing 'Plastic Rotation Capacity' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            ElseIf InelasticDataGridView.Rows(h).Cells(10).Value.ToString = "" Then
                MsgBox("                            Missing 'Axial Stiffness EA' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            ElseIf InelasticDataGridView.Rows(h).Cells(11).Value.ToString = "" Then
                MsgBox("                            Missing 'Torsional Stiffness GJ' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            ElseIf InelasticDataGridView.Rows(h).Cells(12).Value.ToString = "" Then
                MsgBox("                            Missing 'Interaction' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            ElseIf InelasticDataGridView.Rows(h).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
                If InelasticDataGridView.Rows(h).Cells(13).Value.ToString = "" Then
                    MsgBox("                            Missing 'A0' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(14).Value.ToString = "" Then
                    MsgBox("                            Missing 'A1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(15).Value.ToString = "" Then
                    MsgBox("                            Missing 'A2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(16).Value.ToString = "" Then
                    MsgBox("                            Missing 'A3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
            ElseIf InelasticDataGridView.Rows(h).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
                If InelasticDataGridView.Rows(h).Cells(17).Value.ToString = "" Then
                    MsgBox("                            Missing 'B0' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(18).Value.ToString = "" Then
                    MsgBox("                            Missing 'B1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(19).Value.ToString = "" Then
                    MsgBox("                            Missing 'B2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(20).Value.ToString = "" Then
                    MsgBox("                            Missing 'B3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
            ElseIf InelasticDataGridView.Rows(h).Cells(12).Value.ToString = "Considering both Interactions" Then
                If InelasticDataGridView.Rows(h).Cells(13).Value.ToString = "" Then
                    MsgBox("                            Missing 'A0' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(14).Value.ToString = "" Then
                    MsgBox("                            Missing 'A1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(15).Value.ToString = "" Then
                    MsgBox("                            Missing 'A2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(16).Value.ToString = "" Then
                    MsgBox("                            Missing 'A3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(17).Value.ToString = "" Then
                    MsgBox("                            Missing 'B0' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(18).Value.ToString = "" Then
                    MsgBox("                            Missing 'B1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(19).Value.ToString = "" Then
                    MsgBox("                            Missing 'B2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(20).Value.ToString = "" Then
                    MsgBox("                            Missing 'B3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
            Dim shearcol As Integer
            ' shearcol is the one-based column number used in the messages below; row h = 2
            ' reports 'Column 3'.
            shearcol = h + 1
            ' Cell 91 switches the member shear failure mode. Only the exact text "1" makes VCI,
            ' VCF, VS, C and ALFA in cells 92–96 required; any other value skips them.
            If InelasticDataGridView.Rows(h).Cells(91).Value.ToString = "1" Then
                If InelasticDataGridView.Rows(h).Cells(92).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & shearcol & " Shear Failure Mode 'VCI' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(93).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & shearcol & " Shear Failure Mode 'VCF' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(94).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & shearcol & " Shear Failure Mode 'VS' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(95).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & shearcol & " Shear Failure Mode 'C' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(96).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & shearcol & " Shear Failure Mode 'ALFA' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
            ' Cell 97 is the switch for the connection shear mode at the column bottom. When it
            ' holds "1", cells 98–103 are required: stress, HH, UU, beam depth, beam width and
            ' beam prestress.
            If InelasticDataGridView.Rows(h).Cells(97).Value.ToString = "1" Then
                If InelasticDataGridView.Rows(h).Cells(98).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & shearcol & " Connection Shear Failure Mode at Column Bottom  'Initial Concrete Principle Tensile Stress' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(99).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & shearcol & " Connection Shear Failure Mode at Column Bottom 'HH' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(100).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & shearcol & " Connection Shear Failure Mode at Column Bottom 'UU' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(101).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & shearcol & " Connection Shear Failure Mode at Column Bottom 'Beam Depth' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(102).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & shearcol & " Connection Shear Failure Mode at Column Bottom 'Beam Width' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(103).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & shearcol & " Connection Shear Failure Mode at Column Bottom 'Prestress Force at Beam' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
            ' Cell 104 is the switch for the column-top connection mode, which requires cells
            ' 105–110 with footing depth, width and prestress. The three switches are independent,
            ' so a row may need none, some or all of these groups, checked in the order member,
            ' bottom, top.
            If InelasticDataGridView.Rows(h).Cells(104).Value.ToString = "1" Then
                If InelasticDataGridView.Rows(h).Cells(105).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & shearcol & " Connection Shear Failure Mode at Column Top  'Initial Concrete Principle Tensile Stress' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(106).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & shearcol & " Connection Shear Failure Mode at Column Top 'HH' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(107).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & shearcol & " Connection Shear Failure Mode at Column Top 'UU' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(108).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & shearcol & " Connection Shear Failure Mode at Column Top 'Footing Depth' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(109).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & shearcol & " Connection Shear Failure Mode at Column Top 'Footing Width' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf InelasticDataGridView.Rows(h).Cells(110).Value.ToString = "" Then
                    MsgBox("                            Missing Column " & shearcol & " Connection Shear Failure Mode at Column Top 'Prestress Force at Footing' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        Next h

        Dim i, m, n, k As Integer

        ' Each item of Form2.ComboBox1, and then of ComboBox2, is treated as a file path. Each one
        ' whose file exists is deleted, and paths with no file are passed over without a message.
        ' The list items themselves are left in place.
        m = Form2.ComboBox1.Items.Count

        If m > 0 Then
            ' With m = 3, items 0, 1 and 2 are tried in turn. An empty list gives m = 0, and the
            ' If skips the loop.
            For k = 0 To m - 1
                Dim DeleteFiles As String
                ' The item's text is used directly as the path; a relative path resolves against
                ' the process's current directory.
                DeleteFiles = Form2.ComboBox1.Items(k).ToString
                ' The Exists test keeps DeleteFile from raising an error for a file that is
                ' already gone.
                If IO.File.Exists(DeleteFiles) Then
                    My.Computer.FileSystem.DeleteFile(DeleteFiles)
                End If
                DeleteFiles = ""
            Next k
        End If

        ' Same deletion for ComboBox2. Both loops run before Dialog17 is shown, so the files are
        ' deleted even if the user then cancels the run.
        n = Form2.ComboBox2.Items.Count

        If n > 0 Then
            For i = 0 To n - 1
                Dim DeleteFiles As String
                DeleteFiles = Form2.ComboBox2.Items(i).ToString
                If IO.File.Exists(DeleteFiles) Then
                    My.Computer.FileSystem.DeleteFile(DeleteFiles)
                End If
                DeleteFiles = ""
            Next i
        End If

        ' The project name is the form's caption. It is kept in pn for the database lookup and
        ' shown in Dialog17; a caption of P1 shows 'P1.dat' and 'P1Out.dat'.
        pn = Me.Text

        Dialog17.Text = pn
        Dialog17.Label3.Text = pn & ".dat"
        Dialog17.Label5.Text = pn & "Out.dat"
        ' Dialog17 is modal, so the handler waits here. Only an OK result goes on to the lookup
        ' and save; any other result ends the handler with no further work.
        Dialog17.ShowDialog()
        If Dialog17.DialogResult = Windows.Forms.DialogResult.OK Then
            ' The wait cursor is set back to Default at the end of the run and on the lookup
            ' failure path.
            Cursor.Current = Cursors.WaitCursor
            ' newLetter starts at 1, meaning no project of this name was found; a matching row
            ' sets it to 0.
            Dim newLetter = 1
            Dim age As String
            'Check if project name already exist or not
            Dim cmd As System.Data.OleDb.OleDbCommand
            Dim reader As OleDbDataReader = Nothing
            Dim strcheck As String
            ' Every row of Project_Info is read and its Project_Name compared with pn. The loop
            ' keeps reading after a match, and the ordering does not change the outcome.
            strcheck = "Select * from Project_Info Order by Project_Name"
            cmd = New OleDbCommand(strcheck, myConn)
            ' The connection is opened just before the Try, and the Finally closes it on every
            ' path that enters the block.
            myConn.Open()
            ' Any exception while opening or reading the list is reported and the handler returns
            ' without saving.
            Try
                ' Read moves forward one row per call and returns False after the last row, which
                ' ends the loop. An empty table leaves newLetter at 1, so the project is saved as
                ' new.
                reader = cmd.ExecuteReader
                Do While reader.Read
                    ' A Project_Name that is DBNull cannot be assigned to a String, and the error
                    ' lands in the Catch branch below.
                    age = reader.Item("Project_Name")
                    If age = pn Then
                        newLetter = 0
                    End If
                Loop
            Catch ex As Exception
                ' The Exit Sub below still runs the Finally block, so the reader and connection
                ' are closed before the handler returns.
                Cursor.Current = Cursors.Default
                MsgBox(ex.Message, MsgBoxStyle.Information)
                Exit Sub
            Finally
                If reader IsNot Nothing Then reader.Close()
                myConn.Close()
            End Try
            ' newLetter can only be 0 or 1 here, so exactly one of saveNew and saveOld runs.
            If newLetter = 1 Then
                Call saveNew() 'to save in access database
            End If
            If newLetter = 0 Then
                Call saveOld() 'to save in access database
            End If
            ' A save refused on this click ends it here: nothing is written to the data file and no
            ' solver is run. The flags are cleared, so the next click saves again.
            If saveNewFail = 1 Or saveOldFail = 1 Then
                saveNewFail = 0
                saveOldFail = 0
                Exit Sub
            End If
            ' This is reached only when neither fail flag is set. TextFile runs before runFORTRAN,
            ' and both run only after the database save.
            Call TextFile() 'to save new txt.file
            Call runFORTRAN()
            ' These Struct menu items are enabled only after a confirmed run whose save was not
            ' refused. This handler never disables them, so they stay enabled for later clicks,
            ' including clicks that fail a check.
            Struct.ViewGeneratedDataFileToolStripMenuItem.Enabled = True
            Struct.PrintToolStripMenuItem.Enabled = True
            Struct.ToolStripDropDownButton6.Enabled = True
            Cursor.Current = Cursors.Default
        End If
    End Sub

End Class
