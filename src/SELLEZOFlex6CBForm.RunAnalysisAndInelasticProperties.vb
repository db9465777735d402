Imports System.Data.OleDb
Partial Public Class SELLEZOFlex6CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The project name, taken from the form's caption, that keys every fill, update and delete.
    ''' </summary>
    Dim pn As String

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
            OrElse Missing(TextBox3.Text, "'L3'") _
            OrElse Missing(TextBox4.Text, "'L4'") _
            OrElse Missing(L5TextBox.Text, "'L5'") _
            OrElse Missing(L6TextBox.Text, "'L6'") _
            OrElse Missing(TextBox5.Text, "'S1'") _
            OrElse Missing(TextBox6.Text, "'S2'") _
            OrElse Missing(TextBox7.Text, "'S3'") _
            OrElse Missing(TextBox8.Text, "'S4'") _
            OrElse Missing(TextBox9.Text, "'S5'") _
            OrElse Missing(S6TextBox.Text, "'S6'") _
            OrElse Missing(S7TextBox.Text, "'S7'") _
            OrElse Missing(TextBox10.Text, "'D'") _
            OrElse Missing(XsTextBox.Text, "'Xs'") _
            OrElse Missing(EsTextBox.Text, "'Es'") Then Exit Sub

        ' The grid's last row is the new-row placeholder and is not checked.
        For j As Integer = 0 To DeadLoadDataGridView.RowCount - 2
            If Missing(DeadLoadDataGridView.Rows(j).Cells(2).Value.ToString, "'Pi'") OrElse _
                Missing(DeadLoadDataGridView.Rows(j).Cells(3).Value.ToString, "'Ri'") Then Exit Sub
        Next j

        Dim templateCells As Integer() = {36, 37, 38, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 39, 40, 42, 43}
        Dim templateNames As String() = {"'Xc'", "'N'", "'I'", "'CS'", "'C1'", "'C2'", "'C3'", "'C4'", "'C5'", "'C6'", "'CE'", "'W1'", "'W2'", "'W3'", "'W4'", "'W5'", "'W6'", "'W7'", "'Young's Modulus E'", "'Shear Modulus'", "'Moment of inertia Iyy'", "'Cross-sectional Area A'"}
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
        For h As Integer = 0 To 5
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

        For i As Integer = 0 To 5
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
        For i As Integer = 0 To 5
            Dim cells As DataGridViewCellCollection = InelasticDataGridView1.Rows(i).Cells
            Dim cmd As New OleDbCommand("UPDATE Inelastic SET kx = ?, kz = ?, kry = ? Where Project_Name = ? AND Col_Num = ?", myConn)
            AddInelasticParameters(cmd, cells(88).Value & "", cells(89).Value & "", cells(90).Value & "", pn, CStr(i + 1))
            myConn.Open()
            cmd.ExecuteNonQuery()
            myConn.Close()
        Next
    End Sub

End Class
