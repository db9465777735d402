' Loads one project's dead-load, inelastic and template data from an Access database into the
' form, and writes it back when the form closes. On load, the three tables are filled by the
' project name taken from the form's title, and row 0 of the hidden template grid is copied into
' the text boxes and combo boxes. On closing, saveAll writes the template fields back through a
' parameterised UPDATE, calls the two inelastic updates, and then saves or deletes the dead-load
' rows. The navigation buttons only switch tabs and set focus, and InelasticFill reloads the
' inelastic table for the current pn.
Imports System.Data.OleDb

Partial Public Class BCFlex6CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Text columns for the form's grids; WithEvents lets handlers bind to them with Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn248 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn249 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn250 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn251 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn252 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn253 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn268 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn269 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn270 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn271 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn272 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn273 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn288 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn289 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn290 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn291 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn292 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn293 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn294 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn295 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn296 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn297 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn298 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn299 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn300 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn301 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' A single shared connection serves every instance of this form, and each method opens and
    ''' closes it around its one command, so Open is only reached while it is closed.
    ''' |DataDirectory| is resolved from the application domain's data directory setting.
    ''' </summary>
    Private Shared myConn As OleDbConnection = New OleDbConnection _
       ("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")

#Region " Form Load and Closing "
    ''' <summary>
    ''' The form title doubles as the project key: every fill and every save in this form filters on
    ''' pn = Me.Text, so a form whose title is not a saved project name loads empty tables.
    ''' </summary>
    Private Sub BCFlex6CBForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, bound boxes, combos and grids need help to act as on Windows (MonoControls).
        MonoControls.ActAsOnWindows(Me)
        Dim column As System.Windows.Forms.DataGridViewBand

        ''''''''''Dead Load by Project''''''''''''
        pn = Me.Text
        ' The three fills must run before the template cells below are read, because those cells
        ' come from the bound template grid.
        Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)

        ''''''''''''''Template BindingSource''''''''''''''''''
        Me.TemplateTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Template, pn)

        ' Row 0 of the template grid must exist; when the project has no Template row, Rows(0)
        ' throws and the rest of this handler does not run. Cell indexes are column positions in
        ' the grid, so reordering the grid's columns shifts which field lands in which box.
        TextBox11.Text = TemplateDataGridView.Rows(0).Cells(36).Value.ToString
        ComboBox5.Text = TemplateDataGridView.Rows(0).Cells(37).Value.ToString
        ComboBox6.Text = TemplateDataGridView.Rows(0).Cells(38).Value.ToString

        TextBox78.Text = TemplateDataGridView.Rows(0).Cells(21).Value.ToString
        TextBox69.Text = TemplateDataGridView.Rows(0).Cells(22).Value.ToString
        TextBox70.Text = TemplateDataGridView.Rows(0).Cells(23).Value.ToString
        TextBox71.Text = TemplateDataGridView.Rows(0).Cells(24).Value.ToString
        TextBox72.Text = TemplateDataGridView.Rows(0).Cells(25).Value.ToString
        C5TextBox.Text = TemplateDataGridView.Rows(0).Cells(26).Value.ToString
        C6TextBox.Text = TemplateDataGridView.Rows(0).Cells(27).Value.ToString
        TextBox79.Text = TemplateDataGridView.Rows(0).Cells(28).Value.ToString
        TextBox73.Text = TemplateDataGridView.Rows(0).Cells(29).Value.ToString
        TextBox74.Text = TemplateDataGridView.Rows(0).Cells(30).Value.ToString
        TextBox75.Text = TemplateDataGridView.Rows(0).Cells(31).Value.ToString
        TextBox76.Text = TemplateDataGridView.Rows(0).Cells(32).Value.ToString
        TextBox77.Text = TemplateDataGridView.Rows(0).Cells(33).Value.ToString
        W6TextBox.Text = TemplateDataGridView.Rows(0).Cells(34).Value.ToString
        W7TextBox.Text = TemplateDataGridView.Rows(0).Cells(35).Value.ToString

        ' Cell 41 is not copied into any box.
        TextBox37.Text = TemplateDataGridView.Rows(0).Cells(39).Value.ToString
        TextBox38.Text = TemplateDataGridView.Rows(0).Cells(40).Value.ToString
        TextBox40.Text = TemplateDataGridView.Rows(0).Cells(42).Value.ToString
        TextBox41.Text = TemplateDataGridView.Rows(0).Cells(43).Value.ToString

        ' An empty ComboBox4 usually has SelectedIndex -1, which matches none of the branches
        ' below, so this check is what disables both group boxes in that case.
        If ComboBox4.Text = "" Then
            GroupBox2.Enabled = False
            GroupBox4.Enabled = False
        End If

        ' Each index enables its own mix of group boxes: for example, SelectedIndex 2 disables
        ' GroupBox2 and enables GroupBox4, and 3 enables both.
        If ComboBox4.SelectedIndex = 0 Then
            GroupBox2.Enabled = False
            GroupBox4.Enabled = False
        ElseIf ComboBox4.SelectedIndex = 1 Then
            GroupBox2.Enabled = True
            GroupBox4.Enabled = False
        ElseIf ComboBox4.SelectedIndex = 2 Then
            GroupBox2.Enabled = False
            GroupBox4.Enabled = True
        ElseIf ComboBox4.SelectedIndex = 3 Then
            GroupBox2.Enabled = True
            GroupBox4.Enabled = True
        End If

        ' Enables a menu item on the Struct form once a project form has loaded.
        My.Forms.Struct.FundationSpringsToolStripMenuItem.Enabled = True

        ' DataGridViewBand is the common base of rows and columns, so this loop walks columns.
        ' It makes the inelastic grid view-only.
        For Each column In InelasticDataGridView.Columns
            ' Setting ReadOnly on each column blocks edits in every cell of that column.
            column.ReadOnly = True
        Next

        ' The template grid only carries data between the database and the boxes, so it is hidden
        ' once the boxes are filled.
        TemplateDataGridView.Visible = False
        V1TextBox.Visible = False

    End Sub

    ''' <summary>
    ''' Saving runs as the form closes, while its controls and bound data can still be read (Mono
    ''' disposes an MDI child before FormClosed).
    ''' </summary>
    Private Sub BCFlex6CBForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' If saveAll fails it shows a message but does not set e.Cancel, so the form still closes
        ' and unsaved edits are lost.
        saveAll()
    End Sub

    ''' <summary>
    ''' The steps share one Try block, so a failure in any step skips every step after it. For
    ''' example, if templateUpdate throws, neither the inelastic updates nor the dead-load save run.
    ''' </summary>
    Private Sub saveAll()
        Dim row As Integer
        Dim numRows As Integer
        Dim sqlString As String
        Dim cmd As OleDbCommand


        Try

            templateUpdate()

            InelasticUpdate3()

            InelasticUpdate2()

            ' pn is read again from the title, so the dead-load rows are keyed to the title as it
            ' stands at closing time.
            pn = Me.Text

            ' RowCount - 1 leaves out the last grid row, which in an editable grid is the empty
            ' new-row entry. For example, 3 data rows plus the new row give RowCount 4 and numRows
            ' 3, so the loop stamps rows 0 to 2. A grid with no rows at all gives -1, and then
            ' neither branch below runs.
            numRows = Me.DeadLoadDataGridView.RowCount - 1

            If numRows > 0 Then
                For row = 0 To numRows - 1
                    ' Cell 1 is written with the project name so that inserted rows carry the key
                    ' that FillByProjectName filters on.
                    Me.DeadLoadDataGridView.Rows(row).Cells(1).Value = pn
                Next
                ' Validate commits the cell being edited and EndEdit commits the current row to
                ' the DataTable; without them, the last typed value would be missing from the
                ' Update.
                Me.Validate()
                Me.DeadLoadBindingSource.EndEdit()
                Me.DeadLoadTableAdapter.Update(Me.AccessDatabase1DataSet.DeadLoad)
                ' The refill reloads the table after Update has written it.
                Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
            End If

            If numRows = 0 Then
                ' When only the new-row entry remains, the user removed every dead-load row, so
                ' all rows stored for this project are deleted directly. Jet accepts the "Delete
                ' *" form.
                sqlString = "Delete * from DeadLoad Where Project_Name = ?"
                cmd = New OleDbCommand(sqlString, myConn)
                cmd.Parameters.AddWithValue("@Project_Name", pn)
                myConn.Open()
                cmd.ExecuteNonQuery()
                myConn.Close()
            End If

        Catch ex As Exception
            ' Closing an already closed OleDbConnection does not throw, so this runs safely
            ' whether or not the failing step had opened it.
            myConn.Close()
            MsgBox("The project could not be saved: " & ex.Message, MsgBoxStyle.Critical, Me.Text)
        End Try
    End Sub

#End Region


#Region " Update Template Data "

    ''' <summary>
    ''' Every value is sent as a string taken from the controls' Text, so Jet has to convert each
    ''' one to its column's type; text it cannot convert makes ExecuteNonQuery throw.
    ''' </summary>
    Private Sub templateUpdate()
        Dim myCommand As OleDbCommand

        Dim Model As String
        Dim TLH_Title As String
        Dim L1 As String
        Dim L2 As String
        Dim L3 As String
        Dim L4 As String
        Dim L5 As String
        Dim L6 As String
        Dim S1 As String
        Dim S2 As String
        Dim S3 As String
        Dim S4 As String
        Dim S5 As String
        Dim S6 As String
        Dim S7 As String
        Dim D As String
        Dim Xc As String
        Dim N As String
        Dim I As String
        Dim CS As String
        Dim C1 As String
        Dim C2 As String
        Dim C3 As String
        Dim C4 As String
        Dim C5 As String
        Dim C6 As String
        Dim CE As String
        Dim W1 As String
        Dim W2 As String
        Dim W3 As String
        Dim W4 As String
        Dim W5 As String
        Dim W6 As String
        Dim W7 As String
        Dim E As String
        Dim G As String
        Dim Izz As String
        Dim Iyy As String
        Dim A As String
        Dim V1 As String

        pn = Me.Text

        Model = Me.ModelRichTextBox.Text
        TLH_Title = Me.TitleRichTextBox.Text
        L1 = TextBox1.Text
        L2 = TextBox2.Text
        L3 = TextBox3.Text
        L4 = TextBox4.Text
        L5 = Me.L5TextBox.Text
        L6 = Me.L6TextBox.Text
        S1 = TextBox5.Text
        S2 = TextBox6.Text
        S3 = TextBox7.Text
        S4 = TextBox8.Text
        S5 = TextBox9.Text
        S6 = S6TextBox.Text
        S7 = S7TextBox.Text
        D = TextBox10.Text
        Xc = TextBox11.Text
        N = ComboBox5.Text
        I = ComboBox6.Text
        CS = TextBox78.Text
        C1 = TextBox69.Text
        C2 = TextBox70.Text
        C3 = TextBox71.Text
        C4 = TextBox72.Text
        C5 = C5TextBox.Text
        C6 = C6TextBox.Text
        CE = TextBox79.Text
        W1 = TextBox73.Text
        W2 = TextBox74.Text
        W3 = TextBox75.Text
        W4 = TextBox76.Text
        W5 = TextBox77.Text
        W6 = W6TextBox.Text
        W7 = W7TextBox.Text
        E = TextBox37.Text
        G = TextBox38.Text
        Izz = TextBox40.Text
        Iyy = TextBox40.Text
        A = TextBox41.Text
        V1 = V1TextBox.Text

        ' OleDb ignores parameter names and binds each ? by position, so the AddWithValue calls
        ' below must stay in exactly the order of this SET list, with Project_Name last for the
        ' WHERE clause.
        Dim sql As String = "UPDATE Template SET Model = ?, " _
        & "Title = ?, " _
        & "L1 = ?, " _
        & "L2 = ?, " _
        & "L3 = ?, " _
        & "L4 = ?, " _
        & "L5 = ?, " _
        & "L6 = ?, " _
        & "S1 = ?, " _
        & "S2 = ?, " _
        & "S3 = ?, " _
        & "S4 = ?, " _
        & "S5 = ?, " _
        & "S6 = ?, " _
        & "S7 = ?, " _
        & "D = ?, " _
        & "Xc = ?, " _
        & "N = ?, " _
        & "I = ?, " _
        & "CS = ?, " _
        & "C1 = ?, " _
        & "C2 = ?, " _
        & "C3 = ?, " _
        & "C4 = ?, " _
        & "C5 = ?, " _
        & "C6 = ?, " _
        & "CE = ?, " _
        & "W1 = ?, " _
        & "W2 = ?, " _
        & "W3 = ?, " _
        & "W4 = ?, " _
        & "W5 = ?, " _
        & "W6 = ?, " _
        & "W7 = ?, " _
        & "E = ?, " _
        & "G = ?, " _
        & "Izz = ?, " _
        & "Iyy = ?, " _
        & "A = ?, " _
        & "V1 = ? " _
        & "Where Project_Name = ?"


        ' If no Template row matches pn, the UPDATE affects zero rows and no error is raised.
        myCommand = New OleDbCommand(sql, myConn)
        myCommand.CommandType = CommandType.Text
        myCommand.Parameters.AddWithValue("@Model", Model)
        myCommand.Parameters.AddWithValue("@Title", TLH_Title)
        myCommand.Parameters.AddWithValue("@L1", L1)
        myCommand.Parameters.AddWithValue("@L2", L2)
        myCommand.Parameters.AddWithValue("@L3", L3)
        myCommand.Parameters.AddWithValue("@L4", L4)
        myCommand.Parameters.AddWithValue("@L5", L5)
        myCommand.Parameters.AddWithValue("@L6", L6)
        myCommand.Parameters.AddWithValue("@S1", S1)
        myCommand.Parameters.AddWithValue("@S2", S2)
        myCommand.Parameters.AddWithValue("@S3", S3)
        myCommand.Parameters.AddWithValue("@S4", S4)
        myCommand.Parameters.AddWithValue("@S5", S5)
        myCommand.Parameters.AddWithValue("@S6", S6)
        myCommand.Parameters.AddWithValue("@S7", S7)
        myCommand.Parameters.AddWithValue("@D", D)
        myCommand.Parameters.AddWithValue("@Xc", Xc)
        myCommand.Parameters.AddWithValue("@N", N)
        myCommand.Parameters.AddWithValue("@I", I)
        myCommand.Parameters.AddWithValue("@CS", CS)
        myCommand.Parameters.AddWithValue("@C1", C1)
        myCommand.Parameters.AddWithValue("@C2", C2)
        myCommand.Parameters.AddWithValue("@C3", C3)
        myCommand.Parameters.AddWithValue("@C4", C4)
        myCommand.Parameters.AddWithValue("@C5", C5)
        myCommand.Parameters.AddWithValue("@C6", C6)
        myCommand.Parameters.AddWithValue("@CE", CE)
        myCommand.Parameters.AddWithValue("@W1", W1)
        myCommand.Parameters.AddWithValue("@W2", W2)
        myCommand.Parameters.AddWithValue("@W3", W3)
        myCommand.Parameters.AddWithValue("@W4", W4)
        myCommand.Parameters.AddWithValue("@W5", W5)
        myCommand.Parameters.AddWithValue("@W6", W6)
        myCommand.Parameters.AddWithValue("@W7", W7)
        myCommand.Parameters.AddWithValue("@E", E)
        myCommand.Parameters.AddWithValue("@G", G)
        myCommand.Parameters.AddWithValue("@Izz", Izz)
        myCommand.Parameters.AddWithValue("@Iyy", Iyy)
        myCommand.Parameters.AddWithValue("@A", A)
        myCommand.Parameters.AddWithValue("@V1", V1)
        myCommand.Parameters.AddWithValue("@Project_Name", pn)
        'Open connection and execute update query 
        myConn.Open()
        ' An exception here leaves the connection open; saveAll's Catch closes it.
        myCommand.ExecuteNonQuery()
        myConn.Close()

    End Sub

#End Region


#Region " Navigation Buttons "

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.TabControl1.SelectTab(TabPage5)
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Me.TabControl1.SelectTab(TabPage1)
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Me.TabControl1.SelectTab(TabPage2)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.TabControl1.SelectTab(TabPage5)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.TabControl1.SelectTab(TabPage3)
        ' Moving focus to TextBox37, the first box filled from the template's E value, puts the
        ' cursor at the start of that page.
        TextBox37.Select()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.TabControl1.SelectTab(TabPage2)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Me.TabControl1.SelectTab(TabPage4)
        ' Setting the current cell needs at least one inelastic row. With an empty grid, Rows(0)
        ' throws before the focus moves to TextBox42.
        InelasticDataGridView.CurrentCell = InelasticDataGridView.Rows(0).Cells(0)
        TextBox42.Select()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Me.TabControl1.SelectTab(TabPage3)
    End Sub


#End Region


    ''' <summary>
    ''' Reloads the inelastic table with whatever project name pn last held, which the load handler
    ''' and saveAll set from the form title.
    ''' </summary>
    Private Sub InelasticFill()
        InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
    End Sub

End Class
