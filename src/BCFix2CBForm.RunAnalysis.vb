Imports System.Data.OleDb
Imports System.IO
Imports System.Math
Imports Microsoft.Office.Interop
Imports System.Reflection


Partial Public Class BCFix2CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks that the model data is complete, deletes earlier files, asks for confirmation, saves
    ''' the project as new or updated, writes the input file and runs the analysis. Only the first
    ''' missing item is reported, and the handler stops there.
    ''' </summary>
    Private Sub ToolStripButton131_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton131.Click

        ' i indexes grid rows in both validation loops, j and k hold the item counts of the two
        ' path lists, m walks the first list, and l carries the 1-based column number into the
        ' shear and connection messages.
        Dim i, j, k, l, m, n As Integer
        ' RR and RRO each hold one path at a time, read from Form2.ComboBox1 and Form2.ComboBox2
        ' while those files are deleted, and are cleared after each one.
        Dim RR, RRO, Path, PathO As String
        ' m1 indexes the second path list, so each deletion loop has a counter of its own.
        Dim m1 As Integer

        ' These two calls run before any check, so they run on every click, even when the data
        ' later turns out to be incomplete.
        saveAll()
        ' Both calls come before the first read of any grid, so the checks below see whatever
        ' these calls leave in the text boxes and grids.
        InelasticFill()

        ' Only an empty string counts as missing here and in every later check; text holding just
        ' spaces passes.
        If ModelRichTextBox.Text = "" Then
            ' Each branch of this chain shows one message and then falls through to End Sub. A
            ' click with an empty model name reports only that and checks nothing else. The
            ' leading and trailing spaces are part of the message text and pad the box.
            MsgBox("                            Missing ' Name of Structural Model ' data ! Please enter data then try again !                               ", vbInformation)
        ElseIf TitleRichTextBox.Text = "" Then
            MsgBox("                            Missing ' Project Title / Remark ' data ! Please enter data then try again !                               ", vbInformation)
        ElseIf TextBox1.Text = "" Then
            ' The text boxes are checked in the fixed order L1, L2, S1, S2, S3, D after the name
            ' and title. The first empty one is the only one reported for this click.
            MsgBox("                            Missing 'L1' data ! Please enter data then try again !                               ", vbInformation)
        ElseIf TextBox2.Text = "" Then
            MsgBox("                            Missing 'L2' data ! Please enter data then try again !                               ", vbInformation)
        ElseIf TextBox5.Text = "" Then
            MsgBox("                            Missing 'S1' data ! Please enter data then try again !                               ", vbInformation)
        ElseIf TextBox6.Text = "" Then
            MsgBox("                            Missing 'S2' data ! Please enter data then try again !                               ", vbInformation)
        ElseIf TextBox7.Text = "" Then
            MsgBox("                            Missing 'S3' data ! Please enter data then try again !                               ", vbInformation)
        ElseIf TextBox10.Text = "" Then
            MsgBox("                            Missing 'D' data ! Please enter data then try again !                               ", vbInformation)
        Else

            'check joint load data
            Dim RowNo As Integer = DeadLoadDataGridView.RowCount - 1
            ' RowCount - 1 leaves the last grid row out of the check. With one row or none, no
            ' load row is checked.
            If RowNo > 0 Then
                ' i runs from 0 to RowNo - 1. With a RowCount of 4, RowNo is 3, so rows 0, 1 and 2
                ' are checked and row 3 is not.
                For i = 0 To RowNo - 1
                    ' Only empty text is caught; each checked cell is read as already holding a
                    ' value.
                    If DeadLoadDataGridView.Rows(i).Cells(2).Value.ToString = "" Then
                        ' Within one row, Pi in cell 2 is checked before Ri in cell 3. The first
                        ' row with either cell empty stops the loop, and later rows are not looked
                        ' at.
                        MsgBox("                            Missing 'Pi' data ! Please enter data then try again !                               ", vbInformation)
                        ' Exit Sub is needed because this loop sits inside the Else branch.
                        ' Without it, the template checks below would still run and could show a
                        ' second message on the same click.
                        Exit Sub
                    ElseIf DeadLoadDataGridView.Rows(i).Cells(3).Value.ToString = "" Then
                        ' Because of the ElseIf, cell 3 is read only when cell 2 of the same row
                        ' holds text. For a row with both cells empty, only 'Pi' is reported.
                        MsgBox("                            Missing 'Ri' data ! Please enter data then try again !                               ", vbInformation)
                        Exit Sub
                    End If
                Next
            End If

            'check batter data
            If TemplateDataGridView.Rows(0).Cells(36).Value.ToString = "" Then
                ' The template checks read only row 0 of TemplateDataGridView. Unlike the load
                ' loop, they stop at the first gap through If/ElseIf nesting rather than Exit Sub,
                ' so nothing after the outer End If runs.
                MsgBox("                            Missing 'Xc' data ! Please enter data then try again !                               ", vbInformation)
            ElseIf TemplateDataGridView.Rows(0).Cells(37).Value.ToString = "" Then
                MsgBox("                            Missing 'N' data ! Please enter data then try again !                               ", vbInformation)
            ElseIf TemplateDataGridView.Rows(0).Cells(38).Value.ToString = "" Then
                MsgBox("                            Missing 'I' data ! Please enter data then try again !                               ", vbInformation)
            Else
                ' This group is reached only when the batter cells 36 to 38 are all filled. When
                ' both groups have gaps, the batter gap is the one reported.
                If TemplateDataGridView.Rows(0).Cells(21).Value.ToString = "" Then
                    MsgBox("                            Missing 'CS' data ! Please enter data then try again !                               ", vbInformation)
                ElseIf TemplateDataGridView.Rows(0).Cells(22).Value.ToString = "" Then
                    MsgBox("                            Missing 'C1' data ! Please enter data then try again !                               ", vbInformation)
                ElseIf TemplateDataGridView.Rows(0).Cells(23).Value.ToString = "" Then
                    MsgBox("                            Missing 'C2' data ! Please enter data then try again !                               ", vbInformation)
                ElseIf TemplateDataGridView.Rows(0).Cells(28).Value.ToString = "" Then
                    ' CE and W1 to W3 come from cells 28 to 31. In check order they follow C2 in
                    ' cell 23, so any gap in cells 21 to 23 is reported first.
                    MsgBox("                            Missing 'CE' data ! Please enter data then try again !                               ", vbInformation)
                ElseIf TemplateDataGridView.Rows(0).Cells(29).Value.ToString = "" Then
                    MsgBox("                            Missing 'W1' data ! Please enter data then try again !                               ", vbInformation)
                ElseIf TemplateDataGridView.Rows(0).Cells(30).Value.ToString = "" Then
                    MsgBox("                            Missing 'W2' data ! Please enter data then try again !                               ", vbInformation)
                ElseIf TemplateDataGridView.Rows(0).Cells(31).Value.ToString = "" Then
                    MsgBox("                            Missing 'W3' data ! Please enter data then try again !                               ", vbInformation)
                Else
                    ' Section properties are checked last among the template cells. They are
                    ' reached only when every earlier template cell is filled.
                    If TemplateDataGridView.Rows(0).Cells(39).Value.ToString = "" Then
                        ' Of the section properties, this chain requires cells 39, 40, 42 and 43.
                        ' Cell 41 is not read by this handler.
                        MsgBox("                            Missing 'Young's Modulus E' data ! Please enter data then try again !                               ", vbInformation)
                    ElseIf TemplateDataGridView.Rows(0).Cells(40).Value.ToString = "" Then
                        MsgBox("                            Missing 'Shear Modulus' data ! Please enter data then try again !                               ", vbInformation)
                    ElseIf TemplateDataGridView.Rows(0).Cells(42).Value.ToString = "" Then
                        MsgBox("                            Missing 'Moment of inertia Iyy' data ! Please enter data then try again !                               ", vbInformation)
                    ElseIf TemplateDataGridView.Rows(0).Cells(43).Value.ToString = "" Then
                        MsgBox("                            Missing 'Cross-sectional Area A' data ! Please enter data then try again !                               ", vbInformation)
                    Else

                        'inelastic properties
                        For i = 0 To 1
                            ' The loop covers exactly rows 0 and 1 of InelasticDataGridView, one
                            ' row per column. Cells 4 to 12 are checked in order before any
                            ' interaction, shear or connection cell of that row.
                            If InelasticDataGridView.Rows(i).Cells(4).Value.ToString = "" Then
                                MsgBox("                            Missing 'Lp' data ! Please enter data then try again !                               ", vbInformation)
                                ' Exit Sub leaves the whole handler, not just the loop. When row 0
                                ' already has a gap, row 1 is not checked and the files below are
                                ' not deleted.
                                Exit Sub
                            ElseIf InelasticDataGridView.Rows(i).Cells(5).Value.ToString = "" Then
                                MsgBox("                            Missing 'Jn' data ! Please enter data then try again !                               ", vbInformation)
                                Exit Sub
                            ElseIf InelasticDataGridView.Rows(i).Cells(6).Value.ToString = "" Then
                                MsgBox("                            Missing 'Mn' data ! Please enter data then try again !                               ", vbInformation)
                                Exit Sub
                            ElseIf InelasticDataGridView.Rows(i).Cells(7).Value.ToString = "" Then
                                MsgBox("                            Missing 'Ju' data ! Please enter data then try again !                               ", vbInformation)
                                Exit Sub
                            ElseIf InelasticDataGridView.Rows(i).Cells(8).Value.ToString = "" Then
                                MsgBox("                            Missing 'Mu' data ! Please enter data then try again !                               ", vbInformation)
                                Exit Sub
                            ElseIf InelasticDataGridView.Rows(i).Cells(9).Value.ToString = "" Then
                                MsgBox("                            Missing 'Plastic Rotation Capacity' data ! Please enter data then try again !                               ", vbInformation)
                                Exit Sub
                            ElseIf InelasticDataGridView.Rows(i).Cells(10).Value.ToString = "" Then
                                MsgBox("                            Missing 'Axial Stiffness EA' data ! Please enter data then try again !                               ", vbInformation)
                                Exit Sub
                            ElseIf InelasticDataGridView.Rows(i).Cells(11).Value.ToString = "" Then
                                MsgBox("                            Missing 'Torsional Stiffness GJ' data ! Please enter data then try again !                               ", vbInformation)
                                Exit Sub
                            ElseIf InelasticDataGridView.Rows(i).Cells(12).Value.ToString = "" Then
                                ' An empty interaction cell is reported here. When it holds text,
                                ' the Else branch below uses that text to decide which coefficient
                                ' cells are required.
                                MsgBox("                            Missing 'Interaction' data ! Please enter data then try again !                               ", vbInformation)
                                Exit Sub
                            Else
                                ' The interaction text must match one of these three strings
                                ' exactly. Any other non-empty text passes with no coefficient
                                ' check.
                                If InelasticDataGridView.Rows(i).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
                                    ' For this choice, A0 to A3 in cells 13 to 16 must be filled.
                                    ' The B cells 17 to 20 are not read for a row set this way.
                                    If InelasticDataGridView.Rows(i).Cells(13).Value.ToString = "" Then
                                        MsgBox("                            Missing 'A0' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(14).Value.ToString = "" Then
                                        MsgBox("                            Missing 'A1' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(15).Value.ToString = "" Then
                                        MsgBox("                            Missing 'A2' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(16).Value.ToString = "" Then
                                        MsgBox("                            Missing 'A3' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    End If
                                End If
                                ' This option needs only B0 to B3 (cells 17 to 20). The A
                                ' coefficients are not required.
                                If InelasticDataGridView.Rows(i).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
                                    ' The three interaction If blocks are separate tests, but a
                                    ' cell can equal only one of the three strings. At most one
                                    ' coefficient group is therefore checked per row.
                                    If InelasticDataGridView.Rows(i).Cells(17).Value.ToString = "" Then
                                        MsgBox("                            Missing 'B0' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(18).Value.ToString = "" Then
                                        MsgBox("                            Missing 'B1' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(19).Value.ToString = "" Then
                                        MsgBox("                            Missing 'B2' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(20).Value.ToString = "" Then
                                        MsgBox("                            Missing 'B3' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    End If
                                End If
                                ' Both interactions need all eight coefficients, A0 to A3 (cells
                                ' 13 to 16) and B0 to B3 (cells 17 to 20).
                                If InelasticDataGridView.Rows(i).Cells(12).Value.ToString = "Considering both Interactions" Then
                                    ' The A coefficients are checked before the B ones. A row
                                    ' missing both A2 and B1 reports only A2.
                                    If InelasticDataGridView.Rows(i).Cells(13).Value.ToString = "" Then
                                        MsgBox("                            Missing 'A0' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(14).Value.ToString = "" Then
                                        MsgBox("                            Missing 'A1' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(15).Value.ToString = "" Then
                                        MsgBox("                            Missing 'A2' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(16).Value.ToString = "" Then
                                        MsgBox("                            Missing 'A3' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(17).Value.ToString = "" Then
                                        MsgBox("                            Missing 'B0' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(18).Value.ToString = "" Then
                                        MsgBox("                            Missing 'B1' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(19).Value.ToString = "" Then
                                        MsgBox("                            Missing 'B2' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(20).Value.ToString = "" Then
                                        MsgBox("                            Missing 'B3' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    End If
                                End If
                                ' l is the 1-based column number used in the messages: row 0 is
                                ' Column 1 and row 1 is Column 2.
                                l = i + 1
                                ' A flag of exactly "1" in cell 91 turns on the shear failure
                                ' mode, and only then are cells 92 to 96 required. Any other value
                                ' skips them.
                                If InelasticDataGridView.Rows(i).Cells(91).Value.ToString = "1" Then
                                    ' The shear checks of a row run after its interaction checks,
                                    ' so every Lp-to-interaction gap in row 0 is reported before
                                    ' any shear gap. With l = 1, a missing VCI reads "Missing
                                    ' Column 1 Shear Failure Mode 'VCI' data".
                                    If InelasticDataGridView.Rows(i).Cells(92).Value.ToString = "" Then
                                        MsgBox("                            Missing Column " & l & " Shear Failure Mode 'VCI' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(93).Value.ToString = "" Then
                                        MsgBox("                            Missing Column " & l & " Shear Failure Mode 'VCF' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(94).Value.ToString = "" Then
                                        MsgBox("                            Missing Column " & l & " Shear Failure Mode 'VS' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(95).Value.ToString = "" Then
                                        MsgBox("                            Missing Column " & l & " Shear Failure Mode 'C' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(96).Value.ToString = "" Then
                                        MsgBox("                            Missing Column " & l & " Shear Failure Mode 'ALFA' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    End If
                                End If
                                ' A flag of "1" in cell 97 requires the column bottom connection
                                ' data in cells 98 to 103.
                                If InelasticDataGridView.Rows(i).Cells(97).Value.ToString = "1" Then
                                    ' The shear, bottom and top flags are tested one after
                                    ' another, each on its own. A row may therefore require any
                                    ' mix of cells 92 to 96, 98 to 103 and 105 to 110.
                                    If InelasticDataGridView.Rows(i).Cells(98).Value.ToString = "" Then
                                        MsgBox("                            Missing Column " & l & " Connection Shear Failure Mode at Column Bottom  'Initial Concrete Principle Tensile Stress' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(99).Value.ToString = "" Then
                                        MsgBox("                            Missing Column " & l & " Connection Shear Failure Mode at Column Bottom 'HH' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(100).Value.ToString = "" Then
                                        MsgBox("                            Missing Column " & l & " Connection Shear Failure Mode at Column Bottom 'UU' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(101).Value.ToString = "" Then
                                        MsgBox("                            Missing Column " & l & " Connection Shear Failure Mode at Column Bottom 'Beam Depth' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(102).Value.ToString = "" Then
                                        MsgBox("                            Missing Column " & l & " Connection Shear Failure Mode at Column Bottom 'Beam Width' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(103).Value.ToString = "" Then
                                        MsgBox("                            Missing Column " & l & " Connection Shear Failure Mode at Column Bottom 'Prestress Force at Beam' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    End If
                                End If
                                ' A flag of "1" in cell 104 requires the column top connection
                                ' data in cells 105 to 110.
                                If InelasticDataGridView.Rows(i).Cells(104).Value.ToString = "1" Then
                                    ' Cells 105 to 110 follow the same order as cells 98 to 103,
                                    ' with footing depth, footing width and prestress force at the
                                    ' footing in place of the beam values.
                                    If InelasticDataGridView.Rows(i).Cells(105).Value.ToString = "" Then
                                        MsgBox("                            Missing Column " & l & " Connection Shear Failure Mode at Column Top  'Initial Concrete Principle Tensile Stress' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(106).Value.ToString = "" Then
                                        MsgBox("                            Missing Column " & l & " Connection Shear Failure Mode at Column Top 'HH' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(107).Value.ToString = "" Then
                                        MsgBox("                            Missing Column " & l & " Connection Shear Failure Mode at Column Top 'UU' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(108).Value.ToString = "" Then
                                        MsgBox("                            Missing Column " & l & " Connection Shear Failure Mode at Column Top 'Footing Depth' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(109).Value.ToString = "" Then
                                        MsgBox("                            Missing Column " & l & " Connection Shear Failure Mode at Column Top 'Footing Width' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    ElseIf InelasticDataGridView.Rows(i).Cells(110).Value.ToString = "" Then
                                        MsgBox("                            Missing Column " & l & " Connection Shear Failure Mode at Column Top 'Prestress Force at Footing' data ! Please enter data then try again !                               ", vbInformation)
                                        Exit Sub
                                    End If
                                End If
                            End If
                        Next

                        ' Every path listed in Form2.ComboBox1 is deleted. This happens before
                        ' Dialog17 is shown, so the files are gone even if the user then cancels.
                        j = Form2.ComboBox1.Items.Count
                        ' When Form2.ComboBox1 is empty, j is 0 and no file is touched.
                        If j > 0 Then
                            ' For three listed paths, m takes the values 0, 1 and 2, and each path
                            ' gets one existence check and at most one delete.
                            For m = 0 To j - 1
                                RR = Form2.ComboBox1.Items(m).ToString
                                ' My.Computer.FileSystem.DeleteFile throws when the file does not
                                ' exist, so paths that are no longer on disk are skipped.
                                If File.Exists(RR) Then
                                    ' The file is removed from disk only. The entry itself stays
                                    ' in Form2.ComboBox1.
                                    My.Computer.FileSystem.DeleteFile(RR)
                                End If
                                ' RR is cleared after each path, so it holds no path once the loop
                                ' ends.
                                RR = ""
                            Next
                        End If

                        ' The paths in Form2.ComboBox2 are deleted the same way, also before the
                        ' user confirms.
                        k = Form2.ComboBox2.Items.Count
                        ' k counts the second list apart from j, so either list may be empty while
                        ' the other is still processed.
                        If k > 0 Then
                            For m1 = 0 To k - 1
                                RRO = Form2.ComboBox2.Items(m1).ToString
                                If File.Exists(RRO) Then
                                    My.Computer.FileSystem.DeleteFile(RRO)
                                End If
                                ' RRO is cleared the same way as RR after each path.
                                RRO = ""
                            Next
                        End If

                        ' The form title serves as the project name and the base of both file
                        ' names shown in the dialog. For example, a title of "Frame1" shows
                        ' "Frame1.dat" and "Frame1Out.dat".
                        pn = Me.Text
                        ' pn is not declared in this handler, so it keeps the title after the
                        ' click ends.
                        Dialog17.Text = pn
                        Dialog17.Label3.Text = pn & ".dat"
                        Dialog17.Label5.Text = pn & "Out.dat"

                        ' ShowDialog blocks until the dialog closes, so the DialogResult read next
                        ' is the one the user just chose.
                        Dialog17.ShowDialog()
                        ' Only OK goes on to save and run. Any other result ends the handler with
                        ' nothing saved or run, though the files above are already deleted.
                        If Dialog17.DialogResult = Windows.Forms.DialogResult.OK Then

                            ' The wait cursor is set only on the confirmed path. It is put back to
                            ' Default in the read-error branch and after the run.
                            Cursor.Current = Cursors.WaitCursor

                            ' z starts at 1, meaning the name was not found. It drops to 0 when
                            ' any stored Project_Name equals pn exactly, and every row is still
                            ' read after a match.
                            Dim z As Int32 = 1
                            ' Every row is fetched and compared in code. Order by only fixes the
                            ' read order and has no effect on z.
                            Dim sql2 As String = "Select * from Project_Info Order by Project_Name"
                            Dim dr2 As OleDbDataReader = Nothing
                            Dim cmd2 As OleDbCommand
                            ' The command uses the shared myConn. OleDbConnection.Open throws when
                            ' the connection is already open, so myConn must be closed when this
                            ' point is reached.
                            cmd2 = New OleDbCommand(sql2, myConn)

                            ' Open is outside the Try, so a failure to open the connection is not
                            ' caught by the Catch below.
                            myConn.Open()
                            ' Any error while reading rows is reported and stops the click before
                            ' anything is saved or solved.
                            Try
                                ' ExecuteReader is inside the Try, so a failure to run the query
                                ' is handled the same way as a failure while reading rows.
                                dr2 = cmd2.ExecuteReader()
                                While dr2.Read()
                                    ' The match is an exact string comparison. Under VB's default
                                    ' binary comparison, "Frame1" and "frame1" count as different
                                    ' names, and the project is saved as new.
                                    Dim toCheck As String = dr2("Project_Name")
                                    If toCheck = pn Then
                                        z = 0
                                    End If
                                End While
                            Catch ex As Exception
                                ' The cursor is reset before the message box, so the box is not
                                ' shown under a wait cursor.
                                Cursor.Current = Cursors.Default
                                MsgBox("Unable to read project data: " & ex.Message, MsgBoxStyle.Information)
                                ' Exit Sub inside Catch still runs the Finally block first, so the
                                ' reader and the connection are closed on this path too.
                                Exit Sub
                            Finally
                                ' Always close the data reader, whether there is an 
                                ' exception or not.
                                If dr2 IsNot Nothing Then dr2.Close()
                                ' The connection is closed here, so myConn is closed again before
                                ' the save step.
                                myConn.Close()
                            End Try

                            ' z is only ever 0 or 1, so exactly one of the two save branches runs.
                            If z = 1 Then
                                'save new
                                saveNew()
                                ' A value of 1 stops the click before the input file is written or
                                ' the engine runs. The flag is reset to 0 so that a later click is
                                ' not stopped by the old value.
                                If saveNewFail = 1 Then
                                    saveNewFail = 0
                                    Exit Sub
                                End If
                            End If

                            ' A name already stored in Project_Info means the existing project is
                            ' updated rather than added.
                            If z = 0 Then
                                'save old
                                saveOld()
                                ' saveOldFail is handled like saveNewFail: a value of 1 ends the
                                ' click before TextFile and runFORTRAN, and the flag is cleared
                                ' for the next click.
                                If saveOldFail = 1 Then
                                    saveOldFail = 0
                                    Exit Sub
                                End If
                            End If

                            ' The input file is written before the engine runs, since the run
                            ' reads that file.
                            TextFile()
                            ' runFORTRAN is reached only when the chosen save did not set its fail
                            ' flag and TextFile has returned.
                            runFORTRAN()

                            ' These menu items are enabled only after a confirmed save and run.
                            ' Early exits and a cancelled dialog leave them as they were.
                            Struct.ViewGeneratedDataFileToolStripMenuItem.Enabled = True
                            ' These controls belong to the Struct form, not this one, so a
                            ' confirmed run changes what that form offers.
                            Struct.PrintToolStripMenuItem.Enabled = True
                            Struct.ToolStripDropDownButton6.Enabled = True

                            ' The cursor is reset only after runFORTRAN returns, so the wait
                            ' cursor covers the save, the file write and the run.
                            Cursor.Current = Cursors.Default

                        End If
                    End If
                End If
            End If
        End If

    End Sub


End Class
