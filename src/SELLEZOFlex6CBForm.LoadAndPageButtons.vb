' Loads one project's template, inelastic and dead load rows from an Access database into the
' form, fills the edit boxes from the template row, and writes everything back when the form
' closes. The project name comes from the form's Text and is kept in pn, which every fill, update
' and delete uses as its key. On close, saveAll runs the template update, the two inelastic
' updates and the dead load save in that order. All of them share the one connection myConn, so
' each step must leave it closed for the next one to open it. The page buttons only switch tabs
' and set focus.
Imports System.Data.OleDb
Partial Public Class SELLEZOFlex6CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid column fields; WithEvents lets handlers elsewhere in the class attach to them with
    ''' Handles.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn189 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn190 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn191 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn246 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn247 As System.Windows.Forms.DataGridViewTextBoxColumn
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
    ''' Shared, so every open instance of this form uses the same connection object. Opening a
    ''' connection that is already open throws, so each user opens it just around one command and
    ''' closes it again. |DataDirectory| is resolved from the application's data directory.
    ''' </summary>
    Shared myConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; " & _
                   "Data Source=|DataDirectory|\AccessDatabase1.mdb")


    ''' <summary>
    ''' Fill order matters: the Template table must be loaded before its grid's first row is read
    ''' into the boxes below. The project must already have a template row, because row 0 is read
    ''' without any check.
    ''' </summary>
    Private Sub SELLEZOFlex6CBForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, bound boxes, combos and grids need help to act as on Windows (MonoControls).
        MonoControls.ActAsOnWindows(Me)


        ' The form's caption is the project name and the key for every query on this form.
        pn = Text
        Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
        Me.TemplateTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Template, pn)

        ' Cells are read by position, so reordering the Template grid's columns changes which box
        ' gets which value. These boxes are the ones templateUpdate reads back, so values make a
        ' round trip: for example, cell 21 goes into TextBox78 and is saved as CS.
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
        TextBox37.Text = TemplateDataGridView.Rows(0).Cells(39).Value.ToString
        TextBox38.Text = TemplateDataGridView.Rows(0).Cells(40).Value.ToString
        TextBox40.Text = TemplateDataGridView.Rows(0).Cells(42).Value.ToString
        TextBox41.Text = TemplateDataGridView.Rows(0).Cells(43).Value.ToString


        ' The checks act like a two-bit choice: index 1 enables GroupBox2, index 2 enables
        ' GroupBox4, and index 3 enables both. Empty text or index 0 disables both. Any other
        ' index keeps the designer's enabled states.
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

        ' Turns on FundationSpringsToolStripMenuItem on Struct once a project is loaded.
        Struct.FundationSpringsToolStripMenuItem.Enabled = True
        Dim myCol As Windows.Forms.DataGridViewBand
        ' Marking every column read-only makes the inelastic grid display-only here.
        For Each myCol In InelasticDataGridView.Columns
            myCol.ReadOnly = True
        Next

        ' The template grid is only a source for the boxes, so it is hidden after they are filled.
        ' V1TextBox is hidden too, but its text is still written to V1 on save.
        TemplateDataGridView.Visible = False
        V1TextBox.Visible = False

    End Sub

    ''' <summary>
    ''' Saves as the form closes, while it still holds its grids (Mono disposes an MDI child before FormClosed).
    ''' </summary>
    Private Sub SELLEZOFlex6CBForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saving happens on close with no prompt, and the close is not cancelled.
        saveAll()
    End Sub
    Private Sub saveAll()
        ' Steps run in order and any exception skips the rest, so the template may be saved while
        ' the inelastic or dead load data is not. The error is shown after the shared
        ' connection is closed.
        Try
            ' The template row is saved first. If it throws, none of the inelastic or dead load
            ' data is saved.
            templateUpdate()
            InelasticUpdate3()
            InelasticUpdate2()
            Dim j As Integer
            ' The key is taken again from the caption, so rows are stamped with the current
            ' project name.
            pn = Text
            ' RowCount includes the blank new-row line when adding is allowed, so i is the number
            ' of real rows. For example, 3 data rows give RowCount 4 and i = 3, and j then runs
            ' 0..2. If RowCount is 0, i is -1 and neither branch runs.
            Dim i As Integer = DeadLoadDataGridView.RowCount - 1
            If i > 0 Then ' Rows are aded or updated !
                For j = 0 To i - 1
                    ' Column 1 holds the project name. Stamping it makes new rows belong to this
                    ' project, so the refill by project name finds them again.
                    DeadLoadDataGridView.Rows(j).Cells(1).Value = pn
                Next
                ' Validate commits a cell still being edited, and EndEdit pushes the current row
                ' into the DataTable. Without these, the last edit would be missing from Update.
                Me.Validate()
                Me.DeadLoadBindingSource.EndEdit()
                Me.DeadLoadTableAdapter.Update(Me.AccessDatabase1DataSet.DeadLoad)
                ' Reloads the saved rows so the dataset matches the database after the update.
                Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
            End If


            ' With no rows left in the grid, every DeadLoad row stored under the project is
            ' removed directly. This also removes rows that were never loaded into the dataset.
            If i = 0 Then 'All the rows are deleted
                ' OleDb binds the ? placeholder by position; the parameter name is only a label.
                Dim deleteSQLString As String = "Delete * from DeadLoad Where Project_Name = ?"
                Dim myAccessDelCommand As New _
                    Data.OleDb.OleDbCommand(deleteSQLString, myConn)
                myAccessDelCommand.Parameters.AddWithValue("Project_Name", pn)
                ' Throws if an earlier step left the connection open; the Catch below closes it.
                myConn.Open()
                myAccessDelCommand.ExecuteNonQuery()
                myConn.Close()
            End If
        Catch ex As Exception
            ' Closing an already closed connection does nothing. Closing here means a failure in
            ' any step, including templateUpdate, which has no handler of its own, does not leave
            ' the shared connection open for the next save.
            myConn.Close()
            MsgBox("The project could not be saved: " & ex.Message, MsgBoxStyle.Critical, Me.Text)
        End Try

    End Sub


    ''' <summary>
    ''' Gathers every box on the form as text and writes them into the project's single Template row
    ''' with one parameterized UPDATE. Errors are not handled here; they reach saveAll's Catch.
    ''' </summary>
    Private Sub templateUpdate()

        pn = Text
        Dim Model As String = ModelRichTextBox.Text
        Dim Title As String = TitleRichTextBox.Text
        'Elastic
        Dim L1, L2, L3, L4 As String
        Dim L5text, L6text As String
        L1 = TextBox1.Text
        L2 = TextBox2.Text
        L3 = TextBox3.Text
        L4 = TextBox4.Text
        L5text = L5TextBox.Text
        L6text = L6TextBox.Text
        Dim S1, S2, S3, S4, S5 As String
        Dim S6text, S7text As String
        S1 = TextBox5.Text
        S2 = TextBox6.Text
        S3 = TextBox7.Text
        S4 = TextBox8.Text
        S5 = TextBox9.Text
        S6text = S6TextBox.Text
        S7text = S7TextBox.Text
        Dim D As String
        Dim Xc As String = TextBox11.Text
        D = TextBox10.Text
        Dim N, I, CS, C1, C2, C3, C4, CE As String
        Dim C5text As String
        Dim C6text As String
        ' Xc, N, I, the C values, the W values and E, G and A come from the boxes Load filled from
        ' the template cells. The L, S and D values, Xs, Es and Model and Title come from boxes
        ' that Load does not set.
        N = ComboBox5.Text
        I = ComboBox6.Text
        CS = TextBox78.Text
        C1 = TextBox69.Text
        C2 = TextBox70.Text
        C3 = TextBox71.Text
        C4 = TextBox72.Text
        C5text = C5TextBox.Text
        C6text = C6TextBox.Text
        CE = TextBox79.Text
        Dim W1, W2, W3, W4, W5 As String
        Dim W6text, W7text As String
        W1 = TextBox73.Text
        W2 = TextBox74.Text
        W3 = TextBox75.Text
        W4 = TextBox76.Text
        W5 = TextBox77.Text
        W6text = W6TextBox.Text
        W7text = W7TextBox.Text
        Dim E, G, Izz, Iyy, A, V1 As String
        E = TextBox37.Text
        G = TextBox38.Text
        Izz = TextBox40.Text
        Iyy = TextBox40.Text
        A = TextBox41.Text
        V1 = V1TextBox.Text
        ' There are 42 SET placeholders plus the Project_Name key, 43 in all. Because OleDb
        ' matches ? by position, the AddWithValue calls below must stay in exactly this order.
        ' Inserting a column in one list but not the other shifts every later value into the wrong
        ' field.
        Dim strUpdate As String = "UPDATE Template SET Model = ?" & _
                                 ", Title = ?" & _
                                 ", L1 = ?" & _
                                 ", L2 = ?" & _
                                 ", L3 = ?" & _
                                 ", L4 = ?" & _
                                 ", L5 = ?" & _
                                 ", L6 = ?" & _
                                 ", Xs = ?" & _
                                 ", Es = ?" & _
                                 ", S1 = ?" & _
                                 ", S2 = ?" & _
                                 ", S3 = ?" & _
                                 ", S4 = ?" & _
                                 ", S5 = ?" & _
                                 ", S6 = ?" & _
                                 ", S7 = ?" & _
                                 ", D = ?" & _
                                 ", Xc = ?" & _
                                 ", N = ?" & _
                                 ", I = ?" & _
                                 ", CS = ?" & _
                                 ", C1 = ?" & _
                                 ", C2 = ?" & _
                                 ", C3 = ?" & _
                                 ", C4 = ?" & _
                                 ", C5 = ?" & _
                                 ", C6 = ?" & _
                                 ", CE = ?" & _
                                 ", W1 = ?" & _
                                 ", W2 = ?" & _
                                 ", W3 = ?" & _
                                 ", W4 = ?" & _
                                 ", W5 = ?" & _
                                 ", W6 = ?" & _
                                 ", W7 = ?" & _
                                 ", E = ?" & _
                                 ", G = ?" & _
                                 ", Izz = ?" & _
                                 ", Iyy = ?" & _
                                 ", A = ?" & _
                                 ", V1 = ?" & _
                                 " Where Project_Name = ?"
        ' All values are passed as strings, and Jet converts them to the column types. Text it
        ' cannot convert makes ExecuteNonQuery throw, and saveAll then stops before saving the
        ' inelastic or dead load data.
        Dim command As New OleDbCommand(strUpdate, myConn)
        command.CommandType = CommandType.Text
        command.Parameters.AddWithValue("Model", Model)
        command.Parameters.AddWithValue("Title", Title)
        command.Parameters.AddWithValue("L1", L1)
        command.Parameters.AddWithValue("L2", L2)
        command.Parameters.AddWithValue("L3", L3)
        command.Parameters.AddWithValue("L4", L4)
        command.Parameters.AddWithValue("L5", L5text)
        command.Parameters.AddWithValue("L6", L6text)
        command.Parameters.AddWithValue("Xs", XsTextBox.Text)
        command.Parameters.AddWithValue("Es", EsTextBox.Text)
        command.Parameters.AddWithValue("S1", S1)
        command.Parameters.AddWithValue("S2", S2)
        command.Parameters.AddWithValue("S3", S3)
        command.Parameters.AddWithValue("S4", S4)
        command.Parameters.AddWithValue("S5", S5)
        command.Parameters.AddWithValue("S6", S6text)
        command.Parameters.AddWithValue("S7", S7text)
        command.Parameters.AddWithValue("D", D)
        command.Parameters.AddWithValue("Xc", Xc)
        command.Parameters.AddWithValue("N", N)
        command.Parameters.AddWithValue("I", I)
        command.Parameters.AddWithValue("CS", CS)
        command.Parameters.AddWithValue("C1", C1)
        command.Parameters.AddWithValue("C2", C2)
        command.Parameters.AddWithValue("C3", C3)
        command.Parameters.AddWithValue("C4", C4)
        command.Parameters.AddWithValue("C5", C5text)
        command.Parameters.AddWithValue("C6", C6text)
        command.Parameters.AddWithValue("CE", CE)
        command.Parameters.AddWithValue("W1", W1)
        command.Parameters.AddWithValue("W2", W2)
        command.Parameters.AddWithValue("W3", W3)
        command.Parameters.AddWithValue("W4", W4)
        command.Parameters.AddWithValue("W5", W5)
        command.Parameters.AddWithValue("W6", W6text)
        command.Parameters.AddWithValue("W7", W7text)
        command.Parameters.AddWithValue("E", E)
        command.Parameters.AddWithValue("G", G)
        command.Parameters.AddWithValue("Izz", Izz)
        command.Parameters.AddWithValue("Iyy", Iyy)
        command.Parameters.AddWithValue("A", A)
        command.Parameters.AddWithValue("V1", V1)
        ' The key is added last to match the final placeholder in the Where clause.
        command.Parameters.AddWithValue("Project_Name", pn)
        ' Opened just for this command. If ExecuteNonQuery throws, Close is skipped and the
        ' connection stays open until saveAll's Catch closes it.
        myConn.Open()
        command.ExecuteNonQuery()
        myConn.Close()
    End Sub


    ''' <summary>
    ''' The page buttons only switch tabs. Some pairs lead to the same page: Button1 and Button2 go
    ''' to TabPage5, Button16 and Button9 go to TabPage2, and Button3 and Button8 go to TabPage3.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TabControl1.SelectTab(TabPage5)
    End Sub


    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        TabControl1.SelectTab(TabPage1)
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        TabControl1.SelectTab(TabPage2)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        TabControl1.SelectTab(TabPage5)
    End Sub

    ''' <summary>
    ''' Besides switching to TabPage3, Button3 focuses TextBox37, the box Load fills from template
    ''' cell 39 and templateUpdate saves as E.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        TabControl1.SelectTab(TabPage3)
        TextBox37.Select()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        TabControl1.SelectTab(TabPage2)
    End Sub

    ''' <summary>
    ''' Setting CurrentCell to Rows(0) throws if the inelastic grid has no rows at that moment.
    ''' Focus then goes to TextBox42 rather than the grid.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        TabControl1.SelectTab(TabPage4)
        InelasticDataGridView.CurrentCell = InelasticDataGridView.Rows(0).Cells(0)
        TextBox42.Select()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        TabControl1.SelectTab(TabPage3)
    End Sub

    ''' <summary>
    ''' Reloads the Inelastic table for the project name last stored in pn, so pn must already be
    ''' set by Load or a save. Edits not yet saved in that table are replaced by the stored rows.
    ''' </summary>
    Private Sub InelasticFill()
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)

    End Sub
End Class
