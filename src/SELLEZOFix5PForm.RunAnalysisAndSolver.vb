' Checks that every required field of this form and its grids is filled, saves the project to the
' database, and runs the external solver INRESB3D.exe on a data file named after the form caption.
' The toolbar click handler drives the whole run. It validates the fields, confirms the paths
' through Dialog17, clears the files listed in Form2, and inserts or updates the Project_Info
' record. It then calls TextFile and runFORTRAN, in that order. runFORTRAN types the file names
' into the solver, waits for it to exit, loads the output into OutputText, copies this form's
' listed files back over Form2's, and removes the scratch files.
Imports System.Data.OleDb

Partial Public Class SELLEZOFix5PForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Source paths used by tempFileCopy, paired by index with the items of Form2.ComboBox2 and
    ''' Form2.ComboBox1.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox


    ''' <summary>
    ''' Runs the full save-and-analyse sequence; any empty required field, a cancelled dialog, a
    ''' database read error or a failed save ends it before the solver starts.
    ''' </summary>
    Private Sub ToolStripButton131_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton131.Click

        ' saveAll and InelasticFill run before any check, so they still run when a check below
        ' then stops the click.
        saveAll()
        InelasticFill()
        ' Each check compares the text with "" and exits on the first empty field, so one click
        ' reports only one missing field. Whitespace-only text passes.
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
        If XsTextBox.Text = "" Then
            MsgBox("                            Missing 'Xs' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If EsTextBox.Text = "" Then
            MsgBox("                            Missing 'Es' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' nmax is RowCount - 1, so the loop visits rows 0 to RowCount - 2 and leaves out the last
        ' row. With 4 rows it checks rows 0, 1 and 2; with 1 row nmax is 0 and nothing is checked.
        Dim nmax As Integer = DeadLoadDataGridView.RowCount - 1
        If nmax > 0 Then
            For k As Integer = 0 To nmax - 1
                If DeadLoadDataGridView.Rows(k).Cells(2).Value.ToString = "" Then
                    MsgBox("                            Missing 'Pi' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
                If DeadLoadDataGridView.Rows(k).Cells(3).Value.ToString = "" Then
                    MsgBox("                            Missing 'Ri' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Next
        End If

        ' Only row 0 of TemplateDataGridView is checked. Columns 21 to 26, 28 to 34, 36 to 40, 42
        ' and 43 are required, and columns 27, 35 and 41 are not checked.
        If TemplateDataGridView.Rows(0).Cells(36).Value.ToString = "" Then
            MsgBox("                            Missing 'Xc' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(37).Value.ToString = "" Then
            MsgBox("                            Missing 'N' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(38).Value.ToString = "" Then
            MsgBox("                            Missing 'I' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(21).Value.ToString = "" Then
            MsgBox("                            Missing 'CS' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(22).Value.ToString = "" Then
            MsgBox("                            Missing 'C1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(23).Value.ToString = "" Then
            MsgBox("                            Missing 'C2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(24).Value.ToString = "" Then
            MsgBox("                            Missing 'C3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(25).Value.ToString = "" Then
            MsgBox("                            Missing 'C4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(26).Value.ToString = "" Then
            MsgBox("                            Missing 'C5' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows(0).Cells(28).Value.ToString = "" Then
            MsgBox("                            Missing 'CE' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(29).Value.ToString = "" Then
            MsgBox("                            Missing 'W1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(30).Value.ToString = "" Then
            MsgBox("                            Missing 'W2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(31).Value.ToString = "" Then
            MsgBox("                            Missing 'W3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(32).Value.ToString = "" Then
            MsgBox("                            Missing 'W4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(33).Value.ToString = "" Then
            MsgBox("                            Missing 'W5' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(34).Value.ToString = "" Then
            MsgBox("                            Missing 'W6' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(39).Value.ToString = "" Then
            MsgBox("                            Missing 'Young's Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows(0).Cells(40).Value.ToString = "" Then
            MsgBox("                            Missing 'Shear Modulus' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows(0).Cells(42).Value.ToString = "" Then
            MsgBox("                            Missing 'Moment of inertia Iyy' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(43).Value.ToString = "" Then
            MsgBox("                            Missing 'Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The inelastic properties are taken from row 0 of InelasticDataGridView, columns 5 to 12.
        If InelasticDataGridView.Rows(0).Cells(5).Value.ToString = "" Then
            MsgBox("                            Missing 'Plastic Yield Hardening Ratio' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(6).Value.ToString = "" Then
            MsgBox("                            Missing 'Elastic Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(7).Value.ToString = "" Then
            MsgBox("                            Missing 'Elastic Moment of Inertia I' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows(0).Cells(8).Value.ToString = "" Then
            MsgBox("                            Missing 'Plastic Moment  Mp' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(9).Value.ToString = "" Then
            MsgBox("                            Missing 'Plastic Rotation Capacity' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(10).Value.ToString = "" Then
            MsgBox("                            Missing 'Axial Yield Load Py' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(11).Value.ToString = "" Then
            MsgBox("                            Missing 'Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "" Then
            MsgBox("                            Missing 'Interaction' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        Else
            ' A0 to A3 (columns 13 to 16) are required only when the interaction cell holds
            ' exactly this text; any other non-empty value skips them.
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
        End If

        ' The form caption serves as the project name. It is the key matched against Project_Name
        ' and the base of both file names, for example Frame1.dat and Frame1Out.dat.
        pn = Me.Text
        Dialog17.Text = pn
        Dialog17.Label3.Text = pn & ".dat"
        Dialog17.Label5.Text = pn & "Out.dat"

        ' Nothing has been deleted or saved yet, so cancelling the dialog leaves files and
        ' database untouched.
        Dialog17.ShowDialog()

        If Dialog17.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

        Dim i, j, m, n As Integer
        Dim fileName As String
        Dim fileName1 As String

        ' The files listed in Form2's combo boxes are removed once the dialog is confirmed.
        ' tempFileCopy later writes them back from this form's lists by index.
        m = Form2.ComboBox1.Items.Count
        If m > 0 Then
            For j = 0 To m - 1
                ' This get the filename from the collection
                fileName = Form2.ComboBox1.Items(j).ToString()
                If System.IO.File.Exists(fileName) = True Then
                    ' this deletes the file
                    My.Computer.FileSystem.DeleteFile(fileName)
                End If
                fileName = ""
            Next
        End If

        n = Form2.ComboBox2.Items.Count
        If n > 0 Then
            For i = 0 To n - 1
                fileName1 = Form2.ComboBox2.Items(i).ToString()
                If System.IO.File.Exists(fileName1) = True Then
                    My.Computer.FileSystem.DeleteFile(fileName1)
                End If
                fileName1 = ""
            Next
        End If

        If Dialog17.DialogResult = Windows.Forms.DialogResult.OK Then
            ' The wait cursor covers the database save and the blocking solver run, and is reset
            ' after the menus are enabled.
            Cursor.Current = Cursors.WaitCursor
            Dim ok As Integer = 1
            ' Every project row is read and its name compared with pn in code. The ORDER BY does
            ' not change the result, because any match sets ok to 0.
            Dim query As String = "Select * from Project_Info Order by Project_Name"
            ' myConn is a shared connection that is opened here and closed in the Finally block,
            ' before saveNew or saveOld runs.
            Dim myCommand As OleDbCommand = New OleDbCommand(query, myConn)
            myConn.Open()

            ' Any number of matching rows gives ok = 0, which selects saveOld; no match selects
            ' saveNew. An exception while reading is reported and ends this click.
            Dim myReader As OleDbDataReader = myCommand.ExecuteReader()
            Try
                While myReader.Read()
                    Dim a As String = myReader("Project_Name")
                    If a = pn Then
                        ok = 0
                    End If
                End While
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                Exit Sub
            Finally
                myReader.Close()
                myConn.Close()
            End Try

            If ok = 1 Then
                ' A save that fails sets the flag to 1; it is reset to 0 and this click ends before
                ' the file is written. saveOldFail works the same way for existing projects.
                saveNew()
                If saveNewFail = 1 Then
                    saveNewFail = 0
                    Exit Sub
                End If
            End If

            If ok = 0 Then
                saveOld()
                If saveOldFail = 1 Then
                    saveOldFail = 0
                    Exit Sub
                End If
            End If

            ' The record is saved before TextFile and the solver run, so a failed save never leads
            ' to a run.
            TextFile()

            runFORTRAN()

            ' These Struct menu items become enabled only after runFORTRAN has returned.
            Struct.ViewGeneratedDataFileToolStripMenuItem.Enabled = True
            Struct.PrintToolStripMenuItem.Enabled = True
            Struct.ToolStripDropDownButton6.Enabled = True

            Cursor.Current = Cursors.Default
        End If


    End Sub


    ''' <summary>
    ''' Starts the solver, answers its prompts by keystrokes, blocks until it exits, then shows the
    ''' output file and restores and cleans the run folder.
    ''' </summary>
    Private Sub runFORTRAN()

        Dim outputPath As String
        Dim p, oo, o As String
        ' The directory typed in Dialog17 is the folder the solver is told to work in, and the
        ' folder where the output is read and the scratch files are deleted.
        Dim d1 As String = Dialog17.DirectoryTextBox.Text
        Dim dir As String
        dir = Me.Text

        outputPath = d1 & "\" & dir & ".dat"
        p = dir & ".dat"

        Dim myProcessA As Process
        ' The solver receives bare file names (p, oo) after the directory; o is the full output
        ' path used for reading the results back.
        oo = dir & "Out.dat"
        o = d1 & "\" & dir & "Out.dat"
        Dim sr As System.IO.StreamReader

        ' The old output is deleted first, so a run that writes no output ends in the "File not
        ' found!" message rather than showing earlier results.
        If System.IO.File.Exists(o) = True Then
            My.Computer.FileSystem.DeleteFile(o)
        End If

        ' The solver is started from the application's own folder. The 500 ms pause gives its
        ' window time to appear and take focus before the keys are sent.
        myProcessA = Process.Start(My.Application.Info.DirectoryPath + "\INRESB3D.exe")
        System.Threading.Thread.Sleep(500)

        ' SendKeys types into whichever window has focus, not into the solver's process, so the
        ' solver must own the foreground when this runs. It expects three answers: the directory,
        ' the input file name and the output file name. For example, a directory D:\Jobs and a
        ' caption Frame1 send "D:\Jobs", Enter, "Frame1.dat", Enter, "Frame1Out.dat", Enter. The
        ' characters + ^ % ~ ( ) { } [ ] are SendKeys codes, so they are sent enclosed in braces.
        System.Windows.Forms.SendKeys.SendWait(SendKeysText(d1) + "{ENTER}" + SendKeysText(p) + "{ENTER}" + SendKeysText(oo) + "{ENTER}")

        ' WaitForExit blocks the UI thread until the solver closes, so the output is read only
        ' after the solver has finished with it.
        myProcessA.WaitForExit()
        myProcessA.Dispose()
        System.Threading.Thread.Sleep(500)

        ' This form is hidden and the results appear in OutputText, which is shown as an MDI child
        ' of Struct.
        Me.Hide()

        OutputText.MdiParent = Struct
        OutputText.TextBox3.Text = "steel"
        OutputText.Show()
        ' The caption and TextBox1 both hold the full output path.
        OutputText.Text = o
        OutputText.TextBox1.Text = o
        Try
            ' Any exception while opening or reading shows "File not found!", whatever the cause.
            ' Lines read before a failure stay in ListBox1.
            sr = My.Computer.FileSystem.OpenTextFileReader(o)
            Using sr
                OutputText.ListBox1.Items.Clear()
                Do While Not sr.EndOfStream
                    OutputText.ListBox1.Items.Add(sr.ReadLine())
                Loop
            End Using
        Catch ex As Exception
            MsgBox("                      File not found!                  ")
        End Try

        ' The restore and cleanup run whether or not the output could be read.
        tempFileCopy()
        tempFileDelete()

    End Sub

    ''' <summary>
    ''' Wraps each SendKeys special character in braces so it is typed literally; $0 is the whole
    ''' match. For example, "Run(1)+A" becomes "Run{(}1{)}{+}A".
    ''' </summary>
    Private Function SendKeysText(ByVal s As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(s, "[+^%~(){}\[\]]", "{$0}")
    End Function


    ''' <summary>
    ''' Copies each path in this form's ComboBox1 and ComboBox2 to the path at the same index in
    ''' Form2's matching list. Form2's lists must hold at least as many items as this form's.
    ''' </summary>
    Private Sub tempFileCopy()
        Dim m, n As Integer
        Dim fileName1, fileName2 As String
        Dim outputPath3, outputPath4 As String
        Dim i As Integer

        ' For example, if ComboBox1 holds two paths, items 0 and 1 of Form2.ComboBox1 receive
        ' copies of them, and any further Form2 items are left alone.
        m = ComboBox1.Items.Count
        If m > 0 Then
            For i = 0 To m - 1
                outputPath3 = ComboBox1.Items(i).ToString()
                fileName2 = Form2.ComboBox1.Items(i).ToString()
                ' The existing target is deleted first, because CopyFile without an overwrite
                ' argument throws when the destination exists.
                If System.IO.File.Exists(fileName2) = True Then
                    My.Computer.FileSystem.DeleteFile(fileName2)
                    My.Computer.FileSystem.CopyFile(outputPath3, fileName2)
                Else
                    My.Computer.FileSystem.CopyFile(outputPath3, fileName2)
                End If
                outputPath3 = ""
                fileName2 = ""
            Next
        End If

        ' The second list is paired by index in the same way.
        n = ComboBox2.Items.Count
        If n <> 0 Then
            For i = 0 To n - 1
                outputPath4 = ComboBox2.Items(i).ToString()
                fileName1 = Form2.ComboBox2.Items(i).ToString()
                If System.IO.File.Exists(fileName1) = True Then
                    My.Computer.FileSystem.DeleteFile(fileName1)
                    My.Computer.FileSystem.CopyFile(outputPath4, fileName1)
                Else
                    My.Computer.FileSystem.CopyFile(outputPath4, fileName1)
                End If
                outputPath4 = ""
                fileName1 = ""
            Next
        End If

    End Sub

    ''' <summary>
    ''' Deletes the scratch files the solver leaves in the run folder, as the other five-pile
    ''' forms do; a file that is not there is skipped.
    ''' </summary>
    Private Sub tempFileDelete()
        ' Uses the same Dialog17 directory that runFORTRAN handed to the solver.
        Dim outputPath As String = Dialog17.DirectoryTextBox.Text
        Dim names As New List(Of String)
        ' The list holds 51 names: temp10 to temp47 (38 names), temp51 to temp60 (10 names), and
        ' three named files. temp48 to temp50 are not included.
        For i As Integer = 10 To 47
            names.Add("temp" & i)
        Next
        For i As Integer = 51 To 60
            names.Add("temp" & i)
        Next
        names.AddRange(New String() {"tempShear", "tempControlPoints", "tempPMCurve"})
        For Each name As String In names
            ' Each name gets ".out" and is looked up directly in the run folder, not in
            ' subfolders.
            If System.IO.File.Exists(outputPath & "\" & name & ".out") Then
                My.Computer.FileSystem.DeleteFile(outputPath & "\" & name & ".out")
            End If
        Next
    End Sub

End Class
