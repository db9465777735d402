Imports System.Data.OleDb
Partial Public Class SELLEZOFlex2CBForm
    Inherits System.Windows.Forms.Form

    Private Sub SELLEZOFlex2CBForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, bound boxes, combos and grids need help to act as on Windows (MonoControls).
        MonoControls.ActAsOnWindows(Me)
        ' The caption is the project name that keys every fill, update and delete.
        pn = Me.Text
        Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
        Me.TemplateTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Template, pn)

        ' Template grid cells by column position: Xc, N, I, CS, C1, C2, CE, W1 to W3, E, G, Iyy, A.
        TextBox11.Text = TemplateDataGridView.Rows(0).Cells(36).Value.ToString
        ComboBox5.Text = TemplateDataGridView.Rows(0).Cells(37).Value.ToString
        ComboBox6.Text = TemplateDataGridView.Rows(0).Cells(38).Value.ToString
        TextBox78.Text = TemplateDataGridView.Rows(0).Cells(21).Value.ToString
        TextBox69.Text = TemplateDataGridView.Rows(0).Cells(22).Value.ToString
        TextBox70.Text = TemplateDataGridView.Rows(0).Cells(23).Value.ToString
        TextBox79.Text = TemplateDataGridView.Rows(0).Cells(28).Value.ToString
        TextBox73.Text = TemplateDataGridView.Rows(0).Cells(29).Value.ToString
        TextBox74.Text = TemplateDataGridView.Rows(0).Cells(30).Value.ToString
        TextBox75.Text = TemplateDataGridView.Rows(0).Cells(31).Value.ToString
        TextBox37.Text = TemplateDataGridView.Rows(0).Cells(39).Value.ToString
        TextBox38.Text = TemplateDataGridView.Rows(0).Cells(40).Value.ToString
        TextBox40.Text = TemplateDataGridView.Rows(0).Cells(42).Value.ToString
        TextBox41.Text = TemplateDataGridView.Rows(0).Cells(43).Value.ToString

        ' Index 0 enables neither coefficient group, 1 only A0 to A3, 2 only B0 to B3, 3 both.
        GroupBox2.Enabled = ComboBox4.SelectedIndex = 1 OrElse ComboBox4.SelectedIndex = 3
        GroupBox4.Enabled = ComboBox4.SelectedIndex = 2 OrElse ComboBox4.SelectedIndex = 3

        My.Forms.Struct.FundationSpringsToolStripMenuItem.Enabled = True

        For Each column As DataGridViewBand In InelasticDataGridView.Columns
            column.ReadOnly = True
        Next
        TemplateDataGridView.Visible = False
        V1TextBox.Visible = False
    End Sub

    ''' <summary>
    ''' Saves as the form closes, while it still holds its grids (Mono disposes an MDI child before FormClosed).
    ''' </summary>
    Private Sub SELLEZOFlex2CBForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        saveAll()
    End Sub

    ''' <summary>
    ''' Saves the template, the foundation springs, the column properties and the dead loads. A
    ''' failure in one step skips the steps after it.
    ''' </summary>
    Private Sub saveAll()
        Try
            templateUpdate()
            InelasticUpdate3()
            InelasticUpdate2()

            pn = Me.Text
            ' The grid's last row is the new-row placeholder.
            Dim rows As Integer = DeadLoadDataGridView.RowCount - 1
            If rows > 0 Then
                For i As Integer = 0 To rows - 1
                    DeadLoadDataGridView.Rows(i).Cells(1).Value = pn
                Next
                Me.Validate()
                DeadLoadBindingSource.EndEdit()
                DeadLoadTableAdapter.Update(Me.AccessDatabase1DataSet.DeadLoad)
                DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
            End If
            If rows = 0 Then
                Dim cmd As New OleDbCommand("Delete * from DeadLoad Where Project_Name = ?", myConn)
                cmd.Parameters.AddWithValue("?", pn)
                myConn.Open()
                cmd.ExecuteNonQuery()
                myConn.Close()
            End If
        Catch ex As Exception
            myConn.Close()
            MsgBox("The project could not be saved: " & ex.Message, MsgBoxStyle.Critical, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the model, checks the inputs in order (the first missing one is named), asks Dialog17
    ''' for the folder, stores the model new or over the old one, writes the data file and runs it.
    ''' </summary>
    Private Sub ToolStripButton131_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton131.Click

        Call saveAll()
        Call InelasticFill()

        If Missing(ModelRichTextBox.Text, "' Name of Structural Model '") OrElse Missing(TitleRichTextBox.Text, "' Project Title / Remark '") _
            OrElse Missing(TextBox1.Text, "'L1'") _
            OrElse Missing(TextBox2.Text, "'L2'") _
            OrElse Missing(TextBox5.Text, "'S1'") _
            OrElse Missing(TextBox6.Text, "'S2'") _
            OrElse Missing(TextBox7.Text, "'S3'") _
            OrElse Missing(TextBox10.Text, "'D'") _
            OrElse Missing(XsTextBox.Text, "'Xs'") _
            OrElse Missing(EsTextBox.Text, "'Es'") Then Exit Sub

        ' The grid's last row is the new-row placeholder and is not checked.
        For j As Integer = 0 To DeadLoadDataGridView.RowCount - 2
            If Missing(DeadLoadDataGridView.Rows(j).Cells(2).Value.ToString, "'Pi'") OrElse _
                Missing(DeadLoadDataGridView.Rows(j).Cells(3).Value.ToString, "'Ri'") Then Exit Sub
        Next j

        Dim templateCells As Integer() = {36, 37, 38, 21, 22, 23, 28, 29, 30, 31, 39, 40, 42, 43}
        Dim templateNames As String() = {"'Xc'", "'N'", "'I'", "'CS'", "'C1'", "'C2'", "'CE'", "'W1'", "'W2'", "'W3'", "'Young's Modulus E'", "'Shear Modulus'", "'Moment of inertia Iyy'", "'Cross-sectional Area A'"}
        For k As Integer = 0 To templateCells.Length - 1
            If Missing(TemplateDataGridView.Rows(0).Cells(templateCells(k)).Value.ToString, templateNames(k)) Then Exit Sub
        Next k

        ' Cells 4 to 11 always, A0 to A3 (13 to 16) and B0 to B3 (17 to 20) as the interaction in
        ' cell 12 asks, the shear failure data when its flag (91, 97, 104) is "1".
        Dim inelasticNames As String() = {"'Lp'", "'Jn'", "'Mn'", "'Ju'", "'Mu'", "'Plastic Rotation Capacity'", "'Axial Stiffness EA'", "'Torsional Stiffness GJ'", _
            "'Interaction'", "'A0'", "'A1'", "'A2'", "'A3'", "'B0'", "'B1'", "'B2'", "'B3'"}
        Dim shearNames As String() = {"Shear Failure Mode 'VCI'", "Shear Failure Mode 'VCF'", "Shear Failure Mode 'VS'", "Shear Failure Mode 'C'", "Shear Failure Mode 'ALFA'", _
            "Connection Shear Failure Mode at Column Bottom  'Initial Concrete Principle Tensile Stress'", "Connection Shear Failure Mode at Column Bottom 'HH'", _
            "Connection Shear Failure Mode at Column Bottom 'UU'", "Connection Shear Failure Mode at Column Bottom 'Beam Depth'", _
            "Connection Shear Failure Mode at Column Bottom 'Beam Width'", "Connection Shear Failure Mode at Column Bottom 'Prestress Force at Beam'", _
            "Connection Shear Failure Mode at Column Top  'Initial Concrete Principle Tensile Stress'", "Connection Shear Failure Mode at Column Top 'HH'", _
            "Connection Shear Failure Mode at Column Top 'UU'", "Connection Shear Failure Mode at Column Top 'Footing Depth'", _
            "Connection Shear Failure Mode at Column Top 'Footing Width'", "Connection Shear Failure Mode at Column Top 'Prestress Force at Footing'"}
        For h As Integer = 0 To 1
            Dim cells As DataGridViewCellCollection = InelasticDataGridView.Rows(h).Cells
            Dim interaction As String = cells(12).Value.ToString
            Dim required As New List(Of Integer)(Enumerable.Range(4, 9))
            If interaction = "Considering only Nominal Moment-Axial Load Interaction" OrElse interaction = "Considering both Interactions" Then required.AddRange(Enumerable.Range(13, 4))
            If interaction = "Considering only Plastic Rotation Capacity-Axial Load Interaction" OrElse interaction = "Considering both Interactions" Then required.AddRange(Enumerable.Range(17, 4))
            For Each k As Integer In required
                If Missing(cells(k).Value.ToString, inelasticNames(k - 4)) Then Exit Sub
            Next k
            For Each flag As Integer In New Integer() {91, 97, 104}
                If cells(flag).Value.ToString = "1" Then
                    For k As Integer = flag + 1 To flag + If(flag = 91, 5, 6)
                        If Missing(cells(k).Value.ToString, "Column " & (h + 1) & " " & shearNames(k - flag - 1 + If(flag = 91, 0, If(flag = 97, 5, 11)))) Then Exit Sub
                    Next k
                End If
            Next flag
        Next h

        ' The result files of the last run are deleted before the new run.
        For Each oldFile As Object In Form2.ComboBox1.Items.Cast(Of Object)().Concat(Form2.ComboBox2.Items.Cast(Of Object)())
            If IO.File.Exists(oldFile.ToString) Then My.Computer.FileSystem.DeleteFile(oldFile.ToString)
        Next

        pn = Me.Text
        Dialog17.Text = pn
        Dialog17.Label3.Text = pn & ".dat"
        Dialog17.Label5.Text = pn & "Out.dat"
        Dialog17.ShowDialog()
        If Dialog17.DialogResult = Windows.Forms.DialogResult.OK Then
            Cursor.Current = Cursors.WaitCursor
            Dim check As New OleDbCommand("Select Count(*) from Project_Info Where Project_Name = ?", myConn)
            check.Parameters.AddWithValue("?", pn)
            myConn.Open()
            Dim isNew As Boolean = CInt(check.ExecuteScalar()) = 0
            myConn.Close()
            ' A save refused on this click ends it and clears its flag for the next click.
            If isNew Then
                Call saveNew()
                If saveNewFail = 1 Then
                    saveNewFail = 0
                    Exit Sub
                End If
            Else
                Call saveOld()
                If saveOldFail = 1 Then
                    saveOldFail = 0
                    Exit Sub
                End If
            End If
            Call TextFile()
            Call runFORTRAN()
            Struct.ViewGeneratedDataFileToolStripMenuItem.Enabled = True
            Struct.PrintToolStripMenuItem.Enabled = True
            Struct.ToolStripDropDownButton6.Enabled = True
            Cursor.Current = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Shows the message that names an empty required field and returns True; returns False when
    ''' the field holds a value.
    ''' </summary>
    Private Function Missing(ByVal value As String, ByVal name As String) As Boolean
        If value <> "" Then Return False
        MsgBox("                            Missing " & name & " data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
        Return True
    End Function

    ''' <summary>
    ''' Adds each value as an unnamed "?" parameter in argument order; OleDb binds them by position.
    ''' </summary>
    Private Sub AddInelasticParameters(ByVal cmd As OleDbCommand, ByVal ParamArray values() As String)
        For Each value As String In values
            cmd.Parameters.AddWithValue("?", If(value, ""))
        Next
    End Sub

    ''' <summary>
    ''' The Inelastic fields copied from one column to another: fields 4 to 20 of the grid row first,
    ''' then those only the database holds. The foundation springs stay with their column.
    ''' </summary>
    Private Shared ReadOnly InelasticCopyFields As String() = { _
            "Lp", "Jn", "Mn", "Ju", "Mu", "PRC", "EA", "JG", "Interaction", "A0", "A1", "A2", _
            "A3", "B0", "B1", "B2", "B3", "PA1", "PA2", "PA3", "PA4", "PA5", "PA6", "PA7", _
            "M1", "M2", "M3", "M4", "M5", "M6", "M7", "PB1", "PB2", "PB3", "PB4", "PB5", _
            "PB6", "PB7", "Qp1", "Qp2", "Qp3", "Qp4", "Qp5", "Qp6", "Qp7", "HH", "UU", "ST", _
            "G", "IREV4", "NLBAR", "YS", "IREV1", "IREV2", "YSHOOP", "EM", "RATIO3", "PRC_replace", "PHL_replace", "SMAT31", _
            "NLBARB", "SMAT33", "NLBARS", "SMAT35", "ECU", "ESU", "RHOOPDIA", "RHOOPSPA", "STRPERIOD", "SPLICELT", "f1", "f2", _
            "f3", "f4", "f5", "f6", "f7", "f8", "f9", "f10", "f11", "f12", "f13", "f14", _
            "ICHOICE3", "VCI", "VCF", "VS", "C", "ALFA", "ENDI", "PTII", "HCI", "BCI", "HBI", "BBI", _
            "PRESI", "ENDJ", "PTIJ", "HCJ", "BCJ", "HBJ", "BBJ", "PRESJ", "Value1"}

    ''' <summary>
    ''' Copies the column chosen in Dialog33 onto the column shown in TextBox68.
    ''' </summary>
    Private Sub InelasticUpdate1()
        pn = Me.Text
        Dim source As String = CStr(Val(Dialog33.ComboBox1.Text))
        Dim values(InelasticCopyFields.Length - 1) As String
        For k As Integer = 0 To 16
            values(k) = InelasticDataGridView.Rows(CInt(source) - 1).Cells(k + 4).Value.ToString()
        Next

        Dim read As New OleDbCommand("Select * from Inelastic Where Project_Name = ? AND Col_Num = ?", myConn)
        AddInelasticParameters(read, pn, source)
        myConn.Open()
        Dim reader As OleDbDataReader = read.ExecuteReader()
        Try
            While reader.Read()
                For k As Integer = 17 To InelasticCopyFields.Length - 1
                    values(k) = reader(InelasticCopyFields(k)).ToString()
                Next
            End While
        Finally
            reader.Close()
            myConn.Close()
        End Try

        Dim copy As New OleDbCommand("UPDATE Inelastic SET " & String.Join(" = ?, ", InelasticCopyFields) & " = ? Where Project_Name = ? AND Col_Num = ?", myConn)
        AddInelasticParameters(copy, values)
        AddInelasticParameters(copy, pn, TextBox68.Text)
        myConn.Open()
        copy.ExecuteNonQuery()
        myConn.Close()
    End Sub

    ''' <summary>
    ''' Puts the column properties typed on the page into the current grid row, then writes fields
    ''' 4 to 20 of every column's row to the database.
    ''' </summary>
    Private Sub InelasticUpdate2()
        pn = Me.Text
        Dim boxes As Control() = {TextBox42, TextBox43, TextBox44, TextBox45, TextBox46, TextBox47, TextBox48, TextBox49, ComboBox4, _
            TextBox50, TextBox51, TextBox66, TextBox67, TextBox52, TextBox53, TextBox54, TextBox55}
        For k As Integer = 0 To 16
            InelasticDataGridView.CurrentRow.Cells(k + 4).Value = boxes(k).Text
        Next

        For i As Integer = 0 To 1
            Dim cmd As New OleDbCommand("UPDATE Inelastic SET Lp = ?, Jn = ?, Mn = ?, Ju = ?, Mu = ?, PRC = ?, EA = ?, JG = ?, Interaction = ?, A0 = ?, A1 = ?, A2 = ?, A3 = ?, B0 = ?, B1 = ?, B2 = ?, B3 = ? Where Project_Name = ? AND Col_Num = ?", myConn)
            For k As Integer = 4 To 20
                AddInelasticParameters(cmd, InelasticDataGridView.Rows(i).Cells(k).Value.ToString())
            Next
            AddInelasticParameters(cmd, pn, CStr(i + 1))
            myConn.Open()
            cmd.ExecuteNonQuery()
            myConn.Close()
        Next
    End Sub

    ''' <summary>
    ''' Writes the foundation springs kx, kz and kry typed on the Foundation Springs page
    ''' (InelasticDataGridView1, cells 88 to 90) to each column's Inelastic row.
    ''' </summary>
    Private Sub InelasticUpdate3()
        pn = Me.Text
        InelasticDataGridView1.EndEdit()
        For i As Integer = 0 To 1
            Dim cells As DataGridViewCellCollection = InelasticDataGridView1.Rows(i).Cells
            Dim cmd As New OleDbCommand("UPDATE Inelastic SET kx = ?, kz = ?, kry = ? Where Project_Name = ? AND Col_Num = ?", myConn)
            AddInelasticParameters(cmd, cells(88).Value & "", cells(89).Value & "", cells(90).Value & "", pn, CStr(i + 1))
            myConn.Open()
            cmd.ExecuteNonQuery()
            myConn.Close()
        Next
    End Sub

End Class
