' Validates the structural model input, saves the project to the database, writes the data file
' and starts the analysis, all from one toolbar click. The handler first calls saveAll and
' InelasticFill. It then checks the text boxes, the dead-load grid, the first template row and the
' first two inelastic rows, and exits with a message at the first empty field. Once every check
' passes, it deletes the files listed in Form2's two combo boxes and asks for confirmation through
' Dialog17. On OK it looks up pn in Project_Info to choose between saveNew and saveOld, stops if
' the matching failure flag is set, then calls TextFile and runFORTRAN, and enables the output
' menu items on Struct.
Imports System.Data.OleDb
Imports System.IO


Partial Public Class SELLEZOFix2CBForm
    Inherits System.Windows.Forms.Form

    '5 Days Template Data Checkings
    Private Sub ToolStripButton131_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton131.Click


        'New Structural Model Procedure

        Call saveAll()
        ' Both calls run before any field is checked, so they take effect even when a check below
        ' then exits without saving or analysing.
        Call InelasticFill()

        ' AllRows holds the dead-load grid's row count minus one and sets the upper bound of the
        ' row loop below.
        Dim AllRows As Integer
        ' xval and xval2 hold the item counts of Form2's two combo boxes. RowValue is the
        ' one-based row number shown in the inelastic messages.
        Dim xval, xval2, RowValue As Integer
        ' Fileexist and Fileexist2 hold each combo item's text, which is used as a file path to
        ' delete.
        Dim Fileexist As String
        Dim Fileexist2 As String
        ' strsql, cmd and RR are used only for the Project_Info lookup that decides between a new
        ' save and an old save.
        Dim strsql As String
        Dim cmd As OleDbCommand
        Dim RR As OleDbDataReader

        ' The checks run in a fixed order, and the first empty field shows its message and ends
        ' the click, so each click reports at most one missing value. Only an exactly empty string
        ' fails. A value of spaces or a non-numeric value passes here.
        If ModelRichTextBox.Text = "" Then
            ' The spaces on both sides are part of the message text. The same padded form is used
            ' for every message in this handler.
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
        ElseIf TextBox10.Text = "" Then
            MsgBox("                            Missing 'D' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf XsTextBox.Text = "" Then
            MsgBox("                            Missing 'Xs' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf EsTextBox.Text = "" Then
            MsgBox("                            Missing 'Es' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        Else
            'Checking Deadload Data
            AllRows = DeadLoadDataGridView.RowCount - 1
            ' The loop covers rows 0 through RowCount - 2. For example, a RowCount of 4 gives
            ' AllRows = 3 and checks rows 0, 1 and 2. A RowCount of 1 gives AllRows = 0, and no
            ' dead-load row is checked at all.
            If AllRows > 0 Then
                For row = 0 To AllRows - 1
                    ' Only cell 2 (Pi) and cell 3 (Ri) of each dead-load row are required. Other
                    ' cells in these rows are not checked.
                    If DeadLoadDataGridView.Rows(row).Cells(2).Value.ToString = "" Then
                        MsgBox("                            Missing 'Pi' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                        Exit Sub
                    ElseIf DeadLoadDataGridView.Rows(row).Cells(3).Value.ToString = "" Then
                        MsgBox("                            Missing 'Ri' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                Next
            End If


            'Check Template 1 Data
            If TemplateDataGridView.Rows(0).Cells(36).Value.ToString = "" Then
                ' Only row 0 of the template grid is validated. Its cells are checked in the order
                ' 36, 37, 38, 21, 22, 23, 28, 29, 30, 31, 39, 40, 42, 43, so the order of the
                ' messages does not follow the column order.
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
            ElseIf TemplateDataGridView.Rows(0).Cells(39).Value.ToString = "" Then
                ' Cells 39 and 40 are checked, and then 42 and 43. Cell 41 is not part of the
                ' template checks.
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
            Else
                'Checking Inelastic Parameter Data
                For row = 0 To 1
                    ' The loop checks exactly the first two inelastic rows (row 0 and row 1),
                    ' whatever the grid's row count. Cells 4 to 12 must be non-empty in both rows
                    ' before the interaction-specific checks run.
                    If InelasticDataGridView.Rows(row).Cells(4).Value.ToString = "" Then
                        MsgBox("                            Missing 'Lp' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                        Exit Sub
                    ElseIf InelasticDataGridView.Rows(row).Cells(5).Value.ToString = "" Then
                        MsgBox("                            Missing 'Jn' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                        Exit Sub
                    ElseIf InelasticDataGridView.Rows(row).Cells(6).Value.ToString = "" Then
                        MsgBox("                            Missing 'Mn' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                        Exit Sub
                    ElseIf InelasticDataGridView.Rows(row).Cells(7).Value.ToString = "" Then
                        MsgBox("                            Missing 'Ju' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                        Exit Sub
                    ElseIf InelasticDataGridView.Rows(row).Cells(8).Value.ToString = "" Then
                        MsgBox("                            Missing 'Mu' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                        Exit Sub
                    ElseIf InelasticDataGridView.Rows(row).Cells(9).Value.ToString = "" Then
                        MsgBox("                            Missing 'Plastic Rotation Capacity' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                        Exit Sub
                    ElseIf InelasticDataGridView.Rows(row).Cells(10).Value.ToString = "" Then
                        MsgBox("                            Missing 'Axial Stiffness EA' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                        Exit Sub
                    ElseIf InelasticDataGridView.Rows(row).Cells(11).Value.ToString = "" Then
                        MsgBox("                            Missing 'Torsional Stiffness GJ' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                        Exit Sub
                    ElseIf InelasticDataGridView.Rows(row).Cells(12).Value.ToString = "" Then
                        ' Cell 12 holds the interaction choice as text. An empty value fails here,
                        ' and the branches below compare it with three exact phrases.
                        MsgBox("                            Missing 'Interaction' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                        Exit Sub
                    ElseIf InelasticDataGridView.Rows(row).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
                        If InelasticDataGridView.Rows(row).Cells(13).Value.ToString = "" Then
                            MsgBox("                            Missing 'A0' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(14).Value.ToString = "" Then
                            MsgBox("                            Missing 'A1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(15).Value.ToString = "" Then
                            MsgBox("                            Missing 'A2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(16).Value.ToString = "" Then
                            MsgBox("                            Missing 'A3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        End If
                    ElseIf InelasticDataGridView.Rows(row).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
                        If InelasticDataGridView.Rows(row).Cells(17).Value.ToString = "" Then
                            MsgBox("                            Missing 'B0' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(18).Value.ToString = "" Then
                            MsgBox("                            Missing 'B1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(19).Value.ToString = "" Then
                            MsgBox("                            Missing 'B2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(20).Value.ToString = "" Then
                            MsgBox("                            Missing 'B3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        End If
                    ElseIf InelasticDataGridView.Rows(row).Cells(12).Value.ToString = "Considering both Interactions" Then
                        If InelasticDataGridView.Rows(row).Cells(13).Value.ToString = "" Then
                            MsgBox("                            Missing 'A0' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(14).Value.ToString = "" Then
                            MsgBox("                            Missing 'A1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(15).Value.ToString = "" Then
                            MsgBox("                            Missing 'A2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(16).Value.ToString = "" Then
                            MsgBox("                            Missing 'A3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(17).Value.ToString = "" Then
                            MsgBox("                            Missing 'B0' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(18).Value.ToString = "" Then
                            MsgBox("                            Missing 'B1' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(19).Value.ToString = "" Then
                            MsgBox("                            Missing 'B2' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(20).Value.ToString = "" Then
                            MsgBox("                            Missing 'B3' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        End If
                    End If
                    ' RowValue turns the zero-based loop index into the number shown in the
                    ' messages, so row 0 reads "Column 1" and row 1 reads "Column 2".
                    RowValue = row + 1
                    ' Cell 91 acts as a switch. Only the exact text "1" makes cells 92 to 96
                    ' required, and any other value, such as "0" or "", skips these checks for the
                    ' row.
                    If InelasticDataGridView.Rows(row).Cells(91).Value.ToString = "1" Then
                        If InelasticDataGridView.Rows(row).Cells(92).Value.ToString = "" Then
                            MsgBox("                            Missing Column " & RowValue & " Shear Failure Mode 'VCI' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(93).Value.ToString = "" Then
                            MsgBox("                            Missing Column " & RowValue & " Shear Failure Mode 'VCF' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(94).Value.ToString = "" Then
                            MsgBox("                            Missing Column " & RowValue & " Shear Failure Mode 'VS' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(95).Value.ToString = "" Then
                            MsgBox("                            Missing Column " & RowValue & " Shear Failure Mode 'C' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(96).Value.ToString = "" Then
                            MsgBox("                            Missing Column " & RowValue & " Shear Failure Mode 'ALFA' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        End If
                    End If
                    ' Cell 97 works the same way for the column-bottom connection group. The text
                    ' "1" requires cells 98 to 103, ending with the beam prestress force.
                    If InelasticDataGridView.Rows(row).Cells(97).Value.ToString = "1" Then
                        If InelasticDataGridView.Rows(row).Cells(98).Value.ToString = "" Then
                            MsgBox("                            Missing Column " & RowValue & " Connection Shear Failure Mode at Column Bottom  'Initial Concrete Principle Tensile Stress' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(99).Value.ToString = "" Then
                            MsgBox("                            Missing Column " & RowValue & " Connection Shear Failure Mode at Column Bottom 'HH' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(100).Value.ToString = "" Then
                            MsgBox("                            Missing Column " & RowValue & " Connection Shear Failure Mode at Column Bottom 'UU' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(101).Value.ToString = "" Then
                            MsgBox("                            Missing Column " & RowValue & " Connection Shear Failure Mode at Column Bottom 'Beam Depth' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(102).Value.ToString = "" Then
                            MsgBox("                            Missing Column " & RowValue & " Connection Shear Failure Mode at Column Bottom 'Beam Width' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(103).Value.ToString = "" Then
                            MsgBox("                            Missing Column " & RowValue & " Connection Shear Failure Mode at Column Bottom 'Prestress Force at Beam' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        End If
                    End If
                    ' Cell 104 switches on the column-top connection group. The text "1" requires
                    ' cells 105 to 110, which include the footing depth, width and prestress
                    ' force.
                    If InelasticDataGridView.Rows(row).Cells(104).Value.ToString = "1" Then
                        If InelasticDataGridView.Rows(row).Cells(105).Value.ToString = "" Then
                            MsgBox("                            Missing Column " & RowValue & " Connection Shear Failure Mode at Column Top  'Initial Concrete Principle Tensile Stress' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(106).Value.ToString = "" Then
                            MsgBox("                            Missing Column " & RowValue & " Connection Shear Failure Mode at Column Top 'HH' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(107).Value.ToString = "" Then
                            MsgBox("                            Missing Column " & RowValue & " Connection Shear Failure Mode at Column Top 'UU' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(108).Value.ToString = "" Then
                            MsgBox("                            Missing Column " & RowValue & " Connection Shear Failure Mode at Column Top 'Footing Depth' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(109).Value.ToString = "" Then
                            MsgBox("                            Missing Column " & RowValue & " Connection Shear Failure Mode at Column Top 'Footing Width' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        ElseIf InelasticDataGridView.Rows(row).Cells(110).Value.ToString = "" Then
                            MsgBox("                            Missing Column " & RowValue & " Connection Shear Failure Mode at Column Top 'Prestress Force at Footing' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                            Exit Sub
                        End If
                    End If
                Next


                'New Structural Model Procedure

                'deleting existing Form2 Comboboxes items data files
                'deleting file 1
                xval = Form2.ComboBox1.Items.Count
                ' Each item in Form2.ComboBox1 is taken as a file path, and that file is removed
                ' before the confirmation dialog appears. The files are gone even if the dialog is
                ' then cancelled. The items stay in the combo box.
                If xval > 0 Then
                    For a = 0 To xval - 1
                        Fileexist = Form2.ComboBox1.Items.Item(a).ToString
                        ' The File.Exists test lets paths with no file behind them be skipped,
                        ' because My.Computer.FileSystem.DeleteFile raises an exception for a
                        ' missing file.
                        If System.IO.File.Exists(Fileexist) = True Then My.Computer.FileSystem.DeleteFile(Fileexist)
                        Fileexist = ""
                    Next
                End If

                'deleting file 2
                xval2 = Form2.ComboBox2.Items.Count
                ' The same deletion runs over Form2.ComboBox2's items, with its own counter and
                ' path variable.
                If xval2 > 0 Then
                    For b = 0 To xval2 - 1
                        Fileexist2 = Form2.ComboBox2.Items.Item(b).ToString
                        If System.IO.File.Exists(Fileexist2) = True Then My.Computer.FileSystem.DeleteFile(Fileexist2)
                        Fileexist2 = ""
                    Next
                End If

                ' pn is taken from the form caption and serves as the project name. For example, a
                ' caption "ModelA" shows "ModelA.dat" and "ModelAOut.dat" in the dialog and is
                ' matched against Project_Name below.
                pn = Me.Text()
                Dialog17.Text = pn
                Dialog17.Label3.Text() = pn & ".dat"
                Dialog17.Label5.Text() = pn & "Out.dat"
                ' ShowDialog blocks until Dialog17 closes. Only an OK result continues, and any
                ' other result ends the click with no save, file write or analysis.
                Dialog17.ShowDialog()

                'Saving........
                If Dialog17.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' The wait cursor is restored on each exit path below, including the lookup
                    ' error and the two save-failure returns.
                    Cursor.Current = Cursors.WaitCursor       'show sandglass

                    'Determine whether this is an New or Old Model

                    Dim yes_or_no As Integer = 1
                    Dim x_label As String

                    ' The ORDER BY does not change the outcome, because the loop reads every row
                    ' and only records whether a match occurred.
                    strsql = "Select * from Project_Info Order by Project_Name"
                    cmd = New OleDbCommand(strsql, myConn)

                    ' The shared connection is opened only for this lookup and is closed in the
                    ' Finally block, so it is closed again before saveNew or saveOld runs.
                    myConn.Open()
                    RR = cmd.ExecuteReader()
                    Try
                        While (RR.Read())

                            ' The loop does not stop at a match. It reads to the end, and any
                            ' matching row leaves yes_or_no at 0.
                            x_label = RR("Project_Name")

                            If x_label = pn Then

                                yes_or_no = 0

                            End If

                        End While

                    Catch ex As Exception
                        ' On a read error the cursor is restored and the message shown, and the
                        ' Finally block still closes the reader and the connection before the sub
                        ' exits.
                        Cursor.Current = Cursors.Default
                        MsgBox(ex.Message, MsgBoxStyle.Information)
                        Exit Sub
                    Finally
                        RR.Close()
                        myConn.Close()
                    End Try

                    ' Call subroutine to save into database
                    If yes_or_no = 1 Then
                        ' saveNewFail is read after saveNew runs in this click, so a failed save
                        ' stops before the text file and analysis. It is reset to 0 before leaving,
                        ' so the next click tries the save again. By this point the old data files
                        ' are already deleted and Dialog17 has been confirmed.
                        Call saveNew()
                        If saveNewFail = 1 Then
                            saveNewFail = 0
                            Cursor.Current = Cursors.Default
                            Exit Sub
                        End If
                    End If
                    ' This is a separate If rather than an ElseIf. Since yes_or_no does not change
                    ' between the two tests, exactly one of saveNew and saveOld runs.
                    If yes_or_no = 0 Then
                        Call saveOld()
                        ' saveOldFail is handled in the same way as saveNewFail. It is cleared
                        ' before leaving, so the next click retries the save. TextFile and
                        ' runFORTRAN are skipped.
                        If saveOldFail = 1 Then
                            saveOldFail = 0
                            Cursor.Current = Cursors.Default
                            Exit Sub
                        End If
                    End If

                    ' Call subroutine to write data to text file
                    Call TextFile()

                    'Call subroutine to run FORTRAN DOS Program
                    Call runFORTRAN()

                    'Enable Data Saving Record purposes
                    Struct.ViewGeneratedDataFileToolStripMenuItem.Enabled = True
                    ' These Struct items are enabled only after TextFile and runFORTRAN have
                    ' returned. A cancelled dialog or a failed save leaves them in their earlier
                    ' state.
                    Struct.PrintToolStripMenuItem.Enabled = True
                    Struct.ToolStripDropDownButton6.Enabled = True

                    ' The default cursor is restored only on the OK path, because the wait cursor
                    ' is set only after Dialog17 returns OK.
                    Cursor.Current = Cursors.Default    'remove sandglass
                End If
            End If
        End If

    End Sub

End Class
