' Runs the analysis from a toolbar click. It first calls saveAll and InelasticFill, then checks
' that each required text box and grid cell is filled, stopping at the first empty one with a
' message. After the user confirms a dialog showing the project name and its two derived file
' names, it deletes any existing files listed in two combo boxes on Form2. It then looks the name
' up in the Project_Info table and saves it as a new or existing record. Only when that save
' raises no failure flag does it call TextFile and then runFORTRAN and enable viewing and printing
' items on Struct; the project name travels through the shared field pn, taken from the form's
' caption.
Option Strict Off
Option Explicit On

Imports Microsoft.Office.Interop
Imports VB = Microsoft.VisualBasic

Partial Public Class BCFix4PDHForm
    Inherits System.Windows.Forms.Form

#Region "FORTRAN DATA"

    ''' <summary>
    ''' Every check below follows one pattern: an empty value shows a message naming the missing
    ''' item and ends the click. The user therefore learns of only one missing item per click, in
    ''' the order the checks appear, not in column order.
    ''' </summary>
    Private Sub ToolStripButton131_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton131.Click
        ' saveAll and InelasticFill run before any check, so they take effect on every click,
        ' including clicks that a later check stops.
        saveAll()
        InelasticFill()

        ' Only an exactly empty string fails these checks; text made of spaces passes, and no
        ' check tests that a value is a number or lies in a range.
        If ModelRichTextBox.Text = "" Then
            MsgBox("                            Missing ' Name of Structural Model ' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TitleRichTextBox.Text = "" Then
            MsgBox("                            Missing ' Project Title / Remark ' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' TextBox1, TextBox2 and TextBox5 through TextBox10 are required; TextBox3 and TextBox4
        ' are not read anywhere in this handler.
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

        If TextBox10.Text = "" Then
            MsgBox("                            Missing 'D' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim DeadLoadCol4Rows As Integer
        Dim Qi As Integer
        ' RowCount minus one leaves the grid's last row out of the check. With a row count of 1 or
        ' 0 the loop is skipped entirely, and with 3 rows only indexes 0 and 1 are checked.
        DeadLoadCol4Rows = DeadLoadDataGridView.RowCount - 1
        If DeadLoadCol4Rows > 0 Then
            For Qi = 0 To DeadLoadCol4Rows - 1
                ' Columns 2 and 3 of each checked dead-load row must hold text; the row's other
                ' columns are not tested here.
                If DeadLoadDataGridView.Rows.Item(Qi).Cells(2 + 0).Value.ToString() = "" Then
                    MsgBox("                            Missing 'Pi' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If

                If DeadLoadDataGridView.Rows.Item(Qi).Cells(3 + 0).Value.ToString() = "" Then
                    MsgBox("                            Missing 'Ri' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Next
        End If

        ' Only the first row of the template grid is checked, at fixed column indexes. Columns 26,
        ' 27, 34, 35 and 41 lie inside the checked span 21 to 43 but are never tested.
        If TemplateDataGridView.Rows.Item(0).Cells(36).Value.ToString() = "" Then
            MsgBox("                            Missing 'Xc' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(37).Value.ToString() = "" Then
            MsgBox("                            Missing 'N' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(38).Value.ToString() = "" Then
            MsgBox("                            Missing 'I' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(21).Value.ToString() = "" Then
            MsgBox("                            Missing 'CS' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(22).Value.ToString() = "" Then
            MsgBox("                            Missing 'C1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(23).Value.ToString() = "" Then
            MsgBox("                            Missing 'C2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(24).Value.ToString() = "" Then
            MsgBox("                            Missing 'C3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(25).Value.ToString() = "" Then
            MsgBox("                            Missing 'C4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(28).Value.ToString() = "" Then
            MsgBox("                            Missing 'CE' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(29).Value.ToString() = "" Then
            MsgBox("                            Missing 'W1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(30).Value.ToString() = "" Then
            MsgBox("                            Missing 'W2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(31).Value.ToString() = "" Then
            MsgBox("                            Missing 'W3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(32).Value.ToString() = "" Then
            MsgBox("                            Missing 'W4' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(33).Value.ToString() = "" Then
            MsgBox("                            Missing 'W5' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(39).Value.ToString() = "" Then
            MsgBox("                            Missing 'Young's Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(40).Value.ToString() = "" Then
            MsgBox("                            Missing 'Shear Modulus' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(42).Value.ToString() = "" Then
            MsgBox("                            Missing 'Moment of inertia Iyy' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TemplateDataGridView.Rows.Item(0).Cells(43).Value.ToString() = "" Then
            MsgBox("                            Missing 'Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The inelastic grid is likewise read only at row 0, and columns 5 through 12 are required
        ' on every click.
        If InelasticDataGridView.Rows.Item(0).Cells(5).Value.ToString = "" Then
            MsgBox("                            Missing 'Plastic Yield Hardening Ratio' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows.Item(0).Cells(6).Value.ToString() = "" Then
            MsgBox("                            Missing 'Elastic Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows.Item(0).Cells(7).Value.ToString() = "" Then
            MsgBox("                            Missing 'Elastic Moment of Inertia I' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows.Item(0).Cells(8).Value.ToString() = "" Then
            MsgBox("                            Missing 'Plastic Moment  Mp' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows.Item(0).Cells(9).Value.ToString() = "" Then
            MsgBox("                            Missing 'Plastic Rotation Capacity' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows.Item(0).Cells(10).Value.ToString() = "" Then
            MsgBox("                            Missing 'Axial Yield Load Py' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows.Item(0).Cells(11).Value.ToString() = "" Then
            MsgBox("                            Missing 'Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows.Item(0).Cells(12).Value.ToString() = "" Then
            MsgBox("                            Missing 'Interaction' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' A0 to A3 in columns 13 to 16 are required only when column 12 holds exactly this text.
        ' Any other non-empty interaction value skips these four checks.
        If InelasticDataGridView.Rows.Item(0).Cells(12).Value.ToString() = "Plastic Moment-Axial Load Interaction" Then
            If InelasticDataGridView.Rows.Item(0).Cells(13).Value.ToString() = "" Then
                MsgBox("                            Missing 'A0' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
            If InelasticDataGridView.Rows.Item(0).Cells(14).Value.ToString() = "" Then
                MsgBox("                            Missing 'A1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
            If InelasticDataGridView.Rows.Item(0).Cells(15).Value.ToString() = "" Then
                MsgBox("                            Missing 'A2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
            If InelasticDataGridView.Rows.Item(0).Cells(16).Value.ToString() = "" Then
                MsgBox("                            Missing 'A3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
        End If

        ' Columns 74 to 78 and column 80 carry the horizontal bracing values named in the
        ' messages; column 79, between them, is not checked.
        If InelasticDataGridView.Rows.Item(0).Cells(74).Value.ToString() = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Elastic Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows.Item(0).Cells(75).Value.ToString() = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows.Item(0).Cells(76).Value.ToString() = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Radius of gyration R' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows.Item(0).Cells(77).Value.ToString() = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Yield Stress Ys' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows.Item(0).Cells(78).Value.ToString() = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Failure Ductilities Due to Elongation' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows.Item(0).Cells(80).Value.ToString() = "" Then
            MsgBox("                            Missing 'Horizontal Bracing, Cross Section Shape' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The diagonal bracing checks use the same layout shifted by 7 columns, so 81 to 85 and 87
        ' match 74 to 78 and 80, and column 86 is skipped just as 79 is.
        If InelasticDataGridView.Rows.Item(0).Cells(81).Value.ToString() = "" Then
            MsgBox("                            Missing 'Diagonal Bracing, Elastic Modulus E' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows.Item(0).Cells(82).Value.ToString() = "" Then
            MsgBox("                            Missing 'Diagonal Bracing, Cross-sectional Area A' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows.Item(0).Cells(83).Value.ToString() = "" Then
            MsgBox("                            Missing 'Diagonal Bracing, Radius of gyration R' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows.Item(0).Cells(84).Value.ToString() = "" Then
            MsgBox("                            Missing 'Diagonal Bracing, Yield Stress Ys' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows.Item(0).Cells(85).Value.ToString() = "" Then
            MsgBox("                            Missing 'Diagonal Bracing, Failure Ductilities Due to Elongation' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If InelasticDataGridView.Rows.Item(0).Cells(87).Value.ToString() = "" Then
            MsgBox("                            Missing 'Diagonal Bracing, Cross Section Shape' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim querystring26 As String

        ' pn is a field rather than a local, so the caption stored here is the name the lookup
        ' below compares against, and it stays in the field after the click. For a caption of
        ' Frame1, the dialog shows Frame1.dat and Frame1Out.dat.
        pn = Me.Text
        Dialog17.Text = pn
        Dialog17.Label3.Text = pn & ".dat"
        Dialog17.Label5.Text = pn & "Out.dat"
        ' ShowDialog blocks until the dialog closes. If it closes with anything but OK, the click
        ' ends with nothing deleted, saved or run, though saveAll and InelasticFill have already
        ' run.
        Dialog17.ShowDialog()

        'yes
        If Dialog17.DialogResult = Windows.Forms.DialogResult.OK Then

            ' The wait cursor is shown only after confirmation and covers the file deletion, the
            ' lookup, the save and the solver calls.
            Windows.Forms.Cursor.Current = Cursors.WaitCursor

            'reset Combobox4PRINT1
            Dim T1count As Integer
            Dim T1I As Integer
            Dim strT13 As String
            ' Each item in the first print list is treated as a file path, and only paths that exist
            ' are deleted. The list items themselves stay in place. This runs only once the dialog
            ' is confirmed.
            T1count = Form2.ComboBox1.Items.Count
            If T1count > 0 Then
                For T1I = 0 To T1count - 1
                    strT13 = Form2.ComboBox1.Items.Item(T1I).ToString
                    If System.IO.File.Exists(strT13) = True Then
                        My.Computer.FileSystem.DeleteFile(strT13)
                    End If
                    strT13 = ""
                Next
            End If

            'reset Combobox4PRINT2
            Dim T2count As Integer
            Dim T2I As Integer
            Dim strT24 As String
            ' The second print list is handled like the first: each item is treated as a path,
            ' files that exist are deleted, and the items stay in the list.
            T2count = Form2.ComboBox2.Items.Count
            If T2count > 0 Then
                For T2I = 0 To T2count - 1
                    strT24 = Form2.ComboBox2.Items.Item(T2I).ToString
                    If System.IO.File.Exists(strT24) = True Then
                        My.Computer.FileSystem.DeleteFile(strT24)
                    End If
                    strT24 = ""
                Next
            End If

            Dim readerStr As String
            Dim cmd As OleDb.OleDbCommand
            Dim reader As OleDb.OleDbDataReader
            ' alreadyExists starts at 1, meaning no stored name matched, and drops to 0 on a
            ' match. So 1 is the not-found case and leads to saveNew.
            Dim alreadyExists As Integer = 1
            Dim foundString As String

            ' Every project row is read. The ordering by name does not change the outcome, since
            ' the loop only asks whether any row matches pn.
            querystring26 = "Select * from Project_Info Order by Project_Name"
            cmd = New OleDb.OleDbCommand(querystring26, myConn)
            ' The connection opens before the Try. The Finally below closes both the reader and
            ' the connection whether the loop completes or the Catch exits.
            myConn.Open()
            reader = cmd.ExecuteReader()

            ' Any error while reading is reported and stops the click before anything is saved or
            ' solved.
            Try
                While reader.Read
                    ' With Option Strict Off, the Project_Name item is converted to a string
                    ' implicitly; a value that cannot convert raises an error that the Catch
                    ' reports.
                    foundString = reader.Item("Project_Name")

                    ' The match is a whole-string equality, and reading continues after a match.
                    ' Several rows equal to pn therefore leave the flag at 0, exactly as one
                    ' would.
                    If foundString = pn Then
                        alreadyExists = 0
                    End If
                End While

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                ' Exit Sub inside the Catch still runs the Finally block first, so the reader and
                ' connection are closed before the click ends, and neither save nor the solver
                ' runs.
                Exit Sub
            Finally
                reader.Close()
                myConn.Close()
            End Try

            ' A name not found in Project_Info goes to saveNew and a found name to saveOld.
            ' Because the flag can only be 0 or 1 here, exactly one of the two save paths runs per
            ' click.
            If alreadyExists = 1 Then
                saveNew()

                ' This flag is read after saveNew runs in this click, so it holds the result of
                ' this attempt. When it is set, it is cleared and this click stops without
                ' running the solver, and the next click proceeds normally.
                If saveNewFail = 1 Then
                    saveNewFail = 0
                    Exit Sub
                End If

            End If

            If alreadyExists = 0 Then
                saveOld()

                ' saveOldFail is handled the same way as saveNewFail: it is cleared so the next
                ' click starts fresh, and this click ends before TextFile and runFORTRAN.
                If saveOldFail = 1 Then
                    saveOldFail = 0
                    Exit Sub
                End If

            End If

            ' TextFile runs before runFORTRAN, and both are reached only after the lookup
            ' succeeded and the chosen save left its failure flag unset.
            TextFile()
            runFORTRAN()

            ' These three Struct items are enabled only here, once runFORTRAN returns; nothing in
            ' this handler disables them again.
            Struct.ViewGeneratedDataFileToolStripMenuItem.Enabled = True
            Struct.PrintToolStripMenuItem.Enabled = True
            Struct.ToolStripDropDownButton6.Enabled = True

            ' Restoring the default cursor is the last step of a completed run.
            Windows.Forms.Cursor.Current = Cursors.Default

        End If

    End Sub

#End Region

End Class
