Imports System.IO.File
Imports System.Math
Partial Public Class BCFix5CBForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Handles the run button. It checks the text boxes, the dead load grid, the first template row
    ''' and the first five inelastic rows for required values. Then it deletes the files listed in
    ''' Form2's two combo boxes and asks for confirmation in Dialog17. It calls saveNew or saveOld
    ''' depending on whether pn is already stored, and finally calls TextFile and runFORTRAN. Each
    ''' validation message ends the click, so the user fixes one gap per attempt.
    ''' </summary>
    Private Sub ToolStripButton131_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton131.Click
        ' saveAll and InelasticFill run before any check. They take effect even when validation
        ' below stops at a missing value.
        saveAll()
        InelasticFill()
        ''''''''''''''CHECKING MISSING DATA IN GRIDVIEW
        ''''''''Struct-LoadPoint-Master data begin
        If ModelRichTextBox.Text = "" Then
            ' The text-box checks form one If/ElseIf chain, so only the first empty box is
            ' reported, and the order here is the order in which the user meets the messages. Only
            ' an empty string fails: a box holding spaces or non-numeric text passes this stage.
            MsgBox("                            Missing ' Name of Structural Model ' data ! Please enter data then try again !                               ", vbInformation)
        ElseIf TitleRichTextBox.Text = "" Then
            ' The title is required just like the model name, so a blank remark also blocks the
            ' run.
            MsgBox("                            Missing ' Project Title / Remark ' data ! Please enter data then try again !                               ", vbInformation)
        ElseIf TextBox1.Text = "" Then
            ' CP
            MsgBox("                            Missing 'L1' data ! Please enter data then try again !                               ", vbInformation)
        ElseIf TextBox2.Text = "" Then
            ' CP
            MsgBox("                            Missing 'L2' data ! Please enter data then try again !                               ", vbInformation)
        ElseIf TextBox3.Text = "" Then
            ' CP
            MsgBox("                            Missing 'L3' data ! Please enter data then try again !                               ", vbInformation)
        ElseIf TextBox4.Text = "" Then
            ' CP
            MsgBox("                            Missing 'L4' data ! Please enter data then try again !                               ", vbInformation)
        ElseIf L5TextBox.Text = "" Then
            ' CP
            MsgBox("                            Missing 'L5' data ! Please enter data then try again !                               ", vbInformation)
        ElseIf TextBox5.Text = "" Then
            ' CP
            MsgBox("                            Missing 'S1' data ! Please enter data then try again !                               ", vbInformation)
        ElseIf TextBox6.Text = "" Then
            ' CP
            MsgBox("                            Missing 'S2' data ! Please enter data then try again !                               ", vbInformation)
        ElseIf TextBox7.Text = "" Then
            ' CP
            MsgBox("                            Missing 'S3' data ! Please enter data then try again !                               ", vbInformation)
        ElseIf TextBox8.Text = "" Then
            ' CP
            MsgBox("                            Missing 'S4' data ! Please enter data then try again !                               ", vbInformation)
        ElseIf TextBox9.Text = "" Then
            ' CP
            MsgBox("                            Missing 'S5' data ! Please enter data then try again !                               ", vbInformation)
        ElseIf S6TextBox.Text = "" Then
            ' CP
            MsgBox("                            Missing 'S6' data ! Please enter data then try again !                               ", vbInformation)
        ElseIf TextBox10.Text = "" Then
            ' D is the last text box tested. When it and every box above hold text, control falls
            ' to the Else branch and the grid checks begin.
            MsgBox("                            Missing 'D' data ! Please enter data then try again !                               ", vbInformation)
        Else
            ' x8 is RowCount - 1 and the loop stops at x8 - 1, so the last grid row is never
            ' checked. For example, 4 rows gives x8 = 3 and checks rows 0 to 2. With 0 or 1 rows
            ' nothing is checked.
            Dim x8 As Integer = DeadLoadDataGridView.RowCount - 1
            ' This guard skips the dead load loop when x8 is 0 or less, that is when there is no
            ' row before the last one.
            If (x8 > 0) Then
                ' Only cells 2 and 3 of each row are tested, and the other dead load cells are
                ' accepted as they are.
                For x As Integer = 0 To x8 - 1
                    ' Pi and Ri (cells 2 and 3) are required in every checked row. The first row
                    ' missing either one stops the handler before the template and inelastic grids
                    ' are looked at.
                    If (DeadLoadDataGridView.Rows(x).Cells(2).Value.ToString = "") Then
                        ' The message does not name the row, so with several rows the user has to
                        ' find the empty Pi cell alone.
                        MsgBox("                            Missing 'Pi' data ! Please enter data then try again !                               ", vbInformation)
                        ' Exit Sub is needed because this loop sits inside the Else branch.
                        ' Without it, the template and inelastic checks, the file deletion and the
                        ' run would still follow.
                        Exit Sub
                    End If
                    If (DeadLoadDataGridView.Rows(x).Cells(3).Value.ToString = "") Then
                        ' Pi is tested before Ri within a row, so a row missing both reports Pi.
                        MsgBox("                            Missing 'Ri' data ! Please enter data then try again !                               ", vbInformation)
                        Exit Sub
                    End If
                Next
            End If
            'TemplateDataGridView
            If (TemplateDataGridView.Rows(0).Cells(36).Value.ToString = "") Then
                ' Only row 0 of TemplateDataGridView is examined, and its cells are tested out of
                ' index order: 36 to 38 first, then 21 to 26, 28 to 34, 39, 40, 42 and 43. As an
                ' ElseIf chain it reports one gap per click. It needs no Exit Sub, because the
                ' inelastic checks sit in its final Else.
                MsgBox("                            Missing 'Xc' data ! Please enter data then try again !                               ", vbInformation)
            ElseIf (TemplateDataGridView.Rows(0).Cells(37).Value.ToString = "") Then
                MsgBox("                            Missing 'N' data ! Please enter data then try again !                               ", vbInformation)
            ElseIf (TemplateDataGridView.Rows(0).Cells(38).Value.ToString = "") Then
                MsgBox("                            Missing 'I' data ! Please enter data then try again !                               ", vbInformation)
            ElseIf (TemplateDataGridView.Rows(0).Cells(21).Value.ToString = "") Then
                ' CS and C1 to C5 occupy cells 21 to 26. Cell 27 is not among the required cells.
                MsgBox("                            Missing 'CS' data ! Please enter data then try again !                               ", vbInformation)
            ElseIf (TemplateDataGridView.Rows(0).Cells(22).Value.ToString = "") Then
                MsgBox("                            Missing 'C1' data ! Please enter data then try again !                               ", vbInformation)
            ElseIf (TemplateDataGridView.Rows(0).Cells(23).Value.ToString = "") Then
                MsgBox("                            Missing 'C2' data ! Please enter data then try again !                               ", vbInformation)
            ElseIf (TemplateDataGridView.Rows(0).Cells(24).Value.ToString = "") Then
                MsgBox("                            Missing 'C3' data ! Please enter data then try again !                               ", vbInformation)
            ElseIf (TemplateDataGridView.Rows(0).Cells(25).Value.ToString = "") Then
                MsgBox("                            Missing 'C4' data ! Please enter data then try again !                               ", vbInformation)
            ElseIf (TemplateDataGridView.Rows(0).Cells(26).Value.ToString = "") Then
                MsgBox("                            Missing 'C5' data ! Please enter data then try again !                               ", vbInformation)
            ElseIf (TemplateDataGridView.Rows(0).Cells(28).Value.ToString = "") Then
                ' CE is cell 28, and W1 to W6 follow at cells 29 to 34. Cell 35 is not tested.
                MsgBox("                            Missing 'CE' data ! Please enter data then try again !                               ", vbInformation)
            ElseIf (TemplateDataGridView.Rows(0).Cells(29).Value.ToString = "") Then
                MsgBox("                            Missing 'W1' data ! Please enter data then try again !                               ", vbInformation)
            ElseIf (TemplateDataGridView.Rows(0).Cells(30).Value.ToString = "") Then
                MsgBox("                            Missing 'W2' data ! Please enter data then try again !                               ", vbInformation)
            ElseIf (TemplateDataGridView.Rows(0).Cells(31).Value.ToString = "") Then
                MsgBox("                            Missing 'W3' data ! Please enter data then try again !                               ", vbInformation)
            ElseIf (TemplateDataGridView.Rows(0).Cells(32).Value.ToString = "") Then
                MsgBox("                            Missing 'W4' data ! Please enter data then try again !                               ", vbInformation)
            ElseIf (TemplateDataGridView.Rows(0).Cells(33).Value.ToString = "") Then
                MsgBox("                            Missing 'W5' data ! Please enter data then try again !                               ", vbInformation)
            ElseIf (TemplateDataGridView.Rows(0).Cells(34).Value.ToString = "") Then
                MsgBox("                            Missing 'W6' data ! Please enter data then try again !                               ", vbInformation)
            ElseIf (TemplateDataGridView.Rows(0).Cells(39).Value.ToString = "") Then
                ' The material and section values come last: E at 39, shear modulus at 40, then
                ' Iyy at 42. Cell 41 is not required.
                MsgBox("                            Missing 'Young's Modulus E' data ! Please enter data then try again !                               ", vbInformation)
            ElseIf (TemplateDataGridView.Rows(0).Cells(40).Value.ToString = "") Then
                MsgBox("                            Missing 'Shear Modulus' data ! Please enter data then try again !                               ", vbInformation)
            ElseIf (TemplateDataGridView.Rows(0).Cells(42).Value.ToString = "") Then
                MsgBox("                            Missing 'Moment of inertia Iyy' data ! Please enter data then try again !                               ", vbInformation)
            ElseIf (TemplateDataGridView.Rows(0).Cells(43).Value.ToString = "") Then
                ' A is the final template check. When it holds text, the Else branch below takes
                ' over.
                MsgBox("                            Missing 'Cross-sectional Area A' data ! Please enter data then try again !                               ", vbInformation)
            Else
                'inelasticDataGridView
                For i As Integer = 0 To 4
                    ' The loop covers rows 0 to 4, so InelasticDataGridView must hold at least
                    ' five rows, and rows after the fifth are not checked. Cells 4 to 12 are
                    ' required in every one of the five rows. Within a row they are checked before
                    ' the interaction coefficients and the shear flags.
                    If (InelasticDataGridView.Rows(i).Cells(4).Value.ToString = "") Then
                        ' These first nine messages carry no column number, unlike the shear
                        ' messages further down, and they do not use YY, which is declared later
                        ' in the loop body.
                        MsgBox("                            Missing 'Lp' data ! Please enter data then try again !                               ", vbInformation)
                        ' Each Exit Sub inside this loop ends the whole handler, not just this
                        ' row. Later rows stay unchecked until this gap is filled.
                        Exit Sub
                    End If
                    ' Cells are tested in index order 4 to 12. The lowest empty cell in the first
                    ' incomplete row is therefore the one reported.
                    If (InelasticDataGridView.Rows(i).Cells(5).Value.ToString = "") Then
                        MsgBox("                            Missing 'Jn' data ! Please enter data then try again !                               ", vbInformation)
                        Exit Sub
                    End If
                    If (InelasticDataGridView.Rows(i).Cells(6).Value.ToString = "") Then
                        MsgBox("                            Missing 'Mn' data ! Please enter data then try again !                               ", vbInformation)
                        Exit Sub
                    End If
                    If (InelasticDataGridView.Rows(i).Cells(7).Value.ToString = "") Then
                        MsgBox("                            Missing 'Ju' data ! Please enter data then try again !                               ", vbInformation)
                        Exit Sub
                    End If
                    If (InelasticDataGridView.Rows(i).Cells(8).Value.ToString = "") Then
                        MsgBox("                            Missing 'Mu' data ! Please enter data then try again !                               ", vbInformation)
                        Exit Sub
                    End If
                    If (InelasticDataGridView.Rows(i).Cells(9).Value.ToString = "") Then
                        MsgBox("                            Missing 'Plastic Rotation Capacity' data ! Please enter data then try again !                               ", vbInformation)
                        Exit Sub
                    End If
                    If (InelasticDataGridView.Rows(i).Cells(10).Value.ToString = "") Then
                        MsgBox("                            Missing 'Axial Stiffness EA' data ! Please enter data then try again !                               ", vbInformation)
                        Exit Sub
                    End If
                    If (InelasticDataGridView.Rows(i).Cells(11).Value.ToString = "") Then
                        MsgBox("                            Missing 'Torsional Stiffness GJ' data ! Please enter data then try again !                               ", vbInformation)
                        Exit Sub
                    End If
                    If (InelasticDataGridView.Rows(i).Cells(12).Value.ToString = "") Then
                        ' Cell 12 must be non-empty before its text is compared below, so an empty
                        ' value never reaches the coefficient checks.
                        MsgBox("                            Missing 'Interaction' data ! Please enter data then try again !                               ", vbInformation)
                        Exit Sub
                    End If
                    ' The interaction text must equal one of the three strings below exactly.
                    ' Nominal moment needs A0 to A3 (cells 13 to 16), plastic rotation needs B0 to
                    ' B3 (cells 17 to 20), and both needs all eight. Any other non-empty text
                    ' requires none of them.
                    If (InelasticDataGridView.Rows(i).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction") Then
                        ' A0 to A3 are tested in cell order, and the first empty one is reported.
                        If (InelasticDataGridView.Rows(i).Cells(13).Value.ToString = "") Then
                            MsgBox("                            Missing 'A0' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(14).Value.ToString = "") Then
                            MsgBox("                            Missing 'A1' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(15).Value.ToString = "") Then
                            MsgBox("                            Missing 'A2' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(16).Value.ToString = "") Then
                            MsgBox("                            Missing 'A3' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                    End If
                    ' These three Ifs are separate rather than ElseIf. Because the three strings
                    ' differ, at most one of them matches a given cell.
                    If (InelasticDataGridView.Rows(i).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction") Then
                        ' B0 to B3 sit in cells 17 to 20, straight after the A group in cells 13
                        ' to 16.
                        If (InelasticDataGridView.Rows(i).Cells(17).Value.ToString = "") Then
                            MsgBox("                            Missing 'B0' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(18).Value.ToString = "") Then
                            MsgBox("                            Missing 'B1' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(19).Value.ToString = "") Then
                            MsgBox("                            Missing 'B2' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(20).Value.ToString = "") Then
                            MsgBox("                            Missing 'B3' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                    End If
                    ' The both-interactions case repeats the A checks and then the B checks. For
                    ' example, a row missing both A2 and B0 reports A2 first.
                    If (InelasticDataGridView.Rows(i).Cells(12).Value.ToString = "Considering both Interactions") Then
                        If (InelasticDataGridView.Rows(i).Cells(13).Value.ToString = "") Then
                            MsgBox("                            Missing 'A0' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(14).Value.ToString = "") Then
                            MsgBox("                            Missing 'A1' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(15).Value.ToString = "") Then
                            MsgBox("                            Missing 'A2' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(16).Value.ToString = "") Then
                            MsgBox("                            Missing 'A3' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(17).Value.ToString = "") Then
                            MsgBox("                            Missing 'B0' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(18).Value.ToString = "") Then
                            MsgBox("                            Missing 'B1' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(19).Value.ToString = "") Then
                            MsgBox("                            Missing 'B2' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(20).Value.ToString = "") Then
                            MsgBox("                            Missing 'B3' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                    End If
                    ' YY turns the zero-based row index into the column number shown in the
                    ' messages, so row 0 is reported as Column 1.
                    Dim YY As Integer = i + 1
                    ' When cell 91 equals "1", the shear failure data in cells 92 to 96 is
                    ' required. Any other value, including empty, skips those checks.
                    If (InelasticDataGridView.Rows(i).Cells(91).Value.ToString = "1") Then
                        ' VCI, VCF, VS, C and ALFA are tested in that order, in cells 92 to 96.
                        ' For example, row index 2 with cell 91 equal to "1" and cell 94 empty
                        ' reports Column 3 missing VS.
                        If (InelasticDataGridView.Rows(i).Cells(92).Value.ToString = "") Then
                            MsgBox("                            Missing Column " & YY & " Shear Failure Mode 'VCI' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(93).Value.ToString = "") Then
                            MsgBox("                            Missing Column " & YY & " Shear Failure Mode 'VCF' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(94).Value.ToString = "") Then
                            MsgBox("                            Missing Column " & YY & " Shear Failure Mode 'VS' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(95).Value.ToString = "") Then
                            MsgBox("                            Missing Column " & YY & " Shear Failure Mode 'C' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(96).Value.ToString = "") Then
                            MsgBox("                            Missing Column " & YY & " Shear Failure Mode 'ALFA' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                    End If
                    ' When cell 97 equals "1", cells 98 to 103 are required. Cell 104 below does
                    ' the same for cells 105 to 110. Each of the three flags is tested on its own,
                    ' so any combination may be on.
                    If (InelasticDataGridView.Rows(i).Cells(97).Value.ToString = "1") Then
                        ' Cells 98 to 103 form the column bottom group. Its last three cells are
                        ' the ones the messages call beam depth, beam width and prestress force at
                        ' beam.
                        If (InelasticDataGridView.Rows(i).Cells(98).Value.ToString = "") Then
                            MsgBox("                            Missing Column " & YY & " Connection Shear Failure Mode at Column Bottom  'Initial Concrete Principle Tensile Stress' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(99).Value.ToString = "") Then
                            MsgBox("                            Missing Column " & YY & " Connection Shear Failure Mode at Column Bottom 'HH' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(100).Value.ToString = "") Then
                            MsgBox("                            Missing Column " & YY & " Connection Shear Failure Mode at Column Bottom 'UU' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(101).Value.ToString = "") Then
                            MsgBox("                            Missing Column " & YY & " Connection Shear Failure Mode at Column Bottom 'Beam Depth' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(102).Value.ToString = "") Then
                            MsgBox("                            Missing Column " & YY & " Connection Shear Failure Mode at Column Bottom 'Beam Width' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(103).Value.ToString = "") Then
                            MsgBox("                            Missing Column " & YY & " Connection Shear Failure Mode at Column Bottom 'Prestress Force at Beam' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                    End If
                    ' Cell 104 switches on the column top group, cells 105 to 110. Its last three
                    ' are reported as footing depth, footing width and prestress force at footing.
                    If (InelasticDataGridView.Rows(i).Cells(104).Value.ToString = "1") Then
                        If (InelasticDataGridView.Rows(i).Cells(105).Value.ToString = "") Then
                            MsgBox("                            Missing Column " & YY & " Connection Shear Failure Mode at Column Top  'Initial Concrete Principle Tensile Stress' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(106).Value.ToString = "") Then
                            MsgBox("                            Missing Column " & YY & " Connection Shear Failure Mode at Column Top 'HH' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(107).Value.ToString = "") Then
                            MsgBox("                            Missing Column " & YY & " Connection Shear Failure Mode at Column Top 'UU' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(108).Value.ToString = "") Then
                            MsgBox("                            Missing Column " & YY & " Connection Shear Failure Mode at Column Top 'Footing Depth' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(109).Value.ToString = "") Then
                            MsgBox("                            Missing Column " & YY & " Connection Shear Failure Mode at Column Top 'Footing Width' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                        If (InelasticDataGridView.Rows(i).Cells(110).Value.ToString = "") Then
                            MsgBox("                            Missing Column " & YY & " Connection Shear Failure Mode at Column Top 'Prestress Force at Footing' data ! Please enter data then try again !                               ", vbInformation)
                            Exit Sub
                        End If
                    End If

                Next
                ' myFile holds the path taken from one list item on each pass of the loop below.
                Dim myFile As String
                ' Old output files are deleted here, before the file-name dialog is shown.
                ' Cancelling Dialog17 or a later save failure still leaves them deleted. Every
                ' path listed in Form2.ComboBox1 is removed. The Exists test skips missing paths,
                ' because DeleteFile throws FileNotFoundException for a file that is not there.
                Dim mindex As Integer = Form2.ComboBox1.Items.Count()
                ' mindex is the item count of Form2.ComboBox1. When the list is empty, the loop is
                ' skipped and nothing is deleted.
                If (mindex > 0) Then
                    For m As Integer = 0 To mindex - 1
                        ' The item's ToString text is taken as a file path. A relative entry
                        ' resolves against the process's current directory.
                        myFile = Form2.ComboBox1.Items(m).ToString
                        ' Exists is File.Exists, usable without qualification through the Imports
                        ' System.IO.File at the top of the file.
                        If Exists(myFile) Then
                            ' With this overload, My.Computer.FileSystem.DeleteFile removes the
                            ' file permanently rather than sending it to the Recycle Bin.
                            My.Computer.FileSystem.DeleteFile(myFile)
                        End If
                        myFile = ""
                    Next
                End If
                Dim myFileCC As String
                ' The same rule applies to Form2.ComboBox2: each listed file that exists is
                ' deleted, and an empty list deletes nothing.
                Dim indexN As Integer = Form2.ComboBox2.Items.Count()
                ' indexN is the ComboBox2 item count and is handled exactly like mindex above.
                If (indexN > 0) Then
                    For nd As Integer = 0 To indexN - 1
                        ' As in the first loop, the item text is the path that is tested and
                        ' deleted.
                        myFileCC = Form2.ComboBox2.Items(nd).ToString
                        If Exists(myFileCC) Then
                            My.Computer.FileSystem.DeleteFile(myFileCC)
                        End If
                        myFileCC = ""
                    Next
                End If
                ' The form caption serves as the project name, the database key and the base of
                ' both file names. For example, a caption of Frame1 shows Frame1.dat and
                ' Frame1Out.dat.
                pn = Text
                ' Dialog17 shows the project name as its caption, with the two file names derived
                ' from it in its labels, before the user confirms.
                Dialog17.Text = pn
                Dialog17.Label3.Text = pn & ".dat"
                Dialog17.Label5.Text = pn & "Out.dat"
                ' ShowDialog is modal, so the code below waits until Dialog17 closes. The result
                ' is then read from the dialog's DialogResult property.
                Dialog17.ShowDialog()
                ' Only OK goes on to save and run. Any other result returns with the old output
                ' files already deleted and nothing saved.
                If Dialog17.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' The wait cursor is set before the database work. The Catch path and the end
                    ' of a completed run restore the default cursor.
                    Cursor.Current = Cursors.WaitCursor
                    Dim len As Integer
                    ' len is a flag, not a length. 1 means no Project_Info row has Project_Name
                    ' equal to pn, and 0 means one does. The loop reads every row and does not
                    ' stop at the first match.
                    len = 1
                    ' Every project row is fetched. The ORDER BY does not change the outcome,
                    ' because the loop below scans all rows anyway.
                    Dim sql1 As String = "Select * from Project_Info Order by Project_Name"
                    ' myConn is not created here. This handler opens it for the lookup and closes
                    ' it in Finally, so it is closed again before saveNew or saveOld is called.
                    Dim mycmd As New OleDb.OleDbCommand(sql1, myConn)
                    myConn.Open()
                    Dim reader As OleDb.OleDbDataReader = Nothing
                    ' Any exception while opening or reading the list is reported and the handler
                    ' returns without saving. The reader and connection are closed on both paths.
                    Try
                        ' ExecuteReader runs sql1 on myConn, which was opened on the line before
                        ' the Try.
                        reader = mycmd.ExecuteReader
                        While reader.Read
                            ' Assigning the field to a String converts it. A DBNull value cannot
                            ' convert and raises an exception, which the Catch below reports.
                            Dim str As String = reader("Project_Name")
                            ' Duplicate names matching pn set len to 0 again, with the same effect
                            ' as a single match.
                            If (str = pn) Then
                                len = 0
                            End If
                        End While
                    Catch ex As Exception
                        Cursor.Current = Cursors.Default
                        MsgBox(ex.Message, vbInformation)
                        ' Exit Sub inside Catch still runs the Finally block, so the reader and
                        ' connection are closed before the handler returns.
                        Exit Sub
                    Finally
                        ' reader stays Nothing when ExecuteReader throws, which is why it is
                        ' tested before Close.
                        If reader IsNot Nothing Then reader.Close()
                        myConn.Close()
                    End Try
                    ' len still at 1 means no stored name matched pn, so the project is treated as
                    ' new and saveNew is used.
                    If (len = 1) Then
                        ' saveNewFail is read after saveNew runs on this click. When it is 1 it
                        ' is reset to 0, and the handler returns without writing the input file
                        ' or running the analysis. The next click then goes ahead.
                        saveNew()
                        If (saveNewFail = 1) Then
                            saveNewFail = 0
                            Exit Sub
                        End If
                    End If
                    ' len only ever holds 0 or 1 here, so exactly one of the two save calls is
                    ' made unless a failure flag stops the handler.
                    If (len = 0) Then
                        ' saveOldFail follows the same rule on the update path. saveNew does not
                        ' change len, so at most one of the two save paths runs.
                        saveOld()
                        If (saveOldFail = 1) Then
                            saveOldFail = 0
                            Exit Sub
                        End If
                    End If
                    ' The project is saved before the input file is written and the analysis is
                    ' run. The menu items are enabled only after runFORTRAN returns.
                    TextFile()
                    ' runFORTRAN is called only after TextFile has returned. This handler checks
                    ' no result from either call before going on.
                    runFORTRAN()
                    ' The three Struct items are enabled only on this path, so every earlier exit
                    ' leaves them as they were.
                    Struct.ViewGeneratedDataFileToolStripMenuItem.Enabled = True
                    Struct.PrintToolStripMenuItem.Enabled = True
                    Struct.ToolStripDropDownButton6.Enabled = True
                    ' The default cursor is restored here on the completed path. The database
                    ' error path resets it in its own Catch.
                    Cursor.Current = Cursors.Default
                End If
            End If
        End If
    End Sub

End Class
