' Validates the structural-model input on the form, confirms the run, clears old result files,
' saves the project to the database and then hands off to TextFile and runFORTRAN, all from one
' toolbar click. Control runs straight down a single handler: saveAll and InelasticFill first,
' then a long chain of blank-value checks over text boxes and three grids that stops at the first
' gap, then the Dialog17 confirmation. After confirmation, the files listed in Form2's two combo
' boxes are deleted and Project_Info is scanned for a row named after the form caption pn, which
' decides whether saveNew or saveOld runs. A failure reported through saveNewFail or saveOldFail
' ends the click before the analysis starts.
Imports System.IO
Imports System.Data.OleDb

Imports Microsoft.Office.Interop.Owc11

Partial Public Class SELLEZOFix6CBForm
    Inherits System.Windows.Forms.Form

    'Run FORTRAN Program
    Private Sub ToolStripButton131_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton131.Click
        ' saveAll and InelasticFill are called before any validation, so they run on every click,
        ' even when a check below then stops the run with a message.
        saveAll()
        InelasticFill()


        ' i indexes grid rows, m holds the bound for the dead-load rows, and j is the one-based
        ' row number used in the column messages.
        Dim i, m, j As Integer

        ' These two strings hold one path at a time while the files listed in Form2's two combo
        ' boxes are deleted.
        Dim NewFileName4 As String
        Dim NewFileName5 As String



        ' The required-field checks run in a fixed order and stop at the first blank one, so the
        ' user sees one message per click and nothing below runs, including the confirmation
        ' dialog and the file deletion. A box that holds only spaces is not blank by this test,
        ' and no value is parsed as a number here.
        If ModelRichTextBox.Text = "" Then
            MsgBox("                            Missing ' Name of Structural Model ' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TitleRichTextBox.Text = "" Then
            MsgBox("                            Missing ' Project Title / Remark ' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TextBox1.Text = "" Then
            MsgBox("                            Missing 'L1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TextBox2.Text = "" Then
            MsgBox("                            Missing 'L2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TextBox3.Text = "" Then
            MsgBox("                            Missing 'L3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TextBox4.Text = "" Then
            MsgBox("                            Missing 'L4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If


        ' L5, L6, S6 and S7 sit in named text boxes while the other L and S values use TextBox1 to
        ' TextBox9; the messages still come in the order L1 to L6, then S1 to S7, then D, Xs and
        ' Es.
        If L5TextBox.Text = "" Then
            MsgBox("                            Missing 'L5' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If L6TextBox.Text = "" Then
            MsgBox("                            Missing 'L6' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TextBox5.Text = "" Then
            MsgBox("                            Missing 'S1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TextBox6.Text = "" Then
            MsgBox("                            Missing 'S2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TextBox7.Text = "" Then
            MsgBox("                            Missing 'S3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TextBox8.Text = "" Then
            MsgBox("                            Missing 'S4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TextBox9.Text = "" Then
            MsgBox("                            Missing 'S5' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If S6TextBox.Text = "" Then
            MsgBox("                            Missing 'S6' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If S7TextBox.Text = "" Then
            MsgBox("                            Missing 'S7' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TextBox10.Text = "" Then
            MsgBox("                            Missing 'D' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If XsTextBox.Text = "" Then
            MsgBox("                            Missing 'Xs' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If EsTextBox.Text = "" Then
            MsgBox("                            Missing 'Es' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        ' m is one less than the row count, so the last grid row is never checked. With RowCount
        ' 4, m is 3 and rows 0, 1 and 2 are checked; with a single row, m is 0 and the loop is
        ' skipped.
        m = DeadLoadDataGridView.RowCount - 1

        If m > 0 Then
            For i = 0 To m - 1
                ' Only cells 2 and 3 of each dead-load row are checked. ToString is called on each
                ' cell value directly, so every checked cell must hold a value rather than Nothing
                ' for the test to reach its message.
                If DeadLoadDataGridView.Rows(i).Cells(2).Value.ToString = "" Then

                    MsgBox("                            Missing 'Pi' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If
                If DeadLoadDataGridView.Rows(i).Cells(3).Value.ToString = "" Then

                    MsgBox("                            Missing 'Ri' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If
            Next
        End If

        ' Only the first row of TemplateDataGridView is checked. Its cells are tested out of
        ' column order: 36 to 38 first, then 21 to 35, then 39, 40, 42 and 43. When several are
        ' blank, the message names the first one in that sequence. Cell 41 is not checked.
        If TemplateDataGridView.Rows.Item(0).Cells(36).Value.ToString = "" Then
            MsgBox("                            Missing 'Xc' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(37).Value.ToString = "" Then
            MsgBox("                            Missing 'N' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(38).Value.ToString = "" Then
            MsgBox("                            Missing 'I' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If


        ' Going by the messages, cells 21 to 28 hold CS, C1 to C6 and CE, and cells 29 to 35 hold
        ' W1 to W7.
        If TemplateDataGridView.Rows.Item(0).Cells(21).Value.ToString = "" Then
            MsgBox("                            Missing 'CS' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(22).Value.ToString = "" Then
            MsgBox("                            Missing 'C1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If


        If TemplateDataGridView.Rows.Item(0).Cells(23).Value.ToString = "" Then
            MsgBox("                            Missing 'C2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(24).Value.ToString = "" Then
            MsgBox("                            Missing 'C3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If


        If TemplateDataGridView.Rows.Item(0).Cells(25).Value.ToString = "" Then
            MsgBox("                            Missing 'C4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(26).Value.ToString = "" Then
            MsgBox("                            Missing 'C5' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(27).Value.ToString = "" Then
            MsgBox("                            Missing 'C6' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(28).Value.ToString = "" Then
            MsgBox("                            Missing 'CE' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If


        If TemplateDataGridView.Rows.Item(0).Cells(29).Value.ToString = "" Then
            MsgBox("                            Missing 'W1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(30).Value.ToString = "" Then
            MsgBox("                            Missing 'W2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(31).Value.ToString = "" Then
            MsgBox("                            Missing 'W3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(32).Value.ToString = "" Then
            MsgBox("                            Missing 'W4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(33).Value.ToString = "" Then
            MsgBox("                            Missing 'W5' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(34).Value.ToString = "" Then
            MsgBox("                            Missing 'W6' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(35).Value.ToString = "" Then
            MsgBox("                            Missing 'W7' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If


        If TemplateDataGridView.Rows.Item(0).Cells(39).Value.ToString = "" Then
            MsgBox("                            Missing 'Young's Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(40).Value.ToString = "" Then
            MsgBox("                            Missing 'Shear Modulus' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(42).Value.ToString = "" Then
            MsgBox("                            Missing 'Moment of inertia Iyy' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(43).Value.ToString = "" Then
            MsgBox("                            Missing 'Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
            Exit Sub
        End If

        ' Exactly six rows of InelasticDataGridView are checked, indexes 0 to 5, whatever its row
        ' count, so the grid must have at least six rows for Rows.Item to succeed. All checks for
        ' one row, including its optional groups, finish before the next row starts.
        For i = 0 To 5
            ' Cells 4 to 12 are required on every one of the six rows, whatever the interaction
            ' choice or the switch cells say.
            If InelasticDataGridView.Rows.Item(i).Cells(4).Value.ToString = "" Then

                MsgBox("                            Missing 'Lp' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                Exit Sub
            End If
            If InelasticDataGridView.Rows.Item(i).Cells(5).Value.ToString = "" Then

                MsgBox("                            Missing 'Jn' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                Exit Sub
            End If
            If InelasticDataGridView.Rows.Item(i).Cells(6).Value.ToString = "" Then

                MsgBox("                            Missing 'Mn' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                Exit Sub
            End If
            If InelasticDataGridView.Rows.Item(i).Cells(7).Value.ToString = "" Then

                MsgBox("                            Missing 'Ju' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                Exit Sub
            End If
            If InelasticDataGridView.Rows.Item(i).Cells(8).Value.ToString = "" Then

                MsgBox("                            Missing 'Mu' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                Exit Sub
            End If
            If InelasticDataGridView.Rows.Item(i).Cells(9).Value.ToString = "" Then

                MsgBox("                            Missing 'Plastic Rotation Capacity' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                Exit Sub
            End If
            If InelasticDataGridView.Rows.Item(i).Cells(10).Value.ToString = "" Then

                MsgBox("                            Missing 'Axial Stiffness EA' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                Exit Sub
            End If
            If InelasticDataGridView.Rows.Item(i).Cells(11).Value.ToString = "" Then

                MsgBox("                            Missing 'Torsional Stiffness GJ' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                Exit Sub
            End If
            If InelasticDataGridView.Rows.Item(i).Cells(12).Value.ToString = "" Then

                MsgBox("                            Missing 'Interaction' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                Exit Sub
            End If


            ' Cell 12 decides which coefficient sets are required, by exact text match. The
            ' nominal-moment choice needs A0 to A3 in cells 13 to 16, the plastic-rotation choice
            ' needs B0 to B3 in cells 17 to 20, and the both-interactions choice needs all eight.
            ' Any other non-blank text in cell 12 requires none of them, so the choice strings
            ' used elsewhere must match these literals exactly.
            If InelasticDataGridView.Rows.Item(i).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
                If InelasticDataGridView.Rows.Item(i).Cells(13).Value.ToString = "" Then

                    MsgBox("                            Missing 'A0' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(i).Cells(14).Value.ToString = "" Then

                    MsgBox("                            Missing 'A1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(i).Cells(15).Value.ToString = "" Then

                    MsgBox("                            Missing 'A2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(i).Cells(16).Value.ToString = "" Then

                    MsgBox("                            Missing 'A3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If
            End If


            ' Same pattern for the B coefficients alone, cells 17 to 20.
            If InelasticDataGridView.Rows.Item(i).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
                If InelasticDataGridView.Rows.Item(i).Cells(17).Value.ToString = "" Then

                    MsgBox("                            Missing 'B0' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(i).Cells(18).Value.ToString = "" Then

                    MsgBox("                            Missing 'B1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(i).Cells(19).Value.ToString = "" Then

                    MsgBox("                            Missing 'B2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(i).Cells(20).Value.ToString = "" Then

                    MsgBox("                            Missing 'B3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If
            End If

            ' Both sets are checked in A-then-B order, so a row missing A2 and B1 reports A2.
            If InelasticDataGridView.Rows.Item(i).Cells(12).Value.ToString = "Considering both Interactions" Then
                If InelasticDataGridView.Rows.Item(i).Cells(13).Value.ToString = "" Then

                    MsgBox("                            Missing 'A0' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(i).Cells(14).Value.ToString = "" Then

                    MsgBox("                            Missing 'A1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(i).Cells(15).Value.ToString = "" Then

                    MsgBox("                            Missing 'A2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(i).Cells(16).Value.ToString = "" Then

                    MsgBox("                            Missing 'A3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(i).Cells(17).Value.ToString = "" Then

                    MsgBox("                            Missing 'B0' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(i).Cells(18).Value.ToString = "" Then

                    MsgBox("                            Missing 'B1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(i).Cells(19).Value.ToString = "" Then

                    MsgBox("                            Missing 'B2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(i).Cells(20).Value.ToString = "" Then

                    MsgBox("                            Missing 'B3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If
            End If


            ' j turns the zero-based row index into the number shown to the user: index 0 is
            ' reported as Column 1 and index 5 as Column 6.
            j = i + 1


            ' Cell 91 acts as a switch. Only the exact text "1" makes cells 92 to 96 required; any
            ' other value, including "0", "True" or an empty string, skips the whole group.
            If InelasticDataGridView.Rows.Item(i).Cells(91).Value.ToString = "1" Then

                If InelasticDataGridView.Rows.Item(i).Cells(92).Value.ToString = "" Then

                    MsgBox("                            Missing Column " & j & " Shear Failure Mode 'VCI' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If


                If InelasticDataGridView.Rows.Item(i).Cells(93).Value.ToString = "" Then

                    MsgBox("                            Missing Column " & j & " Shear Failure Mode 'VCF' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If


                If InelasticDataGridView.Rows.Item(i).Cells(94).Value.ToString = "" Then

                    MsgBox("                            Missing Column " & j & " Shear Failure Mode 'VS' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If


                If InelasticDataGridView.Rows.Item(i).Cells(95).Value.ToString = "" Then

                    MsgBox("                            Missing Column " & j & " Shear Failure Mode 'C' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If


                If InelasticDataGridView.Rows.Item(i).Cells(96).Value.ToString = "" Then

                    MsgBox("                            Missing Column " & j & " Shear Failure Mode 'ALFA' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If

            End If

            ' Cell 97 switches the column-bottom connection group, cells 98 to 103, in the same
            ' way; its messages name beam depth, beam width and beam prestress among those values.
            If InelasticDataGridView.Rows.Item(i).Cells(97).Value.ToString = "1" Then

                If InelasticDataGridView.Rows.Item(i).Cells(98).Value.ToString = "" Then

                    MsgBox("                            Missing Column " & j & " Connection Shear Failure Mode at Column Bottom  'Initial Concrete Principle Tensile Stress' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(i).Cells(99).Value.ToString = "" Then

                    MsgBox("                            Missing Column " & j & " Connection Shear Failure Mode at Column Bottom 'HH' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(i).Cells(100).Value.ToString = "" Then

                    MsgBox("                            Missing Column " & j & " Connection Shear Failure Mode at Column Bottom 'UU' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If


                If InelasticDataGridView.Rows.Item(i).Cells(101).Value.ToString = "" Then

                    MsgBox("                            Missing Column " & j & " Connection Shear Failure Mode at Column Bottom 'Beam Depth' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If


                If InelasticDataGridView.Rows.Item(i).Cells(102).Value.ToString = "" Then

                    MsgBox("                            Missing Column " & j & " Connection Shear Failure Mode at Column Bottom 'Beam Width' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If


                If InelasticDataGridView.Rows.Item(i).Cells(103).Value.ToString = "" Then

                    MsgBox("                            Missing Column " & j & " Connection Shear Failure Mode at Column Bottom 'Prestress Force at Beam' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If

            End If

            ' Cell 104 switches the column-top group, cells 105 to 110, in the same way; its
            ' messages name footing depth, footing width and footing prestress.
            If InelasticDataGridView.Rows.Item(i).Cells(104).Value.ToString = "1" Then

                If InelasticDataGridView.Rows.Item(i).Cells(105).Value.ToString = "" Then

                    MsgBox("                            Missing Column " & j & " Connection Shear Failure Mode at Column Top  'Initial Concrete Principle Tensile Stress' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(i).Cells(106).Value.ToString = "" Then

                    MsgBox("                            Missing Column " & j & " Connection Shear Failure Mode at Column Top 'HH' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If

                If InelasticDataGridView.Rows.Item(i).Cells(107).Value.ToString = "" Then

                    MsgBox("                            Missing Column " & j & " Connection Shear Failure Mode at Column Top 'UU' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If


                If InelasticDataGridView.Rows.Item(i).Cells(108).Value.ToString = "" Then

                    MsgBox("                            Missing Column " & j & " Connection Shear Failure Mode at Column Top 'Footing Depth' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If


                If InelasticDataGridView.Rows.Item(i).Cells(109).Value.ToString = "" Then

                    MsgBox("                            Missing Column " & j & " Connection Shear Failure Mode at Column Top 'Footing Width' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If


                If InelasticDataGridView.Rows.Item(i).Cells(110).Value.ToString = "" Then

                    MsgBox("                            Missing Column " & j & " Connection Shear Failure Mode at Column Top 'Prestress Force at Footing' data ! Please enter data then try again !                               ", MsgBoxStyle.Information, )
                    Exit Sub
                End If

            End If

        Next

        ' pn takes the form's caption as the project name. It drives both the file names shown in
        ' Dialog17 and the Project_Info lookup below, so a different caption changes which
        ' database record is matched.
        pn = Me.Text

        Dialog17.Text = pn
        ' Both names are built from pn alone. For example, a caption of Bent gives Bent.dat and
        ' BentOut.dat.
        Dialog17.Label3.Text = pn & ".dat"
        Dialog17.Label5.Text = pn & "Out.dat"
        ' ShowDialog blocks until the dialog closes. Any result other than OK, including closing
        ' it from its title bar, ends the click with nothing deleted, saved or run.
        Dialog17.ShowDialog()
        If Dialog17.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

        ' Old result files are deleted only after every check has passed and the confirmation
        ' dialog has been accepted, so cancelling that dialog leaves them in place. Each
        ' item's text is used as a file path, and a path that does not exist is skipped.
        Dim ptable, row_id As Integer

        ' ComboBox1's list is cleared first, then ComboBox2's. The combo boxes keep their items;
        ' only the files on disk are removed. Deletion comes before the database save, so if a
        ' save below fails, these files stay removed.
        ptable = Form2.ComboBox1.Items.Count
        If ptable > 0 Then

            For row_id = 0 To ptable - 1
                NewFileName4 = Form2.ComboBox1.Items(row_id).ToString
                If File.Exists(NewFileName4) Then
                    My.Computer.FileSystem.DeleteFile(NewFileName4)
                End If
                NewFileName4 = ""
            Next
        End If

        Dim otable, ow_id As Integer

        ' This loop repeats the one above for ComboBox2, using its own counters.
        otable = Form2.ComboBox2.Items.Count
        If otable > 0 Then

            For ow_id = 0 To otable - 1
                NewFileName5 = Form2.ComboBox2.Items(ow_id).ToString
                If File.Exists(NewFileName5) Then
                    My.Computer.FileSystem.DeleteFile(NewFileName5)
                End If
                NewFileName5 = ""
            Next
        End If

        ' Reaching this line already requires an OK result from Dialog17, so this block runs on
        ' every path that gets here.
        If Dialog17.DialogResult = Windows.Forms.DialogResult.OK Then

            ' The wait cursor is set back to Default at the normal end of the block and in the
            ' Catch below.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor


            ' intRecordPosn starts at 1, meaning no stored project matches pn. The scan sets it to
            ' 0 on a match and nothing sets it back, so a single match anywhere in the table
            ' decides the outcome.
            Dim intRecordPosn As Integer = 1
            Dim queryString, P_Name As String
            Dim command As OleDbCommand
            Dim dataReader As OleDbDataReader

            ' The ORDER BY does not affect the outcome, since every row is read and only equality
            ' with pn is tested.
            queryString = "Select * from Project_Info Order by Project_Name"

            ' The connection is opened and the reader is created before the Try, so errors raised
            ' while opening or executing do not reach its Catch.
            command = New OleDbCommand(queryString, myConn)
            myConn.Open()
            dataReader = command.ExecuteReader()
            ' An error while reading shows a message and ends the click without saving or
            ' running. The Finally closes both the reader and the connection before saving starts.
            Try

                ' Every row is read even after a match. For example, with pn Bent and stored names
                ' Arch, Bent and Deck, the second row sets intRecordPosn to 0 and the loop still
                ' reads Deck before it ends.
                While dataReader.Read() = True
                    P_Name = dataReader("Project_Name")
                    If P_Name = pn Then
                        intRecordPosn = 0
                    End If
                End While

            Catch ex As Exception
                ' The Catch restores the Default cursor before the message box shows the
                ' exception's text.
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                MsgBox(ex.Message, MsgBoxStyle.Information, )
                Exit Sub
            Finally
                dataReader.Close()
                myConn.Close()
            End Try


            ' When this click's new-record save fails, the run stops here and the flag is cleared
            ' so the next click can try again.
            If intRecordPosn = 1 Then
                ' saveNew runs when no stored record carries pn, and saveOld runs when one does.
                ' Since intRecordPosn only ever holds 0 or 1 here, exactly one of them is called.
                ' This method learns of a failure only through saveNewFail or saveOldFail being 1.
                Call saveNew()
                If saveNewFail = 1 Then
                    saveNewFail = 0
                    Exit Sub
                End If
            End If

            If intRecordPosn = 0 Then
                Call saveOld()
                If saveOldFail = 1 Then
                    saveOldFail = 0
                    Exit Sub
                End If
            End If

            ' TextFile and runFORTRAN run in this order, and only after a successful save. This
            ' method inspects no result from either before it enables the menu items.
            Call TextFile()
            Call runFORTRAN()


            ' Three items on Struct are enabled once the run returns, including viewing the
            ' generated data file and printing; nothing in this method disables them again.
            Struct.ViewGeneratedDataFileToolStripMenuItem.Enabled = True
            Struct.PrintToolStripMenuItem.Enabled = True
            Struct.ToolStripDropDownButton6.Enabled = True

            ' The wait cursor set at the start of the block is restored here, at the normal end of
            ' the click.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        End If


    End Sub

End Class
