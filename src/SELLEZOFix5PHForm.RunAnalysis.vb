Imports System.Data.OleDb
Partial Public Class SELLEZOFix5PHForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Project name copied from the form caption. It is the database key and the base of the data
    ''' file names.
    ''' </summary>
    Dim pn As String

    ''' <summary>
    ''' Holds the 'L1' value. The run check tests only that its text is not empty, and it is checked
    ''' third, after the model name and the title.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds the 'L2' value, which is checked for empty text right after TextBox1.
    ''' </summary>
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TextBox5 through TextBox9 hold S1 to S5 in that order. S6 comes from S6TextBox, not from a
    ''' numbered box, so the numbering of these fields does not follow the S index.
    ''' </summary>
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds the 'D' value. It is checked after S6TextBox and before XsTextBox and EsTextBox.
    ''' </summary>
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These two combo boxes belong to this form and are not the Form2.ComboBox1 and
    ''' Form2.ComboBox2 lists whose items the run click treats as file paths to delete.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Only row 0 of this grid is validated, by fixed cell index: cells 5 to 16 hold member
    ''' properties and interaction constants, and cells 74 to 80 hold horizontal bracing data.
    ''' InelasticFill runs at the start of the click, before any of these cells are read.
    ''' </summary>
    Friend WithEvents InelasticDataGridView As System.Windows.Forms.DataGridView

''' <summary>
''' Runs the whole analysis. It first commits pending edits with saveAll and InelasticFill, so
''' validation sees the filled values. It stops at the first missing field, clears old results, asks
''' for confirmation, saves the project as new or updated, writes the input file, runs the solver
''' and enables the result menus.
''' </summary>
Private Sub ToolStripButton131_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton131.Click
        saveAll()
        InelasticFill()
        ' row is the dead load grid counter, and k and m walk the two Form2 file lists. Each loop
        ' uses its own counter and count variable.
        Dim row As Integer
        Dim myRowCount As Integer
        Dim mylComboRowCount As Integer
        Dim mylVComboRowCount As Integer
        Dim k As Integer
        Dim m As Integer
        ' Each name holds one list item at a time. It is set from the item text just before its
        ' File.Exists test.
        Dim mylFileName As String
        Dim myvFileName As String
        ' i is a found flag that decides between inserting and updating the project: 1 means no
        ' matching Project_Name row, and 0 means a match exists.
        Dim i As Integer
        Dim strPN As String
        ' The command and reader are used once, for the project name scan. The connection they use
        ' is the shared myConn field, not one created here.
        Dim myCmd As OleDbCommand
        Dim reader As OleDbDataReader
        Dim qry As String

        ' The text boxes are tested only for an empty string, so spaces or non-numeric text pass
        ' these checks.
        If ModelRichTextBox.Text = "" Then
            ' Checks run in a fixed order, and the first empty field ends the click with one
            ' message. A user with several empty fields therefore gets one message per click, in
            ' this order.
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
        ElseIf TextBox10.Text = "" Then
            MsgBox("                            Missing 'D' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf XsTextBox.Text = "" Then
            MsgBox("                            Missing 'Xs' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf EsTextBox.Text = "" Then
            MsgBox("                            Missing 'Es' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' RowCount - 1 leaves out the last grid row. With a count of 1, no dead load row is
        ' checked.
        myRowCount = DeadLoadDataGridView.RowCount - 1
        ' The guard skips the loop when the grid has at most one row. For example, a RowCount of 4
        ' gives myRowCount 3, so rows 0, 1 and 2 are checked and row 3 is not.
        If myRowCount > 0 Then
            For row = 0 To myRowCount - 1
                ' Cell 2 (Pi) is tested before cell 3 (Ri), so a row missing both reports Pi. Rows
                ' are scanned top down, so the first row with a gap is the one reported.
                If DeadLoadDataGridView.Rows(row).Cells(2).Value.ToString = "" Then
                    MsgBox("                            Missing 'Pi' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf DeadLoadDataGridView.Rows(row).Cells(3).Value.ToString = "" Then
                    MsgBox("                            Missing 'Ri' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Next
        End If
        ' Only row 0 is checked, by fixed column index. Columns 27, 35 and 41 are not checked, and
        ' reordering the grid columns changes which field each message refers to.
        If TemplateDataGridView.Rows(0).Cells(36).Value.ToString = "" Then
            ' The order of the checks is 36, 37 and 38 first, then 21 to 26, 28 to 34, 39, 40, 42
            ' and 43. An empty Xc is therefore reported before an empty CS, even though CS has the
            ' lower column index.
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
        ElseIf TemplateDataGridView.Rows(0).Cells(39).Value.ToString = "" Then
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


        ' These eight cells (5 to 12) are all required whatever the interaction choice. Cell 12 is
        ' tested again just below to decide whether A0 to A3 are also required.
        If InelasticDataGridView.Rows(0).Cells(5).Value.ToString = "" Then
            MsgBox("                            Missing 'Plastic Yield Hardening Ratio' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf InelasticDataGridView.Rows(0).Cells(6).Value.ToString = "" Then
            MsgBox("                            Missing 'Elastic Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf InelasticDataGridView.Rows(0).Cells(7).Value.ToString = "" Then
            MsgBox("                            Missing 'Elastic Moment of Inertia I' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf InelasticDataGridView.Rows(0).Cells(8).Value.ToString = "" Then
            MsgBox("                            Missing 'Plastic Moment  Mp' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf InelasticDataGridView.Rows(0).Cells(9).Value.ToString = "" Then
            MsgBox("                            Missing 'Plastic Rotation Capacity' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf InelasticDataGridView.Rows(0).Cells(10).Value.ToString = "" Then
            MsgBox("                            Missing 'Axial Yield Load Py' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf InelasticDataGridView.Rows(0).Cells(11).Value.ToString = "" Then
            MsgBox("                            Missing 'Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "" Then
            MsgBox("                            Missing 'Interaction' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' A0 to A3 are required only when Interaction matches this text exactly, including case.
        ' Any other interaction choice skips those four cells.
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Plastic Moment-Axial Load Interaction" Then
            ' A0 to A3 sit in cells 13 to 16 and are tested in that order. They are reached only
            ' when cells 5 to 12 are all filled.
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
        ' The bracing checks cover cells 74 to 78 and 80, and cell 79 is not checked.
        If InelasticDataGridView.Rows(0).Cells(74).Value.ToString = "" Then
            ' These checks run only after every member and interaction check above has passed, so
            ' bracing gaps are reported last.
            MsgBox("                            Missing 'Horizontal Bracing, Elastic Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf InelasticDataGridView.Rows(0).Cells(75).Value.ToString = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf InelasticDataGridView.Rows(0).Cells(76).Value.ToString = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Radius of gyration R' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf InelasticDataGridView.Rows(0).Cells(77).Value.ToString = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Yield Stress Ys' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf InelasticDataGridView.Rows(0).Cells(78).Value.ToString = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Failure Ductilities Due to Elongation' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf InelasticDataGridView.Rows(0).Cells(80).Value.ToString = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Cross Section Shape' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The form caption is the project key and the base of both file names. For example, the
        ' caption "Frame1" gives "Frame1.dat" and "Frame1Out.dat".
        pn = Me.Text

        ' Dialog17 gets the project name as its caption and shows the two file names built from
        ' pn. ShowDialog blocks until the user closes it, and its result decides whether anything
        ' below runs.
        Dialog17.Text = pn
        Dialog17.Label3.Text = pn & ".dat"
        Dialog17.Label5.Text = pn & "Out.dat"
        Dialog17.ShowDialog()
        ' Any result other than OK, such as Cancel or closing the dialog, ends the click here. No
        ' file is deleted and the database is not touched in that case.
        If Dialog17.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' Earlier result files named in Form2's two lists are deleted only after the user
        ' confirms at Dialog17.
        mylComboRowCount = Form2.ComboBox1.Items.Count
        ' Each list item's text is used as a file path, so a relative name resolves against the
        ' process's current directory. The File.Exists test makes entries whose files are already
        ' gone pass silently. The Form2 lists themselves are not cleared here.
        If mylComboRowCount > 0 Then
            For k = 0 To mylComboRowCount - 1
                mylFileName = Form2.ComboBox1.Items.Item(k).ToString
                If System.IO.File.Exists(mylFileName) Then My.Computer.FileSystem.DeleteFile(mylFileName)
                mylFileName = ""
            Next
        End If
        ' The second list is handled the same way as the first. Files from both lists are removed
        ' before the project is saved or the solver runs.
        mylVComboRowCount = Form2.ComboBox2.Items.Count
        If mylVComboRowCount > 0 Then
            For m = 0 To mylVComboRowCount - 1
                myvFileName = Form2.ComboBox2.Items.Item(m).ToString
                If System.IO.File.Exists(myvFileName) Then My.Computer.FileSystem.DeleteFile(myvFileName)
                myvFileName = ""
            Next
        End If
        ' Cancelling skips the save, file writing and solver run. The earlier result files are
        ' left in place in that case.
        If Dialog17.DialogResult = Windows.Forms.DialogResult.OK Then
            ' The wait cursor covers the database scan, the save, the input file write and the
            ' solver run. It is set back to Default at the end of this block.
            Cursor.Current = Cursors.WaitCursor

            ' i starts at 1, meaning "not in the database". Any Project_Info row whose
            ' Project_Name equals pn sets it to 0, and the whole table is scanned.
            i = 1
            ' The whole table is read row by row, and the order has no effect on the result. For
            ' example, if pn is "Frame1" and any row holds "Frame1", i ends at 0 and saveOld runs
            ' instead of saveNew.
            qry = "Select * from Project_Info Order by Project_Name"
            myCmd = New OleDbCommand(qry, myConn)
            ' myConn must be closed when this line is reached, because OleDbConnection.Open throws
            ' if the connection is already open.
            myConn.Open()
            ' Errors from Open or ExecuteReader arise before the Try block, so the Catch below
            ' handles only errors raised while reading rows.
            reader = myCmd.ExecuteReader()
            ' An error while reading rows is reported and ends this click.
            Try
                While reader.Read()
                    ' A DBNull Project_Name cannot be converted to String and raises an exception.
                    ' That exception lands in the Catch below and ends the click with its message.
                    strPN = reader("Project_Name")
                    If strPN = pn Then i = 0
                End While
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                Exit Sub
            Finally
                ' Finally closes the reader and the shared connection on every path, so myConn is
                ' closed again before saveNew or saveOld runs.
                reader.Close()
                myConn.Close()
            End Try
            ' Exactly one branch runs: i = 1 inserts a new project, i = 0 updates the existing
            ' one.
            If i = 1 Then
                ' A flag value of 1 set by this save stops this run before anything is written or
                ' run, and is reset to 0, so the next click tries the save again.
                saveNew()
                If saveNewFail = 1 Then
                    saveNewFail = 0
                    Exit Sub
                End If
            End If
            If i = 0 Then
                ' saveOld mirrors saveNew for an existing project. It uses its own saveOldFail
                ' flag, which is reset to 0 on failure so that a later click starts clean.
                saveOld()
                If saveOldFail = 1 Then
                    saveOldFail = 0
                    Exit Sub
                End If
            End If
            ' The input file is written only after the save succeeds and before runFORTRAN. The
            ' view and print menu items are enabled only once both have returned.
            TextFile()
            ' runFORTRAN is called right after TextFile returns, so the solver runs on the input
            ' file just written for this project.
            runFORTRAN()
            ' These items live on the Struct form. This click only ever enables them, so after one
            ' successful run they stay enabled for later runs.
            Struct.ViewGeneratedDataFileToolStripMenuItem.Enabled = True
            Struct.PrintToolStripMenuItem.Enabled = True
            Struct.ToolStripDropDownButton6.Enabled = True
            ' The cursor is restored only on this path. Every earlier Exit Sub inside this block
            ' leaves the method before this line.
            Cursor.Current = Cursors.Default

        End If

    End Sub

End Class
