' Edits one project's data, with the project named by the form's caption. Loading fills the
' dead-load, inelastic and template tables for that name and copies template fields into text
' boxes; closing writes them back through saveAll, which runs the template update, then the
' inelastic update, then the dead-load save. All of this uses one connection shared by every
' instance of the form. The inelastic grid is read-only: values are typed in edit boxes, written
' into the current grid row, and saved for column numbers 1 and 2. ComboBox4's interaction choice
' enables the A and B coefficient groups at load, when the user commits a choice, and when
' TextBox68 changes.
Imports System.Data.OleDb

Partial Public Class BCFix2CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Project name used as the key in every query, taken from the form's caption. Most methods
    ''' refresh it from the caption before use; InelasticFill uses it as last set.
    ''' </summary>
    Dim pn As String
    ''' <summary>
    ''' Shared by every instance of the form, so each command opens it just before running and
    ''' closes it right after. Opening an already open connection throws, so every path must leave
    ''' it closed, failing ones included, which the callers' Catch and Finally blocks see to.
    ''' ADO.NET resolves |DataDirectory| to the application's data folder.
    ''' </summary>
    Shared myConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents V1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox75 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox79 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox78 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox70 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Shows one row per column number. It is made read-only at load, so its values change only
    ''' through the edit boxes and InelasticUpdate2.
    ''' </summary>
    Friend WithEvents InelasticDataGridView As System.Windows.Forms.DataGridView

