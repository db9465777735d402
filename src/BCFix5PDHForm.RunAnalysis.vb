' Validates the analysis input of the structural model form and, once it is complete, saves the
' project, writes the data file and starts the solver, all from one toolbar click. The handler
' first calls saveAll and InelasticFill, then checks text boxes and fixed grid cells one by one,
' stopping at the first empty field with a message. Next it deletes every existing file listed in
' Form2's two combo boxes and shows Dialog17 with file names built from the form title. On OK it
' looks up that title in the Project_Info table to choose saveNew or saveOld, and stops if either
' save flag is raised. Otherwise it calls TextFile and runFORTRAN and enables the result menu
' items on Struct.
Imports System.IO
Imports System.Data.OleDb
Partial Public Class BCFix5PDHForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every exit below is an Exit Sub, so a later step runs only when all earlier checks have
    ''' passed. The deletions and the dialog come after validation, and the database lookup and
    ''' saves come after the dialog's OK.
    ''' </summary>
    Private Sub ToolStripButton131_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton131.Click

        ' saveAll runs before any check, so it also runs on clicks that validation rejects a few
        ' lines later.
        Call saveAll()
        ' InelasticFill runs before the InelasticDataGridView checks, so those checks see the grid
        ' as InelasticFill leaves it.
        Call InelasticFill()
        ' Each check tests only for an empty string, so any non-empty text passes, whether or not
        ' it is a number. Because the checks run in order, only the first missing field is
        ' reported on each click.
        If ModelRichTextBox.Text = "" Then
            MsgBox("                            Missing ' Name of Structural Model ' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TitleRichTextBox.Text = "" Then
            MsgBox("                            Missing ' Project Title / Remark ' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TextBox1.Text = "" Then
            MsgBox("                            Missing 'L1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TextBox2.Text = "" Then
            MsgBox("                            Missing 'L2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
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
        If TextBox9.Text = "" Then
            MsgBox("                            Missing 'S5' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If S6TextBox.Text = "" Then
            MsgBox("                            Missing 'S6' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TextBox10.Text = "" Then
            MsgBox("                            Missing 'D' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim M, I, ss, nx, C, f As Integer
        Dim NDs As String
        Dim NDD As String

        ' RowCount - 1 leaves out the grid's last row, which is the blank new-row entry when the
        ' grid allows adding rows. For example, three loads plus the blank row give RowCount 4 and
        ' M = 3, so rows 0 to 2 are checked. With only the blank row, M is 0 and the loop is
        ' skipped.
        M = DeadLoadDataGridView.RowCount - 1
        If M > 0 Then
            For I = 0 To M - 1
                ' For each dead-load row, cell 2 ('Pi') and cell 3 ('Ri') must both be filled. The
                ' first empty cell ends the click.
                If DeadLoadDataGridView.Rows.Item(I).Cells(2).Value.ToString = "" Then
                    MsgBox("                            Missing 'Pi' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
                If DeadLoadDataGridView.Rows.Item(I).Cells(3).Value.ToString = "" Then
                    MsgBox("                            Missing 'Ri' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Next
        End If
        ' The template checks read only row 0 and address cells by position, so each index must
        ' match the grid's column order. Cells 21 to 26, 28 to 34, 36 to 40, 42 and 43 are
        ' required, while 27, 35 and 41 are not checked.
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
        If TemplateDataGridView.Rows.Item(0).Cells(25).Value.ToString = "" Then
            MsgBox("                            Missing 'C4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows.Item(0).Cells(26).Value.ToString = "" Then
            MsgBox("                            Missing 'C5' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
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
        If TemplateDataGridView.Rows.Item(0).Cells(33).Value.ToString = "" Then
            MsgBox("                            Missing 'W5' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows.Item(0).Cells(34).Value.ToString = "" Then
            MsgBox("                            Missing 'W6' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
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
        ' The inelastic member properties sit in row 0 at cells 5 to 12. Cell 12 holds the
        ' interaction choice that the next block depends on.
        If InelasticDataGridView.Rows.Item(0).Cells(5).Value.ToString = "" Then
            MsgBox("                            Missing 'Plastic Yield Hardening Ratio' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows.Item(0).Cells(6).Value.ToString = "" Then
            MsgBox("                            Missing 'Elastic Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows.Item(0).Cells(7).Value.ToString = "" Then
            MsgBox("                            Missing 'Elastic Moment of Inertia I' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows.Item(0).Cells(8).Value.ToString = "" Then
            MsgBox("                            Missing 'Plastic Moment  Mp' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows.Item(0).Cells(9).Value.ToString = "" Then
            MsgBox("                            Missing 'Plastic Rotation Capacity' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows.Item(0).Cells(10).Value.ToString = "" Then
            MsgBox("                            Missing 'Axial Yield Load Py' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows.Item(0).Cells(11).Value.ToString = "" Then
            MsgBox("                            Missing 'Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows.Item(0).Cells(12).Value.ToString = "" Then
            MsgBox("                            Missing 'Interaction' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' A0 to A3 (cells 13 to 16) are required only when the interaction text equals this exact
        ' string. Any other non-empty choice skips these four checks.
        If InelasticDataGridView.Rows.Item(0).Cells(12).Value.ToString = "Plastic Moment-Axial Load Interaction" Then
            If InelasticDataGridView.Rows.Item(0).Cells(13).Value.ToString = "" Then
                MsgBox("                            Missing 'A0' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
            If InelasticDataGridView.Rows.Item(0).Cells(14).Value.ToString = "" Then
                MsgBox("                            Missing 'A1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
            If InelasticDataGridView.Rows.Item(0).Cells(15).Value.ToString = "" Then
                MsgBox("                            Missing 'A2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
            If InelasticDataGridView.Rows.Item(0).Cells(16).Value.ToString = "" Then
                MsgBox("                            Missing 'A3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
        End If

        ' Horizontal bracing data is read from cells 74 to 78 and 80, and diagonal bracing data
        ' from cells 81 to 85 and 87. Cells 79 and 86 are not checked.
        If InelasticDataGridView.Rows.Item(0).Cells(74).Value.ToString = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Elastic Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows.Item(0).Cells(75).Value.ToString = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows.Item(0).Cells(76).Value.ToString = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Radius of gyration R' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows.Item(0).Cells(77).Value.ToString = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Yield Stress Ys' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows.Item(0).Cells(78).Value.ToString = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Failure Ductilities Due to Elongation' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows.Item(0).Cells(80).Value.ToString = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Cross Section Shape' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows.Item(0).Cells(81).Value.ToString = "" Then
            MsgBox("                            Missing 'Diagonal Bracing, Elastic Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows.Item(0).Cells(82).Value.ToString = "" Then
            MsgBox("                            Missing 'Diagonal Bracing, Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows.Item(0).Cells(83).Value.ToString = "" Then
            MsgBox("                            Missing 'Diagonal Bracing, Radius of gyration R' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows.Item(0).Cells(84).Value.ToString = "" Then
            MsgBox("                            Missing 'Diagonal Bracing, Yield Stress Ys' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows.Item(0).Cells(85).Value.ToString = "" Then
            MsgBox("                            Missing 'Diagonal Bracing, Failure Ductilities Due to Elongation' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows.Item(0).Cells(87).Value.ToString = "" Then
            MsgBox("                            Missing 'Diagonal Bracing, Cross Section Shape' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Each path listed in Form2.ComboBox1 is deleted if the file exists, and missing paths are
        ' skipped. This runs before Dialog17 is shown, so the files are gone even if the dialog is
        ' then cancelled. The list items themselves stay in the combo box.
        f = Form2.ComboBox1.Items.Count
        If f > 0 Then
            For ss = 0 To f - 1
                NDs = Form2.ComboBox1.Items.Item(ss).ToString

                ' The existence test means a stale path in the list does not make DeleteFile fail
                ' for a file that is no longer there.
                If System.IO.File.Exists(NDs) = True Then
                    My.Computer.FileSystem.DeleteFile(NDs)
                End If

                NDs = ""
            Next
        End If
        ' The paths in Form2.ComboBox2 get the same treatment: every listed file that exists is
        ' deleted, in list order.
        C = Form2.ComboBox2.Items.Count
        If C > 0 Then
            For nx = 0 To C - 1
                NDD = Form2.ComboBox2.Items.Item(nx).ToString

                If System.IO.File.Exists(NDD) = True Then
                    My.Computer.FileSystem.DeleteFile(NDD)
                End If

                NDD = ""
            Next
        End If

        ' pn is not declared in this method, so the project name taken from the form's title stays
        ' available to other members. A title of "Frame1" shows "Frame1.dat" and "Frame1Out.dat"
        ' in the dialog's labels.
        pn = Text
        Dialog17.Text = pn
        Dialog17.Label3.Text = pn & ".dat"
        Dialog17.Label5.Text = pn & "Out.dat"
        ' ShowDialog is modal, so the code below runs only after Dialog17 closes. Any result other
        ' than OK ends the click with nothing saved or run.
        Dialog17.ShowDialog()
        If Dialog17.DialogResult = Windows.Forms.DialogResult.OK Then
            ' The wait cursor covers the lookup, the save, the file write and the solver call
            ' until it is reset at the end.
            Cursor.Current = Cursors.WaitCursor
            Dim CurVis As Integer
            ' CurVis = 1 means the project name was not found in Project_Info. It drops to 0 as
            ' soon as any row matches pn.
            CurVis = 1
            Dim GetString As String
            ' The query reads every project row, and the ORDER BY clause does not affect the
            ' match. The loop below scans the whole result, even after a match.
            GetString = "Select * from Project_Info Order by Project_Name"
            Dim objCommand As New OleDbCommand(GetString, myConn)
            Dim result As String
            ' myConn is shared with other members. It is opened here and closed in the Finally
            ' block, so the connection is released whether or not the read succeeds.
            myConn.Open()
            Dim accRead As OleDbDataReader = Nothing
            ' Any exception while opening or reading the list is reported and the handler
            ' returns without saving.
            Try
                accRead = objCommand.ExecuteReader()
                Do While accRead.Read()
                    ' The Project_Name column is converted to a String for an exact comparison
                    ' with the current title.
                    result = accRead("Project_Name")
                    ' Matching is by full-string equality, so a project whose name differs only in
                    ' spacing counts as a new one.
                    If result = pn Then CurVis = 0
                Loop
            Catch ex As Exception
                Cursor.Current = Cursors.Default
                MsgBox(ex.Message, MsgBoxStyle.Information)
                Exit Sub
            Finally
                ' The reader is closed before its connection. It is checked for Nothing because
                ' ExecuteReader may have thrown before the reader was assigned.
                If accRead IsNot Nothing Then accRead.Close()
                myConn.Close()
            End Try
            ' CurVis can only be 0 or 1 here, so exactly one of saveNew and saveOld runs. A title
            ' not yet in the table is inserted as a new project, and an existing one goes through
            ' saveOld.
            If CurVis = 1 Then
                Call saveNew()
            End If
            If CurVis = 0 Then
                Call saveOld()
            End If
            ' A save refused on this click (saveOld writes through saveNew) ends it here, without
            ' writing the data file or running the solver. The flags are cleared, so the next
            ' click saves again.
            If saveNewFail = 1 Or saveOldFail = 1 Then
                saveNewFail = 0
                saveOldFail = 0
                Exit Sub
            End If
            ' TextFile is called before runFORTRAN, so the data file named in Dialog17 is written
            ' before the solver step starts.
            Call TextFile()
            Call runFORTRAN()
            ' These Struct menu items are enabled only when a click gets this far. Clicks that end
            ' earlier leave them in whatever state they already had.
            Struct.ViewGeneratedDataFileToolStripMenuItem.Enabled = True
            Struct.PrintToolStripMenuItem.Enabled = True
            Struct.ToolStripDropDownButton6.Enabled = True
            ' The cursor is reset here on the success path. The database-error path resets it in
            ' its own Catch block before returning.
            Cursor.Current = Cursors.Default
        End If
    End Sub
End Class
