' Edits one project's data across tabbed pages, with the project identified by the form's caption.
' On load, the DeadLoad, Inelastic and Template tables for that project are filled through their
' table adapters. Fields of the first Template row and one Inelastic cell are then copied into the
' editing controls, and the grids themselves stay hidden. Closing the form writes everything back
' in turn: the Template row through a parameterized UPDATE built from the controls, then the
' Inelastic data, then the DeadLoad grid through its adapter, or through a DELETE when the grid
' holds no rows. The buttons only switch tabs.
Imports System.Data.OleDb
Imports System.Math
Partial Public Class BCFix5PDHForm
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
    ''' Project name, taken from the form's caption; it is the key for every fill, update and delete
    ''' here, and it is reread from Text before each save.
    ''' </summary>
    Dim pn As String
    ''' <summary>
    ''' Shared by every instance of this form; each command opens and closes it, so it must be
    ''' closed again after a failure or the next Open throws.
    ''' </summary>
    Shared myConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")

    ''' <summary>
    ''' Loads this project's rows and copies the stored values into the controls the user edits.
    ''' </summary>
    Private Sub BCFix5PDHForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, bound boxes, combos and grids need help to act as on Windows (MonoControls).
        MonoControls.ActAsOnWindows(Me)
        pn = Text
        ' Each fill is filtered by project name, so the grids hold only this project's rows.
        Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
        Me.TemplateTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Template, pn)
        'Template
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
        ' Only one Inelastic value is shown in a control, the interaction type, and it decides
        ' whether GroupBox2 can be edited.
        ComboBox4.Text = InelasticDataGridView.Rows(0).Cells(12).Value.ToString()

        ' Any text other than these three leaves GroupBox2 enabled or disabled as the designer set
        ' it.
        If ComboBox4.Text = "" Then
            GroupBox2.Enabled = False
        ElseIf ComboBox4.Text = "No Interaction" Then
            GroupBox2.Enabled = False
        ElseIf ComboBox4.Text = "Plastic Moment-Axial Load Interaction" Then
            GroupBox2.Enabled = True
        End If

        Dim column As DataGridViewBand
        ' The Inelastic grid is display-only, so every column is locked.
        For Each column In InelasticDataGridView.Columns
            column.ReadOnly = True
        Next

        ' The controls hidden here still carry data: the Template grid feeds the boxes above, and
        ' V1TextBox is saved by templateUpdate.
        TemplateDataGridView.Visible = False
        V1TextBox.Visible = False
        InelasticDataGridView.Visible = False
        TextBox68.Visible = False
        TextBox42.Visible = False
    End Sub

    ''' <summary>
    ''' The form closes even if the save fails, because e.Cancel is never set; saveAll reports the
    ''' error itself.
    ''' </summary>
    Private Sub BCFix5PDHForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Under Mono an MDI child's window, and with it its grids' rows, is gone by FormClosed, so
        ' the save runs while the form is closing.
        ' Edits are saved only when the form closes; nothing prompts or confirms.
        saveAll()
    End Sub

    ''' <summary>
    ''' Saves in a fixed order: Template, then Inelastic, then DeadLoad. An exception in any step
    ''' skips the steps after it and is shown in a message box.
    ''' </summary>
    Private Sub saveAll()

        Try

            templateUpdate()
            InelasticUpdate2()

            pn = Text
            ' RowCount includes the grid's new-row placeholder when adding rows is allowed, so one
            ' is taken off. For example, 3 entered rows plus the placeholder give RowCount 4 and
            ' DeadLoadPnumber 3, so rows 0 to 2 are saved.
            Dim DeadLoadPnumber As Integer = DeadLoadDataGridView.RowCount - 1

            If DeadLoadPnumber > 0 Then
                For i = 0 To DeadLoadPnumber - 1
                    ' Column 1 holds the project name; stamping it makes rows the user added
                    ' belong to this project before the adapter inserts them.
                    DeadLoadDataGridView.Rows(i).Cells(1).Value = pn
                Next
                ' Validate and EndEdit push a cell that is still being edited into the DataTable;
                ' without them the last edit would not reach Update.
                Me.Validate()
                Me.DeadLoadBindingSource.EndEdit()
                Me.DeadLoadTableAdapter.Update(Me.AccessDatabase1DataSet.DeadLoad)
                ' The refill makes the table match the database after the update.
                Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
            End If

            ' When only the placeholder row is left, every DeadLoad record of the project is
            ' deleted directly. A RowCount of 0 gives -1, and then neither branch runs.
            If DeadLoadPnumber = 0 Then

                Dim mySQL As String = "Delete * from DeadLoad Where Project_Name = ?"
                Dim myCommand As OleDbCommand = New OleDbCommand(mySQL, myConn)
                myCommand.Parameters.AddWithValue("@Project_Name", pn)
                myConn.Open()
                myCommand.ExecuteNonQuery()
                myConn.Close()

            End If

        Catch ex As Exception
            ' Closing the shared connection here lets the next command open it again.
            myConn.Close()
            MsgBox("The project could not be saved: " & ex.Message, MsgBoxStyle.Critical, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' Rewrites every field of this project's Template row from the controls, passing each value as
    ''' text. If no row has this project name, nothing changes and no error is raised. A value the
    ''' database cannot convert makes ExecuteNonQuery throw, and saveAll catches that.
    ''' </summary>
    Private Sub templateUpdate()
        pn = Text

        Dim L1 As String
        Dim L2 As String
        Dim s1 As String
        Dim s2 As String
        Dim S3 As String
        Dim S4 As String
        Dim S5 As String
        Dim S6 As String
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
        Dim CE As String
        Dim W1 As String
        Dim W2 As String
        Dim W3 As String
        Dim W4 As String
        Dim W5 As String
        Dim W6 As String

        Dim E As String
        Dim G As String
        Dim Izz As String
        Dim Iyy As String
        Dim A As String
        Dim V1 As String

        Dim Model As String = ModelRichTextBox.Text
        Dim Title As String = TitleRichTextBox.Text
        L1 = TextBox1.Text
        L2 = TextBox2.Text
        s1 = TextBox5.Text
        s2 = TextBox6.Text
        S3 = TextBox7.Text
        S4 = TextBox8.Text
        S5 = TextBox9.Text
        S6 = S6TextBox.Text
        D = TextBox10.Text
        Xc = TextBox11.Text
        N = ComboBox5.Text 'Inelastic
        I = ComboBox6.Text
        CS = TextBox78.Text
        C1 = TextBox69.Text
        C2 = TextBox70.Text
        C3 = TextBox71.Text
        C4 = TextBox72.Text
        C5 = C5TextBox.Text
        CE = TextBox79.Text
        W1 = TextBox73.Text
        W2 = TextBox74.Text
        W3 = TextBox75.Text
        W4 = TextBox76.Text
        W5 = TextBox77.Text
        W6 = W6TextBox.Text
        E = TextBox37.Text
        G = TextBox38.Text
        Izz = TextBox40.Text
        Iyy = TextBox40.Text
        A = TextBox41.Text
        V1 = V1TextBox.Text

        ' OleDb binds ? placeholders by position, not by name. The 34 AddWithValue calls below
        ' must keep exactly this column order, with Project_Name last for the WHERE clause.
        Dim mySQL As String = "UPDATE Template SET Model = ?, Title = ?, L1 = ?, L2 = ?, S1 = ?, S2 = ?, S3 = ?, S4 = ?, S5 = ?, S6 = ?, D = ?, Xc = ?, N = ?, I = ?, CS = ?, C1 = ?, C2 = ?, C3 = ?, C4 = ?, C5 = ?, CE = ?, W1 = ?, W2 = ?, W3 = ?, W4 = ?, W5 = ?, W6 = ?, E = ?, G = ?, Izz = ?, Iyy = ?, A = ?, V1 = ? Where Project_Name = ?"
        Dim myCommand As OleDbCommand = New OleDbCommand(mySQL, myConn)
        myCommand.CommandType = CommandType.Text
        myCommand.Parameters.AddWithValue("@Model", Model)
        myCommand.Parameters.AddWithValue("@Title", Title)
        myCommand.Parameters.AddWithValue("@L1", L1)
        myCommand.Parameters.AddWithValue("@L2", L2)
        myCommand.Parameters.AddWithValue("@S1", s1)
        myCommand.Parameters.AddWithValue("@S2", s2)
        myCommand.Parameters.AddWithValue("@S3", S3)
        myCommand.Parameters.AddWithValue("@S4", S4)
        myCommand.Parameters.AddWithValue("@S5", S5)
        myCommand.Parameters.AddWithValue("@S6", S6)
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
        myCommand.Parameters.AddWithValue("@CE", CE)
        myCommand.Parameters.AddWithValue("@W1", W1)
        myCommand.Parameters.AddWithValue("@W2", W2)
        myCommand.Parameters.AddWithValue("@W3", W3)
        myCommand.Parameters.AddWithValue("@W4", W4)
        myCommand.Parameters.AddWithValue("@W5", W5)
        myCommand.Parameters.AddWithValue("@W6", W6)
        myCommand.Parameters.AddWithValue("@E", E)
        myCommand.Parameters.AddWithValue("@G", G)
        myCommand.Parameters.AddWithValue("@Izz", Izz)
        myCommand.Parameters.AddWithValue("@Iyy", Iyy)
        myCommand.Parameters.AddWithValue("@A", A)
        myCommand.Parameters.AddWithValue("@V1", V1)
        myCommand.Parameters.AddWithValue("@Project_Name", pn)
        ' Open throws if the shared connection is already open; the handler in saveAll closes it
        ' after a failure.
        myConn.Open()

        myCommand.ExecuteNonQuery()
        myConn.Close()

    End Sub

    ''' <summary>
    ''' The buttons only move between tab pages; Button1 and Button9 both lead to TabPage2.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TabControl1.SelectTab(TabPage2)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        TabControl1.SelectTab(TabPage1)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        TabControl1.SelectTab(TabPage3)
        ' Also puts the cursor in TextBox37, so typing starts there.
        TextBox37.Select()

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        TabControl1.SelectTab(TabPage2)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        TabControl1.SelectTab(TabPage4)
        ' Selecting the tab alone would leave the focus on the button, so the first box of
        ' TabPage4 gets it.
        TextBox43.Select()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        TabControl1.SelectTab(TabPage3)

    End Sub

    ''' <summary>
    ''' Reloads the Inelastic table for the project named by pn as it was last set, not by the
    ''' current caption.
    ''' </summary>
    Private Sub InelasticFill()
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
    End Sub

End Class
