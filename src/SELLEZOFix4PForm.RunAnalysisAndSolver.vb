' Runs one analysis for the model edited on this form. The toolbar handler checks the required
' text boxes and grid cells, asks for the run folder through Dialog17, deletes the files listed in
' Form2's combo boxes, saves the project as a new or an existing Project_Info record, then calls
' TextFile and runFORTRAN. runFORTRAN starts the external solver, types the folder and file names
' into it, waits for it to exit and loads the output file into OutputText. tempFileCopy then
' copies the files listed in this form's combo boxes to the paths at the same index in Form2's
' lists, replacing the ones deleted earlier.
Imports System.Data.OleDb

Partial Public Class SELLEZOFix4PForm

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Project name taken from the form caption when a run starts; it is matched against
    ''' Project_Name and gives the file names shown in Dialog17.
    ''' </summary>
    Dim pn As String

    ''' <summary>
    ''' TextBox1 and TextBox5 to TextBox10 hold the L1, S1 to S5 and D values that must be filled in
    ''' before a run.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ComboBox1 and ComboBox2 hold source file paths that tempFileCopy copies, item by item, to
    ''' the paths at the same index in Form2's combo boxes.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' Row 0 of this grid supplies the inelastic data checked before a run, cells 5 to 12 always
    ''' and cells 13 to 16 only for the moment-axial interaction.
    ''' </summary>
    Friend WithEvents InelasticDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents EsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents XsTextBox As System.Windows.Forms.TextBox

    ''' <summary>
    ''' saveAll and InelasticFill run before any check, so the grids are filled before their cells
    ''' are tested.
    ''' </summary>
    Private Sub ToolStripButton131_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton131.Click
        saveAll()
        InelasticFill()

        ' Each check stops the run at the first empty field and names only that field, so a user
        ' with several gaps sees them one per click in the order written here.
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


        'load face Pi and Ri
        Dim rowCountDead As Integer = DeadLoadDataGridView.RowCount - 1
        ' rowCountDead is RowCount less one, so the last grid row is never checked; with RowCount
        ' 4, rows 0, 1 and 2 must each have Pi in cell 2 and Ri in cell 3.
        If rowCountDead > 0 Then
            Dim s As Integer
            For s = 0 To rowCountDead - 1
                If DeadLoadDataGridView.Rows(s).Cells(2).Value.ToString() = "" Then
                    MsgBox("                            Missing 'Pi' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf DeadLoadDataGridView.Rows(s).Cells(3).Value.ToString() = "" Then
                    MsgBox("                            Missing 'Ri' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Next
        End If


        ' Only row 0 of the template grid is checked, and its cells are tested out of column
        ' order, with 36 to 38 ahead of 21 to 33 and 39 to 43.
        If TemplateDataGridView.Rows(0).Cells(36).Value.ToString() = "" Then
            MsgBox("                            Missing 'Xc' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(37).Value.ToString() = "" Then
            MsgBox("                            Missing 'N' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(38).Value.ToString() = "" Then
            MsgBox("                            Missing 'I' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(21).Value.ToString() = "" Then
            MsgBox("                            Missing 'CS' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(22).Value.ToString() = "" Then
            MsgBox("                            Missing 'C1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(23).Value.ToString() = "" Then
            MsgBox("                            Missing 'C2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(24).Value.ToString() = "" Then
            MsgBox("                            Missing 'C3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(25).Value.ToString() = "" Then
            MsgBox("                            Missing 'C4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(28).Value.ToString() = "" Then
            MsgBox("                            Missing 'CE' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(29).Value.ToString() = "" Then
            MsgBox("                            Missing 'W1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(30).Value.ToString() = "" Then
            MsgBox("                            Missing 'W2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(31).Value.ToString() = "" Then
            MsgBox("                            Missing 'W3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(32).Value.ToString() = "" Then
            MsgBox("                            Missing 'W4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(33).Value.ToString() = "" Then
            MsgBox("                            Missing 'W5' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(39).Value.ToString() = "" Then
            MsgBox("                            Missing 'Young's Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(40).Value.ToString() = "" Then
            MsgBox("                            Missing 'Shear Modulus' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(42).Value.ToString() = "" Then
            MsgBox("                            Missing 'Moment of inertia Iyy' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TemplateDataGridView.Rows(0).Cells(43).Value.ToString() = "" Then
            MsgBox("                            Missing 'Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf InelasticDataGridView.Rows(0).Cells(5).Value.ToString() = "" Then
            MsgBox("                            Missing 'Plastic Yield Hardening Ratio' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf InelasticDataGridView.Rows(0).Cells(6).Value.ToString() = "" Then
            MsgBox("                            Missing 'Elastic Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf InelasticDataGridView.Rows(0).Cells(7).Value.ToString() = "" Then
            MsgBox("                            Missing 'Elastic Moment of Inertia I' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf InelasticDataGridView.Rows(0).Cells(8).Value.ToString() = "" Then
            MsgBox("                            Missing 'Plastic Moment  Mp' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf InelasticDataGridView.Rows(0).Cells(9).Value.ToString() = "" Then
            MsgBox("                            Missing 'Plastic Rotation Capacity' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf InelasticDataGridView.Rows(0).Cells(10).Value.ToString() = "" Then
            MsgBox("                            Missing 'Axial Yield Load Py' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf InelasticDataGridView.Rows(0).Cells(11).Value.ToString() = "" Then
            MsgBox("                            Missing 'Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf InelasticDataGridView.Rows(0).Cells(12).Value.ToString() = "" Then
            MsgBox("                            Missing 'Interaction' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf InelasticDataGridView.Rows(0).Cells(12).Value.ToString() = "Plastic Moment-Axial Load Interaction" Then
            If InelasticDataGridView.Rows(0).Cells(13).Value.ToString() = "" Then
                MsgBox("                            Missing 'A0' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            ElseIf InelasticDataGridView.Rows(0).Cells(14).Value.ToString() = "" Then
                MsgBox("                            Missing 'A1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            ElseIf InelasticDataGridView.Rows(0).Cells(15).Value.ToString() = "" Then
                MsgBox("                            Missing 'A2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            ElseIf InelasticDataGridView.Rows(0).Cells(16).Value.ToString() = "" Then
                MsgBox("                            Missing 'A3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
        End If

        ' The caption is the base of both file names; a caption of P1 shows P1.dat as the input
        ' and P1Out.dat as the output.
        pn = Me.Text
        Dialog17.Text = pn
        Dialog17.Label3.Text = pn & ".dat"
        Dialog17.Label5.Text = pn & "Out.dat"

        ' ShowDialog blocks until the dialog closes; its DirectoryTextBox is read later by
        ' runFORTRAN as the run folder.
        Dialog17.ShowDialog()

        ' Cancel returns here, before the Form2 files below are deleted.
        If Dialog17.DialogResult <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        'to get the number of items added to a combobox that you want to delete
        Dim ComboBox1ItemsCount As Integer
        ' Every path listed in Form2's combo boxes that exists on disk is deleted here;
        ' tempFileCopy refills the same paths after the solver has run.
        ComboBox1ItemsCount = Form2.ComboBox1.Items.Count()

        Dim j, i As Integer
        Dim filename1 As String
        If ComboBox1ItemsCount > 0 Then

            For i = 0 To ComboBox1ItemsCount - 1

                filename1 = Form2.ComboBox1.Items(i).ToString
                If (System.IO.File.Exists(filename1) = True) Then

                    My.Computer.FileSystem.DeleteFile(filename1)

                End If

                filename1 = ""

            Next

        End If

        Dim ComboBox2ItemsCount As Integer
        ComboBox2ItemsCount = Form2.ComboBox2.Items.Count()

        Dim filename2 As String
        If ComboBox2ItemsCount > 0 Then

            For j = 0 To ComboBox2ItemsCount - 1

                filename2 = Form2.ComboBox2.Items(j).ToString
                If (System.IO.File.Exists(filename2) = True) Then

                    My.Computer.FileSystem.DeleteFile(filename2)

                End If

                filename2 = ""

            Next

        End If

        ' Saving, file writing and the solver run happen only on OK.
        If Dialog17.DialogResult = Windows.Forms.DialogResult.OK Then
            Cursor.Current = Cursors.WaitCursor

            ' Starts at 1, meaning the project is new, and drops to 0 when any stored Project_Name
            ' equals pn exactly.
            Dim NewFileFlag As Integer = 1

            Dim sql1 As String = "Select * from Project_Info Order by Project_Name"
            ' myConn is opened only for this lookup; the Finally block closes the reader and the
            ' connection whether the read succeeds or throws.
            Dim command As New OleDbCommand(sql1, myConn)
            Dim reader As OleDbDataReader = Nothing
            Dim name1 As String

            Try
                myConn.Open()
                reader = command.ExecuteReader

                Do While reader.Read
                    name1 = reader.Item("Project_Name").ToString()

                    If name1 = pn Then
                        NewFileFlag = 0
                    End If

                Loop

            Catch ex As Exception
                ' On a database error the run stops before anything is saved, and the cursor is
                ' restored here because the code after the Try is skipped.
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                Cursor.Current = Cursors.Default
                Exit Sub

            Finally
                If reader IsNot Nothing Then reader.Close()
                myConn.Close()
            End Try

            ' A save that fails sets its flag to 1. The flag is reset to 0 here and the run ends
            ' without writing or solving, so the next click tries the save again.
            If NewFileFlag = 1 Then
                saveNew()
                If saveNewFail = 1 Then
                    saveNewFail = 0
                    Exit Sub
                End If
            End If

            ' The two checks cannot both run, because the flag is only ever 1 or 0 and saveNew
            ' leaves it at 1.
            If NewFileFlag = 0 Then
                saveOld()
                If saveOldFail = 1 Then
                    saveOldFail = 0
                    Exit Sub
                End If

            End If

            ' TextFile runs before the solver starts; runFORTRAN then hands the solver the folder
            ' and the .dat and Out.dat names.
            TextFile()

            runFORTRAN()

            ' These Struct menu items are enabled only after a run has gone through saving and the
            ' solver.
            Struct.ViewGeneratedDataFileToolStripMenuItem.Enabled = True
            Struct.PrintToolStripMenuItem.Enabled = True
            Struct.ToolStripDropDownButton6.Enabled = True

            Cursor.Current = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Drives the external solver by typing its answers into its window, then shows the output in
    ''' OutputText and refreshes the temporary files. It depends on the dialog having set the folder
    ''' and on the caption still being the project name.
    ''' </summary>
    Private Sub runFORTRAN()

        Dim pname As String = Dialog17.DirectoryTextBox.Text 'file path
        Dim pn1 As String = Me.Text 'file name

        Dim path2 As String
        path2 = pname & "\" & pn1 & ".dat"

        Dim pn2 As String
        pn2 = pn1 & ".dat"


        ' select output directory
        Dim pn3 As String
        pn3 = pn1 & "Out.dat"

        ' select output path
        Dim Outputpath As String
        ' With folder Runs and caption P1, the output path is Runs\P1Out.dat and the solver is
        ' given P1.dat and P1Out.dat.
        Outputpath = pname & "\" & pn1 & "Out.dat"


        ' An old output is removed first, so if the solver writes nothing the reader below fails
        ' instead of showing a previous run's results.
        If (System.IO.File.Exists(Outputpath) = True) Then
            My.Computer.FileSystem.DeleteFile(Outputpath)
        End If

        Dim MyProces As System.Diagnostics.Process

        ' The solver executable is expected beside this application's own executable.
        MyProces = System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath + "\INRESB3D.exe")

        ' Gives the process 0.35 seconds to boot up.
        System.Threading.Thread.Sleep(350)

        ' Sends the keys; + ^ % ~ ( ) { } [ ] go in braces so that they are typed as they are.
        SendKeys.SendWait(System.Text.RegularExpressions.Regex.Replace(pname & vbLf & pn2 & vbLf & pn3 & vbLf, "[+^%~(){}\[\]]", "{$0}").Replace(vbLf, "{ENTER}"))

        ' This cmd waits for all the FORTRAN windows has terminated before proceeding.
        MyProces.WaitForExit()
        MyProces.Dispose()

        ' Gives the process 0.35 seconds to close before process next step
        System.Threading.Thread.Sleep(350)

        ' This form is hidden so the output window, an MDI child of Struct, replaces it.
        Me.Hide()

        OutputText.MdiParent = Struct
        OutputText.TextBox3.Text = "steel"
        OutputText.Show()
        OutputText.Text = Outputpath
        OutputText.TextBox1.Text = Outputpath

        Try
            Using sr As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(Outputpath)
                ' The list is cleared before loading so lines from an earlier run do not stay;
                ' each line of the file becomes one list item.
                OutputText.ListBox1.Items.Clear()
                Do While (Not sr.EndOfStream)
                    OutputText.ListBox1.Items.Add(sr.ReadLine())
                Loop
            End Using
        Catch ex As Exception
            ' Any exception while opening or reading the output, not only a missing file, shows
            ' this one message.
            MsgBox("                      File not found!                  ")
        End Try

        ' The copy runs before tempFileDelete, and both run after the output has been loaded.
        tempFileCopy()
        tempFileDelete()

    End Sub


    ''' <summary>
    ''' Items are paired by index, so Form2's combo boxes must hold at least as many items as this
    ''' form's. The loops run only when a list has items.
    ''' </summary>
    Private Sub tempFileCopy()
        Dim ComboBox1ItemsCount As Integer = Me.ComboBox1.Items.Count()

        Dim j As Integer
        Dim filename1, filename1b As String

        If ComboBox1ItemsCount > 0 Then

            For j = 0 To ComboBox1ItemsCount - 1

                filename1 = Me.ComboBox1.Items(j).ToString

                filename1b = Form2.ComboBox1.Items(j).ToString

                'to replace existing file if present
                If (System.IO.File.Exists(filename1b) = True) Then
                    My.Computer.FileSystem.DeleteFile(filename1b)
                    My.Computer.FileSystem.CopyFile(filename1, filename1b)
                Else
                    My.Computer.FileSystem.CopyFile(filename1, filename1b)

                End If

                filename1 = ""
                filename1b = ""

            Next

        End If

        Dim ComboBox2ItemsCount As Integer
        ComboBox2ItemsCount = Me.ComboBox2.Items.Count()

        ' Testing for nonzero works the same as testing for more than zero here, since an item
        ' count is never negative.
        If ComboBox2ItemsCount <> 0 Then

            Dim k As Integer

            Dim filename2, filename2b As String

            For k = 0 To ComboBox2ItemsCount - 1

                filename2 = Me.ComboBox2.Items(k).ToString

                ' The target is Form2's item at the same index k, so the source at k in this
                ' form's ComboBox2 goes to the path at k in Form2's ComboBox2.
                filename2b = Form2.ComboBox2.Items(k).ToString

                'to replace existing file if present
                If (System.IO.File.Exists(filename2b) = True) Then
                    My.Computer.FileSystem.DeleteFile(filename2b)

                    My.Computer.FileSystem.CopyFile(filename2, filename2b)
                Else

                    'to copy without replacing existing file
                    My.Computer.FileSystem.CopyFile(filename2, filename2b)
                End If

                filename2 = ""
                filename2b = ""
            Next

        End If

    End Sub

End Class