#Region "Form Load & Exit"

    '**********************************************************************************************
    Private Sub BCFix2CBForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, bound boxes, combos and grids need help to act as on Windows (MonoControls).
        MonoControls.ActAsOnWindows(Me)
        pn = Me.Text


        ' All three fills are filtered by the project name. The template fill must return at least
        ' one row, since the next lines read row 0 and would throw on an empty grid.
        Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
        TemplateTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Template, pn)

        ' Copies template fields by cell position into the boxes that templateUpdate reads back,
        ' e.g. cell 36 to TextBox11 (saved as Xc) and cell 21 to TextBox78 (saved as CS).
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

        ' Same mapping as TextBox68_TextChanged: 0 or empty text disables both coefficient groups,
        ' 1 enables only GroupBox2, 2 only GroupBox4 and 3 both. Any other index, such as -1 for
        ' text matching no item, leaves the groups as they are.
        If ComboBox4.Text = "" Then
            GroupBox2.Enabled = False
            GroupBox4.Enabled = False
        End If
        If ComboBox4.SelectedIndex = 0 Then
            GroupBox2.Enabled = False
            GroupBox4.Enabled = False
        End If
        If ComboBox4.SelectedIndex = 1 Then
            GroupBox2.Enabled = True
            GroupBox4.Enabled = False
        End If
        If ComboBox4.SelectedIndex = 2 Then
            GroupBox2.Enabled = False
            GroupBox4.Enabled = True
        End If
        If ComboBox4.SelectedIndex = 3 Then
            GroupBox2.Enabled = True
            GroupBox4.Enabled = True
        End If
        Dim column As DataGridViewBand
        For Each column In InelasticDataGridView.Columns
            column.ReadOnly = True
        Next
        ' The template grid only serves as the source for the boxes above; V1TextBox is hidden but
        ' still read by templateUpdate.
        TemplateDataGridView.Visible = False
        V1TextBox.Visible = False

    End Sub
    Private Sub BCFix2CBForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Under Mono an MDI child's window, and with it its grids' rows, is gone by FormClosed, so
        ' the save runs while the form is closing.
        saveAll()
    End Sub
    Private Sub saveAll()
        ' If any step throws, the rest are skipped and the error is shown to the user. A failed
        ' template update therefore also skips the dead-load save.
        Try
            ' The template and inelastic writes go first; each must close the shared connection
            ' before the next step opens it.
            templateUpdate()
            InelasticUpdate2()

            pn = Me.Text

            Dim x As Integer
            Dim delete As Integer
            ' delete is the grid's row count minus one, which leaves out the last row, the new-row
            ' line when adding is allowed. With 4 rows it is 3, so rows 0 to 2 are stamped and
            ' saved. With 1 row it is 0, and every stored dead-load row of the project is deleted
            ' instead. With 0 rows it is -1 and nothing is written.
            delete = DeadLoadDataGridView.RowCount - 1
            If delete > 0 Then
                For x = 0 To delete - 1
                    ' Stamps each row with the project name, so that new rows are saved under this
                    ' project and found again by the refill.
                    DeadLoadDataGridView.Rows(x).Cells(1).Value = pn
                Next
                ' Validate and EndEdit commit the value still being edited into the data set;
                ' without them Update would miss the last typed cell.
                Me.Validate()
                DeadLoadBindingSource.EndEdit()
                DeadLoadTableAdapter.Update(Me.AccessDatabase1DataSet.DeadLoad)
                ' The refill reloads the saved rows, with any values the database assigned.
                DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
            End If
            If delete = 0 Then
                Dim sqlCmd1 As String
                sqlCmd1 = "Delete * from DeadLoad Where Project_Name = ?"
                Dim cmd1 As New OleDb.OleDbCommand(sqlCmd1, myConn)
                cmd1.Parameters.AddWithValue("@Project_Name", pn)
                myConn.Open()
                cmd1.ExecuteNonQuery()
                myConn.Close()
            End If
        Catch ex As Exception
            myConn.Close()
            MsgBox("The project could not be saved: " & ex.Message, MsgBoxStyle.Critical, Me.Text)
        End Try

    End Sub
    ''' <summary>
    ''' Writes the boxes' template values to the project's Template row. The string locals hold them
    ''' in the order of the SET list. L3, L4, S4, S5, C3, C4, W4 and W5 are always written as empty
    ''' strings.
    ''' </summary>
    Private Sub templateUpdate()
        pn = Me.Text
        Dim model, title, L1, L2, L3, L4, S1, S2, S3, S4, S5, D, N, I, Xc, CS, C1, C2, C3, C4, CE, W1, W2, W3, W4, W5, E, G, Izz, Iyy, A, V1 As String

        model = ModelRichTextBox.Text
        title = TitleRichTextBox.Text

        L1 = TextBox1.Text
        L2 = TextBox2.Text
        L3 = ""
        L4 = ""

        S1 = TextBox5.Text
        S2 = TextBox6.Text
        S3 = TextBox7.Text
        S4 = ""
        S5 = ""

        D = TextBox10.Text
        Xc = TextBox11.Text
        N = ComboBox5.Text
        I = ComboBox6.Text
        CS = TextBox78.Text
        C1 = TextBox69.Text
        C2 = TextBox70.Text
        C3 = ""
        C4 = ""
        CE = TextBox79.Text
        W1 = TextBox73.Text
        W2 = TextBox74.Text
        W3 = TextBox75.Text
        W4 = ""
        W5 = ""
        E = TextBox37.Text
        G = TextBox38.Text
        Izz = TextBox40.Text
        Iyy = TextBox40.Text
        A = TextBox41.Text
        V1 = V1TextBox.Text

        ' OLE DB ignores the parameter names and binds each ? by position. The AddWithValue calls
        ' below must therefore follow this SET list exactly: 32 values, then the project name for
        ' the WHERE.
        Dim updateStr As String = "UPDATE Template SET " _
 & "Model = ?, " _
 & "Title = ?, " _
 & "L1 = ?, " _
 & "L2 = ?, " _
 & "L3 = ?, " _
 & "L4 = ?, " _
 & "S1 = ?, " _
 & "S2 = ?, " _
 & "S3 = ?, " _
 & "S4 = ?, " _
 & "S5 = ?, " _
 & "D = ?, " _
 & "Xc = ?, " _
 & "N = ?, " _
 & "I = ?, " _
 & "CS = ?, " _
 & "C1 = ?, " _
 & "C2 = ?, " _
 & "C3 = ?, " _
 & "C4 = ?, " _
 & "CE = ?, " _
 & "W1 = ?, " _
 & "W2 = ?, " _
 & "W3 = ?, " _
 & "W4 = ?, " _
 & "W5 = ?, " _
 & "E = ?, " _
 & "G = ?, " _
 & "Izz = ?, " _
 & "Iyy = ?, " _
 & "A = ?, " _
 & "V1 = ? " _
 & "Where Project_Name = ?"

        Dim cmd As OleDbCommand = New OleDbCommand(updateStr, myConn)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@Model", model)
        cmd.Parameters.AddWithValue("@Title", title)
        cmd.Parameters.AddWithValue("@L1", L1)
        cmd.Parameters.AddWithValue("@L2", L2)
        cmd.Parameters.AddWithValue("@L3", L3)
        cmd.Parameters.AddWithValue("@L4", L4)
        cmd.Parameters.AddWithValue("@S1", S1)
        cmd.Parameters.AddWithValue("@S2", S2)
        cmd.Parameters.AddWithValue("@S3", S3)
        cmd.Parameters.AddWithValue("@S4", S4)
        cmd.Parameters.AddWithValue("@S5", S5)
        cmd.Parameters.AddWithValue("@D", D)
        cmd.Parameters.AddWithValue("@Xc", Xc)
        cmd.Parameters.AddWithValue("@N", N)
        cmd.Parameters.AddWithValue("@I", I)
        cmd.Parameters.AddWithValue("@CS", CS)
        cmd.Parameters.AddWithValue("@C1", C1)
        cmd.Parameters.AddWithValue("@C2", C2)
        cmd.Parameters.AddWithValue("@C3", C3)
        cmd.Parameters.AddWithValue("@C4", C4)
        cmd.Parameters.AddWithValue("@CE", CE)
        cmd.Parameters.AddWithValue("@W1", W1)
        cmd.Parameters.AddWithValue("@W2", W2)
        cmd.Parameters.AddWithValue("@W3", W3)
        cmd.Parameters.AddWithValue("@W4", W4)
        cmd.Parameters.AddWithValue("@W5", W5)
        cmd.Parameters.AddWithValue("@E", E)
        cmd.Parameters.AddWithValue("@G", G)
        cmd.Parameters.AddWithValue("@Izz", Izz)
        cmd.Parameters.AddWithValue("@Iyy", Iyy)
        cmd.Parameters.AddWithValue("@A", A)
        cmd.Parameters.AddWithValue("@V1", V1)
        cmd.Parameters.AddWithValue("@Project_Name", pn)
        ' There is no Try here: if the update throws, the connection stays open until saveAll's
        ' Catch closes it.
        myConn.Open()
        cmd.ExecuteNonQuery()
        myConn.Close()
    End Sub
#End Region

#Region "TabControl"
    '******************************************************************************************************
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The next and back buttons step between the pages: Button1 and Button9 go to TabPage2,
        ' Button2 to TabPage1, Button3 and Button8 to TabPage3, and Button10 to TabPage4.
        TabControl1.SelectTab(TabPage2)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        TabControl1.SelectTab(TabPage1)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        TabControl1.SelectTab(TabPage3)
        ' Puts the cursor on the page's first field, TextBox37, which is saved as E.
        TextBox37.Select()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        TabControl1.SelectTab(TabPage2)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        TabControl1.SelectTab(TabPage4)
        ' TextBox42 is the first inelastic box; its value goes into cell 4 (Lp).
        TextBox42.Select()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        TabControl1.SelectTab(TabPage3)
    End Sub

#End Region

#Region "DeadLoad"

    Private Sub InelasticFill()
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
    End Sub

    ''' <summary>
    ''' Puts the inelastic values shown in the edit boxes into the current grid row, then writes
    ''' fields 4 to 20 of each of the 2 columns' grid rows (row i is column i + 1) to its
    ''' Inelastic row of this project. The other fields of those rows stay as stored.
    ''' </summary>
    Private Sub InelasticUpdate2()
        pn = Me.Text
        ' The 17 edit values, in the order of cells 4 to 20. TextBox42 goes to cell 4 (Lp) and
        ' ComboBox4's text to cell 12 (Interaction). TextBox50, 51, 66 and 67 go to A0 to A3, and
        ' TextBox52 to 55 go to B0 to B3.
        Dim typedValues As String() = {TextBox42.Text, TextBox43.Text, TextBox44.Text, TextBox45.Text, TextBox46.Text, _
            TextBox47.Text, TextBox48.Text, TextBox49.Text, ComboBox4.Text, TextBox50.Text, TextBox51.Text, TextBox66.Text, _
            TextBox67.Text, TextBox52.Text, TextBox53.Text, TextBox54.Text, TextBox55.Text}
        ' Needs a current row. The edits land only in that row, so the other column's row is saved
        ' as the grid last held it.
        For k As Integer = 0 To 16
            InelasticDataGridView.CurrentRow.Cells(k + 4).Value = typedValues(k)
        Next
        ' Needs at least two grid rows: row 0 is saved as Col_Num 1 and row 1 as Col_Num 2. A
        ' DBNull cell becomes an empty string through ToString.
        For i As Integer = 0 To 1
            Dim myCommand3 As New OleDbCommand("UPDATE Inelastic SET Lp = ?, Jn = ?, Mn = ?, Ju = ?, Mu = ?, PRC = ?, EA = ?, JG = ?" & _
                ", Interaction = ?, A0 = ?, A1 = ?, A2 = ?, A3 = ?, B0 = ?, B1 = ?, B2 = ?, B3 = ? Where Project_Name = ? AND Col_Num = ?", myConn)
            ' OLE DB binds ? by position: cells 4 to 20 follow the SET list, then the two WHERE values.
            For k As Integer = 4 To 20
                myCommand3.Parameters.AddWithValue("?", InelasticDataGridView.Rows(i).Cells(k).Value.ToString())
            Next
            myCommand3.Parameters.AddWithValue("?", pn)
            myCommand3.Parameters.AddWithValue("?", CStr(i + 1))
            ' Opened and closed per command, so each of the two updates stands alone; a failure in
            ' the second leaves the first written.
            myConn.Open()
            myCommand3.ExecuteNonQuery()
            myConn.Close()
        Next
    End Sub

    ''' <summary>
    ''' Copies every inelastic property of the column picked in Dialog33 onto the column in
    ''' TextBox68 of this project.
    ''' </summary>
    Private Sub InelasticUpdate1()
        pn = Me.Text
        ' Every Inelastic field that is copied. The same list names both the values read and the
        ' SET list written, so their order always matches.
        Dim fields As String() = {"Lp", "Jn", "Mn", "Ju", "Mu", "PRC", "EA", "JG", "Interaction", "A0", "A1", "A2", "A3", _
            "B0", "B1", "B2", "B3", "PA1", "PA2", "PA3", "PA4", "PA5", "PA6", "PA7", "M1", "M2", "M3", "M4", "M5", "M6", "M7", _
            "PB1", "PB2", "PB3", "PB4", "PB5", "PB6", "PB7", "Qp1", "Qp2", "Qp3", "Qp4", "Qp5", "Qp6", "Qp7", "HH", "UU", "ST", _
            "G", "IREV4", "NLBAR", "YS", "IREV1", "IREV2", "YSHOOP", "EM", "RATIO3", "PRC_replace", "PHL_replace", "SMAT31", _
            "NLBARB", "SMAT33", "NLBARS", "SMAT35", "ECU", "ESU", "RHOOPDIA", "RHOOPSPA", "STRPERIOD", "SPLICELT", "f1", "f2", _
            "f3", "f4", "f5", "f6", "f7", "f8", "f9", "f10", "f11", "f12", "f13", "f14", "ICHOICE3", "VCI", "VCF", "VS", "C", _
            "ALFA", "ENDI", "PTII", "HCI", "BCI", "HBI", "BBI", "PRESI", "ENDJ", "PTIJ", "HCJ", "BCJ", "HBJ", "BBJ", "PRESJ", "Value1"}
        Dim values As New List(Of Object)
        ' Reads the row of the source column, the number picked in Dialog33, for this project.
        Dim myCommand As New OleDbCommand("Select * from Inelastic Where Project_Name = ? AND Col_Num = ?", myConn)
        myCommand.Parameters.AddWithValue("?", pn)
        myCommand.Parameters.AddWithValue("?", Dialog33.ComboBox1.Text)
        myConn.Open()
        Dim myReader As OleDbDataReader = myCommand.ExecuteReader()
        Try
            ' Only the first matching row is read. A name missing from the table makes the reader
            ' throw, and Finally still closes the reader before the connection.
            If myReader.Read() Then
                For Each field As String In fields
                    values.Add(myReader(field))
                Next
            End If
        Finally
            myReader.Close()
            myConn.Close()
        End Try
        ' With no source row, nothing is written.
        If values.Count = 0 Then Exit Sub
        ' String.Join puts " = ?, " between the names and a final " = ?" is added after, so {"Lp",
        ' "Jn"} would give "Lp = ?, Jn = ?". The values follow in field order as read, DBNull
        ' included, then the project name and the target column.
        Dim myCommand2 As New OleDbCommand("UPDATE Inelastic SET " & String.Join(" = ?, ", fields) & " = ? Where Project_Name = ? AND Col_Num = ?", myConn)
        For Each value As Object In values
            myCommand2.Parameters.AddWithValue("?", value)
        Next
        myCommand2.Parameters.AddWithValue("?", pn)
        ' The target is the column number in TextBox68.
        myCommand2.Parameters.AddWithValue("?", TextBox68.Text)
        myConn.Open()
        myCommand2.ExecuteNonQuery()
        myConn.Close()
    End Sub

    ''' <summary>
    ''' Copies another column's inelastic data onto the column shown, after saving the values
    ''' typed for every column, and reloads the grid on the same row.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        pn = Me.Text
        ' Offers column numbers 1 and 2, the two that InelasticUpdate2 saves, with the first
        ' preselected.
        Dialog33.ComboBox1.Items.Clear()
        For i As Integer = 1 To 2
            Dialog33.ComboBox1.Items.Add(i)
        Next
        Dialog33.ComboBox1.SelectedIndex = 0
        Dialog33.Text = Me.Text
        Dialog33.ShowDialog()
        If Dialog33.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Val compares numbers, so " 2" and "2" count as the same column; copying a column
            ' onto itself is refused.
            If Val(Dialog33.ComboBox1.Text) = Val(TextBox68.Text) Then
                MsgBox("                            Please select another column number !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' Remembered because the refill below resets the grid's current row.
            Dim rowIndex As Integer = InelasticDataGridView.CurrentRow.Index
            Try
                ' The typed values are saved first, so the copy reads stored data that includes
                ' them; the copy then overwrites the target row. If either step throws, Finally
                ' closes the shared connection, and the exception is not caught here.
                InelasticUpdate2()
                InelasticUpdate1()
            Finally
                myConn.Close()
            End Try
            InelasticTableAdapter.FillByProjectName(AccessDatabase1DataSet.Inelastic, pn)
            ' Selects the row at the remembered index, which throws if the refill returned fewer
            ' rows.
            InelasticDataGridView.CurrentCell = InelasticDataGridView.Rows(rowIndex).Cells(0)
        End If
    End Sub

    ''' <summary>
    ''' Runs only on a choice the user commits. Index 0 uses neither coefficient set, 1 the A set
    ''' (GroupBox2), 2 the B set (GroupBox4) and 3 both; the values of a set the choice leaves out
    ''' are removed on OK, those of a set it keeps may be reset.
    ''' </summary>
    Private Sub ComboBox4_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectionChangeCommitted
        ' Only the first box of each set, TextBox50 or TextBox52, is checked to decide whether
        ' that set holds values.
        Dim aBoxes As TextBox() = {TextBox50, TextBox51, TextBox66, TextBox67}
        Dim bBoxes As TextBox() = {TextBox52, TextBox53, TextBox54, TextBox55}
        Select Case ComboBox4.SelectedIndex
            Case 0
                ' And binds tighter than OrElse, so no prompt is shown when both first boxes are
                ' empty. Otherwise, Cancel leaves the boxes and the groups as they were.
                If TextBox50.Text = "" And TextBox52.Text = "" OrElse MsgBox("                            Click 'OK' the values of A0, A1, A2, A3  and/or  B0, B1, B2, B3 will be removed !                               ", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                    For Each t As TextBox In aBoxes.Concat(bBoxes) : t.Text = "" : Next
                    GroupBox2.Enabled = False
                    GroupBox4.Enabled = False
                End If
            Case 1, 2
                ' For index 2, kept is the B boxes and left is the A boxes. A filled TextBox50
                ' prompts for removal of A0 to A3; then GroupBox2 is disabled and GroupBox4
                ' enabled.
                Dim kept As TextBox() = If(ComboBox4.SelectedIndex = 1, aBoxes, bBoxes)
                Dim left As TextBox() = If(ComboBox4.SelectedIndex = 1, bBoxes, aBoxes)
                Dim keptNames As String = If(ComboBox4.SelectedIndex = 1, "A0, A1, A2 and A3", "B0, B1, B2 and B3")
                Dim leftNames As String = If(ComboBox4.SelectedIndex = 1, "B0, B1, B2, B3", "A0, A1, A2, A3")
                If left(0).Text <> "" AndAlso MsgBox("                            Click 'OK' the values of " & leftNames & " will be removed !                               ", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                    For Each t As TextBox In left : t.Text = "" : Next
                End If
                ' The groups follow the choice whatever the answer to the prompt, so values the
                ' user keeps stay in a disabled group and are still saved.
                GroupBox2.Enabled = (ComboBox4.SelectedIndex = 1)
                GroupBox4.Enabled = (ComboBox4.SelectedIndex = 2)
                If kept(0).Text <> "" AndAlso MsgBox("                            Would you like to reset the values of " & keptNames & " ?                               ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    For Each t As TextBox In kept : t.Text = "" : Next
                End If
            Case 3
                GroupBox2.Enabled = True
                GroupBox4.Enabled = True
                ' A value in either set's first box gives one prompt, and Yes clears both sets.
                If (TextBox50.Text <> "" Or TextBox52.Text <> "") AndAlso MsgBox("                            Would you like to reset the values of A0, A1, A2, A3  and/or  B0, B1, B2, B3 ?                               ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    For Each t As TextBox In aBoxes.Concat(bBoxes) : t.Text = "" : Next
                    ' The coefficients worked out in Dialog32 (A set) and Dialog34 (B set) go too.
                    For Each t As TextBox In {Dialog32.TextBox1, Dialog32.TextBox2, Dialog32.TextBox3, Dialog32.TextBox4, Dialog32.TextBox5, Dialog32.TextBox6, Dialog32.TextBox7, _
                            Dialog32.TextBox8, Dialog32.TextBox9, Dialog32.TextBox10, Dialog32.TextBox11, Dialog32.TextBox12, Dialog32.TextBox13, Dialog32.TextBox14, _
                            Dialog34.TextBox1, Dialog34.TextBox2, Dialog34.TextBox3, Dialog34.TextBox4, Dialog34.TextBox5, Dialog34.TextBox6, Dialog34.TextBox7, _
                            Dialog34.TextBox8, Dialog34.TextBox9, Dialog34.TextBox10, Dialog34.TextBox11, Dialog34.TextBox12, Dialog34.TextBox13, Dialog34.TextBox14}
                        t.Text = ""
                    Next
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Another column's row shown: the groups follow its interaction choice, with no prompt.
    ''' </summary>
    Private Sub TextBox68_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox68.TextChanged
        ' Empty text counts as index 0. An index of -1, for text that matches no item, is outside
        ' 0 to 3 and leaves the groups alone. Index 3, for example, enables both groups.
        Dim i As Integer = If(ComboBox4.Text = "", 0, ComboBox4.SelectedIndex)
        If i < 0 Or i > 3 Then Exit Sub
        GroupBox2.Enabled = (i = 1 Or i = 3)
        GroupBox4.Enabled = (i = 2 Or i = 3)
    End Sub

    ''' <summary>
    ''' Enter moves on to the next field, as Tab does.
    ''' </summary>
    Private Sub TextBox42_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox42.KeyDown, TextBox43.KeyDown, TextBox44.KeyDown, TextBox45.KeyDown, TextBox46.KeyDown, TextBox47.KeyDown, TextBox48.KeyDown
        Try
            ' SendKeys moves focus as a Tab press would. Any error it raises is ignored, so a key
            ' press cannot stop the form.
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub


#End Region

End Class
