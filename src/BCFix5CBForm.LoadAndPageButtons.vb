' Edits and saves one project's bent data, which is stored in an OLE DB database file and loaded
' for the project named by the form's caption. Load fills the DeadLoad, Inelastic and Template
' tables, then copies Template row values into text boxes. On closing, saveAll writes those boxes
' back to Template, the inelastic edit boxes to the five Inelastic rows, and the dead load grid to
' DeadLoad. Every database step opens the single shared connection, runs one command and closes it
' again, so no command may run while another holds the connection open. The button handlers copy
' inelastic data between columns and pass a column's dead load and length to the section dialogs.
Imports System.Data.OleDb

Partial Public Class BCFix5CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Designer-declared grid text columns; nothing in this code refers to them by name.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn190 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn191 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn192 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn193 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn194 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn195 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn196 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn197 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn198 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn199 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn200 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn201 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn202 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn203 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn204 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' ALFA through PRESJ, and Value1, have the same names as fields that InelasticUpdate1 copies
    ''' between Inelastic rows.
    ''' </summary>
    Friend WithEvents ALFA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ENDI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PTII As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HCI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BCI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HBI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BBI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRESI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ENDJ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PTIJ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HCJ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BCJ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HBJ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BBJ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRESJ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value5 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' A Shared field, so every instance of this form uses one connection. |DataDirectory| is
    ''' replaced at run time by the application's data directory. Opening a connection that is
    ''' already open throws, so each method below closes it before the next open.
    ''' </summary>
    Private Shared myConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")
    ''' <summary>
    ''' Reset from Me.Text before each use, then passed as the Project_Name filter of every fill,
    ''' update and delete.
    ''' </summary>
    Dim pn As String

    ''' <summary>
    ''' The three fills must run before the Template grid is read. Rows(0) throws if this project
    ''' has no Template row.
    ''' </summary>
    Private Sub BCFix5CBForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, bound boxes, combos and grids need help to act as on Windows (MonoControls).
        MonoControls.ActAsOnWindows(Me)
        pn = Me.Text
        Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
        Me.TemplateTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Template, pn)

        ' Each Template cell index matches the column that templateUpdate writes from the same
        ' box. For example, cell 36 goes to TextBox11, which is saved as Xc. Values therefore go
        ' back to the database unchanged unless the user edits them.
        TextBox11.Text = TemplateDataGridView.Rows(0).Cells(36).Value.ToString()
        ComboBox5.Text = TemplateDataGridView.Rows(0).Cells(37).Value.ToString()
        ComboBox6.Text = TemplateDataGridView.Rows(0).Cells(38).Value.ToString()
        TextBox78.Text = TemplateDataGridView.Rows(0).Cells(21).Value.ToString()
        TextBox69.Text = TemplateDataGridView.Rows(0).Cells(22).Value.ToString()
        TextBox70.Text = TemplateDataGridView.Rows(0).Cells(23).Value.ToString()
        TextBox71.Text = TemplateDataGridView.Rows(0).Cells(24).Value.ToString()
        TextBox72.Text = TemplateDataGridView.Rows(0).Cells(25).Value.ToString()
        C5TextBox.Text = TemplateDataGridView.Rows(0).Cells(26).Value.ToString()
        TextBox79.Text = TemplateDataGridView.Rows(0).Cells(28).Value.ToString()
        TextBox73.Text = TemplateDataGridView.Rows(0).Cells(29).Value.ToString()
        TextBox74.Text = TemplateDataGridView.Rows(0).Cells(30).Value.ToString()
        TextBox75.Text = TemplateDataGridView.Rows(0).Cells(31).Value.ToString()
        TextBox76.Text = TemplateDataGridView.Rows(0).Cells(32).Value.ToString()
        TextBox77.Text = TemplateDataGridView.Rows(0).Cells(33).Value.ToString()
        W6TextBox.Text = TemplateDataGridView.Rows(0).Cells(34).Value.ToString()
        TextBox37.Text = TemplateDataGridView.Rows(0).Cells(39).Value.ToString()
        TextBox38.Text = TemplateDataGridView.Rows(0).Cells(40).Value.ToString()
        TextBox40.Text = TemplateDataGridView.Rows(0).Cells(42).Value.ToString()
        TextBox41.Text = TemplateDataGridView.Rows(0).Cells(43).Value.ToString()

        'if project runs is not finished, then dataGrid in study tab is enabled to be changeable, not eneabled for showing text by default.
        If ComboBox4.Text = "" Then
            ' An empty choice and index 0 both disable the A and B coefficient groups. If the
            ' index is -1 while the text is not empty, none of these branches runs and both groups
            ' keep their designer state.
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
        For Each column As DataGridViewBand In InelasticDataGridView.Columns
            ' The grid is read-only because values are typed into the edit boxes. InelasticUpdate2
            ' copies those boxes into the current row before saving.
            column.ReadOnly = True
        Next
        ' The Template grid is only a source of values for the boxes. V1TextBox holds the section
        ' type that Button11 reads and saveV1 writes.
        Me.TemplateDataGridView.Visible = False
        V1TextBox.Visible = False
    End Sub
#Region " Save Database"
    Private Sub BCFix5CBForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Under Mono an MDI child's window, and with it its grids' rows, is gone by FormClosed, so
        ' the save runs while the form is closing.
        Call saveAll()
    End Sub
    ''' <summary>
    ''' Saves in a fixed order: Template, then the five Inelastic rows, then the DeadLoad grid.
    ''' </summary>
    Private Sub saveAll()
        ' Any exception ends the whole save and its message is shown. Because templateUpdate runs first,
        ' a failure there also skips the Inelastic and DeadLoad saves.
        Try

            Call templateUpdate()
            Call InelasticUpdate2()

            '************************************ Save Database DeadLoad***********************************
            Dim row As Integer

            ' pn is refreshed here because the caption may differ from the value stored at load.
            pn = Me.Text
            ' The bound grid's row count less one. With 4 rows this gives 3, and the loop stamps
            ' rows 0 to 2. With 1 row it gives 0, so the delete branch runs. With 0 rows it gives
            ' -1, so neither branch runs.
            Dim intArrMainSub As Integer = Me.DeadLoadDataGridView.RowCount - 1

            If intArrMainSub > 0 Then

                For row = 0 To intArrMainSub - 1
                    ' Cell 1 receives the project's value, so rows the user added are tied to this
                    ' project before the update.
                    Me.DeadLoadDataGridView.Rows(row).Cells(1).Value = pn
                Next
                ' Validate commits a cell that is still being edited, and EndEdit pushes it into
                ' the DataTable. Without these two steps, Update would miss the last change. The
                ' refill then reloads the rows as stored.
                Me.Validate()
                Me.DeadLoadBindingSource.EndEdit()
                Me.DeadLoadTableAdapter.Update(Me.AccessDatabase1DataSet.DeadLoad)
                Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)

            End If
            '****************************************************************************************************
            If intArrMainSub = 0 Then
                ' Jet SQL accepts "Delete *". This removes every DeadLoad row of the project.
                Dim strDeleteQuery As String = "Delete * from DeadLoad Where Project_Name = ?"

                Dim DeleteCommand As New OleDbCommand(strDeleteQuery, myConn)
                DeleteCommand.Parameters.AddWithValue("@Project_Name", pn)
                myConn.Open()
                DeleteCommand.ExecuteNonQuery()
                myConn.Close()
            End If
        Catch ex As Exception
            ' Close has no effect on a connection that is already closed. It runs here so that a
            ' failure while the connection was open does not leave it open for the next save.
            myConn.Close()
            MsgBox("The project could not be saved: " & ex.Message, MsgBoxStyle.Critical, Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Reads every Template field from its box and writes them all in one UPDATE for this project's
    ''' row. Exceptions are not caught here; they reach saveAll's handler.
    ''' </summary>
    Private Sub templateUpdate()

        pn = Me.Text

        Dim strText As String
        Dim UpdateCommand As OleDbCommand

        Dim L1Value As String
        Dim L2Value As String
        Dim L3Value As String
        Dim L4Value As String
        Dim L5Value As String
        Dim S1Value As String
        Dim S2Value As String
        Dim S3Value As String
        Dim S4Value As String
        Dim S5Value As String
        Dim S6Value As String
        Dim Wc As String
        Dim Xc As String
        Dim NValue As String
        Dim IValue As String

        Dim D20Value As String
        Dim D21Value As String
        Dim D22Value As String
        Dim D23Value As String
        Dim D24Value As String

        Dim C20Value As String
        Dim G20Value As String
        Dim F21Value As String
        Dim F22Value As String
        Dim F23Value As String
        Dim F24Value As String
        Dim F25Value As String

        Dim C7Value As String
        Dim EValue As String
        Dim GValue As String
        Dim IzzValue As String
        Dim IyyValue As String
        Dim AValue As String
        Dim V1Value As String

        Dim Model As String = ModelRichTextBox.Text
        Dim Title As String = TitleRichTextBox.Text

        L1Value = TextBox1.Text
        L2Value = TextBox2.Text
        L3Value = TextBox3.Text
        L4Value = TextBox4.Text
        L5Value = L5TextBox.Text
        S1Value = TextBox5.Text
        S2Value = TextBox6.Text
        S3Value = TextBox7.Text
        S4Value = TextBox8.Text
        S5Value = TextBox9.Text
        S6Value = S6TextBox.Text
        Wc = TextBox10.Text


        ' These boxes were filled from Template cells in Load, so this reverses that mapping.
        Xc = TextBox11.Text
        NValue = ComboBox5.Text
        IValue = ComboBox6.Text
        D20Value = TextBox78.Text
        D21Value = TextBox69.Text
        D22Value = TextBox70.Text
        D23Value = TextBox71.Text
        D24Value = TextBox72.Text
        C20Value = C5TextBox.Text
        G20Value = TextBox79.Text
        F21Value = TextBox73.Text
        F22Value = TextBox74.Text
        F23Value = TextBox75.Text
        F24Value = TextBox76.Text
        F25Value = TextBox77.Text
        C7Value = W6TextBox.Text
        EValue = TextBox37.Text
        GValue = TextBox38.Text
        IzzValue = TextBox40.Text
        IyyValue = TextBox40.Text
        AValue = TextBox41.Text
        V1Value = V1TextBox.Text


        ' OLE DB ignores parameter names and binds each ? by position. The AddWithValue calls
        ' below must therefore follow this SET list exactly, with Project_Name last for the WHERE
        ' clause.
        strText = "UPDATE Template SET Model = ?, Title = ?, L1 = ?, L2 = ?, " & _
                   "L3 = ?, L4 = ?, L5 = ?, " & _
                   "S1 = ?, S2 = ?, S3 = ?, " & _
                   "S4 = ?, S5 = ?, S6 = ?, " & _
                   "D = ?, Xc = ?, N = ?, I = ?, " & _
                   "CS = ?, C1 = ?, C2 = ?, " & _
                   "C3 = ?, C4 = ?, C5 = ?, " & _
                   "CE = ?, W1 = ?, W2 = ?, " & _
                   "W3 = ?, W4 = ?, W5 = ?, " & _
                   "W6 = ?, E = ?, G = ?, " & _
                   "Izz = ?, Iyy = ?, A = ?, " & _
                   "V1 = ? Where Project_Name = ?"

        UpdateCommand = New OleDbCommand(strText, myConn)
        UpdateCommand.CommandType = CommandType.Text
        UpdateCommand.Parameters.AddWithValue("@Model", Model)
        UpdateCommand.Parameters.AddWithValue("@Title", Title)
        UpdateCommand.Parameters.AddWithValue("@L1", L1Value)
        UpdateCommand.Parameters.AddWithValue("@L2", L2Value)
        UpdateCommand.Parameters.AddWithValue("@L3", L3Value)
        UpdateCommand.Parameters.AddWithValue("@L4", L4Value)
        UpdateCommand.Parameters.AddWithValue("@L5", L5Value)
        UpdateCommand.Parameters.AddWithValue("@S1", S1Value)
        UpdateCommand.Parameters.AddWithValue("@S2", S2Value)
        UpdateCommand.Parameters.AddWithValue("@S3", S3Value)
        UpdateCommand.Parameters.AddWithValue("@S4", S4Value)
        UpdateCommand.Parameters.AddWithValue("@S5", S5Value)
        UpdateCommand.Parameters.AddWithValue("@S6", S6Value)
        ' D is bound to TextBox10's text.
        UpdateCommand.Parameters.AddWithValue("@D", Wc)
        UpdateCommand.Parameters.AddWithValue("@Xc", Xc)
        UpdateCommand.Parameters.AddWithValue("@N", NValue)
        UpdateCommand.Parameters.AddWithValue("@I", IValue)
        UpdateCommand.Parameters.AddWithValue("@CS", D20Value)
        UpdateCommand.Parameters.AddWithValue("@C1", D21Value)
        UpdateCommand.Parameters.AddWithValue("@C2", D22Value)
        UpdateCommand.Parameters.AddWithValue("@C3", D23Value)
        UpdateCommand.Parameters.AddWithValue("@C4", D24Value)
        UpdateCommand.Parameters.AddWithValue("@C5", C20Value)
        UpdateCommand.Parameters.AddWithValue("@CE", G20Value)
        UpdateCommand.Parameters.AddWithValue("@W1", F21Value)
        UpdateCommand.Parameters.AddWithValue("@W2", F22Value)
        UpdateCommand.Parameters.AddWithValue("@W3", F23Value)
        UpdateCommand.Parameters.AddWithValue("@W4", F24Value)
        UpdateCommand.Parameters.AddWithValue("@W5", F25Value)
        UpdateCommand.Parameters.AddWithValue("@W6", C7Value)
        UpdateCommand.Parameters.AddWithValue("@E", EValue)
        UpdateCommand.Parameters.AddWithValue("@G", GValue)
        UpdateCommand.Parameters.AddWithValue("@Izz", IzzValue)
        UpdateCommand.Parameters.AddWithValue("@Iyy", IyyValue)
        UpdateCommand.Parameters.AddWithValue("@A", AValue)
        UpdateCommand.Parameters.AddWithValue("@V1", V1Value)
        UpdateCommand.Parameters.AddWithValue("@Project_Name", pn)
        ' Opened only for this single statement and closed straight after, so the next save step
        ' can open the connection again.
        myConn.Open()
        UpdateCommand.ExecuteNonQuery()
        myConn.Close()
    End Sub


#End Region

#Region "Navigatation Button for Input & Output Tabs"
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Button1 and Button9 both show TabPage2, and Button3 and Button8 both show TabPage3.
        ' Button3 and Button10 also put focus on the first box of the page they show.
        TabControl1.SelectTab(TabPage2)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        TabControl1.SelectTab(TabPage1)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        TabControl1.SelectTab(TabPage3)
        TextBox37.Select()

    End Sub
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        TabControl1.SelectTab(TabPage2)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        TabControl1.SelectTab(TabPage4)
        TextBox42.Select()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        TabControl1.SelectTab(TabPage3)
    End Sub

#End Region
#Region " Fill DataSet in Inelastic Table"
    Private Sub InelasticFill()
        ' Reloads the Inelastic rows of the project using pn's current value.
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
    End Sub

    ''' <summary>
    ''' Puts the inelastic values shown in the edit boxes into the current grid row, then writes
    ''' fields 4 to 20 of each of the 5 columns' grid rows (row i is column i + 1) to its
    ''' Inelastic row of this project. The other fields of those rows stay as stored.
    ''' </summary>
    Private Sub InelasticUpdate2()
        pn = Me.Text
        ' These 17 values go to grid cells 4 through 20, in order. For example, k = 8 puts
        ' ComboBox4's text in cell 12, which is saved as Interaction, the ninth SET field.
        Dim typedValues As String() = {TextBox42.Text, TextBox43.Text, TextBox44.Text, TextBox45.Text, TextBox46.Text, _
            TextBox47.Text, TextBox48.Text, TextBox49.Text, ComboBox4.Text, TextBox50.Text, TextBox51.Text, TextBox66.Text, _
            TextBox67.Text, TextBox52.Text, TextBox53.Text, TextBox54.Text, TextBox55.Text}
        For k As Integer = 0 To 16
            InelasticDataGridView.CurrentRow.Cells(k + 4).Value = typedValues(k)
        Next
        ' Grid rows 0 to 4 are written to Col_Num "1" to "5", so the grid must hold at least five
        ' rows. A cell holding DBNull is sent as "" by ToString.
        For i As Integer = 0 To 4
            Dim myCommand3 As New OleDbCommand("UPDATE Inelastic SET Lp = ?, Jn = ?, Mn = ?, Ju = ?, Mu = ?, PRC = ?, EA = ?, JG = ?" & _
                ", Interaction = ?, A0 = ?, A1 = ?, A2 = ?, A3 = ?, B0 = ?, B1 = ?, B2 = ?, B3 = ? Where Project_Name = ? AND Col_Num = ?", myConn)
            ' OLE DB binds ? by position: cells 4 to 20 follow the SET list, then the two WHERE values.
            For k As Integer = 4 To 20
                ' Each cell is sent as text, whatever the type of its field.
                myCommand3.Parameters.AddWithValue("?", InelasticDataGridView.Rows(i).Cells(k).Value.ToString())
            Next
            myCommand3.Parameters.AddWithValue("?", pn)
            myCommand3.Parameters.AddWithValue("?", CStr(i + 1))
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
        ' This single list sets both the order in which fields are read and the order of the SET
        ' clause, so the read values bind to the right ? by position.
        Dim fields As String() = {"Lp", "Jn", "Mn", "Ju", "Mu", "PRC", "EA", "JG", "Interaction", "A0", "A1", "A2", "A3", _
            "B0", "B1", "B2", "B3", "PA1", "PA2", "PA3", "PA4", "PA5", "PA6", "PA7", "M1", "M2", "M3", "M4", "M5", "M6", "M7", _
            "PB1", "PB2", "PB3", "PB4", "PB5", "PB6", "PB7", "Qp1", "Qp2", "Qp3", "Qp4", "Qp5", "Qp6", "Qp7", "HH", "UU", "ST", _
            "G", "IREV4", "NLBAR", "YS", "IREV1", "IREV2", "YSHOOP", "EM", "RATIO3", "PRC_replace", "PHL_replace", "SMAT31", _
            "NLBARB", "SMAT33", "NLBARS", "SMAT35", "ECU", "ESU", "RHOOPDIA", "RHOOPSPA", "STRPERIOD", "SPLICELT", "f1", "f2", _
            "f3", "f4", "f5", "f6", "f7", "f8", "f9", "f10", "f11", "f12", "f13", "f14", "ICHOICE3", "VCI", "VCF", "VS", "C", _
            "ALFA", "ENDI", "PTII", "HCI", "BCI", "HBI", "BBI", "PRESI", "ENDJ", "PTIJ", "HCJ", "BCJ", "HBJ", "BBJ", "PRESJ", "Value1"}
        Dim values As New List(Of Object)
        Dim myCommand As New OleDbCommand("Select * from Inelastic Where Project_Name = ? AND Col_Num = ?", myConn)
        myCommand.Parameters.AddWithValue("?", pn)
        ' The source column is the number chosen in Dialog33.
        myCommand.Parameters.AddWithValue("?", Dialog33.ComboBox1.Text)
        myConn.Open()
        Dim myReader As OleDbDataReader = myCommand.ExecuteReader()
        Try
            ' Only the first matching row is read. The reader is closed before the next command,
            ' because the shared connection cannot serve a second command while the reader is
            ' open.
            If myReader.Read() Then
                For Each field As String In fields
                    values.Add(myReader(field))
                Next
            End If
        Finally
            myReader.Close()
            myConn.Close()
        End Try
        ' If no source row exists, nothing is written.
        If values.Count = 0 Then Exit Sub
        ' For example, a list of Lp, Jn and Mn joins to "Lp = ?, Jn = ?" and then gains " = ?" to
        ' become "Lp = ?, Jn = ?, Mn = ?". This produces one placeholder per field.
        Dim myCommand2 As New OleDbCommand("UPDATE Inelastic SET " & String.Join(" = ?, ", fields) & " = ? Where Project_Name = ? AND Col_Num = ?", myConn)
        For Each value As Object In values
            myCommand2.Parameters.AddWithValue("?", value)
        Next
        myCommand2.Parameters.AddWithValue("?", pn)
        ' The target is the column number shown in TextBox68.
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
        ' Offers columns 1 to 5 and preselects 1.
        Dialog33.ComboBox1.Items.Clear()
        For i As Integer = 1 To 5
            Dialog33.ComboBox1.Items.Add(i)
        Next
        Dialog33.ComboBox1.SelectedIndex = 0
        Dialog33.Text = Me.Text
        Dialog33.ShowDialog()
        If Dialog33.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Val compares the two as numbers, so choosing "3" while column 3 is shown stops the
            ' copy.
            If Val(Dialog33.ComboBox1.Text) = Val(TextBox68.Text) Then
                MsgBox("                            Please select another column number !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' The row is remembered because the refill below resets the grid's current row.
            Dim rowIndex As Integer = InelasticDataGridView.CurrentRow.Index
            ' The typed values are saved first, so the copy reads them and the refill does not
            ' discard them. The copy then runs, and only after that is the grid refilled.
            InelasticUpdate2()
            InelasticUpdate1()
            InelasticTableAdapter.FillByProjectName(AccessDatabase1DataSet.Inelastic, pn)
            ' Restores the grid's position to the remembered row by selecting its first cell.
            InelasticDataGridView.CurrentCell = InelasticDataGridView.Rows(rowIndex).Cells(0)
        End If
    End Sub

    ''' <summary>
    ''' Runs only on a choice the user commits. Index 0 uses neither coefficient set, 1 the A set
    ''' (GroupBox2), 2 the B set (GroupBox4) and 3 both; the values of a set the choice leaves out
    ''' are removed on OK, those of a set it keeps may be reset.
    ''' </summary>
    Private Sub ComboBox4_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectionChangeCommitted
        Dim aBoxes As TextBox() = {TextBox50, TextBox51, TextBox66, TextBox67}
        Dim bBoxes As TextBox() = {TextBox52, TextBox53, TextBox54, TextBox55}
        Select Case ComboBox4.SelectedIndex
            Case 0
                ' And binds tighter than OrElse. If both first boxes are empty, the values are
                ' cleared without asking. If the user clicks Cancel, the values and groups stay as
                ' they are even though the combo shows index 0.
                If TextBox50.Text = "" And TextBox52.Text = "" OrElse MsgBox("                            Click 'OK' the values of A0, A1, A2, A3  and/or  B0, B1, B2, B3 will be removed !                               ", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                    For Each t As TextBox In aBoxes.Concat(bBoxes) : t.Text = "" : Next
                    GroupBox2.Enabled = False
                    GroupBox4.Enabled = False
                End If
            Case 1, 2
                ' Index 1 keeps the A boxes and clears the B boxes; index 2 does the reverse. For
                ' example, index 2 gives kept = bBoxes and left = aBoxes.
                Dim kept As TextBox() = If(ComboBox4.SelectedIndex = 1, aBoxes, bBoxes)
                Dim left As TextBox() = If(ComboBox4.SelectedIndex = 1, bBoxes, aBoxes)
                Dim keptNames As String = If(ComboBox4.SelectedIndex = 1, "A0, A1, A2 and A3", "B0, B1, B2 and B3")
                Dim leftNames As String = If(ComboBox4.SelectedIndex = 1, "B0, B1, B2, B3", "A0, A1, A2, A3")
                ' Only a set's first box is checked to decide whether that set holds values.
                If left(0).Text <> "" AndAlso MsgBox("                            Click 'OK' the values of " & leftNames & " will be removed !                               ", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                    For Each t As TextBox In left : t.Text = "" : Next
                End If
                ' The group states are set whatever the user answered.
                GroupBox2.Enabled = (ComboBox4.SelectedIndex = 1)
                GroupBox4.Enabled = (ComboBox4.SelectedIndex = 2)
                If kept(0).Text <> "" AndAlso MsgBox("                            Would you like to reset the values of " & keptNames & " ?                               ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    For Each t As TextBox In kept : t.Text = "" : Next
                End If
            Case 3
                GroupBox2.Enabled = True
                GroupBox4.Enabled = True
                ' Both sets stay enabled, so clearing them here is offered as a reset.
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
        ' An empty combo counts as index 0.
        Dim i As Integer = If(ComboBox4.Text = "", 0, ComboBox4.SelectedIndex)
        ' Index -1 (text not in the list) leaves both groups as they are.
        If i < 0 Or i > 3 Then Exit Sub
        ' Uses the same mapping as Load, but unlike ComboBox4_SelectionChangeCommitted it does not
        ' ask or clear anything.
        GroupBox2.Enabled = (i = 1 Or i = 3)
        GroupBox4.Enabled = (i = 2 Or i = 3)
    End Sub

    ''' <summary>
    ''' Enter moves on to the next field, as Tab does.
    ''' </summary>
    Private Sub TextBox42_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox42.KeyDown, TextBox43.KeyDown, TextBox44.KeyDown, TextBox45.KeyDown, TextBox46.KeyDown, TextBox47.KeyDown, TextBox48.KeyDown
        Try
            ' Any exception from SendKeys is ignored, so the key press goes on as normal.
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads the cross-section type stored for this project (V1); with none stored, Dialog37 asks
    ''' for it. A circular section opens Dialog31 and a rectangular one Dialog36.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' If several rows match, the last one read sets V1.
        Dim myCommand As New OleDbCommand("Select * from Template Where Project_Name = ?", myConn)
        myCommand.Parameters.AddWithValue("?", Me.Text)
        myConn.Open()
        Dim myReader As OleDbDataReader = Nothing
        Try
            myReader = myCommand.ExecuteReader
            While myReader.Read
                ' If no row is read, V1TextBox keeps the text it already had.
                V1TextBox.Text = myReader.Item("V1").ToString
            End While
        Catch ex As Exception
        Finally
            If myReader IsNot Nothing Then myReader.Close()
            myConn.Close()
        End Try
        If V1TextBox.Text = "" Then
            Dialog37.Text = Me.Text
            Dialog37.ShowDialog()
            If Dialog37.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub
            ' If neither radio button is checked, V1 stays empty and no section dialog opens.
            If Dialog37.RadioButton1.Checked Then
                If MsgBox("                            Click  'OK'  to  select  Circular  Cross  Section .                               ", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
                V1TextBox.Text = "Circular Section with Steel Rebars"
            ElseIf Dialog37.RadioButton2.Checked Then
                If MsgBox("                            Click  'OK'  to  select  Rectangular  Cross  Section .                               ", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
                V1TextBox.Text = "Rectangular Concrete Section"
            End If
        End If
        ' The exact texts set above pick the dialog. Any other stored text opens neither dialog.
        If V1TextBox.Text = "Circular Section with Steel Rebars" Then
            showDialog31()
        ElseIf V1TextBox.Text = "Rectangular Concrete Section" Then
            showDialog36()
        End If
    End Sub

    ''' <summary>
    ''' The bent's dead load shared by its five columns: cap beam and end loads, spans times their
    ''' unit loads, and the loads of the dead load grid.
    ''' </summary>
    Private Function columnDeadLoad() As Double
        ' Val reads the leading number and gives 0 for text that is not numeric. For example,
        ' point loads summing to 100 plus span loads of 400 and an empty grid give 500 / 5 = 100.
        Dim total As Double = Val(TextBox78.Text) + Val(TextBox69.Text) + Val(TextBox70.Text) + Val(TextBox71.Text) + _
            Val(TextBox72.Text) + Val(C5TextBox.Text) + Val(TextBox79.Text)
        ' Each span in TextBox5 to TextBox9 and S6TextBox is multiplied by the load in the
        ' matching box among TextBox73 to TextBox77 and W6TextBox.
        total += Val(TextBox5.Text) * Val(TextBox73.Text) + Val(TextBox6.Text) * Val(TextBox74.Text) + Val(TextBox7.Text) * Val(TextBox75.Text) + _
            Val(TextBox8.Text) * Val(TextBox76.Text) + Val(TextBox9.Text) * Val(TextBox77.Text) + Val(S6TextBox.Text) * Val(W6TextBox.Text)
        For iRow As Integer = 0 To DeadLoadDataGridView.RowCount - 1
            ' Every grid row's cell 2 is added, converted implicitly to Double.
            total += DeadLoadDataGridView.Rows(iRow).Cells(2).Value
        Next
        Return total / 5
    End Function

    ''' <summary>
    ''' The length of the column whose number is in TextBox68.
    ''' </summary>
    Private Function columnLength() As String
        Dim lengths As TextBox() = {TextBox1, TextBox2, TextBox3, TextBox4, L5TextBox}
        ' For example, "3" gives 3 and returns TextBox3's text. Text that is empty or out of range
        ' gives "".
        Dim i As Integer = CInt(Val(TextBox68.Text))
        Return If(i >= 1 And i <= 5, lengths(i - 1).Text, "")
    End Function

    Private Sub saveV1()
        ' Stores the section type, so the next Button11 click finds it and skips Dialog37.
        Dim myCommand As New OleDbCommand("UPDATE Template SET V1 = ? Where Project_Name = ?", myConn)
        myCommand.Parameters.AddWithValue("?", V1TextBox.Text)
        myCommand.Parameters.AddWithValue("?", Me.Text)
        myConn.Open()
        Try
            myCommand.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try
    End Sub

    Private Sub showDialog31()
        ' The section choice is saved before the dialog opens. The dead load Double is converted
        ' to text on assignment. TextBox13 is always "1" and TextBox14 receives the column number.
        saveV1()
        Dialog31.TextBox16.Text = columnDeadLoad()
        Dialog31.LTextBox.Text = columnLength()
        Dialog31.TextBox13.Text = "1"
        Dialog31.TextBox14.Text = TextBox68.Text
        Dialog31.Text = Me.Text
        Dialog31.ShowDialog()
    End Sub

    Private Sub showDialog36()
        ' Fills the same boxes as showDialog31, but on Dialog36 for the rectangular section.
        saveV1()
        Dialog36.TextBox16.Text = columnDeadLoad()
        Dialog36.LTextBox.Text = columnLength()
        Dialog36.TextBox13.Text = "1"
        Dialog36.TextBox14.Text = TextBox68.Text
        Dialog36.Text = Me.Text
        Dialog36.ShowDialog()
    End Sub

#End Region

End Class
