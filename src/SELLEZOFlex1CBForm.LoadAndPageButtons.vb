' Loads one project's Template, DeadLoad and Inelastic rows from the Access database into this
' form and writes edits back. On load, the project name comes from the form caption. The three
' tables are filled by that name, and the first Template row's cells are copied into text boxes
' and combos. Group boxes are then enabled from ComboBox4, and the Inelastic grid is locked. On
' close, saveAll writes the Template row from the controls with a parameterised UPDATE, runs the
' two Inelastic updates, and then saves or deletes the DeadLoad rows. All direct SQL goes through
' one shared connection, opened and closed around each command, and the rest of the handlers move
' between tabs.
Imports System.Data.OleDb

Partial Public Class SELLEZOFlex1CBForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridViewTextBoxColumn184 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn185 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn186 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn187 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn188 As System.Windows.Forms.DataGridViewTextBoxColumn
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
    ''' Shared by every instance of this form, so each command opens it just before it runs and
    ''' closes it right after, rather than holding it open.
    ''' </summary>
    Private Shared myConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")

    Private Sub SELLEZOFlex1CBForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, bound boxes, combos and grids need help to act as on Windows (MonoControls).
        MonoControls.ActAsOnWindows(Me)
        ' The caption is the project key: every fill, update and delete in this form filters on
        ' it, so the caption must hold the project name before Load runs.
        pn = Me.Text
        'Fill Template, Deadload and Inelastic tables for corresponding project name
        Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
        ' Template must be filled before the reads below, since every text box and combo value is
        ' copied out of the Template grid's first row.
        Me.TemplateTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Template, pn)

        'Write shared properties from Template table datagridview to coresponding textbox
        TextBox11.Text = TemplateDataGridView.Rows(0).Cells(36).Value.ToString
        ' These reads need at least one Template row for the project; with none, Rows(0) throws
        ' and Load stops here. Cells are picked by fixed column index, so reordering the grid's
        ' columns sends values to the wrong controls.
        ComboBox5.Text = TemplateDataGridView.Rows(0).Cells(37).Value.ToString
        ComboBox6.Text = TemplateDataGridView.Rows(0).Cells(38).Value.ToString
        TextBox78.Text = TemplateDataGridView.Rows(0).Cells(21).Value.ToString
        TextBox69.Text = TemplateDataGridView.Rows(0).Cells(22).Value.ToString
        TextBox79.Text = TemplateDataGridView.Rows(0).Cells(28).Value.ToString
        TextBox73.Text = TemplateDataGridView.Rows(0).Cells(29).Value.ToString
        TextBox74.Text = TemplateDataGridView.Rows(0).Cells(30).Value.ToString
        TextBox37.Text = TemplateDataGridView.Rows(0).Cells(39).Value.ToString
        TextBox38.Text = TemplateDataGridView.Rows(0).Cells(40).Value.ToString
        TextBox40.Text = TemplateDataGridView.Rows(0).Cells(42).Value.ToString
        TextBox41.Text = TemplateDataGridView.Rows(0).Cells(43).Value.ToString

        ' Empty ComboBox4 text disables both group boxes. The index checks below then set them by
        ' selection: index 1 enables GroupBox2 only, 2 enables GroupBox4 only, and 3 enables both.
        ' With no selection (index -1) and non-empty text, the boxes keep their designer state.
        If ComboBox4.Text = "" Then
            GroupBox2.Enabled = False
            GroupBox4.Enabled = False
        End If

        'Open "Reinforsing and Shear Studs" groupboxes if exist in Inelastic talbe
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

        'Enable the Foundationsrpings in Struct form
        Struct.FundationSpringsToolStripMenuItem.Enabled = True

        'See the comment in another Inelastic infill module
        'for each field What was write in Inelastic form datagridview
        'We save data into Inelastic form datagridview,
        'but we fill it with data from Struct form subdatagridview.
        'Therefore Inelastic datagridview is readonly
        Dim column As DataGridViewBand
        ' Each column is set read-only, so the Inelastic values cannot be typed into this grid; it
        ' only shows what the table holds after a fill.
        For Each column In InelasticDataGridView.Columns
            column.ReadOnly = True
        Next

        'Hide Template datagridview, used for easy access to corresponding properties, such as V1, Xs, Es
        TemplateDataGridView.Visible = False
        ' The hidden V1TextBox is still read by templateUpdate, so its bound value keeps being
        ' written to the V1 field on every save.
        V1TextBox.Visible = False
    End Sub

    ''' <summary>
    ''' Edits are saved on every close, not only through Button12, while the form still holds its
    ''' grids (Mono disposes an MDI child before FormClosed).
    ''' </summary>
    Private Sub SELLEZOFlex1CBForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Before form is closed invoke saveAll sub.
        'It is also done in MainForm.vb file.
        saveAll()
    End Sub

    ''' <summary>
    ''' The steps run in order inside one Try, so a failure in templateUpdate skips the Inelastic
    ''' and DeadLoad saves. The error is shown in a message box, and the form still closes because
    ''' e.Cancel is never set.
    ''' </summary>
    Private Sub saveAll()
        Try
            'Invoke access functions
            templateUpdate()
            InelasticUpdate3()
            InelasticUpdate2()

            Dim i As Integer
            pn = Me.Text
            ' RowCount - 1 leaves out the last grid row, which in a grid that allows adding rows
            ' is the empty new-row line. Example: two loads plus the new row give RowCount 3 and
            ' RowsCount 2, so rows 0 and 1 get the project name. If RowCount is 0, RowsCount is -1
            ' and neither branch below runs.
            Dim RowsCount As Integer = DeadLoadDataGridView.RowCount - 1
            'if Deadloads exist entry in Datagridview
            If RowsCount > 0 Then
                For i = 0 To RowsCount - 1
                    'Fill the Project_name field in that table
                    DeadLoadDataGridView.Rows(i).Cells(1).Value = pn
                Next
                'Update data in DeadLoad and Databasesource file here, because the UpdateCollumn module doest work in child form
                Me.Validate()
                ' Validate and EndEdit push a cell edit still in progress into the DataTable;
                ' without them the adapter's Update would not see the last change typed.
                Me.DeadLoadBindingSource.EndEdit()
                ' Update sends the table's added, changed and deleted rows to Access, and the
                ' refill then reloads the grid with what the database now holds for this project.
                Me.DeadLoadTableAdapter.Update(Me.AccessDatabase1DataSet.DeadLoad)
                'Refill DeadLoad datagridview datasource with data from access table
                Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
            End If
            'if Deadloads property was deleted from Datagridview
            If RowsCount = 0 Then
                'Find Unique data in Access table and delete
                Dim deadUnique As String = "Delete * from DeadLoad Where Project_Name = ?"
                ' With no load rows left in the grid, every DeadLoad row for the project is
                ' removed in one statement. OleDb binds ? by position, so the parameter name only
                ' labels the value.
                Dim comDeadUnique As OleDbCommand = New OleDbCommand(deadUnique, myConn)
                comDeadUnique.Parameters.AddWithValue("Project_Name", pn)
                myConn.Open()
                comDeadUnique.ExecuteNonQuery()
                myConn.Close()
            End If
        Catch ex As Exception
            ' Closing here keeps a command that failed while the shared connection was open from
            ' leaving it open, which would make the next Open call throw. Closing an already
            ' closed connection does nothing.
            myConn.Close()
            MsgBox("The project could not be saved: " & ex.Message, MsgBoxStyle.Critical, Me.Text)
        End Try
    End Sub

    'Write text from GUI to Template table
    Private Sub templateUpdate()
        ' Every value is read as plain text. Fields with no control on this form (L2-L4, S3-S5,
        ' C2-C4 and W3-W5) are sent as empty strings, so each save overwrites what those Template
        ' fields held.
        pn = Me.Text
        'Post GUI values to the variables
        Dim Model As String = ModelRichTextBox.Text
        Dim Title As String = TitleRichTextBox.Text
        Dim L1 As String = TextBox1.Text
        Dim L2 As String = ""
        Dim L3 As String = ""
        Dim L4 As String = ""
        Dim S1 As String = TextBox5.Text
        Dim S2 As String = TextBox6.Text
        Dim S3 As String = ""
        Dim S4 As String = ""
        Dim S5 As String = ""
        Dim D As String = TextBox10.Text
        Dim Xc As String = TextBox11.Text
        Dim N As String = ComboBox5.Text
        Dim I As String = ComboBox6.Text
        Dim CS As String = TextBox78.Text
        Dim C1 As String = TextBox69.Text
        Dim C2 As String = ""
        Dim C3 As String = ""
        Dim C4 As String = ""
        Dim CE As String = TextBox79.Text
        Dim W1 As String = TextBox73.Text
        Dim W2 As String = TextBox74.Text
        Dim W3 As String = ""
        Dim W4 As String = ""
        Dim W5 As String = ""
        Dim E As String = TextBox37.Text
        Dim G As String = TextBox38.Text
        Dim Izz As String = TextBox40.Text
        Dim Iyy As String = TextBox40.Text
        Dim A As String = TextBox41.Text
        '''''V1''''''
        Dim V1 As String = V1TextBox.Text
        '''''V1''''''
        Dim Xs As String = XsTextBox.Text
        Dim Es As String = EsTextBox.Text
        ' OleDb ignores parameter names and binds by order, so the AddWithValue calls below must
        ' follow the ? order in this text. That is why Xs and Es are added right after L4, and
        ' Project_Name is added last for the Where clause.
        Dim templateS As String = ("UPDATE Template SET Model = ?, Title = ?, L1 = ?, L2 = ?, L3 = ?, L4 = ?, Xs = ?, Es = ?, S1 = ?, S2 = ?, S3 = ?, S4 = ?, S5 = ?, D = ?, Xc = ?, N = ?, I = ?, CS = ?, C1 = ?, C2 = ?, C3 = ?, C4 = ?, CE = ?, W1 = ?, W2 = ?, W3 = ?, W4 = ?, W5 = ?, E = ?, G = ?, Izz = ?, Iyy = ?, A = ?, V1 = ? Where Project_Name = ?")
        Dim templateC As OleDbCommand = New OleDbCommand(templateS, myConn)
        templateC.CommandType = CommandType.Text
        templateC.Parameters.AddWithValue("Model", Model)
        templateC.Parameters.AddWithValue("Title", Title)
        templateC.Parameters.AddWithValue("L1", L1)
        templateC.Parameters.AddWithValue("L2", L2)
        templateC.Parameters.AddWithValue("L3", L3)
        templateC.Parameters.AddWithValue("L4", L4)
        templateC.Parameters.AddWithValue("Xs", Xs)
        templateC.Parameters.AddWithValue("Es", Es)
        templateC.Parameters.AddWithValue("S1", S1)
        templateC.Parameters.AddWithValue("S2", S2)
        templateC.Parameters.AddWithValue("S3", S3)
        templateC.Parameters.AddWithValue("S4", S4)
        templateC.Parameters.AddWithValue("S5", S5)
        templateC.Parameters.AddWithValue("D", D)
        templateC.Parameters.AddWithValue("Xc", Xc)
        templateC.Parameters.AddWithValue("N", N)
        templateC.Parameters.AddWithValue("I", I)
        templateC.Parameters.AddWithValue("CS", CS)
        templateC.Parameters.AddWithValue("C1", C1)
        templateC.Parameters.AddWithValue("C2", C2)
        templateC.Parameters.AddWithValue("C3", C3)
        templateC.Parameters.AddWithValue("C4", C4)
        templateC.Parameters.AddWithValue("CE", CE)
        templateC.Parameters.AddWithValue("W1", W1)
        templateC.Parameters.AddWithValue("W2", W2)
        templateC.Parameters.AddWithValue("W3", W3)
        templateC.Parameters.AddWithValue("W4", W4)
        templateC.Parameters.AddWithValue("W5", W5)
        templateC.Parameters.AddWithValue("E", E)
        templateC.Parameters.AddWithValue("G", G)
        templateC.Parameters.AddWithValue("Izz", Izz)
        templateC.Parameters.AddWithValue("Iyy", Iyy)
        templateC.Parameters.AddWithValue("A", A)
        templateC.Parameters.AddWithValue("V1", V1)
        templateC.Parameters.AddWithValue("Project_Name", pn)
        ' Only the Template row whose Project_Name equals the caption changes. If none matches,
        ' ExecuteNonQuery affects zero rows and no error is raised.
        myConn.Open()
        templateC.ExecuteNonQuery()
        myConn.Close()
    End Sub

    'Bottons for switch Tabs
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Each tab button jumps to a fixed page. Button3 and Button10 also put focus in the first
        ' field of the page they open, so typing can start at once.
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

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        'Write data from datagridview InelasticDatagridView to corresponding Inelastic access table
        InelasticUpdate3()
        InelasticUpdate2()
        Me.InelasticFill()
    End Sub

    Private Sub InelasticFill()
        'Fill the InelasticDataGridView datasource with data from Inelastic access table
        'Since Inelastic DataGridView is readonly we get corresponding values from smcflex1cb formView
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
    End Sub

End Class
