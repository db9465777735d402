' Loads one project's template, inelastic and dead-load data into the form and writes it back when
' the form closes. The form's caption is the project key: Load copies it into pn, fills three
' tables with the rows matching it, and copies fixed cells of the first Template and Inelastic
' grid rows into the input boxes. On closing, saveAll updates the Template row through a
' parameterized command and runs the inelastic save. It then either stamps pn onto the dead-load
' rows and pushes them through the adapter, or deletes the project's dead-load records when the
' grid holds a single row. The button handlers switch tabs and set focus, and all direct SQL
' shares the one static connection myConn.
Partial Public Class SELLEZOFix5PDHForm
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents EsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents XsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EsLabel As System.Windows.Forms.Label
    Friend WithEvents XsLabel As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label39 As System.Windows.Forms.Label

    ''' <summary>
    ''' Shared, so every open instance of this form uses the same connection object; each command
    ''' opens it just before executing and closes it afterwards.
    ''' </summary>
    Shared myConn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")

    Private Sub SELLEZOFix5PDHForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, bound boxes, combos and grids need help to act as on Windows (MonoControls).
        MonoControls.ActAsOnWindows(Me)

        ' The caption doubles as the project name, and pn must be set before the fills below
        ' because each one filters on it.
        pn = Me.Text
        'refresh databases
        Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
        ' Each fill loads the rows whose project name equals pn, so the bound grids show only this
        ' project.
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
        Me.TemplateTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Template, pn)


        '****************************************/
        '*Fill Textboxes from BackUpTable Columns
        '**************************************
        'P-Delta Effects
        TextBox11.Text = Me.TemplateDataGridView.Rows(0).Cells(36).Value.ToString
        ' These reads index Rows(0), so the Template fill must have returned at least one row for
        ' this project; with none, the indexer throws and the rest of Load does not run. Cells are
        ' addressed by column position, so moving grid columns changes which field lands in which
        ' box.
        ComboBox5.Text = Me.TemplateDataGridView.Rows(0).Cells(37).Value.ToString
        ComboBox6.Text = Me.TemplateDataGridView.Rows(0).Cells(38).Value.ToString

        'Columns
        TextBox78.Text = Me.TemplateDataGridView.Rows(0).Cells(21).Value.ToString
        TextBox69.Text = Me.TemplateDataGridView.Rows(0).Cells(22).Value.ToString
        TextBox70.Text = Me.TemplateDataGridView.Rows(0).Cells(23).Value.ToString
        TextBox71.Text = Me.TemplateDataGridView.Rows(0).Cells(24).Value.ToString
        TextBox72.Text = Me.TemplateDataGridView.Rows(0).Cells(25).Value.ToString
        C5TextBox.Text = Me.TemplateDataGridView.Rows(0).Cells(26).Value.ToString


        'Columns
        TextBox79.Text = Me.TemplateDataGridView.Rows(0).Cells(28).Value.ToString
        TextBox73.Text = Me.TemplateDataGridView.Rows(0).Cells(29).Value.ToString
        TextBox74.Text = Me.TemplateDataGridView.Rows(0).Cells(30).Value.ToString
        TextBox75.Text = Me.TemplateDataGridView.Rows(0).Cells(31).Value.ToString
        TextBox76.Text = Me.TemplateDataGridView.Rows(0).Cells(32).Value.ToString
        TextBox77.Text = Me.TemplateDataGridView.Rows(0).Cells(33).Value.ToString
        W6TextBox.Text = Me.TemplateDataGridView.Rows(0).Cells(34).Value.ToString

        'general
        TextBox37.Text = Me.TemplateDataGridView.Rows(0).Cells(39).Value.ToString
        TextBox38.Text = Me.TemplateDataGridView.Rows(0).Cells(40).Value.ToString
        TextBox40.Text = Me.TemplateDataGridView.Rows(0).Cells(42).Value.ToString
        TextBox41.Text = Me.TemplateDataGridView.Rows(0).Cells(43).Value.ToString

        'inealstic
        ComboBox4.Text = Me.InelasticDataGridView.Rows(0).Cells(12).Value.ToString

        'check the Inter Input
        If ComboBox4.Text = "" Then
            ' Any text other than the three tested values leaves GroupBox2 in whatever enabled
            ' state it already had.
            GroupBox2.Enabled = False
        ElseIf ComboBox4.Text = "No Interaction" Then
            GroupBox2.Enabled = False
        ElseIf ComboBox4.Text = "Plastic Moment-Axial Load Interaction" Then
            GroupBox2.Enabled = True
        End If

        'disable editing of datagrid directly
        For Each band As DataGridViewBand In Me.InelasticDataGridView.Columns
            band.ReadOnly = True
        Next

        ' The hidden grids keep their bound rows, and Load has already read the ones it needs
        ' above.
        Me.TemplateDataGridView.Visible = False
        Me.V1TextBox.Visible = False

        Me.InelasticDataGridView.Visible = False
        Me.TextBox68.Visible = False
        Me.TextBox42.Visible = False

    End Sub

    Private Sub SELLEZOFix5PDHForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Under Mono an MDI child's window, and with it its grids' rows, is gone by FormClosed, so
        ' the save runs while the form is closing.
        Call saveAll()
    End Sub

    ''' <summary>
    ''' This runs on close. An exception at any step skips the steps after it, including the
    ''' dead-load save, and the user is shown the error message. The catch closes the shared connection so a later
    ''' Open can succeed.
    ''' </summary>
    Private Sub saveAll()

        Try
            'save this tab (input 5)
            Call templateUpdate()
            Call InelasticUpdate2()


            ' pn is read from the caption again so the dead-load rows are stamped with the current
            ' name.
            pn = Me.Text

            'DEAD LOAD and LOAD DESIGNER input
            Dim DeadLoadNROWS As Integer
            ' The grid's last row is left out of the count; for example, RowCount 4 gives 3, so
            ' rows 0 to 2 are stamped and saved. RowCount 1 gives 0 and takes the delete branch
            ' below, while RowCount 0 gives -1 and neither branch runs.
            DeadLoadNROWS = DeadLoadDataGridView.RowCount - 1

            'set the project name on all lines
            If (DeadLoadNROWS > 0) Then
                'data grid uses 0 index
                Dim I As Integer
                For I = 0 To DeadLoadNROWS - 1
                    Me.DeadLoadDataGridView.Rows(I).Cells(1).Value = pn
                Next
                ' Validate and EndEdit push pending cell edits into the DataSet first; without
                ' them, the adapter's Update would miss the row still being edited.
                Me.Validate()
                Me.DeadLoadBindingSource.EndEdit()
                Me.DeadLoadTableAdapter.Update(Me.AccessDatabase1DataSet.DeadLoad)
                ' Reloading after Update makes the grid show the project's rows as the database
                ' now stores them.
                Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)

            End If

            ' With only one grid row, every DeadLoad record for this project is deleted by a
            ' direct command rather than through the adapter.
            If (DeadLoadNROWS = 0) Then

                Dim sqlDeadLoadCmd As String
                sqlDeadLoadCmd = "Delete * from DeadLoad Where Project_Name = ?"

                Dim DeadLoadcmd As New OleDb.OleDbCommand(sqlDeadLoadCmd, myConn)
                ' OLE DB binds parameters by position, not by the "?" name, so this single value
                ' fills the one placeholder.
                DeadLoadcmd.Parameters.AddWithValue("?", pn)

                ' Open throws if the shared connection is already open, and the catch then reports
                ' the error.
                myConn.Open()
                DeadLoadcmd.ExecuteNonQuery()
                myConn.Close()
            End If

        Catch ex As Exception
            myConn.Close()
            MsgBox("The project could not be saved: " & ex.Message, MsgBoxStyle.Critical, Me.Text)
        End Try

    End Sub 'saveAll

    ''' <summary>
    ''' Writes every input box to the project's Template row with one UPDATE keyed on Project_Name;
    ''' if no row has that name, nothing is written and no error is raised. An exception here
    ''' propagates to saveAll, and because Close is then never reached, saveAll's catch is what
    ''' closes myConn.
    ''' </summary>
    Private Sub templateUpdate()
        'Template
        pn = Me.Text 'ProjectNameTextBox.Text

        'general parameters
        Dim model, title, l1, l2, s1, s2, s3, s4, s5, s6, dd, nn, II, cs As String
        model = Me.ModelRichTextBox.Text
        title = Me.TitleRichTextBox.Text
        l1 = Me.TextBox1.Text
        l2 = Me.TextBox2.Text
        s1 = Me.TextBox5.Text
        s2 = Me.TextBox6.Text
        s3 = Me.TextBox7.Text
        s4 = Me.TextBox8.Text
        s5 = Me.TextBox9.Text
        s6 = Me.S6TextBox.Text
        dd = Me.TextBox10.Text
        nn = Me.ComboBox5.Text
        II = Me.ComboBox6.Text
        cs = Me.TextBox78.Text

        'columns
        Dim c1, c2, c3, c4, c5, ce, w1, w2, w3, w4, w5, w6, xc As String
        xc = Me.TextBox11.Text
        c1 = Me.TextBox69.Text
        c2 = Me.TextBox70.Text
        c3 = Me.TextBox71.Text
        c4 = Me.TextBox72.Text
        c5 = Me.C5TextBox.Text
        ce = Me.TextBox79.Text
        w1 = Me.TextBox73.Text
        w2 = Me.TextBox74.Text
        w3 = Me.TextBox75.Text
        w4 = Me.TextBox76.Text
        w5 = Me.TextBox77.Text
        w6 = Me.W6TextBox.Text

        'miscellaneous
        Dim ee, gg, izz, iyy, aa, v1, XsRect, EsRect As String
        ee = Me.TextBox37.Text
        gg = Me.TextBox38.Text
        izz = Me.TextBox40.Text
        iyy = Me.TextBox40.Text
        aa = Me.TextBox41.Text
        v1 = Me.V1TextBox.Text

        XsRect = Me.XsTextBox.Text
        EsRect = Me.EsTextBox.Text

        Dim sqlUpdate As String
        ' The SET list order is the contract for the AddWithValue calls below: Xs and Es come
        ' right after L2, and Project_Name comes last for the WHERE clause.
        sqlUpdate = "UPDATE Template SET Model = ?, Title = ?, L1 = ?, L2 = ?, Xs = ?, Es = ?, S1 = ?, S2 = ?, S3 = ?, S4 = ?, S5 = ?, S6 = ?, D = ?, Xc = ?, N = ?, I = ?, CS = ?, C1 = ?, C2 = ?, C3 = ?, C4 = ?, C5 = ?, CE = ?, W1 = ?, W2 = ?, W3 = ?, W4 = ?, W5 = ?, W6 = ?, E = ?, G = ?, Izz = ?, Iyy = ?, A = ?, V1 = ? Where Project_Name = ?"

        Dim cmd As New OleDb.OleDbCommand(sqlUpdate, myConn)

        cmd.CommandType = CommandType.Text

        ' Each value binds by position, so adding a column to the SQL needs a matching
        ' AddWithValue at the same place; every value is passed as text taken from the boxes.
        cmd.Parameters.AddWithValue("?", model)
        cmd.Parameters.AddWithValue("?", title)
        cmd.Parameters.AddWithValue("?", l1)
        cmd.Parameters.AddWithValue("?", l2)
        cmd.Parameters.AddWithValue("?", XsRect)
        cmd.Parameters.AddWithValue("?", EsRect)
        cmd.Parameters.AddWithValue("?", s1)
        cmd.Parameters.AddWithValue("?", s2)
        cmd.Parameters.AddWithValue("?", s3)
        cmd.Parameters.AddWithValue("?", s4)
        cmd.Parameters.AddWithValue("?", s5)
        cmd.Parameters.AddWithValue("?", s6)
        cmd.Parameters.AddWithValue("?", dd)
        cmd.Parameters.AddWithValue("?", xc)
        cmd.Parameters.AddWithValue("?", nn)
        cmd.Parameters.AddWithValue("?", II)
        cmd.Parameters.AddWithValue("?", cs)
        cmd.Parameters.AddWithValue("?", c1)
        cmd.Parameters.AddWithValue("?", c2)
        cmd.Parameters.AddWithValue("?", c3)
        cmd.Parameters.AddWithValue("?", c4)
        cmd.Parameters.AddWithValue("?", c5)
        cmd.Parameters.AddWithValue("?", ce)
        cmd.Parameters.AddWithValue("?", w1)
        cmd.Parameters.AddWithValue("?", w2)
        cmd.Parameters.AddWithValue("?", w3)
        cmd.Parameters.AddWithValue("?", w4)
        cmd.Parameters.AddWithValue("?", w5)
        cmd.Parameters.AddWithValue("?", w6)
        cmd.Parameters.AddWithValue("?", ee)
        cmd.Parameters.AddWithValue("?", gg)
        cmd.Parameters.AddWithValue("?", izz)
        cmd.Parameters.AddWithValue("?", iyy)
        cmd.Parameters.AddWithValue("?", aa)
        cmd.Parameters.AddWithValue("?", v1)
        cmd.Parameters.AddWithValue("?", pn)

        ' The connection is opened only around this one command; because myConn is shared, it must
        ' be closed before the next save step opens it again.
        myConn.Open()
        cmd.ExecuteNonQuery()

        myConn.Close()

    End Sub 'templateUpdate


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'this is for the "next" button
        Me.TabControl1.SelectTab(TabPage2)

    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        'this is for the "back" button
        Me.TabControl1.SelectTab(TabPage1)

    End Sub

    ''' <summary>
    ''' Switches to the third tab and puts the cursor in TextBox37 so typing can start right away.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.TabControl1.SelectTab(TabPage3)
        Me.TextBox37.Select()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        'this is for the "back" button
        Me.TabControl1.SelectTab(TabPage2)
    End Sub

    ''' <summary>
    ''' Switches to TabPage4 and moves focus to TextBox43.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        'this is for the "back" button
        Me.TabControl1.SelectTab(TabPage4)
        Me.TextBox43.Select()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        'this is for the "next" button
        Me.TabControl1.SelectTab(TabPage3)

    End Sub

    ''' <summary>
    ''' Reloads the Inelastic table using whatever pn holds at call time, so pn must already be set
    ''' to this project's name.
    ''' </summary>
    Private Sub InelasticFill()
        'fill the dataset for the inelastic table
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
    End Sub


End Class
