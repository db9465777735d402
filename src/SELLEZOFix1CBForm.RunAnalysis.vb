' Validates every input the inelastic run needs, then saves the project and starts the external
' run, all from one toolbar click. The checks run in a fixed order, and the first blank field
' found shows a message and ends the click. When all checks pass, the handler deletes the files
' listed in two of Form2's combo boxes and asks for the file name through Dialog17. It then looks
' up the form's title in the Project_Info table to choose between saveNew and saveOld, and calls
' TextFile and runFORTRAN. Last, it enables menu items on Struct.
Imports System.IO
Imports System.Drawing.Drawing2D
Imports Microsoft.Office.Interop

Partial Public Class SELLEZOFix1CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each check compares a value's ToString() with "". A field holding only spaces therefore
    ''' passes and goes on to the save and the run. Nothing is deleted, saved or run until every
    ''' check in the chain has passed.
    ''' </summary>
    Private Sub ToolStripButton131_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton131.Click

        'Set Run to Inelastic command button = on click
        'Validate data

        Dim y, w, PPrr As Integer
        Dim FileString1, FileString2 As String
        ' This command and reader are used only after the dialog returns OK, to scan Project_Info
        ' for a row whose Project_Name matches the form title.
        Dim myCommand2 As System.Data.OleDb.OleDbCommand
        Dim myReader2 As System.Data.OleDb.OleDbDataReader
        Dim mainType As String
        Dim mainUser As String
        Dim myException As Exception

        ' Row walks DeadLoadDataGridView and ColumnMember walks InelasticDataGridView. No_Of_Row
        ' is one less than the dead load grid's RowCount.
        Dim Row, ColumnMember, No_Of_Row As Integer

        ' saveAll and InelasticFill run before any check. The checks below therefore see whatever
        ' these calls leave in the text boxes and grids, and both calls still run when a check
        ' then fails.
        saveAll()
        InelasticFill()

        ' check whether the name of structural model is empty or not

        If ModelRichTextBox.Text = "" Then

            ' The spaces on both sides of the text widen the message box; every message in this
            ' handler is padded the same way. Exit Sub leaves all later checks unrun, so the user
            ' fixes one missing field per click.
            MsgBox(("                            Missing ' Name of Structural Model ' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Exit Sub

            'check whether the Project Title / Remark is empty or not

        ElseIf TitleRichTextBox.Text = "" Then

            ' The project title box is checked only after the model name box, so a form missing
            ' both reports the model name first.
            MsgBox(("                            Missing ' Project Title / Remark ' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Exit Sub

            'check whether data in L1 is empty or not

        ElseIf TextBox1.Text = "" Then

            ' TextBox1 holds the value reported as L1; the box names do not match the labels, so
            ' the message text is the only link between them.
            MsgBox(("                            Missing 'L1' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Exit Sub


            'check whether data in S1 is empty or not

        ElseIf TextBox5.Text = "" Then

            ' TextBox5 is reported as S1 and TextBox6 as S2; S1 is checked first.
            MsgBox(("                            Missing 'S1' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Exit Sub


        ElseIf TextBox6.Text = "" Then

            ' TextBox6 is the second of the pair and is reported as S2.
            MsgBox(("                            Missing 'S2' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Exit Sub

            'check whether data in D is empty or not

        ElseIf TextBox10.Text = "" Then
            ' TextBox10 is reported as D.
            MsgBox(("                            Missing 'D' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Exit Sub

            'check whether data in Xs is empty or not

        ElseIf XsTextBox.Text = "" Then

            ' Xs and Es come from named text boxes and are the last single-value fields checked
            ' before the grids.
            MsgBox(("                            Missing 'Xs' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Exit Sub


            'check whether data in Es is empty or not

        ElseIf EsTextBox.Text = "" Then

            MsgBox(("                            Missing 'Es' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Exit Sub

        Else
            'check whether data in DeadLoadDataGridView is empty or not
            No_Of_Row = DeadLoadDataGridView.RowCount - 1

            ' The loop checks rows 0 to RowCount - 2, which leaves out the grid's last row. For
            ' example, RowCount 4 gives No_Of_Row 3, so rows 0, 1 and 2 are checked. With RowCount
            ' 1, No_Of_Row is 0 and no dead load row is checked at all.
            If No_Of_Row > 0 Then

                For Row = 0 To No_Of_Row - 1

                    ' Cell 2 of each row is reported as Pi. It is checked before cell 3 of the
                    ' same row, so the first message names the earliest row and column that is
                    ' blank.
                    If DeadLoadDataGridView.Rows(Row).Cells(2).Value.ToString() = "" Then

                        MsgBox(("                            Missing 'Pi' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                        Exit Sub
                    End If

                    ' Cell 3 of each row is reported as Ri.
                    If DeadLoadDataGridView.Rows(Row).Cells(3).Value.ToString() = "" Then

                        MsgBox(("                            Missing 'Ri' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                        Exit Sub
                    End If
                Next Row
            End If

            'check whether data in Xc is empty or not
            If TemplateDataGridView.Rows(0).Cells(36).Value.ToString = "" Then

                ' Only row 0 of TemplateDataGridView is checked, and its cells are tested in the
                ' order 36, 37, 38, 21, 22, 28, 29, 30, 39, 40, 42, 43. Cell 36 is reported as Xc.
                ' To add a field, add an ElseIf at the place in this chain where it should be
                ' reported.
                MsgBox(("                            Missing 'Xc' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                Exit Sub


            ElseIf TemplateDataGridView.Rows(0).Cells(37).Value.ToString = "" Then

                ' Cells 37 and 38 are reported as N and I.
                MsgBox(("                            Missing 'N' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                Exit Sub

            ElseIf TemplateDataGridView.Rows(0).Cells(38).Value.ToString = "" Then

                MsgBox(("                            Missing 'I' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                Exit Sub


            ElseIf TemplateDataGridView.Rows(0).Cells(21).Value.ToString = "" Then

                ' Cells 21 and 22 are reported as CS and C1, even though they sit at lower indexes
                ' than the cells checked above.
                MsgBox(("                            Missing 'CS' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                Exit Sub

            ElseIf TemplateDataGridView.Rows(0).Cells(22).Value.ToString = "" Then

                MsgBox(("                            Missing 'C1' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                Exit Sub

            ElseIf TemplateDataGridView.Rows(0).Cells(28).Value.ToString = "" Then

                ' Cells 28, 29 and 30 are reported as CE, W1 and W2.
                MsgBox(("                            Missing 'CE' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                Exit Sub


            ElseIf TemplateDataGridView.Rows(0).Cells(29).Value.ToString = "" Then

                MsgBox(("                            Missing 'W1' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                Exit Sub

            ElseIf TemplateDataGridView.Rows(0).Cells(30).Value.ToString = "" Then

                MsgBox(("                            Missing 'W2' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                Exit Sub


            ElseIf TemplateDataGridView.Rows(0).Cells(39).Value.ToString = "" Then

                ' Cells 39, 40, 42 and 43 carry the material and section values. Cell 41 is not
                ' checked here.
                MsgBox(("                            Missing 'Young's Modulus E' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                Exit Sub

            ElseIf TemplateDataGridView.Rows(0).Cells(40).Value.ToString = "" Then

                MsgBox(("                            Missing 'Shear Modulus' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                Exit Sub


            ElseIf TemplateDataGridView.Rows(0).Cells(42).Value.ToString = "" Then

                MsgBox(("                            Missing 'Moment of inertia Iyy' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                Exit Sub

            ElseIf TemplateDataGridView.Rows(0).Cells(43).Value.ToString = "" Then

                MsgBox(("                            Missing 'Cross-sectional Area A' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                Exit Sub

            Else


                '-----------------------------------
                'check whether data in InelasticDataGridView is empty or not

                For ColumnMember = 0 To 0

                    ' The enclosing loop runs from 0 To 0, so only row 0 of InelasticDataGridView
                    ' is validated. Cells 4 through 12 are required on every run, whatever
                    ' interaction is chosen.
                    If InelasticDataGridView.Rows(ColumnMember).Cells(4).Value.ToString() = "" Then

                        MsgBox(("                            Missing 'Lp' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                        Exit Sub
                    End If

                    If InelasticDataGridView.Rows(ColumnMember).Cells(5).Value.ToString() = "" Then

                        MsgBox(("                            Missing 'Jn' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                        Exit Sub
                    End If

                    ' Cell 6 is reported as Mn and cell 5 as Jn; the paired values for the
                    ' ultimate state follow in cells 7 and 8.
                    If InelasticDataGridView.Rows(ColumnMember).Cells(6).Value.ToString() = "" Then

                        MsgBox(("                            Missing 'Mn' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                        Exit Sub
                    End If


                    If InelasticDataGridView.Rows(ColumnMember).Cells(7).Value.ToString() = "" Then

                        MsgBox(("                            Missing 'Ju' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                        Exit Sub
                    End If

                    If InelasticDataGridView.Rows(ColumnMember).Cells(8).Value.ToString() = "" Then

                        MsgBox(("                            Missing 'Mu' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                        Exit Sub
                    End If

                    ' Cells 9, 10 and 11 are reported as the plastic rotation capacity, EA and GJ.
                    If InelasticDataGridView.Rows(ColumnMember).Cells(9).Value.ToString() = "" Then

                        MsgBox(("                            Missing 'Plastic Rotation Capacity' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                        Exit Sub
                    End If

                    If InelasticDataGridView.Rows(ColumnMember).Cells(10).Value.ToString() = "" Then

                        MsgBox(("                            Missing 'Axial Stiffness EA' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                        Exit Sub
                    End If

                    If InelasticDataGridView.Rows(ColumnMember).Cells(11).Value.ToString() = "" Then

                        MsgBox(("                            Missing 'Torsional Stiffness GJ' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                        Exit Sub
                    End If

                    ' Cell 12 is the interaction choice. It is required here, and its text then
                    ' decides which coefficient cells must also be filled.
                    If InelasticDataGridView.Rows(ColumnMember).Cells(12).Value.ToString() = "" Then

                        MsgBox(("                            Missing 'Interaction' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                        Exit Sub
                    End If

                    ' The choice is matched by exact text. This option requires cells 13 to 16 (A0
                    ' to A3). Text that matches none of the three options requires neither
                    ' coefficient group.
                    If InelasticDataGridView.Rows(ColumnMember).Cells(12).Value.ToString() = "Considering only Nominal Moment-Axial Load Interaction" Then

                        If InelasticDataGridView.Rows(ColumnMember).Cells(13).Value.ToString() = "" Then

                            MsgBox(("                            Missing 'A0' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        If InelasticDataGridView.Rows(ColumnMember).Cells(14).Value.ToString() = "" Then

                            MsgBox(("                            Missing 'A1' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        If InelasticDataGridView.Rows(ColumnMember).Cells(15).Value.ToString() = "" Then

                            MsgBox(("                            Missing 'A2' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        If InelasticDataGridView.Rows(ColumnMember).Cells(16).Value.ToString() = "" Then

                            MsgBox(("                            Missing 'A3' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If
                    End If

                    ' This option requires cells 17 to 20 (B0 to B3) and leaves cells 13 to 16
                    ' unchecked.
                    If InelasticDataGridView.Rows(ColumnMember).Cells(12).Value.ToString() = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then

                        If InelasticDataGridView.Rows(ColumnMember).Cells(17).Value.ToString() = "" Then

                            MsgBox(("                            Missing 'B0' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        If InelasticDataGridView.Rows(ColumnMember).Cells(18).Value.ToString() = "" Then

                            MsgBox(("                            Missing 'B1' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        If InelasticDataGridView.Rows(ColumnMember).Cells(19).Value.ToString() = "" Then

                            MsgBox(("                            Missing 'B2' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        If InelasticDataGridView.Rows(ColumnMember).Cells(20).Value.ToString() = "" Then

                            MsgBox(("                            Missing 'B3' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If
                    End If

                    ' The combined option requires both groups, cells 13 to 20, checked in A0 to
                    ' B3 order.
                    If InelasticDataGridView.Rows(ColumnMember).Cells(12).Value.ToString() = "Considering both Interactions" Then

                        If InelasticDataGridView.Rows(ColumnMember).Cells(13).Value.ToString() = "" Then

                            MsgBox(("                            Missing 'A0' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        If InelasticDataGridView.Rows(ColumnMember).Cells(14).Value.ToString() = "" Then

                            MsgBox(("                            Missing 'A1' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        If InelasticDataGridView.Rows(ColumnMember).Cells(15).Value.ToString() = "" Then

                            MsgBox(("                            Missing 'A2' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        If InelasticDataGridView.Rows(ColumnMember).Cells(16).Value.ToString() = "" Then

                            MsgBox(("                            Missing 'A3' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        If InelasticDataGridView.Rows(ColumnMember).Cells(17).Value.ToString() = "" Then

                            MsgBox(("                            Missing 'B0' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        If InelasticDataGridView.Rows(ColumnMember).Cells(18).Value.ToString() = "" Then

                            MsgBox(("                            Missing 'B1' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        If InelasticDataGridView.Rows(ColumnMember).Cells(19).Value.ToString() = "" Then

                            MsgBox(("                            Missing 'B2' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        If InelasticDataGridView.Rows(ColumnMember).Cells(20).Value.ToString() = "" Then

                            MsgBox(("                            Missing 'B3' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                    End If

                    ' PPrr numbers the row from one for the messages below, so row 0 is reported
                    ' as Column 1.
                    PPrr = ColumnMember + 1
                    ' Cell 91 works as a switch: only the text "1" requires the five shear failure
                    ' mode values in cells 92 to 96. Any other value skips them.
                    If InelasticDataGridView.Rows(ColumnMember).Cells(91).Value.ToString() = "1" Then

                        If InelasticDataGridView.Rows(ColumnMember).Cells(92).Value.ToString() = "" Then

                            MsgBox(("                            Missing Column " & PPrr & " Shear Failure Mode 'VCI' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        If InelasticDataGridView.Rows(ColumnMember).Cells(93).Value.ToString() = "" Then

                            MsgBox(("                            Missing Column " & PPrr & " Shear Failure Mode 'VCF' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        If InelasticDataGridView.Rows(ColumnMember).Cells(94).Value.ToString() = "" Then

                            MsgBox(("                            Missing Column " & PPrr & " Shear Failure Mode 'VS' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        If InelasticDataGridView.Rows(ColumnMember).Cells(95).Value.ToString() = "" Then

                            MsgBox(("                            Missing Column " & PPrr & " Shear Failure Mode 'C' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        If InelasticDataGridView.Rows(ColumnMember).Cells(96).Value.ToString() = "" Then

                            MsgBox(("                            Missing Column " & PPrr & " Shear Failure Mode 'ALFA' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                    End If


                    ' Cell 97 switches on the bottom connection check in the same way. When it is
                    ' "1", cells 98 to 103 are required and reported with "at Column Bottom" in
                    ' the message.
                    If InelasticDataGridView.Rows(ColumnMember).Cells(97).Value.ToString() = "1" Then

                        If InelasticDataGridView.Rows(ColumnMember).Cells(98).Value.ToString() = "" Then

                            MsgBox(("                            Missing Column " & PPrr & " Connection Shear Failure Mode at Column Bottom  'Initial Concrete Principle Tensile Stress' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        If InelasticDataGridView.Rows(ColumnMember).Cells(99).Value.ToString() = "" Then

                            MsgBox(("                            Missing Column " & PPrr & " Connection Shear Failure Mode at Column Bottom 'HH' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        ' Cells 99 and 100 are reported as HH and UU, followed by beam depth,
                        ' width and prestress in cells 101 to 103.
                        If InelasticDataGridView.Rows(ColumnMember).Cells(100).Value.ToString() = "" Then

                            MsgBox(("                            Missing Column " & PPrr & " Connection Shear Failure Mode at Column Bottom 'UU' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        If InelasticDataGridView.Rows(ColumnMember).Cells(101).Value.ToString() = "" Then

                            MsgBox(("                            Missing Column " & PPrr & " Connection Shear Failure Mode at Column Bottom 'Beam Depth' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        If InelasticDataGridView.Rows(ColumnMember).Cells(102).Value.ToString() = "" Then

                            MsgBox(("                            Missing Column " & PPrr & " Connection Shear Failure Mode at Column Bottom 'Beam Width' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        If InelasticDataGridView.Rows(ColumnMember).Cells(103).Value.ToString() = "" Then

                            MsgBox(("                            Missing Column " & PPrr & " Connection Shear Failure Mode at Column Bottom 'Prestress Force at Beam' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                    End If


                    ' Cell 104 switches on the top connection group. When it is "1", cells 105 to
                    ' 110 are required, and their messages name footing depth, width and
                    ' prestress.
                    If InelasticDataGridView.Rows(ColumnMember).Cells(104).Value.ToString() = "1" Then

                        If InelasticDataGridView.Rows(ColumnMember).Cells(105).Value.ToString() = "" Then

                            MsgBox(("                            Missing Column " & PPrr & " Connection Shear Failure Mode at Column Top  'Initial Concrete Principle Tensile Stress' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        If InelasticDataGridView.Rows(ColumnMember).Cells(106).Value.ToString() = "" Then

                            MsgBox(("                            Missing Column " & PPrr & " Connection Shear Failure Mode at Column Top 'HH' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        If InelasticDataGridView.Rows(ColumnMember).Cells(107).Value.ToString() = "" Then

                            MsgBox(("                            Missing Column " & PPrr & " Connection Shear Failure Mode at Column Top 'UU' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        If InelasticDataGridView.Rows(ColumnMember).Cells(108).Value.ToString() = "" Then

                            MsgBox(("                            Missing Column " & PPrr & " Connection Shear Failure Mode at Column Top 'Footing Depth' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        If InelasticDataGridView.Rows(ColumnMember).Cells(109).Value.ToString() = "" Then

                            MsgBox(("                            Missing Column " & PPrr & " Connection Shear Failure Mode at Column Top 'Footing Width' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                        If InelasticDataGridView.Rows(ColumnMember).Cells(110).Value.ToString() = "" Then

                            MsgBox(("                            Missing Column " & PPrr & " Connection Shear Failure Mode at Column Top 'Prestress Force at Footing' data ! Please enter data then try again !                               "), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                    End If
                Next ColumnMember

                ' Each item in Form2.ComboBox1 is treated as a file path, and the file is deleted
                ' if it exists. Paths that do not exist are skipped by the Exists test, so
                ' DeleteFile is not called for them. The items stay in the list.
                Dim numberofFiles As Integer = Form2.ComboBox1.Items.Count
                If numberofFiles > 0 Then

                    For y = 0 To numberofFiles - 1

                        FileString1 = Form2.ComboBox1.Items.Item(y).ToString
                        If System.IO.File.Exists(FileString1) = True Then
                            My.Computer.FileSystem.DeleteFile(FileString1)
                        End If
                        FileString1 = ""

                    Next

                End If


                ' ComboBox2's items are deleted the same way. Both deletions happen before
                ' Dialog17 is shown, so they take effect even if the user then cancels.
                Dim numberOutput As Integer = Form2.ComboBox2.Items.Count

                If numberOutput > 0 Then

                    For w = 0 To numberOutput - 1

                        FileString2 = Form2.ComboBox2.Items.Item(w).ToString
                        If System.IO.File.Exists(FileString2) = True Then
                            My.Computer.FileSystem.DeleteFile(FileString2)
                        End If
                        FileString2 = ""

                    Next

                End If


                'pop 'Save File' screen to ask user to input filename
                pn = Me.Text
                ' The dialog shows the form title and the two file names built from it. For
                ' example, a title of "Frame" shows "Frame.dat" and "FrameOut.dat".
                Dialog17.Text = pn
                Dialog17.Label3.Text = (pn & ".dat")
                Dialog17.Label5.Text = (pn & "Out.dat")
                ' ShowDialog blocks until the dialog closes; its result is then read from
                ' Dialog17.DialogResult on the next line.
                Dialog17.ShowDialog()

                'if 'Save File' screen is clicked, save data and run Fortran file
                If Dialog17.DialogResult = System.Windows.Forms.DialogResult.OK Then

                    ' The wait cursor is reset only at the end of this block. The early exits on a
                    ' read or save failure return before that reset.
                    Cursor.Current = Cursors.WaitCursor

                    ' Count starts at 1, meaning no stored project has this title. It is set to 0
                    ' when any row's Project_Name equals pn and is never set back, so the end
                    ' value only says whether at least one match exists. For example, rows "A",
                    ' "Frame", "Z" with pn "Frame" give Count 0.
                    Dim Count As Integer = 1
                    ' The Order By does not change the result, because every row is read before
                    ' Count is used.
                    mainType = "Select * from Project_Info Order by Project_Name"

                    myCommand2 = New System.Data.OleDb.OleDbCommand(mainType, myConn)
                    ' The connection is opened here and closed in the Finally block below, so it
                    ' is closed again before saveNew or saveOld is called.
                    myConn.Open()
                    myReader2 = myCommand2.ExecuteReader

                    Try
                        While myReader2.Read()

                            ' The match is an exact string comparison of the whole name with pn.
                            mainUser = CStr(myReader2("Project_Name"))

                            If mainUser = pn Then

                                Count = 0

                            End If

                        End While

                    Catch myException
                        ' Any exception raised while reading rows is shown in a message box and
                        ' ends the click without saving or running.
                        MsgBox(myException.Message, MsgBoxStyle.Information)
                        Exit Sub
                    Finally
                        ' Finally runs on the Exit Sub path too, so the reader and connection are
                        ' closed both after a read error and after a normal scan.
                        myReader2.Close()
                        myConn.Close()

                    End Try

                    ' Count is always 0 or 1 at this point, so exactly one of the two save
                    ' branches runs: saveNew when the title is not in Project_Info, saveOld when
                    ' it is.
                    If Count = 1 Then

                        ' A saveNewFail of 1 from this save ends the click before the data file
                        ' and the run, and is reset to 0, so the next click tries again.
                        saveNew()
                        If saveNewFail = 1 Then
                            saveNewFail = 0
                            Exit Sub
                        End If

                    End If

                    If Count = 0 Then

                        saveOld()
                        ' saveOldFail is handled like saveNewFail. A value of 1 is cleared and
                        ' ends the click before TextFile and runFORTRAN are called.
                        If saveOldFail = 1 Then
                            saveOldFail = 0
                            Exit Sub
                        End If

                    End If

                    ' TextFile runs after the save and before runFORTRAN, so the run starts only
                    ' once the save step has not reported a failure.
                    TextFile()

                    ' runFORTRAN is called on both the new and the existing project paths.
                    runFORTRAN()

                    ' These Struct menu items are enabled after runFORTRAN returns, and nothing in
                    ' this handler disables them again.
                    Struct.ViewGeneratedDataFileToolStripMenuItem.Enabled = True
                    Struct.PrintToolStripMenuItem.Enabled = True

                    Struct.ToolStripDropDownButton6.Enabled = True

                    ' The wait cursor set above is restored here, after the run call returns.
                    Cursor.Current = Cursors.Default

                Else

                    ' Cancel, or any result other than OK, ends the click with nothing saved or
                    ' run. The file deletions above have already happened.
                    Exit Sub

                End If

            End If
        End If


    End Sub

End Class
