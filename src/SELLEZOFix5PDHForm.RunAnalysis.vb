' Handles the run button. It saves the form, calls InelasticFill, and then checks required inputs
' in a fixed order: text boxes first, then the dead-load grid rows, then row 0 of the template
' grid, then row 0 of the inelastic grid. The first empty value shows a message and stops the run,
' so the user fixes one field and clicks again. When every check passes and Dialog17 is confirmed,
' the files listed in Form2's two combo boxes are deleted. A Project_Info lookup on the caption
' held in pn then decides whether saveNew or saveOld runs. After a successful save, TextFile and
' runFORTRAN are called and menu items on Struct are enabled.
Imports System.Data.OleDb

Partial Public Class SELLEZOFix5PDHForm
    Inherits System.Windows.Forms.Form

#Region "Run Analysis Program"

    ''' <summary>
    ''' Runs the whole check, confirm, save and solve sequence in one pass. Any failed step returns
    ''' early without undoing earlier steps.
    ''' </summary>
    Private Sub ToolStripButton131_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton131.Click

        ' saveAll and InelasticFill run before any validation, so they still take effect when a
        ' later check stops the run.
        Call saveAll()

        ' The grid checks below read InelasticDataGridView row 0 only after this call, so they see
        ' whatever InelasticFill leaves in that grid.
        Call InelasticFill()

        ' Each branch of this ElseIf chain shows one message and then falls out of the whole If,
        ' so only the first empty field is reported. A box is treated as missing only when its
        ' text is exactly empty, so text made of spaces passes.
        If ModelRichTextBox.Text = "" Then
            MsgBox("                            Missing ' Name of Structural Model ' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
        ElseIf TitleRichTextBox.Text = "" Then
            MsgBox("                            Missing ' Project Title / Remark ' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
        ElseIf TextBox1.Text = "" Then
            MsgBox("                            Missing 'L1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
        ElseIf TextBox2.Text = "" Then
            MsgBox("                            Missing 'L2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
        ElseIf TextBox5.Text = "" Then
            MsgBox("                            Missing 'S1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
        ElseIf TextBox6.Text = "" Then
            MsgBox("                            Missing 'S2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
        ElseIf TextBox7.Text = "" Then
            MsgBox("                            Missing 'S3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
        ElseIf TextBox8.Text = "" Then
            MsgBox("                            Missing 'S4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
        ElseIf TextBox9.Text = "" Then
            MsgBox("                            Missing 'S5' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
        ElseIf S6TextBox.Text = "" Then
            MsgBox("                            Missing 'S6' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
        ElseIf TextBox10.Text = "" Then
            MsgBox("                            Missing 'D' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

        ElseIf XsTextBox.Text = "" Then
            MsgBox("                            Missing 'Xs' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
        ElseIf EsTextBox.Text = "" Then
            MsgBox("                            Missing 'Es' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

        Else
            Dim InelasticStart As Integer = 0
            ' RowCount minus one leaves out the last grid row. For example, 4 rows gives 3 here
            ' and the loop checks rows 0 to 2. With 2 rows only row 0 is checked, and with 1 row
            ' or none the loop is skipped.
            Dim DeadLoadRowCount As Integer = DeadLoadDataGridView.RowCount - 1
            If DeadLoadRowCount > 0 Then
                For InelasticStart = 0 To DeadLoadRowCount - 1
                    ' Cells 2 and 3 of each checked row must be non-empty. Exit Sub is needed
                    ' because this check sits inside the loop and would otherwise let the code
                    ' below run after a message.
                    If DeadLoadDataGridView.Rows(InelasticStart).Cells(2).Value.ToString = "" Then
                        MsgBox("                            Missing 'Pi' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                        Exit Sub
                    ElseIf DeadLoadDataGridView.Rows(InelasticStart).Cells(3).Value.ToString = "" Then
                        MsgBox("                            Missing 'Ri' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                Next

            End If

            ' Only row 0 of the template grid is checked, in this order: cells 36 to 38, then 21
            ' to 26, 28 to 34, 39, 40, 42 and 43. Cells 27 and 41 are not checked.
            If TemplateDataGridView.Rows(0).Cells(36).Value.ToString = "" Then
                MsgBox("                            Missing 'Xc' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf TemplateDataGridView.Rows(0).Cells(37).Value.ToString = "" Then
                MsgBox("                            Missing 'N' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf TemplateDataGridView.Rows(0).Cells(38).Value.ToString = "" Then
                MsgBox("                            Missing 'I' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf TemplateDataGridView.Rows(0).Cells(21).Value.ToString = "" Then
                MsgBox("                            Missing 'CS' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf TemplateDataGridView.Rows(0).Cells(22).Value.ToString = "" Then
                MsgBox("                            Missing 'C1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf TemplateDataGridView.Rows(0).Cells(23).Value.ToString = "" Then
                MsgBox("                            Missing 'C2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf TemplateDataGridView.Rows(0).Cells(24).Value.ToString = "" Then
                MsgBox("                            Missing 'C3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf TemplateDataGridView.Rows(0).Cells(25).Value.ToString = "" Then
                MsgBox("                            Missing 'C4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf TemplateDataGridView.Rows(0).Cells(26).Value.ToString = "" Then
                MsgBox("                            Missing 'C5' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf TemplateDataGridView.Rows(0).Cells(28).Value.ToString = "" Then
                MsgBox("                            Missing 'CE' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf TemplateDataGridView.Rows(0).Cells(29).Value.ToString = "" Then
                MsgBox("                            Missing 'W1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf TemplateDataGridView.Rows(0).Cells(30).Value.ToString = "" Then
                MsgBox("                            Missing 'W2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf TemplateDataGridView.Rows(0).Cells(31).Value.ToString = "" Then
                MsgBox("                            Missing 'W3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf TemplateDataGridView.Rows(0).Cells(32).Value.ToString = "" Then
                MsgBox("                            Missing 'W4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf TemplateDataGridView.Rows(0).Cells(33).Value.ToString = "" Then
                MsgBox("                            Missing 'W5' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf TemplateDataGridView.Rows(0).Cells(34).Value.ToString = "" Then
                MsgBox("                            Missing 'W6' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf TemplateDataGridView.Rows(0).Cells(39).Value.ToString = "" Then
                MsgBox("                            Missing 'Young's Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf TemplateDataGridView.Rows(0).Cells(40).Value.ToString = "" Then
                MsgBox("                            Missing 'Shear Modulus' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf TemplateDataGridView.Rows(0).Cells(42).Value.ToString = "" Then
                MsgBox("                            Missing 'Moment of inertia Iyy' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf TemplateDataGridView.Rows(0).Cells(43).Value.ToString = "" Then
                MsgBox("                            Missing 'Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf InelasticDataGridView.Rows(0).Cells(5).Value.ToString = "" Then
                MsgBox("                            Missing 'Plastic Yield Hardening Ratio' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf InelasticDataGridView.Rows(0).Cells(6).Value.ToString = "" Then
                MsgBox("                            Missing 'Elastic Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf InelasticDataGridView.Rows(0).Cells(7).Value.ToString = "" Then
                MsgBox("                            Missing 'Elastic Moment of Inertia I' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf InelasticDataGridView.Rows(0).Cells(8).Value.ToString = "" Then
                MsgBox("                            Missing 'Plastic Moment  Mp' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf InelasticDataGridView.Rows(0).Cells(9).Value.ToString = "" Then
                MsgBox("                            Missing 'Plastic Rotation Capacity' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf InelasticDataGridView.Rows(0).Cells(10).Value.ToString = "" Then
                MsgBox("                            Missing 'Axial Yield Load Py' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf InelasticDataGridView.Rows(0).Cells(11).Value.ToString = "" Then
                MsgBox("                            Missing 'Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            ElseIf InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "" Then
                MsgBox("                            Missing 'Interaction' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

            Else
                ' The A0 to A3 cells (13 to 16) are required only when cell 12 equals this exact
                ' string. Any other text skips them. This If is outside the ElseIf chain, so each
                ' failure needs its own Exit Sub to stop the bracing checks and the run.
                If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Plastic Moment-Axial Load Interaction" Then
                    If InelasticDataGridView.Rows(0).Cells(13).Value.ToString = "" Then
                        MsgBox("                            Missing 'A0' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                        Exit Sub
                    ElseIf InelasticDataGridView.Rows(0).Cells(14).Value.ToString = "" Then
                        MsgBox("                            Missing 'A1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                        Exit Sub
                    ElseIf InelasticDataGridView.Rows(0).Cells(15).Value.ToString = "" Then
                        MsgBox("                            Missing 'A2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                        Exit Sub
                    ElseIf InelasticDataGridView.Rows(0).Cells(16).Value.ToString = "" Then
                        MsgBox("                            Missing 'A3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                End If

                ' The horizontal bracing cells are 74 to 78 and 80, and the diagonal bracing cells
                ' are 81 to 85 and 87. Cells 79 and 86 are not checked, and only row 0 is read.
                If InelasticDataGridView.Rows(0).Cells(74).Value.ToString = "" Then
                    MsgBox("                            Missing 'Horizontal Bracing, Elastic Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

                ElseIf InelasticDataGridView.Rows(0).Cells(75).Value.ToString = "" Then
                    MsgBox("                            Missing 'Horizontal Bracing, Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

                ElseIf InelasticDataGridView.Rows(0).Cells(76).Value.ToString = "" Then
                    MsgBox("                            Missing 'Horizontal Bracing, Radius of gyration R' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

                ElseIf InelasticDataGridView.Rows(0).Cells(77).Value.ToString = "" Then
                    MsgBox("                            Missing 'Horizontal Bracing, Yield Stress Ys' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

                ElseIf InelasticDataGridView.Rows(0).Cells(78).Value.ToString = "" Then
                    MsgBox("                            Missing 'Horizontal Bracing, Failure Ductilities Due to Elongation' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

                ElseIf InelasticDataGridView.Rows(0).Cells(80).Value.ToString = "" Then
                    MsgBox("                            Missing 'Horizontal Bracing, Cross Section Shape' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

                ElseIf InelasticDataGridView.Rows(0).Cells(81).Value.ToString = "" Then
                    MsgBox("                            Missing 'Diagonal Bracing, Elastic Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

                ElseIf InelasticDataGridView.Rows(0).Cells(82).Value.ToString = "" Then
                    MsgBox("                            Missing 'Diagonal Bracing, Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

                ElseIf InelasticDataGridView.Rows(0).Cells(83).Value.ToString = "" Then
                    MsgBox("                            Missing 'Diagonal Bracing, Radius of gyration R' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

                ElseIf InelasticDataGridView.Rows(0).Cells(84).Value.ToString = "" Then
                    MsgBox("                            Missing 'Diagonal Bracing, Yield Stress Ys' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

                ElseIf InelasticDataGridView.Rows(0).Cells(85).Value.ToString = "" Then
                    MsgBox("                            Missing 'Diagonal Bracing, Failure Ductilities Due to Elongation' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

                ElseIf InelasticDataGridView.Rows(0).Cells(87).Value.ToString = "" Then
                    MsgBox("                            Missing 'Diagonal Bracing, Cross Section Shape' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)

                Else

                    ' The form caption becomes pn, and Dialog17's labels are built from it. For
                    ' example, the caption Frame1 shows Frame1.dat and Frame1Out.dat.
                    pn = Me.Text
                    Dialog17.Text = pn
                    Dialog17.Label3.Text = pn & ".dat"
                    Dialog17.Label5.Text = pn & "Out.dat"

                    Dialog17.ShowDialog()
                    ' Cancel or any result other than OK ends the click here, before any file is
                    ' deleted or the database is opened.
                    If Dialog17.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

                    Dim g As Integer

                    ' Each ComboBox1 item is used as a file path. The deletion happens only after
                    ' Dialog17 is confirmed.
                    Dim numDotDat As Integer = Form2.ComboBox1.Items.Count 'Count the number input load data in the current project  
                    ' A path is deleted only if it exists, so listed paths that are already gone
                    ' are skipped without error. The items themselves stay in ComboBox1.
                    If numDotDat > 0 Then
                        For g = 0 To numDotDat - 1
                            Dim myDirectoriesInput As String
                            myDirectoriesInput = Form2.ComboBox1.Items.Item(g).ToString()
                            If System.IO.File.Exists(myDirectoriesInput) = True Then
                                My.Computer.FileSystem.DeleteFile(myDirectoriesInput)
                            End If
                            myDirectoriesInput = ""
                        Next
                    End If

                    Dim o As Integer

                    ' The same delete pattern runs over ComboBox2's items. After this point no
                    ' file named in that list is left on disk when the solver is started.
                    Dim numDotDatOut As Integer = Form2.ComboBox2.Items.Count 'Delete output data file 
                    If numDotDatOut > 0 Then
                        For o = 0 To numDotDatOut - 1
                            Dim myDirectoriesOutput As String
                            myDirectoriesOutput = Form2.ComboBox2.Items.Item(o).ToString()
                            If System.IO.File.Exists(myDirectoriesOutput) = True Then
                                My.Computer.FileSystem.DeleteFile(myDirectoriesOutput)
                            End If
                            myDirectoriesOutput = ""
                        Next
                    End If

                    ' This test always passes, because any other result has already left at the
                    ' check after ShowDialog.
                    If Dialog17.DialogResult = Windows.Forms.DialogResult.OK Then
                        Cursor.Current = Cursors.WaitCursor
                        Dim ifConut As Integer
                        ' ifConut starts at 1, meaning no matching project was found. It drops to
                        ' 0 if any row's Project_Name equals pn. For example, rows A and B with pn
                        ' equal to B give 0.
                        ifConut = 1
                        Dim strtext As String
                        Dim value As String


                        ' The sort order does not affect the outcome, because only whether a match
                        ' exists is kept.
                        strtext = "Select * from Project_Info Order by Project_Name"

                        Dim command As New OleDbCommand(strtext, myConn)
                        ' The connection opened here is closed together with the reader in the
                        ' Finally block below.
                        myConn.Open()
                        Dim read As OleDbDataReader = command.ExecuteReader()

                        ' Any exception while reading is reported and ends this click.
                        Try
                            ' Every row is read even after a match, since the loop has no early
                            ' exit. ifConut stays 0 once it is set.
                            While read.Read

                                value = read("Project_Name")
                                If value = pn Then
                                    ifConut = 0
                                End If

                            End While

                        Catch ex As Exception
                            ' Exit Sub inside Catch still runs Finally, so the reader and
                            ' connection are closed before the handler returns. No save or solver
                            ' call happens after a read error.
                            MsgBox(ex.Message, MsgBoxStyle.Critical)
                            Exit Sub
                        Finally
                            read.Close()
                            myConn.Close()

                        End Try

                        If ifConut = 1 Then
                            ' The flag is tested after saveNew is called. A value of 1 set by
                            ' this save is cleared and ends this run without starting the solver,
                            ' so the next click tries again.
                            Call saveNew()
                            If saveNewFail = 1 Then
                                saveNewFail = 0
                                Exit Sub
                            End If
                        End If

                        ' This branch and the one above are exclusive, because ifConut is only
                        ' ever 0 or 1 here. saveOldFail uses the same reset-and-return pattern as
                        ' saveNewFail.
                        If ifConut = 0 Then
                            Call saveOld()
                            If saveOldFail = 1 Then
                                saveOldFail = 0
                                Exit Sub
                            End If
                        End If

                        ' TextFile and runFORTRAN are reached only after validation, confirmation,
                        ' file deletion and a save that did not raise its fail flag. TextFile is
                        ' always called before runFORTRAN.
                        Call TextFile()

                        Call runFORTRAN()
                        ' These Struct menu items and the drop-down button are enabled only after
                        ' runFORTRAN returns. A run stopped earlier leaves them as they were.
                        Struct.ViewGeneratedDataFileToolStripMenuItem.Enabled = True
                        Struct.PrintToolStripMenuItem.Enabled = True

                        Struct.ToolStripDropDownButton6.Enabled = True

                        ' The wait cursor set at the start of this block is reset here, at the end
                        ' of the completed run.
                        Cursor.Current = Cursors.Default

                    End If
                End If
            End If
        End If
    End Sub
#End Region


End Class
