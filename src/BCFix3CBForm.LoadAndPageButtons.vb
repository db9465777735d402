' Loads one project's template, dead-load and inelastic data into a form, lets the user move
' between its tabs, and writes edits back to an Access database through OLE DB. The form caption
' gives the project name, and every query filters by it. On load, the table adapters fill the data
' set and the first row of the hidden template grid is copied into edit boxes. When the form
' closes, saveAll runs templateUpdate, then InelasticUpdate2, then the dead-load save. The shared
' connection is opened and closed around each command, so two commands must never hold it open at
' the same time.
Imports System.Data
Imports System.Data.OleDb
Partial Public Class BCFix3CBForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents V1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox76 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox75 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox79 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox78 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox71 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox70 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' All of its columns are set read-only on load, so inelastic values are edited in the text
    ''' boxes and copied into the current row by InelasticUpdate2.
    ''' </summary>
    Friend WithEvents InelasticDataGridView As System.Windows.Forms.DataGridView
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
    ''' Shared, so every open instance of this form uses one connection object. Opening a connection
    ''' that is already open throws, so each method closes it straight after its command, and the
    ''' error paths close it too.
    ''' </summary>
    Shared myConn As New OleDbConnection _
      ("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")
    ''' <summary>
    ''' Project name taken from the form caption. Methods that query the database refresh it first,
    ''' because every WHERE clause and fill uses it.
    ''' </summary>
    Dim pn As String

    Private Sub BCFix3CBForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, bound boxes, combos and grids need help to act as on Windows (MonoControls).
        MonoControls.ActAsOnWindows(Me)
        ' The caption must be set before the form loads, or every fill and save targets the wrong
        ' project.
        pn = Me.Text

        Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
        Me.TemplateTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Template, pn)
        ' Needs at least one Template row for this project, or Rows(0) throws. The cell indexes
        ' follow the template grid's column order, so adding or moving a column there changes
        ' which field lands in each box.
        TextBox11.Text = TemplateDataGridView.Rows(0).Cells(36).Value.ToString
        ComboBox5.Text = TemplateDataGridView.Rows(0).Cells(37).Value.ToString
        ComboBox6.Text = TemplateDataGridView.Rows(0).Cells(38).Value.ToString
        TextBox78.Text = TemplateDataGridView.Rows(0).Cells(21).Value.ToString
        TextBox69.Text = TemplateDataGridView.Rows(0).Cells(22).Value.ToString
        TextBox70.Text = TemplateDataGridView.Rows(0).Cells(23).Value.ToString
        TextBox71.Text = TemplateDataGridView.Rows(0).Cells(24).Value.ToString
        TextBox79.Text = TemplateDataGridView.Rows(0).Cells(28).Value.ToString
        TextBox73.Text = TemplateDataGridView.Rows(0).Cells(29).Value.ToString
        TextBox74.Text = TemplateDataGridView.Rows(0).Cells(30).Value.ToString
        TextBox75.Text = TemplateDataGridView.Rows(0).Cells(31).Value.ToString
        TextBox76.Text = TemplateDataGridView.Rows(0).Cells(32).Value.ToString
        TextBox37.Text = TemplateDataGridView.Rows(0).Cells(39).Value.ToString
        TextBox38.Text = TemplateDataGridView.Rows(0).Cells(40).Value.ToString
        TextBox40.Text = TemplateDataGridView.Rows(0).Cells(42).Value.ToString
        TextBox41.Text = TemplateDataGridView.Rows(0).Cells(43).Value.ToString

        Dim column As DataGridViewBand
        ' ''for row at 0 deactivate all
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

        For Each column In InelasticDataGridView.Columns
            column.ReadOnly = True
        Next

        ' The template grid stays only as the data source for the boxes above, and V1TextBox
        ' carries the V1 value that templateUpdate writes back.
        TemplateDataGridView.Visible = False
        V1TextBox.Visible = False



    End Sub

    Private Sub BCFix3CBForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Under Mono an MDI child's window, and with it its grids' rows, is gone by FormClosed, so
        ' the save runs while the form is closing.
        ' Every close writes to the database; the close is not cancelled from here.
        saveAll()
    End Sub

    Private Sub saveAll()
        ' The order matters: if templateUpdate or InelasticUpdate2 throws, the dead-load save is
        ' skipped, and the catch closes the connection and reports the error.
        Try
            templateUpdate()

            InelasticUpdate2()
            pn = Me.Text
            Dim x As Integer
            Dim numRows As Integer
            ' The last grid row is left out. For example, 4 grid rows give numRows 3, so rows 0 to
            ' 2 are stamped and saved. With no rows at all numRows is -1, and neither branch runs.
            numRows = (Me.DeadLoadDataGridView.RowCount) - 1
            If numRows > 0 Then
                For x = 0 To numRows - 1 Step 1
                    ' Cell 1 holds the project name. Stamping it makes rows added in the grid
                    ' belong to this project before the adapter inserts them.
                    Me.DeadLoadDataGridView.Rows(x).Cells(1).Value = pn
                Next
                ' Validate and EndEdit commit any cell still being edited into the data table, so
                ' Update sends it.
                Me.Validate()
                Me.DeadLoadBindingSource.EndEdit()
                Me.DeadLoadTableAdapter.Update(Me.AccessDatabase1DataSet.DeadLoad)
                ' ''make sure all other forms are updated with new data; keep last
                Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
            End If
            ' With only the left-out row remaining, every DeadLoad row of this project is deleted
            ' directly, because there are no grid rows to drive the adapter.
            If numRows = 0 Then
                ' ''do delete sql
                Dim myDelCommand As OleDbCommand
                Dim strDeleteCommand As String
                strDeleteCommand = "Delete * from DeadLoad Where Project_Name = ?"
                myDelCommand = New OleDbCommand(strDeleteCommand, myConn)
                myDelCommand.Parameters.AddWithValue("@Project_Name", pn)
                myConn.Open()
                myDelCommand.ExecuteNonQuery()
                myConn.Close()
            End If
        Catch ex As Exception
            myConn.Close()
            MsgBox("The project could not be saved: " & ex.Message, MsgBoxStyle.Critical, Me.Text)
        End Try

    End Sub


    ''' <summary>
    ''' Writes every template box back to this project's Template row in one UPDATE. If no row
    ''' matches pn, nothing changes and no error is raised.
    ''' </summary>
    Private Sub templateUpdate()

        pn = Me.Text
        Dim model As String = Me.ModelRichTextBox.Text
        Dim title As String = Me.TitleRichTextBox.Text
        Dim l1 As String = Me.TextBox1.Text
        Dim l2 As String = Me.TextBox2.Text
        Dim l3 As String = Me.TextBox3.Text
        ' L4, S5, C4 and W5 are always written as empty strings.
        Dim l4 As String = ""
        Dim s1 As String = Me.TextBox5.Text
        Dim s2 As String = Me.TextBox6.Text
        Dim s3 As String = Me.TextBox7.Text
        Dim s4 As String = Me.TextBox8.Text
        Dim s5 As String = ""
        Dim D As String = Me.TextBox10.Text
        Dim Xc As String = Me.TextBox11.Text
        Dim N As String = Me.ComboBox5.Text
        Dim I As String = Me.ComboBox6.Text
        Dim cs As String = Me.TextBox78.Text
        Dim c1 As String = Me.TextBox69.Text
        Dim c2 As String = Me.TextBox70.Text
        Dim c3 As String = Me.TextBox71.Text
        Dim c4 As String = ""
        Dim ce As String = Me.TextBox79.Text
        Dim w1 As String = Me.TextBox73.Text
        Dim w2 As String = Me.TextBox74.Text
        Dim w3 As String = Me.TextBox75.Text
        Dim w4 As String = Me.TextBox76.Text
        Dim w5 As String = ""
        Dim E As String = Me.TextBox37.Text
        Dim g As String = Me.TextBox38.Text
        Dim Izz As String = Me.TextBox40.Text
        Dim Iyy As String = Me.TextBox40.Text
        Dim A As String = Me.TextBox41.Text
        Dim v1 As String = Me.V1TextBox.Text

        Dim mystring As String

        mystring = "UPDATE Template SET " + _
            "Model = ?, " + _
        "Title = ?, " + _
            "L1 = ?, " + _
            "L2 = ?, " + _
            "L3 = ?, " + _
            "L4 = ?, " + _
            "S1 = ?, " + _
            "S2 = ?, " + _
            "S3 = ?, " + _
            "S4 = ?, " + _
            "S5 = ?, " + _
            "D = ?, " + _
            "Xc = ?, " + _
            "N = ?, " + _
            "I = ?, " + _
            "CS = ?, " + _
            "C1 = ?, " + _
            "C2 = ?, " + _
            "C3 = ?, " + _
            "C4 = ?, " + _
            "CE = ?, " + _
            "W1 = ?, " + _
            "W2 = ?, " + _
            "W3 = ?, " + _
        "W4 = ?, " + _
        "W5 = ?, " + _
            "E = ?, " + _
            "G = ?, " + _
            "Izz = ?, " + _
            "Iyy = ?, " + _
            "A = ?, " + _
            "V1 = ? " + _
            "Where Project_Name = ?"


        ' OLE DB binds each ? by position, so the AddWithValue calls must keep the order of the
        ' SET list, ending with Project_Name. The parameter names are ignored.
        Dim myUpdateCommand As OleDbCommand = New OleDbCommand(mystring, myConn)
        myUpdateCommand.CommandType = Data.CommandType.Text
        myUpdateCommand.Parameters.AddWithValue("@Model", model)
        myUpdateCommand.Parameters.AddWithValue("@Title", title)
        myUpdateCommand.Parameters.AddWithValue("@L1", l1)
        myUpdateCommand.Parameters.AddWithValue("@L2", l2)
        myUpdateCommand.Parameters.AddWithValue("@L3", l3)
        myUpdateCommand.Parameters.AddWithValue("@L4", l4)
        myUpdateCommand.Parameters.AddWithValue("@S1", s1)
        myUpdateCommand.Parameters.AddWithValue("@S2", s2)
        myUpdateCommand.Parameters.AddWithValue("@S3", s3)
        myUpdateCommand.Parameters.AddWithValue("@S4", s4)
        myUpdateCommand.Parameters.AddWithValue("@S5", s5)
        myUpdateCommand.Parameters.AddWithValue("@D", D)
        myUpdateCommand.Parameters.AddWithValue("@Xc", Xc)
        myUpdateCommand.Parameters.AddWithValue("@N", N)
        myUpdateCommand.Parameters.AddWithValue("@I", I)
        myUpdateCommand.Parameters.AddWithValue("@CS", cs)
        myUpdateCommand.Parameters.AddWithValue("@C1", c1)
        myUpdateCommand.Parameters.AddWithValue("@C2", c2)
        myUpdateCommand.Parameters.AddWithValue("@C3", c3)
        myUpdateCommand.Parameters.AddWithValue("@C4", c4)
        myUpdateCommand.Parameters.AddWithValue("@CE", ce)
        myUpdateCommand.Parameters.AddWithValue("@W1", w1)
        myUpdateCommand.Parameters.AddWithValue("@W2", w2)
        myUpdateCommand.Parameters.AddWithValue("@W3", w3)
        myUpdateCommand.Parameters.AddWithValue("@W4", w4)
        myUpdateCommand.Parameters.AddWithValue("@W5", w5)
        myUpdateCommand.Parameters.AddWithValue("@E", E)
        myUpdateCommand.Parameters.AddWithValue("@G", g)
        myUpdateCommand.Parameters.AddWithValue("@Izz", Izz)
        myUpdateCommand.Parameters.AddWithValue("@Iyy", Iyy)
        myUpdateCommand.Parameters.AddWithValue("@A", A)
        myUpdateCommand.Parameters.AddWithValue("@V1", v1)
        myUpdateCommand.Parameters.AddWithValue("@Project_Name", pn)


        ' Not inside a Try here; saveAll's catch closes the connection if the command fails.
        myConn.Open()
        myUpdateCommand.ExecuteNonQuery()
        myConn.Close()


    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' ''go to materials page
        TabControl1.SelectTab(TabPage2)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' ''go to geom page
        TabControl1.SelectTab(TabPage1)

    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' ''go to secdim page
        TabControl1.SelectTab(TabPage3)
        ' Moves focus into the first box of the section page.
        TextBox37.Select()


    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' ''go to materials page
        TabControl1.SelectTab(TabPage2)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ' ''go to Inelasticpage
        TabControl1.SelectTab(TabPage4)
        ' Moves focus into the first inelastic edit box.
        TextBox42.Select()


    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' ''go to secdim page
        TabControl1.SelectTab(TabPage3)
    End Sub

    ''' <summary>
    ''' Reloads the Inelastic table for the current pn, so pn must already be set.
    ''' </summary>
    Private Sub InelasticFill()

        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
    End Sub

    ''' <summary>
    ''' Puts the inelastic values shown in the edit boxes into the current grid row, then writes
    ''' fields 4 to 20 of each of the 3 columns' grid rows (row i is column i + 1) to its
    ''' Inelastic row of this project. The other fields of those rows stay as stored.
    ''' </summary>
    Private Sub InelasticUpdate2()
        pn = Me.Text
        ' Seventeen values in SET-list order. Entry k goes to cell k + 4, so TextBox42 fills cell
        ' 4 (Lp), ComboBox4 at index 8 fills cell 12 (Interaction), and TextBox55 fills cell 20
        ' (B3).
        Dim typedValues As String() = {TextBox42.Text, TextBox43.Text, TextBox44.Text, TextBox45.Text, TextBox46.Text, _
            TextBox47.Text, TextBox48.Text, TextBox49.Text, ComboBox4.Text, TextBox50.Text, TextBox51.Text, TextBox66.Text, _
            TextBox67.Text, TextBox52.Text, TextBox53.Text, TextBox54.Text, TextBox55.Text}
        For k As Integer = 0 To 16
            ' Needs a current row; with none, CurrentRow is Nothing and this throws.
            InelasticDataGridView.CurrentRow.Cells(k + 4).Value = typedValues(k)
        Next
        ' Assumes grid rows 0 to 2 exist and are ordered by column number, because row i is
        ' written to Col_Num i + 1, passed as text.
        For i As Integer = 0 To 2
            Dim myCommand3 As New OleDbCommand("UPDATE Inelastic SET Lp = ?, Jn = ?, Mn = ?, Ju = ?, Mu = ?, PRC = ?, EA = ?, JG = ?" & _
                ", Interaction = ?, A0 = ?, A1 = ?, A2 = ?, A3 = ?, B0 = ?, B1 = ?, B2 = ?, B3 = ? Where Project_Name = ? AND Col_Num = ?", myConn)
            ' OLE DB binds ? by position: cells 4 to 20 follow the SET list, then the two WHERE values.
            For k As Integer = 4 To 20
                ' A DBNull cell becomes an empty string here, but a cell whose value is Nothing
                ' throws.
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
        Dim fields As String() = {"Lp", "Jn", "Mn", "Ju", "Mu", "PRC", "EA", "JG", "Interaction", "A0", "A1", "A2", "A3", _
            "B0", "B1", "B2", "B3", "PA1", "PA2", "PA3", "PA4", "PA5", "PA6", "PA7", "M1", "M2", "M3", "M4", "M5", "M6", "M7", _
            "PB1", "PB2", "PB3", "PB4", "PB5", "PB6", "PB7", "Qp1", "Qp2", "Qp3", "Qp4", "Qp5", "Qp6", "Qp7", "HH", "UU", "ST", _
            "G", "IREV4", "NLBAR", "YS", "IREV1", "IREV2", "YSHOOP", "EM", "RATIO3", "PRC_replace", "PHL_replace", "SMAT31", _
            "NLBARB", "SMAT33", "NLBARS", "SMAT35", "ECU", "ESU", "RHOOPDIA", "RHOOPSPA", "STRPERIOD", "SPLICELT", "f1", "f2", _
            "f3", "f4", "f5", "f6", "f7", "f8", "f9", "f10", "f11", "f12", "f13", "f14", "ICHOICE3", "VCI", "VCF", "VS", "C", _
            "ALFA", "ENDI", "PTII", "HCI", "BCI", "HBI", "BBI", "PRESI", "ENDJ", "PTIJ", "HCJ", "BCJ", "HBJ", "BBJ", "PRESJ", "Value1"}
        ' Filled only if the source row exists. It then holds one value per field name, in the
        ' same order as the list, so the positional parameters line up with the generated SET
        ' list.
        Dim values As New List(Of Object)
        Dim myCommand As New OleDbCommand("Select * from Inelastic Where Project_Name = ? AND Col_Num = ?", myConn)
        myCommand.Parameters.AddWithValue("?", pn)
        myCommand.Parameters.AddWithValue("?", Dialog33.ComboBox1.Text)
        myConn.Open()
        Dim myReader As OleDbDataReader = myCommand.ExecuteReader()
        Try
            ' Only the first matching row is read. The source column number comes from Dialog33's
            ' combo box.
            If myReader.Read() Then
                For Each field As String In fields
                    values.Add(myReader(field))
                Next
            End If
        Finally
            myReader.Close()
            myConn.Close()
        End Try
        ' With no source row, the target column is left unchanged.
        If values.Count = 0 Then Exit Sub
        ' Join puts " = ?, " between names and the final " = ?" closes the list. For example,
        ' {"Lp", "Jn"} gives "Lp = ?, Jn = ? Where ...".
        Dim myCommand2 As New OleDbCommand("UPDATE Inelastic SET " & String.Join(" = ?, ", fields) & " = ? Where Project_Name = ? AND Col_Num = ?", myConn)
        For Each value As Object In values
            ' Values go through as read, so database nulls stay null in the target row.
            myCommand2.Parameters.AddWithValue("?", value)
        Next
        myCommand2.Parameters.AddWithValue("?", pn)
        myCommand2.Parameters.AddWithValue("?", TextBox68.Text)
        ' Not guarded here; Button12's Finally closes the connection if this command throws.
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
        ' Offers columns 1 to 3, matching the three rows InelasticUpdate2 writes, with column 1
        ' preselected.
        Dialog33.ComboBox1.Items.Clear()
        For i As Integer = 1 To 3
            Dialog33.ComboBox1.Items.Add(i)
        Next
        Dialog33.ComboBox1.SelectedIndex = 0
        Dialog33.Text = Me.Text
        Dialog33.ShowDialog()
        If Dialog33.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Val compares the numbers, so "2" and "2.0" count as the same column and the copy is
            ' refused.
            If Val(Dialog33.ComboBox1.Text) = Val(TextBox68.Text) Then
                MsgBox("                            Please select another column number !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' Kept because refilling the table rebinds the grid and moves its current row.
            Dim rowIndex As Integer = InelasticDataGridView.CurrentRow.Index
            Try
                ' Saves the typed values first so they are not lost. The copy then overwrites the
                ' target column, including the values just saved for it.
                InelasticUpdate2()
                InelasticUpdate1()
            Finally
                ' With no Catch, an error still propagates after the connection is closed, and the
                ' grid is not reloaded.
                myConn.Close()
            End Try
            InelasticTableAdapter.FillByProjectName(AccessDatabase1DataSet.Inelastic, pn)
            ' Restores the user's row. This throws if the reload returned fewer rows than before.
            InelasticDataGridView.CurrentCell = InelasticDataGridView.Rows(rowIndex).Cells(0)
        End If
    End Sub


End Class
