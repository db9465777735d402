' Loads one project's dead-load, inelastic and template records, filtered by the form's caption as
' project name, and copies the template row's cells into the edit boxes. It then enables the two
' option group boxes according to ComboBox4. On closing, the template is written back with a
' parameterized UPDATE, InelasticUpdate2 runs, and the dead-load rows are saved through their
' adapter or deleted. Every command shares one connection, opened and closed around each call, and
' the button handlers only switch tab pages.
Imports System.Data.OleDb

Partial Public Class SELLEZOFix2CBForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TemplateDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents V1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents XsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox75 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents InelasticDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Value3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value5 As System.Windows.Forms.DataGridViewTextBoxColumn

    Private pn As String
    ''' <summary>
    ''' Shared by every instance of the form, so each command opens it and closes it straight after.
    ''' Jet OLE DB binds "?" placeholders by position, not by name.
    ''' </summary>
    Private Shared myConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")

    Private Sub SELLEZOFix2CBForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, bound boxes, combos and grids need help to act as on Windows (MonoControls).
        MonoControls.ActAsOnWindows(Me)
        ' The caption is the project key. Every fill here and every save later filters on it.
        pn = Me.Text
        Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
        Me.TemplateTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Template, pn)

        ' Indexes are column positions in the hidden template grid, read from row 0, so the
        ' project must already have a template row. templateUpdate writes these boxes back as Xc,
        ' N, I, CS, C1, C2, CE, W1–W3, E, G, Izz and A, so the two mappings must change together.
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
        ' Cell 41 is not loaded. On save, TextBox40 supplies both Izz and Iyy, so those two
        ' columns receive the same value.
        TextBox40.Text = TemplateDataGridView.Rows(0).Cells(42).Value.ToString
        TextBox41.Text = TemplateDataGridView.Rows(0).Cells(43).Value.ToString


        ' ComboBox4 picks which groups are usable: empty text or index 0 disables both, 1 enables
        ' GroupBox2 only, 2 enables GroupBox4 only, and 3 enables both. Any other index leaves the
        ' designer settings unchanged.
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

        ' Each column of the inelastic grid is made read-only, so the grid can only be viewed
        ' here.
        For Each c As DataGridViewBand In InelasticDataGridView.Columns
            c.ReadOnly = True
        Next

        ' The template grid stays hidden and serves only as the source for the load above.
        ' V1TextBox is hidden too, but its text is still saved as V1.
        TemplateDataGridView.Visible = False
        V1TextBox.Visible = False
    End Sub

    ''' <summary>
    ''' Closing always saves, with no prompt. Any error is reported to the user inside saveAll.
    ''' </summary>
    Private Sub SELLEZOFix2CBForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Under Mono an MDI child's window, and with it its grids' rows, is gone by FormClosed, so
        ' the save runs while the form is closing.
        saveAll()
    End Sub

    ''' <summary>
    ''' The steps run in order: template, then inelastic, then dead loads. An exception in any step
    ''' skips all the later ones, so a failed template update also leaves the dead loads unsaved.
    ''' </summary>
    Private Sub saveAll()
        Try
            templateUpdate()
            InelasticUpdate2()

            pn = Me.Text


            Dim i As Integer
            Dim ii As Integer
            ' Counts every grid row except the last. For example, RowCount 4 gives ii = 3, and
            ' rows 0–2 are stamped with the project name.
            ii = DeadLoadDataGridView.RowCount - 1

            ' The project name goes into column 1 before Update, so new rows are stored under this
            ' project. The refill afterwards reloads what the database now holds for it.
            If ii > 0 Then
                For i = 0 To ii - 1
                    DeadLoadDataGridView.Rows(i).Cells(1).Value = pn

                Next
                ' Validate commits a cell still being edited, and EndEdit pushes the binding's
                ' pending row into the DataTable. Update would miss both without these calls.
                Me.Validate()
                DeadLoadBindingSource.EndEdit()
                DeadLoadTableAdapter.Update(Me.AccessDatabase1DataSet.DeadLoad)
                DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
            End If

            ' When only the last row exists, all of the project's DeadLoad records are deleted
            ' directly. When RowCount is 0, ii is -1 and neither branch runs.
            If ii = 0 Then
                Dim sSQL As String
                Dim cmd As OleDbCommand

                sSQL = "Delete * from DeadLoad Where Project_Name = ?"
                cmd = New OleDbCommand(sSQL, myConn)
                cmd.Parameters.AddWithValue("?", pn)

                myConn.Open()
                cmd.ExecuteNonQuery()
                myConn.Close()

            End If

        Catch ex As Exception
            ' A failed command can leave the shared connection open, which would make the next
            ' Open fail. Calling Close on an already closed OleDbConnection is allowed.
            myConn.Close()
            MsgBox("The project could not be saved: " & ex.Message, MsgBoxStyle.Critical, Me.Text)

        End Try

    End Sub

    ''' <summary>
    ''' Every value is sent as text taken from the boxes. L3, L4, S4, S5, C3, C4, W4 and W5 are
    ''' always written as empty strings.
    ''' </summary>
    Private Sub templateUpdate()
        pn = Me.Text

        Dim model As String
        Dim title As String

        Dim L1 As String
        Dim L2 As String
        Dim L3 As String
        Dim L4 As String

        Dim S1 As String
        Dim S2 As String
        Dim S3 As String
        Dim S4 As String
        Dim S5 As String

        Dim D As String
        Dim Xc As String
        Dim N As String
        Dim II As String

        Dim CS As String
        Dim C1 As String
        Dim C2 As String
        Dim C3 As String
        Dim C4 As String
        Dim CE As String

        Dim W1 As String
        Dim W2 As String
        Dim W3 As String
        Dim W4 As String
        Dim W5 As String

        Dim E As String
        Dim G As String
        Dim Izz As String
        Dim Iyy As String
        Dim A As String
        Dim V1 As String
        Dim Xs As String
        Dim Es As String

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
        II = ComboBox6.Text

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
        Xs = XsTextBox.Text
        Es = EsTextBox.Text

        Dim str As String

        str = "UPDATE Template SET Model = ?, " &
        "Title = ?, " &
        "L1 = ?, " &
        "L2 = ?, " &
        "L3 = ?, " &
        "L4 = ?, " &
        "Xs = ?, " &
        "Es = ?, " &
        "S1 = ?, " &
        "S2 = ?, " &
        "S3 = ?, " &
        "S4 = ?, " &
        "S5 = ?, " &
        "D = ?, " &
        "Xc = ?, " &
        "N = ?, " &
        "I = ?, " &
        "CS = ?, " &
        "C1 = ?, " &
        "C2 = ?, " &
        "C3 = ?, " &
        "C4 = ?, " &
        "CE = ?, " &
        "W1 = ?, " &
        "W2 = ?, " &
        "W3 = ?, " &
        "W4 = ?, " &
        "W5 = ?, " &
        "E = ?, " &
        "G = ?, " &
        "Izz = ?, " &
        "Iyy = ?, " &
        "A = ?, " &
        "V1 = ? " &
        "Where Project_Name = ?"

        Dim cmd As Data.OleDb.OleDbCommand = New OleDb.OleDbCommand(str, myConn)
        cmd.CommandType = CommandType.Text
        ' The array order must match the "?" order in the SET list exactly, with pn last for the
        ' WHERE clause. Moving one entry shifts every later value into the wrong column.
        For Each v As String In New String() {model, title, L1, L2, L3, L4, Xs, Es, S1, S2, S3, S4, S5, D, Xc, N, II, CS, C1, C2, C3, C4, CE, W1, W2, W3, W4, W5, E, G, Izz, Iyy, A, V1, pn}
            cmd.Parameters.AddWithValue("?", v)
        Next
        myConn.Open()
        cmd.ExecuteNonQuery()
        myConn.Close()

    End Sub

    ''' <summary>
    ''' Buttons 1, 2, 8 and 9 only switch tab pages. Buttons 3 and 10 also put focus on the first
    ''' box of the page they open.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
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

    ''' <summary>
    ''' Reloads the Inelastic table for the current pn, which must already have been set by Load or
    ''' a save.
    ''' </summary>
    Private Sub InelasticFill()
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
    End Sub

End Class
