' Runs one structural analysis from this form when the toolbar button is clicked. It first calls
' saveAll and InelasticFill, then checks in a fixed order that every required value is present:
' the text boxes, the dead-load rows, and row 0 of the template and inelastic grids. If all are
' present, it asks Dialog17 to confirm the file names, deletes the files listed in Form2's two
' combo boxes, and looks up the project name in the Project_Info table through myConn. It then
' calls saveNew for a new name or saveOld for a known one, and reads that call's failure flag.
' Only if that save did not fail does it call TextFile and then runFORTRAN and enable the result
' menu items on Struct.
Imports System.IO
Imports System.Data.OleDb

Partial Public Class SELLEZOFix4PHForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label

    ''' <summary>
    ''' Every check below stops at the first missing value, shows one message and ends the click. No
    ''' later check runs, and nothing is deleted, saved or run.
    ''' </summary>
    Private Sub ToolStripButton131_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton131.Click
        ' saveAll runs before any validation, so it happens on every click, including clicks that
        ' a check below then stops.
        saveAll()
        ' InelasticFill is called before InelasticDataGridView is read below, so the inelastic
        ' checks see the grid as it stands after this call.
        InelasticFill()

        ' a holds the number of dead-load rows to check, b and c hold the two combo box item
        ' counts, and d, f and g are loop indices.
        Dim a, b, c, d, f, g As Integer
        Dim delFile As String, delFile2 As String
        Dim k As OleDbCommand, m1 As String, project_name As String
        ' Exist_List_App works as a flag: 1 means no Project_Info row matched pn, 0 means at least
        ' one did.
        Dim sqlRead As OleDbDataReader, Exist_List_App As Integer

        ' Only an exact empty string counts as missing, so a field holding only spaces passes. The
        ' If/ElseIf chain reports just the first empty field, in this order.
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
        ElseIf TextBox10.Text = "" Then
            MsgBox("                            Missing 'D' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
        ElseIf XsTextBox.Text = "" Then
            MsgBox("                            Missing 'Xs' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
        ElseIf EsTextBox.Text = "" Then
            MsgBox("                            Missing 'Es' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
        Else
            ' The last grid row is left out of the check. For example, 4 rows give a = 3, so rows
            ' 0 to 2 are checked. With one row or none, a is 0 or less and the loop is skipped.
            a = DeadLoadDataGridView.RowCount - 1
            If a > 0 Then
                For g = 0 To a - 1
                    ' Column 2 (Pi) and column 3 (Ri) are checked for each counted row, and an
                    ' empty one ends the whole click at once.
                    If DeadLoadDataGridView.Rows(g).Cells(2).Value.ToString = "" Then
                        MsgBox("                            Missing 'Pi' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                    If DeadLoadDataGridView.Rows(g).Cells(3).Value.ToString = "" Then
                        MsgBox("                            Missing 'Ri' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                Next g
            End If

            ' Only row 0 of the template grid is checked, in this column order: 36 to 38, then 21
            ' to 25, 28 to 33, 39, 40, 42 and 43. Columns 26, 27, 34, 35 and 41 are not checked.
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
                ' A0 to A3 (columns 13 to 16) are required only when column 12 holds exactly this
                ' text. Any other non-empty value skips these four checks.
                If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Plastic Moment-Axial Load Interaction" Then
                    If InelasticDataGridView.Rows(0).Cells(13).Value.ToString = "" Then
                        MsgBox("                            Missing 'A0' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                    If InelasticDataGridView.Rows(0).Cells(14).Value.ToString = "" Then
                        MsgBox("                            Missing 'A1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                    If InelasticDataGridView.Rows(0).Cells(15).Value.ToString = "" Then
                        MsgBox("                            Missing 'A2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                    If InelasticDataGridView.Rows(0).Cells(16).Value.ToString = "" Then
                        MsgBox("                            Missing 'A3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                End If

                ' The horizontal bracing values are read from row 0, columns 74 to 78 and then 80.
                ' Column 79 is not checked.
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
                Else
                    ' pn is not declared in this method. It takes the form caption here, and that
                    ' value is both the base file name shown in Dialog17 and the name matched
                    ' against Project_Name below.
                    pn = Me.Text
                    Dialog17.Text = pn
                    ' For example, a caption of "Frame1" shows "Frame1.dat" and "Frame1Out.dat" in
                    ' the dialog.
                    Dialog17.Label3.Text = pn & ".dat"
                    Dialog17.Label5.Text = pn & "Out.dat"
                    Dialog17.ShowDialog()
                    ' Any result other than OK ends the click here, before any file is deleted or
                    ' the database is opened.
                    If Dialog17.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub
                    ' Each ComboBox1 item on Form2 is treated as a path. The loop runs from 0 to b
                    ' - 1, so an empty list deletes nothing.
                    b = Form2.ComboBox1.Items.Count
                    If b > 0 Then
                        For f = 0 To b - 1
                            delFile = Form2.ComboBox1.Items(f).ToString
                            ' Each list item is used as a file path and missing files are skipped.
                            ' Deletion happens only after the name dialog is confirmed.
                            If File.Exists(delFile) Then
                                My.Computer.FileSystem.DeleteFile(delFile)
                            End If
                            delFile = ""
                        Next
                    End If

                    ' ComboBox2 is processed the same way, after all ComboBox1 items.
                    c = Form2.ComboBox2.Items.Count
                    If c > 0 Then
                        For d = 0 To c - 1
                            delFile2 = Form2.ComboBox2.Items(d).ToString
                            If File.Exists(delFile2) Then
                                My.Computer.FileSystem.DeleteFile(delFile2)
                            End If
                            delFile2 = ""
                        Next
                    End If

                    If Dialog17.DialogResult = Windows.Forms.DialogResult.OK Then
                        ' The wait cursor is set back to Default only at the end of the path where
                        ' the analysis has run. The Exit Sub paths below leave before that point.
                        Cursor.Current = Cursors.WaitCursor

                        ' The flag starts at 1 and is set to 0 by any row equal to pn. The loop
                        ' reads every row, so a duplicate name gives the same result as a single
                        ' match, and the row order has no effect on it.
                        Exist_List_App = 1
                        m1 = "Select * from Project_Info Order by Project_Name"
                        ' The command uses the shared connection myConn. It is opened here and
                        ' closed in the Finally block below, so it is closed again before saveNew
                        ' or saveOld is called.
                        k = New OleDbCommand(m1, myConn)
                        myConn.Open()
                        ' ExecuteReader runs before the Try, so an error raised while opening or
                        ' executing is not caught by the Catch below.
                        sqlRead = k.ExecuteReader
                        Try
                            While sqlRead.Read
                                ' The Project_Name field is assigned to a String and compared with
                                ' pn by whole value, so a name that differs in any character
                                ' counts as a new project.
                                project_name = sqlRead("Project_Name")
                                If project_name = pn Then Exist_List_App = 0
                            End While
                        Catch ex As Exception
                            ' A read error is shown and the click ends. The Finally block still
                            ' closes the reader and the connection on that Exit Sub.
                            MsgBox(ex.Message, MsgBoxStyle.Critical)
                            Exit Sub
                        Finally
                            sqlRead.Close()
                            myConn.Close()
                        End Try

                        ' The flag is only ever 0 or 1, so exactly one of this branch and the next
                        ' runs.
                        If Exist_List_App = 1 Then
                            ' A flag set by this save is cleared and this click ends without
                            ' writing the data file or running the solver, so the next click tries
                            ' the save again.
                            saveNew()
                            If saveNewFail = 1 Then
                                saveNewFail = 0
                                Exit Sub
                            End If
                        End If
                        If Exist_List_App = 0 Then
                            ' Same rule for an existing project: a set flag is cleared and the
                            ' click stops before TextFile and runFORTRAN.
                            saveOld()
                            If saveOldFail = 1 Then
                                saveOldFail = 0
                                Exit Sub
                            End If
                        End If

                        ' TextFile is called before runFORTRAN, and both run only after a save
                        ' whose failure flag was not set.
                        TextFile()
                        runFORTRAN()

                        ' These three menu items on Struct are enabled only after runFORTRAN
                        ' returns. Any earlier exit leaves them as they were.
                        Struct.ViewGeneratedDataFileToolStripMenuItem.Enabled = True
                        Struct.PrintToolStripMenuItem.Enabled = True
                        Struct.ToolStripDropDownButton6.Enabled = True
                        Cursor.Current = Cursors.Default
                    End If
                End If
            End If
        End If
    End Sub
End Class
