' Runs a structural analysis from this form. The toolbar handler saves the form and checks that
' each required model, dead-load, template and inelastic entry is filled in. It then deletes the
' files named in Form2's two combo boxes and asks Dialog17 to confirm the run and supply an output
' directory. After that it saves the project as new or existing, depending on whether its name is
' already in Project_Info, and hands control to runFORTRAN. runFORTRAN drives the external
' INRESB3D.exe solver by typed keystrokes, waits for it to exit and shows the output file in
' OutputText, with the form caption fixing the .dat and Out.dat file names.
Imports System.IO
Imports System.Data.OleDb
Partial Public Class BCFix5PForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ComboBox1 and ComboBox2 hold file paths whose files tempFileCopy copies, item by item, to
    ''' the path at the same index in Form2's combo box of the same name.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox

#Region " Save and Run program "

    ''' <summary>
    ''' Each check stops at the first empty entry, names the missing value and returns before any
    ''' file is deleted or the solver runs. The saveAll and InelasticFill calls at the top still
    ''' happen when a later check fails.
    ''' </summary>
    Private Sub ToolStripButton131_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton131.Click

        saveAll()
        InelasticFill()

        ' Text entries are tested only for being empty, so a value that is not a number passes
        ' these checks.
        If ModelRichTextBox.Text = "" Then
            MsgBox("                            Missing ' Name of Structural Model ' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If TitleRichTextBox.Text = "" Then
            MsgBox("                            Missing ' Project Title / Remark ' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If TextBox1.Text = "" Then
            MsgBox("                            Missing 'L1' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If TextBox5.Text = "" Then
            MsgBox("                            Missing 'S1' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If TextBox6.Text = "" Then
            MsgBox("                            Missing 'S2' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If TextBox7.Text = "" Then
            MsgBox("                            Missing 'S3' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If TextBox8.Text = "" Then
            MsgBox("                            Missing 'S4' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If TextBox9.Text = "" Then
            MsgBox("                            Missing 'S5' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If S6TextBox.Text = "" Then
            MsgBox("                            Missing 'S6' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If TextBox10.Text = "" Then
            MsgBox("                            Missing 'D' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If

        ' RowCount - 1 leaves the last grid row out of the check, so with one row or none the loop
        ' does not run; with RowCount 4, rows 0 to 2 are checked.
        Dim deadLoadNum As Integer = DeadLoadDataGridView.RowCount - 1
        If deadLoadNum > 0 Then
            For alp As Integer = 0 To deadLoadNum - 1
                If DeadLoadDataGridView.Rows(alp).Cells(2).Value.ToString = "" Then
                    MsgBox("                            Missing 'Pi' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                End If
                If DeadLoadDataGridView.Rows(alp).Cells(3).Value.ToString = "" Then
                    MsgBox("                            Missing 'Ri' data ! Please enter data then try again !                               ", vbInformation)
                    Exit Sub
                End If
            Next
        End If

        ' Only row 0 of the template grid is checked, by fixed column index; columns 27, 35 and 41
        ' are not tested.
        If TemplateDataGridView.Rows(0).Cells(36).Value.ToString = "" Then
            MsgBox("                            Missing 'Xc' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(37).Value.ToString = "" Then
            MsgBox("                            Missing 'N' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(38).Value.ToString = "" Then
            MsgBox("                            Missing 'I' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If

        If TemplateDataGridView.Rows(0).Cells(21).Value.ToString = "" Then
            MsgBox("                            Missing 'CS' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(22).Value.ToString = "" Then
            MsgBox("                            Missing 'C1' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(23).Value.ToString = "" Then
            MsgBox("                            Missing 'C2' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(24).Value.ToString = "" Then
            MsgBox("                            Missing 'C3' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(25).Value.ToString = "" Then
            MsgBox("                            Missing 'C4' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(26).Value.ToString = "" Then
            MsgBox("                            Missing 'C5' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If

        If TemplateDataGridView.Rows(0).Cells(28).Value.ToString = "" Then
            MsgBox("                            Missing 'CE' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If

        If TemplateDataGridView.Rows(0).Cells(29).Value.ToString = "" Then
            MsgBox("                            Missing 'W1' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(30).Value.ToString = "" Then
            MsgBox("                            Missing 'W2' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(31).Value.ToString = "" Then
            MsgBox("                            Missing 'W3' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(32).Value.ToString = "" Then
            MsgBox("                            Missing 'W4' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(33).Value.ToString = "" Then
            MsgBox("                            Missing 'W5' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(34).Value.ToString = "" Then
            MsgBox("                            Missing 'W6' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(39).Value.ToString = "" Then
            MsgBox("                            Missing 'Young's Modulus E' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(40).Value.ToString = "" Then
            MsgBox("                            Missing 'Shear Modulus' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(42).Value.ToString = "" Then
            MsgBox("                            Missing 'Moment of inertia Iyy' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If TemplateDataGridView.Rows(0).Cells(43).Value.ToString = "" Then
            MsgBox("                            Missing 'Cross-sectional Area A' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If

        ' These inelastic cells are read after InelasticFill has run at the top of the handler,
        ' again only in row 0.
        If InelasticDataGridView.Rows(0).Cells(5).Value.ToString = "" Then
            MsgBox("                            Missing 'Plastic Yield Hardening Ratio' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(6).Value.ToString = "" Then
            MsgBox("                            Missing 'Elastic Modulus E' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(7).Value.ToString = "" Then
            MsgBox("                            Missing 'Elastic Moment of Inertia I' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(8).Value.ToString = "" Then
            MsgBox("                            Missing 'Plastic Moment  Mp' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(9).Value.ToString = "" Then
            MsgBox("                            Missing 'Plastic Rotation Capacity' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(10).Value.ToString = "" Then
            MsgBox("                            Missing 'Axial Yield Load Py' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        If InelasticDataGridView.Rows(0).Cells(11).Value.ToString = "" Then
            MsgBox("                            Missing 'Cross-sectional Area A' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        End If
        ' A0 to A3 are required only when the interaction text is exactly the plastic moment-axial
        ' load wording; any other non-empty choice skips them.
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "" Then
            MsgBox("                            Missing 'Interaction' data ! Please enter data then try again !                               ", vbInformation)
            Exit Sub
        ElseIf InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Plastic Moment-Axial Load Interaction" Then
            If InelasticDataGridView.Rows(0).Cells(13).Value.ToString = "" Then
                MsgBox("                            Missing 'A0' data ! Please enter data then try again !                               ", vbInformation)
                Exit Sub
            End If
            If InelasticDataGridView.Rows(0).Cells(14).Value.ToString = "" Then
                MsgBox("                            Missing 'A1' data ! Please enter data then try again !                               ", vbInformation)
                Exit Sub
            End If
            If InelasticDataGridView.Rows(0).Cells(15).Value.ToString = "" Then
                MsgBox("                            Missing 'A2' data ! Please enter data then try again !                               ", vbInformation)
                Exit Sub
            End If
            If InelasticDataGridView.Rows(0).Cells(16).Value.ToString = "" Then
                MsgBox("                            Missing 'A3' data ! Please enter data then try again !                               ", vbInformation)
                Exit Sub
            End If
        End If

        ' The files listed in Form2's combo boxes are deleted before the dialog opens, so they are
        ' gone even if the user cancels; after a run tempFileCopy writes them again from this
        ' form's lists.
        Dim comboNum1 As Integer = Form2.ComboBox1.Items.Count

        If comboNum1 > 0 Then
            Dim tempFileName1 As String
            For alp As Integer = 0 To comboNum1 - 1
                tempFileName1 = Form2.ComboBox1.Items(alp).ToString
                If File.Exists(tempFileName1) Then
                    My.Computer.FileSystem.DeleteFile(tempFileName1)
                End If
                tempFileName1 = ""
            Next
        End If
        Dim comboNum2 As Integer = Form2.ComboBox2.Items.Count
        If comboNum2 > 0 Then
            Dim tempFileName2 As String
            For alp As Integer = 0 To comboNum2 - 1
                tempFileName2 = Form2.ComboBox2.Items(alp).ToString
                If File.Exists(tempFileName2) Then
                    My.Computer.FileSystem.DeleteFile(tempFileName2)
                End If
                tempFileName2 = ""
            Next
        End If

        ' The project name pn is taken from the form caption, and the two labels show the data and
        ' output file names that runFORTRAN later builds from the same caption.
        pn = Me.Text
        Dialog17.Text = pn
        Dialog17.Label3.Text = pn & ".dat"
        Dialog17.Label5.Text = pn & "Out.dat"
        Dialog17.ShowDialog()

        If Dialog17.DialogResult = Windows.Forms.DialogResult.OK Then

            Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ' result starts at 1, meaning a new project, and drops to 0 when any row's
            ' Project_Name equals pn exactly; the whole list is read rather than filtered in the
            ' query.
            Dim result As Integer = 1
            Dim existproject As String
            Dim sqlc As String
            sqlc = "Select * from Project_Info Order by Project_Name"
            Dim cmdproject As New OleDbCommand(sqlc, myConn)
            myConn.Open()
            Dim dtrproject As OleDbDataReader = Nothing
            ' Any exception while opening or reading the list is reported and the handler returns
            ' without saving.
            Try
                dtrproject = cmdproject.ExecuteReader()
                While dtrproject.Read
                    existproject = CStr(dtrproject("Project_Name"))
                    If existproject = pn Then
                        result = 0
                    End If
                End While
            Catch ex As Exception
                Windows.Forms.Cursor.Current = Cursors.Default
                MsgBox(ex.Message, MsgBoxStyle.Information)
                Exit Sub
            Finally
                If dtrproject IsNot Nothing Then dtrproject.Close()
                myConn.Close()
            End Try

            ' Exactly one of saveNew and saveOld runs, chosen by the lookup above.
            If result = 1 Then
                saveNew()
            End If
            If result = 0 Then
                saveOld()
            End If
            ' A save refused on this click (saveOld writes through saveNew) ends it here, before
            ' TextFile and the solver. The flags are cleared, so the next click saves again.
            If saveNewFail = 1 Or saveOldFail = 1 Then
                saveNewFail = 0
                saveOldFail = 0
                Exit Sub
            End If
            ' TextFile runs only after a save that was not refused, and the Struct menu items are
            ' enabled only once runFORTRAN returns, which happens after the solver has exited.
            TextFile()
            runFORTRAN()
            Struct.ViewGeneratedDataFileToolStripMenuItem.Enabled = True
            Struct.PrintToolStripMenuItem.Enabled = True
            Struct.ToolStripDropDownButton6.Enabled = True
            Windows.Forms.Cursor.Current = Cursors.Default
        End If

    End Sub
#End Region

#Region " File Handling subs "

    ''' <summary>
    ''' The two lists are paired by index, so Form2's lists need at least as many items as this
    ''' form's. An existing target is deleted first because CopyFile without the overwrite flag
    ''' throws when the destination exists; a missing source also makes CopyFile throw, and nothing
    ''' here catches it.
    ''' </summary>
    Private Sub tempFileCopy()
        Dim comboNum1 As Integer = ComboBox1.Items.Count
        If comboNum1 > 0 Then
            Dim tempFileName1 As String
            Dim newtempFileName1 As String
            For alp As Integer = 0 To comboNum1 - 1
                tempFileName1 = ComboBox1.Items(alp).ToString
                newtempFileName1 = Form2.ComboBox1.Items(alp).ToString
                If File.Exists(newtempFileName1) Then
                    My.Computer.FileSystem.DeleteFile(newtempFileName1)
                    My.Computer.FileSystem.CopyFile(tempFileName1, newtempFileName1)
                Else
                    My.Computer.FileSystem.CopyFile(tempFileName1, newtempFileName1)
                End If
                tempFileName1 = ""
                newtempFileName1 = ""
            Next
        End If

        Dim comboNum2 As Integer = ComboBox2.Items.Count
        ' Not comboNum2 = 0 is the same test as comboNum2 > 0 above, since Count is never
        ' negative.
        If Not comboNum2 = 0 Then
            Dim tempFileName2 As String
            Dim newtempFileName2 As String
            For alp As Integer = 0 To comboNum2 - 1
                tempFileName2 = ComboBox2.Items(alp).ToString
                newtempFileName2 = Form2.ComboBox2.Items(alp).ToString
                If File.Exists(newtempFileName2) Then
                    My.Computer.FileSystem.DeleteFile(newtempFileName2)
                    My.Computer.FileSystem.CopyFile(tempFileName2, newtempFileName2)
                Else
                    My.Computer.FileSystem.CopyFile(tempFileName2, newtempFileName2)
                End If
                tempFileName2 = ""
                newtempFileName2 = ""
            Next
        End If
    End Sub

    ''' <summary>
    ''' Paths come from Dialog17's directory and the form caption: for directory D and caption P,
    ''' the solver is told to read P.dat in D and write POut.dat there, which is read back as
    ''' D\POut.dat.
    ''' </summary>
    Private Sub runFORTRAN()

        Dim dirLocation As String = Dialog17.DirectoryTextBox.Text
        Dim vers As String = Me.Text
        Dim dataFile As String = dirLocation & "\" & vers & ".dat"
        Dim dataName As String = vers & ".dat"
        Dim filenameO As String = vers & "Out.dat"
        Dim modelFile As String = dirLocation & "\" & vers & "Out.dat"

        ' The old output is deleted first, so the file read after the run can only be one the
        ' solver has just written; if the solver writes nothing, the read below fails and reports
        ' the file as missing.
        If System.IO.File.Exists(modelFile) = True Then
            My.Computer.FileSystem.DeleteFile(modelFile)
        End If

        Dim pi As System.Diagnostics.Process
        ' The solver is started from the application folder and its prompts are answered through
        ' SendKeys, which types into whichever window has focus; the 500 ms pause gives the new
        ' window time to appear first.
        pi = System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\INRESB3D.exe")
        Threading.Thread.Sleep(500)
        ' Three answers are typed in order, the directory, then the input file name, then the
        ' output file name, each followed by Enter; each value is escaped so characters such as +
        ' or ( arrive as typed.
        SendKeys.SendWait(EscapeSendKeys(dirLocation) & "{ENTER}" & EscapeSendKeys(dataName) & "{ENTER}" & EscapeSendKeys(filenameO) & "{ENTER}")
        ' WaitForExit blocks the UI thread until the solver closes, so this form does not respond
        ' during the run.
        pi.WaitForExit()
        pi.Dispose()
        Threading.Thread.Sleep(500)
        ' Once the solver has exited, this form is hidden and OutputText is shown inside Struct,
        ' with the output path as its caption and in TextBox1.
        Me.Hide()

        OutputText.MdiParent = Struct
        OutputText.TextBox3.Text = "steel"
        OutputText.Show()
        OutputText.Text = modelFile
        OutputText.TextBox1.Text = modelFile

        ' Each line of the output file becomes one ListBox1 item, replacing any earlier list. Any
        ' failure to open or read is reported as a missing file, and the method carries on.
        Try
            Using reader As StreamReader = My.Computer.FileSystem.OpenTextFileReader(modelFile)
                OutputText.ListBox1.Items.Clear()
                Do While reader.EndOfStream = False
                    OutputText.ListBox1.Items.Add(reader.ReadLine)
                Loop
            End Using
        Catch ex As Exception
            MsgBox("                      File not found!                  ")
        End Try
        ' The temp files are copied back and then deleted whether or not the output could be read.
        tempFileCopy()
        tempFileDelete()
    End Sub

    ''' <summary>
    ''' Puts braces around each character that SendKeys treats as special, so it is typed literally.
    ''' </summary>
    Private Function EscapeSendKeys(ByVal value As String) As String
        ' Each match is replaced by itself in braces, so a(1)+b becomes a{(}1{)}{+}b, and {
        ' becomes {{}, which is the SendKeys form for a literal brace.
        Return System.Text.RegularExpressions.Regex.Replace(value, "[+^%~(){}\[\]]", "{$0}")
    End Function

#End Region
End Class
