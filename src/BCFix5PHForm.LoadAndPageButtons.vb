' Loads one project's template, interaction and dead-load records into a form, keyed by the form
' caption used as the project name, and writes them back when the form closes. On load, three
' table adapters fill the dataset filtered by that name, and values are copied from the first
' template row and first inelastic row in hidden grids into the editing controls. On closing,
' saveAll pushes the controls back with a parameterised UPDATE and runs the interaction save. It
' then either saves the dead-load grid through its adapter or deletes the project's dead loads
' when the grid is empty. The SQL here goes through one shared Jet connection that each step opens
' and closes around a single command, and the button handlers switch tab pages.
Imports System.Data.OleDb
Partial Public Class BCFix5PHForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Hidden at load; only the cell at position 12 of its first row is read, to set ComboBox4.
    ''' </summary>
    Friend WithEvents InelasticDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents TextBox79 As System.Windows.Forms.TextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents C5Label As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents TextBox72 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox78 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox71 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents TextBox70 As System.Windows.Forms.TextBox
    Friend WithEvents C5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label39 As System.Windows.Forms.Label

    ''' <summary>
    ''' Project name taken from the form caption; it is reassigned from Me.Text at load and in each
    ''' save step, so the filters and WHERE clauses match the caption at that moment.
    ''' </summary>
    Dim pn As String
    ''' <summary>
    ''' Shared by every instance of this form, so only one command may have it open at a time.
    ''' Opening it while it is already open throws, so each user opens and closes it around one
    ''' command, and the save's catch closes it after a failure.
    ''' </summary>
    Shared myConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")

    Private Sub BCFix5PHForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, bound boxes, combos and grids need help to act as on Windows (MonoControls).
        MonoControls.ActAsOnWindows(Me)

        ' The caption is the key for every fill below; a caption that names no project leaves the
        ' tables empty, and the Rows(0) reads that follow then fail.
        pn = Me.Text

        Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)

        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
        Me.TemplateTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Template, pn)
        ' Cells are read by column position in the Template grid, not by name, so reordering the
        ' table's or the grid's columns shifts every assignment. Positions 27, 35 and 41 are not
        ' loaded. A DBNull value becomes an empty string through ToString.
        TextBox11.Text = TemplateDataGridView.Rows(0).Cells(36).Value.ToString
        ComboBox5.Text = TemplateDataGridView.Rows(0).Cells(37).Value.ToString
        ComboBox6.Text = TemplateDataGridView.Rows(0).Cells(38).Value.ToString
        TextBox78.Text = TemplateDataGridView.Rows(0).Cells(21).Value.ToString
        TextBox69.Text = TemplateDataGridView.Rows(0).Cells(22).Value.ToString
        TextBox70.Text = TemplateDataGridView.Rows(0).Cells(23).Value.ToString
        TextBox71.Text = TemplateDataGridView.Rows(0).Cells(24).Value.ToString
        TextBox72.Text = TemplateDataGridView.Rows(0).Cells(25).Value.ToString
        C5TextBox.Text = TemplateDataGridView.Rows(0).Cells(26).Value.ToString
        TextBox79.Text = TemplateDataGridView.Rows(0).Cells(28).Value.ToString
        TextBox73.Text = TemplateDataGridView.Rows(0).Cells(29).Value.ToString
        TextBox74.Text = TemplateDataGridView.Rows(0).Cells(30).Value.ToString
        TextBox75.Text = TemplateDataGridView.Rows(0).Cells(31).Value.ToString
        TextBox76.Text = TemplateDataGridView.Rows(0).Cells(32).Value.ToString
        TextBox77.Text = TemplateDataGridView.Rows(0).Cells(33).Value.ToString
        W6TextBox.Text = TemplateDataGridView.Rows(0).Cells(34).Value.ToString
        TextBox37.Text = TemplateDataGridView.Rows(0).Cells(39).Value.ToString
        TextBox38.Text = TemplateDataGridView.Rows(0).Cells(40).Value.ToString
        TextBox40.Text = TemplateDataGridView.Rows(0).Cells(42).Value.ToString
        TextBox41.Text = TemplateDataGridView.Rows(0).Cells(43).Value.ToString

        ' Only the first Inelastic row is used; the cell at position 12 holds the interaction
        ' choice.
        ComboBox4.Text = InelasticDataGridView.Rows(0).Cells(12).Value.ToString

        ' GroupBox2 is enabled only for the moment-axial interaction. An empty or "No Interaction"
        ' choice disables it, and any other text leaves it as the designer set it.
        If ComboBox4.Text = "" Then
            GroupBox2.Enabled = False

        ElseIf ComboBox4.Text = "No Interaction" Then
            GroupBox2.Enabled = False

        ElseIf ComboBox4.Text = "Plastic Moment-Axial Load Interaction" Then
            GroupBox2.Enabled = True
        End If

        ' The Inelastic grid is hidden below and only feeds the combo, so its columns are locked
        ' against edits.
        For Each col As DataGridViewBand In InelasticDataGridView.Columns
            col.ReadOnly = True
        Next

        ' The controls hidden here still hold values: the Template grid supplies the load above,
        ' and V1TextBox feeds the V1 column in templateUpdate.
        TemplateDataGridView.Visible = False
        V1TextBox.Visible = False
        InelasticDataGridView.Visible = False
        TextBox68.Visible = False
        TextBox42.Visible = False

    End Sub
    Private Sub BCFix5PHForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Under Mono an MDI child's window, and with it its grids' rows, is gone by FormClosed, so
        ' the save runs while the form is closing.

        saveAll()

    End Sub
    ''' <summary>
    ''' The steps run in order: template, then interaction settings, then dead loads. An exception
    ''' in any step skips the remaining steps. The catch closes the shared connection so the next
    ''' save can open it, and the error is shown to the user.
    ''' </summary>
    Private Sub saveAll()
        Try
            templateUpdate()
            InelasticUpdate2()

            pn = Me.Text
            ' RowCount minus one leaves out the grid's last row, which this code treats as the
            ' empty entry row. For example, 3 saved rows plus that row give 3, and the loop stamps
            ' indices 0 to 2. With RowCount 0 the count is -1, and neither branch below runs.
            Dim deadloadcount As Integer = DeadLoadDataGridView.RowCount - 1
            If deadloadcount > 0 Then
                For i As Integer = 0 To deadloadcount - 1
                    ' Column 1 is set to the project name so that rows the user added are saved
                    ' under this project and found again by the refill.
                    DeadLoadDataGridView.Rows(i).Cells(1).Value = pn
                Next
                ' Validate and EndEdit push any cell edit still in progress into the DeadLoad
                ' table before Update; without them that edit would not be written.
                Me.Validate()
                Me.DeadLoadBindingSource.EndEdit()
                Me.DeadLoadTableAdapter.Update(Me.AccessDatabase1DataSet.DeadLoad)
                ' Refilling replaces the table's rows with what the database now holds for this
                ' project.
                Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
            End If


            ' With no data rows left, the adapter path is skipped and the project's dead loads are
            ' removed directly with a parameterised DELETE.
            If deadloadcount = 0 Then
                Dim MYDeadLoadSQL As String = "Delete * from DeadLoad Where Project_Name = ?"
                ' Runs on the shared connection; if the DELETE throws, the catch below closes it.
                Dim cmdDeleteDeadLoadDatabase As OleDbCommand = New OleDbCommand(MYDeadLoadSQL, myConn)
                cmdDeleteDeadLoadDatabase.Parameters.AddWithValue("@Project_Name", pn)
                myConn.Open()
                cmdDeleteDeadLoadDatabase.ExecuteNonQuery()
                myConn.Close()
            End If

        Catch ex As Exception
            myConn.Close()
            MsgBox("The project could not be saved: " & ex.Message, MsgBoxStyle.Critical, Me.Text)
        End Try


    End Sub

    ''' <summary>
    ''' Copies the editing controls into the project's Template row with one UPDATE. Each value is
    ''' passed as the Text string of its control, and the project name is reread from the caption
    ''' first.
    ''' </summary>
    Private Sub templateUpdate()

        pn = Me.Text

        Dim CSTRING As String
        Dim C1STRING As String
        Dim C2STRING As String
        Dim C3STRING As String
        Dim C4STRING As String
        Dim C5STRING As String
        Dim CESTRING As String
        Dim W1STRING As String
        Dim W2STRING As String
        Dim W3STRING As String
        Dim W4STRING As String
        Dim W5STRING As String
        Dim W6STRING As String
        Dim ESTRING As String
        Dim GSTRING As String
        Dim IZZSTRING As String
        Dim IYYSTRING As String
        Dim ASTRING As String
        Dim V1STRING As String

        Dim MODELSTRING As String
        MODELSTRING = ModelRichTextBox.Text
        Dim TITLESTRING As String
        TITLESTRING = TitleRichTextBox.Text

        Dim L1STRING As String
        L1STRING = TextBox1.Text
        Dim L2STRING As String
        L2STRING = TextBox2.Text

        Dim S1STRING As String
        S1STRING = TextBox5.Text
        Dim S2STRING As String
        S2STRING = TextBox6.Text
        Dim S3STRING As String
        S3STRING = TextBox7.Text
        Dim S4STRING As String
        S4STRING = TextBox8.Text
        Dim S5STRING As String
        S5STRING = TextBox9.Text
        Dim S6STRING As String
        S6STRING = S6TextBox.Text

        Dim DSTRING As String
        DSTRING = TextBox10.Text
        Dim XcSTRING As String
        XcSTRING = TextBox11.Text

        Dim NSTRING As String
        NSTRING = ComboBox5.Text
        Dim ISTRING As String
        ISTRING = ComboBox6.Text

        CSTRING = TextBox78.Text
        C1STRING = TextBox69.Text
        C2STRING = TextBox70.Text
        C3STRING = TextBox71.Text
        C4STRING = TextBox72.Text
        C5STRING = C5TextBox.Text
        CESTRING = TextBox79.Text
        W1STRING = TextBox73.Text
        W2STRING = TextBox74.Text
        W3STRING = TextBox75.Text
        W4STRING = TextBox76.Text
        W5STRING = TextBox77.Text
        W6STRING = W6TextBox.Text
        ESTRING = TextBox37.Text
        GSTRING = TextBox38.Text
        IZZSTRING = TextBox40.Text
        IYYSTRING = TextBox40.Text
        ASTRING = TextBox41.Text
        V1STRING = V1TextBox.Text

        ' The placeholders are positional: OleDb ignores the parameter names, so the AddWithValue
        ' calls below must stay in exactly this order, with Project_Name last to match the WHERE
        ' clause. If no Template row carries this name, the UPDATE changes nothing and raises no
        ' error.
        Dim UpdateTemplateSQL As String = "UPDATE Template SET Model = ?" _
            & ", Title = ?" _
            & ", L1 = ?" _
            & ", L2 = ?" _
            & ", S1 = ?" _
            & ", S2 = ?" _
            & ", S3 = ?" _
            & ", S4 = ?" _
            & ", S5 = ?" _
            & ", S6 = ?" _
            & ", D = ?" _
            & ", Xc = ?" _
            & ", N = ?" _
            & ", I = ?" _
            & ", CS = ?" _
            & ", C1 = ?" _
            & ", C2 = ?" _
            & ", C3 = ?" _
            & ", C4 = ?" _
            & ", C5 = ?" _
            & ", CE = ?" _
            & ", W1 = ?" _
            & ", W2 = ?" _
            & ", W3 = ?" _
            & ", W4 = ?" _
            & ", W5 = ?" _
            & ", W6 = ?" _
            & ", E = ?" _
            & ", G = ?" _
            & ", Izz = ?" _
            & ", Iyy = ?" _
            & ", A = ?" _
            & ", V1 = ?" _
            & " Where Project_Name = ?"


        Dim cmdInsertDatabase As OleDbCommand = New OleDbCommand(UpdateTemplateSQL, myConn)
        cmdInsertDatabase.CommandType = CommandType.Text
        cmdInsertDatabase.Parameters.AddWithValue("@Model", MODELSTRING)
        cmdInsertDatabase.Parameters.AddWithValue("@Title", TITLESTRING)
        cmdInsertDatabase.Parameters.AddWithValue("@L1", L1STRING)
        cmdInsertDatabase.Parameters.AddWithValue("@L2", L2STRING)
        cmdInsertDatabase.Parameters.AddWithValue("@S1", S1STRING)
        cmdInsertDatabase.Parameters.AddWithValue("@S2", S2STRING)
        cmdInsertDatabase.Parameters.AddWithValue("@S3", S3STRING)
        cmdInsertDatabase.Parameters.AddWithValue("@S4", S4STRING)
        cmdInsertDatabase.Parameters.AddWithValue("@S5", S5STRING)
        cmdInsertDatabase.Parameters.AddWithValue("@S6", S6STRING)
        cmdInsertDatabase.Parameters.AddWithValue("@D", DSTRING)
        cmdInsertDatabase.Parameters.AddWithValue("@Xc", XcSTRING)
        cmdInsertDatabase.Parameters.AddWithValue("@N", NSTRING)
        cmdInsertDatabase.Parameters.AddWithValue("@I", ISTRING)
        cmdInsertDatabase.Parameters.AddWithValue("@CS", CSTRING)
        cmdInsertDatabase.Parameters.AddWithValue("@C1", C1STRING)
        cmdInsertDatabase.Parameters.AddWithValue("@C2", C2STRING)
        cmdInsertDatabase.Parameters.AddWithValue("@C3", C3STRING)
        cmdInsertDatabase.Parameters.AddWithValue("@C4", C4STRING)
        cmdInsertDatabase.Parameters.AddWithValue("@C5", C5STRING)
        cmdInsertDatabase.Parameters.AddWithValue("@CE", CESTRING)
        cmdInsertDatabase.Parameters.AddWithValue("@W1", W1STRING)
        cmdInsertDatabase.Parameters.AddWithValue("@W2", W2STRING)
        cmdInsertDatabase.Parameters.AddWithValue("@W3", W3STRING)
        cmdInsertDatabase.Parameters.AddWithValue("@W4", W4STRING)
        cmdInsertDatabase.Parameters.AddWithValue("@W5", W5STRING)
        cmdInsertDatabase.Parameters.AddWithValue("@W6", W6STRING)
        cmdInsertDatabase.Parameters.AddWithValue("@E", ESTRING)
        cmdInsertDatabase.Parameters.AddWithValue("@G", GSTRING)
        cmdInsertDatabase.Parameters.AddWithValue("@Izz", IZZSTRING)
        cmdInsertDatabase.Parameters.AddWithValue("@Iyy", IYYSTRING)
        cmdInsertDatabase.Parameters.AddWithValue("@A", ASTRING)
        cmdInsertDatabase.Parameters.AddWithValue("@V1", V1STRING)
        cmdInsertDatabase.Parameters.AddWithValue("@Project_Name", pn)
        ' If ExecuteNonQuery throws, the connection stays open here; saveAll's catch is what
        ' closes it.
        myConn.Open()
        cmdInsertDatabase.ExecuteNonQuery()
        myConn.Close()


    End Sub

    ''' <summary>
    ''' The navigation buttons each select a fixed tab page; none of them saves or validates what
    ''' was typed.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Me.TabControl1.SelectTab(TabPage2)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click


        Me.TabControl1.SelectTab(TabPage1)

    End Sub

    ''' <summary>
    ''' Unlike the other navigation buttons, this one and Button10 also move focus to a box on the
    ''' page they show.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click


        Me.TabControl1.SelectTab(TabPage3)
        TextBox37.Select()

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.TabControl1.SelectTab(TabPage2)
    End Sub
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Me.TabControl1.SelectTab(TabPage4)
        TextBox43.Select()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Me.TabControl1.SelectTab(TabPage3)
    End Sub
    ''' <summary>
    ''' Reloads the Inelastic table using pn as last assigned, either at load or by the latest save;
    ''' it does not reread Me.Text itself.
    ''' </summary>
    Private Sub InelasticFill()
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)

    End Sub


End Class
