' Loads, saves and navigates a project form whose data lives in an Access database reached through
' OleDb. On load, the DeadLoad, Inelastic and Template tables are filled for the project named by
' the form's caption, and selected Template values are copied from a hidden grid into ordinary
' controls. On close, saveAll writes the Template row through a parameterized UPDATE built from
' those controls, runs the Inelastic saves, then either stamps and pushes the DeadLoad grid rows
' or deletes the project's DeadLoad records. The shared pn value is reset from the form text
' before the fills and saves, and the tab buttons only switch pages and set focus.
Imports System.Data.OleDb
Partial Public Class BCFlex2CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Column fields for the form's grids; WithEvents lets handlers attach to their events through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn176 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn177 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn178 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn179 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn180 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn181 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn182 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn183 As System.Windows.Forms.DataGridViewTextBoxColumn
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

    '********* Defining Variables************
    Shared myConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")


    '********************************************************
    '***************Form Load and Close, Save All *************
    '********************************************************
    Private Sub BCFlex2CBForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, bound boxes, combos and grids need help to act as on Windows (MonoControls).
        MonoControls.ActAsOnWindows(Me)
        ' pn is the key that every FillByProjectName call and every WHERE Project_Name below uses,
        ' so a different caption reads and writes a different set of rows.
        pn = Me.Text ' Set project name to the name of the form.

        'Fill all tables
        DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
        ' Inelastic and Template are loaded for the same project; the Template grid must hold at
        ' least one row afterwards, because the lines below read Rows(0) without a check.
        InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
        TemplateTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Template, pn)

        'Set text for uncommon text boxes
        TextBox11.Text = TemplateDataGridView.Rows(0).Cells(36).Value.ToString
        ' Cells are read by column position, so the Template grid's column order must stay in step
        ' with these indices; each control filled here is written back by templateUpdate under its
        ' own parameter, and an index changed without its matching column breaks that round trip.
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

        'Set groupboxes based on selection
        If ComboBox4.Text = "" Then
            ' Empty text disables both groups, the same result as index 0.
            GroupBox2.Enabled = False
            GroupBox4.Enabled = False
        End If
        ' SelectedIndex picks the groups: 0 enables none, 1 only GroupBox2, 2 only GroupBox4, 3
        ' both; any other index, including -1 with typed text, leaves their current state.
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

        ' Enables a menu item on the Struct form once this form has finished loading.
        My.Forms.Struct.FundationSpringsToolStripMenuItem.Enabled = True 'Enable user methods.

        'Set columns to read only
        For Each column As DataGridViewBand In InelasticDataGridView.Columns
            ' Every Inelastic column is made read-only, so users cannot edit that grid's cells
            ' directly.
            column.ReadOnly = True
        Next

        'Set hidden boxes to be invisible
        TemplateDataGridView.Visible = False
        ' V1TextBox stays hidden, but its text is still saved as V1 by templateUpdate; the
        ' Template grid is kept only as the source the controls above read from.
        V1TextBox.Visible = False

    End Sub

    ''' <summary>
    ''' Runs while the form still holds its grids (Mono disposes an MDI child before FormClosed);
    ''' a failed save does not keep it open.
    ''' </summary>
    Private Sub BCFlex2CBForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' saveAll catches its own exceptions and never sets e.Cancel, so the form closes whether
        ' or not the save succeeds.
        saveAll()
    End Sub

    ''' <summary>
    ''' Saves Template first, then the two Inelastic updates, then DeadLoad; an exception at any
    ''' step skips the later steps and is shown in a message box.
    ''' </summary>
    Private Sub saveAll()
        Dim rowcount, Counterloop As Integer

        Try
            ' Save all tables
            templateUpdate()
            InelasticUpdate3()
            InelasticUpdate2()

            'Save deadload Table
            pn = Me.Text

            'Update deadload table
            rowcount = (DeadLoadDataGridView.RowCount) - 1
            ' rowcount leaves out the last grid row. Example: 4 grid rows give 3, so rows 0 to 2
            ' get the project name in column 1 before Update, which ties newly entered rows to
            ' this project.
            If rowcount > 0 Then
                For Counterloop = 0 To rowcount - 1
                    DeadLoadDataGridView.Rows(Counterloop).Cells(1).Value = pn
                Next
                ' Validate and EndEdit push any edit still open in a cell into the DataSet,
                ' otherwise Update would not see it; the refill afterwards reloads the project's
                ' rows from the database.
                Me.Validate()
                DeadLoadBindingSource.EndEdit()
                DeadLoadTableAdapter.Update(Me.AccessDatabase1DataSet.DeadLoad)
                DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
            End If

            ' A grid with a single row (rowcount 0) leaves no DeadLoad rows to keep, so the
            ' project's records are removed directly in the database. A RowCount of 0 gives -1,
            ' and neither branch runs.
            If rowcount = 0 Then
                Dim selectString As String = "Delete * from DeadLoad Where Project_Name = ?"

                ' Creates a command object to send to access for execution
                Dim myCommand As New OleDbCommand(selectString, myConn)
                ' OleDb binds ? placeholders by position, not by name; the single value here is
                ' the project name.
                myCommand.Parameters.AddWithValue("?", pn)
                ' myConn is Shared, so every instance of this form uses the same connection; it is
                ' opened just for this command and closed right after.
                myConn.Open()
                myCommand.ExecuteNonQuery()
                myConn.Close()
            End If

        Catch ex As Exception
            ' Closing here keeps the shared connection from staying open when a command failed
            ' between Open and Close, since a later Open on an open connection throws.
            myConn.Close()
            MsgBox("The project could not be saved: " & ex.Message, MsgBoxStyle.Critical, Me.Text)
        End Try

    End Sub
    '-------------------------------------------------------
    Private Sub templateUpdate()

        ' Overwrites the project's Template row with the current control values; L3, L4, S4, S5,
        ' C3, C4, W4 and W5 are always written as empty strings.
        pn = Me.Text
        ' Set the variables.
        Dim Model As String = ModelRichTextBox.Text
        Dim Title As String = TitleRichTextBox.Text
        Dim L1 As String = TextBox1.Text
        Dim L2 As String = TextBox2.Text
        Dim L3 As String = ""
        Dim L4 As String = ""
        Dim S1 As String = TextBox5.Text
        Dim S2 As String = TextBox6.Text
        Dim S3 As String = TextBox7.Text
        Dim S4 As String = ""
        Dim S5 As String = ""
        Dim D As String = TextBox10.Text
        Dim Xc As String = TextBox11.Text
        Dim N As String = ComboBox5.Text
        Dim I As String = ComboBox6.Text
        Dim CS As String = TextBox78.Text
        Dim C1 As String = TextBox69.Text
        Dim C2 As String = TextBox70.Text
        Dim C3 As String = ""
        Dim C4 As String = ""
        Dim CE As String = TextBox79.Text
        Dim W1 As String = TextBox73.Text
        Dim W2 As String = TextBox74.Text
        Dim W3 As String = TextBox75.Text
        Dim W4 As String = ""
        Dim W5 As String = ""
        Dim E As String = TextBox37.Text
        Dim G As String = TextBox38.Text
        Dim Izz As String = TextBox40.Text
        Dim Iyy As String = TextBox40.Text
        Dim A As String = TextBox41.Text
        Dim V1 As String = V1TextBox.Text

        ' Create the text command based on the variables and parameters.
        Dim strsql As String = "UPDATE Template SET Model = ?, Title = ?" & _
                               ", L1 = ?, L2 = ?, L3 = ?, L4 = ?" & _
                               ", S1 = ?, S2 = ?, S3 = ?, S4 = ?" & _
                               ", S5 = ?, D = ?, Xc = ?, N = ?" & _
                               ", I = ?, CS = ?, C1 = ?, C2 = ?" & _
                               ", C3 = ?, C4 = ?, CE = ?, W1 = ?" & _
                               ", W2 = ?, W3 = ?, W4 = ?, W5 = ?" & _
                               ", E = ?, G = ?, Izz = ?, Iyy = ?" & _
                               ", A = ?, V1 = ?" & _
                               " Where Project_Name = ?"

        'create a command object to send to access for execution.
        Dim myCommand As New OleDbCommand(strsql, myConn)
        myCommand.CommandType = CommandType.Text
        ' The array order must match the order of the ? placeholders in strsql, because OleDb
        ' binds by position: 32 column values from Model to V1, then pn for the WHERE clause.
        ' Every value is passed as a string.
        For Each value As String In New String() {Model, Title, L1, L2, L3, L4, S1, S2, S3, S4, S5, D, Xc, N, I, CS, C1, C2, C3, C4, CE, W1, W2, W3, W4, W5, E, G, Izz, Iyy, A, V1, pn}
            myCommand.Parameters.AddWithValue("?", value)
        Next
        ' Errors are not caught here; saveAll's Catch closes the connection and reports them.
        myConn.Open()
        myCommand.ExecuteNonQuery()
        myConn.Close()

    End Sub
    '******************End Form Load and Close, Save All***************

    '**********************Button Tabs******************************
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Button1 and Button2 both lead to TabPage5, and Button16 and Button9 both lead to
        ' TabPage2.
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
        ' Focus goes to TextBox37, the control whose text is saved as E.
        TextBox37.Select()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        TabControl1.SelectTab(TabPage2)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        TabControl1.SelectTab(TabPage4)
        ' Setting CurrentCell on row 0 needs at least one row in the Inelastic grid; with none,
        ' Rows(0) throws.
        InelasticDataGridView.CurrentCell = InelasticDataGridView.Rows(0).Cells(0)
        TextBox42.Select()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Returns to TabPage3, the page Button3 also opens, but without moving focus.
        TabControl1.SelectTab(TabPage3)
    End Sub

    '********************************************************
    '***************Define Structure**************************
    '********************************************************
    Private Sub InelasticFill()
        ' Uses whatever pn holds at call time, which the Load handler and saveAll set from the
        ' form text.
        InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
    End Sub

End Class
