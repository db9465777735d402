' Loads one project's template, inelastic and dead-load records into a tabbed form and writes them
' back when the form closes. The form's caption is the project key: Load copies it into pn, fills
' three dataset tables filtered by it, and copies row 0 of the hidden template and inelastic grids
' into the visible boxes and combos. On closing, saveAll writes the template row with a
' parameterised UPDATE, calls InelasticUpdate2, and then saves or clears the dead loads. Each
' database step opens and closes one connection shared by every instance of the form, so no step
' may start while another holds it open.
Imports System.Data
Imports System.Data.OleDb.OleDbCommand

Partial Public Class SELLEZOFix5PForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Control fields. WithEvents lets Handles clauses elsewhere in the class attach to these
    ''' controls' events.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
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
    ''' Hidden grid used only to carry the project's Inelastic rows; Load reads row 0, cell 12 into
    ''' ComboBox4.
    ''' </summary>
    Friend WithEvents InelasticDataGridView As System.Windows.Forms.DataGridView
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

    ' Connexion  to Database
    Private Shared myConn As OleDb.OleDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")
    ''' <summary>
    ''' Project name read from the form's caption. It keys every fill, the template UPDATE and the
    ''' dead-load delete, so each of those acts on whatever caption is current when pn is last set.
    ''' </summary>
    Dim pn As String

    ''' <summary>
    ''' Fills the tables before reading any cells, because the hidden grids are bound to them and
    ''' have no rows until then.
    ''' </summary>
    Private Sub SELLEZOFix5PForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, bound boxes, combos and grids need help to act as on Windows (MonoControls).
        MonoControls.ActAsOnWindows(Me)

        ' Typed as DataGridViewBand, so the loop can set ReadOnly on each column through the base
        ' class.
        Dim r As DataGridViewBand
        pn = Text

        Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
        Me.TemplateTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Template, pn)

        ' Cell indexes are column positions in the Template grid, so reordering its columns breaks
        ' this mapping. Row 0 must exist: if the project has no Template row, this indexing throws
        ' and the rest of Load does not run.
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

        ' The inelastic interaction type decides whether GroupBox2 is editable. Empty or "No
        ' Interaction" disables it, and "Plastic Moment-Axial Load Interaction" enables it. Any
        ' other text leaves Enabled as it was.
        ComboBox4.Text = InelasticDataGridView.Rows(0).Cells(12).Value.ToString()
        If ComboBox4.Text = "" Then
            GroupBox2.Enabled = False
        ElseIf ComboBox4.Text = "No Interaction" Then
            GroupBox2.Enabled = False
        ElseIf ComboBox4.Text = "Plastic Moment-Axial Load Interaction" Then
            GroupBox2.Enabled = True
        End If


    
        ' Every Inelastic column becomes read-only, so the hidden grid cannot take edits through
        ' its cells.
        For Each r In InelasticDataGridView.Columns

            ' Make it Read only
            r.ReadOnly = True
        Next


        ' Hidden DataGridView

        Me.TemplateDataGridView.Visible = (False)
        ' V1TextBox is hidden, but templateUpdate still writes its text to the V1 column, so that
        ' value round-trips unseen.
        Me.V1TextBox.Visible = (False)
        Me.InelasticDataGridView.Visible = (False)

        Me.TextBox68.Visible = (False)
        Me.TextBox42.Visible = (False)


    End Sub
    ''' <summary>
    ''' The save runs on every close attempt. Its errors are caught inside saveAll, so a failed save
    ''' does not cancel the close.
    ''' </summary>
    Private Sub SELLEZOFix5PForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Under Mono an MDI child's window, and with it its grids' rows, is gone by FormClosed, so
        ' the save runs while the form is closing.

        saveAll()

    End Sub
    ''' <summary>
    ''' The template is saved first, then the inelastic settings, then the dead loads. An exception
    ''' in any step skips the later steps. The catch closes the shared connection so the next
    ''' Open can succeed, and shows the error message.
    ''' </summary>
    Private Sub saveAll() ' Upadate all tables

        Try


            templateUpdate()

            Call InelasticUpdate2()

            ' Dead Load Update
            pn = Text
            ' Everything below saves the dead loads. It runs only if the template and inelastic
            ' steps did not throw.
            Dim i As Integer
            Dim num As Integer
            Dim DeadL As String

            ' DEAD LOAD 

            num = DeadLoadDataGridView.RowCount - 1

            ' The last grid row is not counted in num. With RowCount = 4, num = 3 and rows 0 to 2
            ' are saved. With RowCount = 1, num = 0 and the delete branch runs. With RowCount = 0,
            ' num = -1 and neither branch runs.
            If num > 0 Then
                For i = 0 To num - 1
                    ' Stamps the current project name into column 1 of each saved row, so new rows
                    ' are filed under this project.
                    DeadLoadDataGridView.Rows(i).Cells(1).Value = pn
                Next
                ' Validate commits the focused control's pending edit, and EndEdit pushes the
                ' binding source's current row into the DataTable. Without both, Update could miss
                ' the last edit.
                Validate()
                DeadLoadBindingSource.EndEdit()
                DeadLoadTableAdapter.Update(Me.AccessDatabase1DataSet.DeadLoad)
                ' Reloads the DeadLoad table for pn, so the grid shows what is now stored.
                DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)

            End If
            If num = 0 Then

                ' With no rows left in the grid, every stored dead load for the project is
                ' removed. OleDb binds "?" placeholders by position, so the parameter name is only
                ' a label.
                DeadL = "Delete * from DeadLoad Where Project_Name = ?"
                Dim DeadLoadcmd As New OleDb.OleDbCommand(DeadL, myConn)
                DeadLoadcmd.Parameters.AddWithValue("@Project_Name", pn)
                myConn.Open()
                DeadLoadcmd.ExecuteNonQuery()
                myConn.Close()
            End If

        Catch ex As Exception

            ' Closing here matters because an exception between Open and Close would leave the
            ' shared connection open, and the next Open on it would fail.
            myConn.Close()
            MsgBox("The project could not be saved: " & ex.Message, MsgBoxStyle.Critical, Me.Text)

        End Try
    End Sub

    ''' <summary>
    ''' Writes every template field from the form's controls to the project's Template row in one
    ''' statement. Values are sent as the controls' strings, without parsing.
    ''' </summary>
    Private Sub templateUpdate()

        ' The command has 35 "?" placeholders: 34 SET values, then Project_Name. OleDb matches
        ' them strictly by position, so the AddWithValue calls below must keep exactly this order.
        ' Xs and Es, for example, are third and fourth in SET and must be added after L1 and
        ' before S1.
        Dim cmdText As String
        pn = Text
        Dim MyCommand As OleDb.OleDbCommand

        Dim Model As String = ModelRichTextBox.Text
        Dim Title As String = TitleRichTextBox.Text
        Dim L1, S1, S2, S3, S4, S5, S6, D, Xc, N, I As String
        L1 = TextBox1.Text
        S1 = TextBox5.Text
        S2 = TextBox6.Text
        S3 = TextBox7.Text
        S4 = TextBox8.Text
        S5 = TextBox9.Text
        S6 = S6TextBox.Text
        D = TextBox10.Text
        Xc = TextBox11.Text
        N = ComboBox5.Text
        I = ComboBox6.Text

        Dim CS, C1, C2, C3, C4, C5, CE As String

        CS = TextBox78.Text
        C1 = TextBox69.Text
        C2 = TextBox70.Text
        C3 = TextBox71.Text
        C4 = TextBox72.Text
        C5 = C5TextBox.Text
        CE = TextBox79.Text

        Dim W1, W2, W3, W4, W5, W6 As String
        W1 = TextBox73.Text
        W2 = TextBox74.Text
        W3 = TextBox75.Text
        W4 = TextBox76.Text
        W5 = TextBox77.Text
        W6 = W6TextBox.Text

        Dim E, G, Izz, Iyy, A, V1 As String
        E = TextBox37.Text
        G = TextBox38.Text
        Izz = TextBox40.Text
        Iyy = TextBox40.Text
        A = TextBox41.Text
        V1 = V1TextBox.Text

        Dim Xs, Es As String
        Xs = XsTextBox.Text
        Es = EsTextBox.Text

        ' UPDATE Template
        cmdText = "UPDATE Template SET Model = ?, " _
        & "Title = ?, " _
        & "L1 = ?, " _
        & "Xs = ?, " _
        & "Es = ?, " _
        & "S1 = ?, " _
        & "S2 = ?, " _
        & "S3 = ?, " _
        & "S4 = ?, " _
        & "S5 = ?, " _
        & "S6 = ?, " _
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
        & "CE = ?, " _
        & "W1 = ?, " _
        & "W2 = ?, " _
        & "W3 = ?, " _
        & "W4 = ?, " _
        & "W5 = ?, " _
        & "W6 = ?, " _
        & "E = ?, " _
        & "G = ?, " _
        & "Izz = ?, " _
        & "Iyy = ?, " _
        & "A = ?, " _
        & "V1 = ?" & _
        " Where Project_Name = ?"

        ' Uses the shared connection, which must be closed on entry or Open will throw.
        MyCommand = New OleDb.OleDbCommand(cmdText, myConn)
        MyCommand.CommandType = System.Data.CommandType.Text
        MyCommand.Parameters.AddWithValue("@Model", Model)
        MyCommand.Parameters.AddWithValue("@Title", Title)
        MyCommand.Parameters.AddWithValue("@L1", L1)
        MyCommand.Parameters.AddWithValue("@Xs", Xs)
        MyCommand.Parameters.AddWithValue("@Es", Es)
        MyCommand.Parameters.AddWithValue("@S1", S1)
        MyCommand.Parameters.AddWithValue("@S2", S2)
        MyCommand.Parameters.AddWithValue("@S3", S3)
        MyCommand.Parameters.AddWithValue("@S4", S4)
        MyCommand.Parameters.AddWithValue("@S5", S5)
        MyCommand.Parameters.AddWithValue("@S6", S6)
        MyCommand.Parameters.AddWithValue("@D", D)
        MyCommand.Parameters.AddWithValue("@Xc", Xc)
        MyCommand.Parameters.AddWithValue("@N", N)
        MyCommand.Parameters.AddWithValue("@I", I)
        MyCommand.Parameters.AddWithValue("@CS", CS)
        MyCommand.Parameters.AddWithValue("@C1", C1)
        MyCommand.Parameters.AddWithValue("@C2", C2)
        MyCommand.Parameters.AddWithValue("@C3", C3)
        MyCommand.Parameters.AddWithValue("@C4", C4)
        MyCommand.Parameters.AddWithValue("@C5", C5)
        MyCommand.Parameters.AddWithValue("@CE", CE)
        MyCommand.Parameters.AddWithValue("@W1", W1)
        MyCommand.Parameters.AddWithValue("@W2", W2)
        MyCommand.Parameters.AddWithValue("@W3", W3)
        MyCommand.Parameters.AddWithValue("@W4", W4)
        MyCommand.Parameters.AddWithValue("@W5", W5)
        MyCommand.Parameters.AddWithValue("@W6", W6)
        MyCommand.Parameters.AddWithValue("@E", E)
        MyCommand.Parameters.AddWithValue("@G", G)
        MyCommand.Parameters.AddWithValue("@Izz", Izz)
        MyCommand.Parameters.AddWithValue("@Iyy", Iyy)
        MyCommand.Parameters.AddWithValue("@A", A)
        MyCommand.Parameters.AddWithValue("@V1", V1)
        ' Added last, because the WHERE placeholder comes after all 34 SET placeholders.
        MyCommand.Parameters.AddWithValue("@Project_Name", pn)

        ' If ExecuteNonQuery throws, Close is skipped here. saveAll's catch then closes the
        ' connection.
        myConn.Open()
        MyCommand.ExecuteNonQuery()
        myConn.Close()

    End Sub

    ' Navigator between tabs
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The navigation buttons only switch tabs and do not save. Button1 and Button9 both lead
        ' to TabPage2.
        Me.TabControl1.SelectTab(Me.TabPage2)
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.TabControl1.SelectTab(Me.TabPage1)
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.TabControl1.SelectTab(Me.TabPage3)
        ' Puts the focus on TextBox37 after switching tabs, so typing starts there.
        TextBox37.Select()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.TabControl1.SelectTab(Me.TabPage2)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Me.TabControl1.SelectTab(Me.TabPage4)
        ' Same for TabPage4, with the focus on TextBox43.
        TextBox43.Select()
    End Sub
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Me.TabControl1.SelectTab(Me.TabPage3)
    End Sub

    ''' <summary>
    ''' Refills Inelastic using pn as last set by Load or a save step, not by reading the current
    ''' caption.
    ''' </summary>
    Private Sub InelasticFill()

        ' Fill Inelastic Table 
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
    End Sub

End Class
