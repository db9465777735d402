' Loads one project's dead-load, inelastic and template records from the Access database into the
' form's bound tables, copies the template's first row into the edit boxes, and writes everything
' back while the form closes. The project is identified by the form's caption, kept in pn, and the
' fills and hand-built queries match rows on it. Load must run first, since it fills the tables
' and sets pn. saveAll then runs templateUpdate, InelasticUpdate2 and the dead-load save in that
' order, through one connection shared by every instance of the form, which each hand-built
' command opens and closes around itself.
Partial Public Class BCFix4PForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Project name copied from the form's caption; it is re-read from Me.Text before each save, so
    ''' the caption is the key used for every Project_Name match.
    ''' </summary>
    Private pn As String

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
    Friend WithEvents TextBox76 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox75 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox77 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox79 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox72 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox78 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox71 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox70 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Hidden once loading is done; it only carries the Inelastic rows, and cell 12 of its first
    ''' row supplies ComboBox4's text.
    ''' </summary>
    Friend WithEvents InelasticDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents F12TextBox As System.Windows.Forms.TextBox
    Friend WithEvents F11TextBox As System.Windows.Forms.TextBox
    Friend WithEvents F10TextBox As System.Windows.Forms.TextBox
    Friend WithEvents F9TextBox As System.Windows.Forms.TextBox
    Friend WithEvents F8TextBox As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Shared, so every open instance of this form uses the same connection object; it must be
    ''' closed after each command or the next Open throws. |DataDirectory| is resolved by the
    ''' framework to the application's data folder.
    ''' </summary>
    Shared myConn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")

    Private Sub BCFix4PForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, bound boxes, combos and grids need help to act as on Windows (MonoControls).
        MonoControls.ActAsOnWindows(Me)
        pn = Me.Text
        ' All three tables are filtered by project name, so the grids hold only this project's
        ' rows.
        Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
        Me.TemplateTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Template, pn)
        '--populating
        TextBox11.Text = TemplateDataGridView.Rows(0).Cells(36).Value.ToString
        ComboBox5.Text = TemplateDataGridView.Rows(0).Cells(37).Value.ToString  '--end_cond_str
        ComboBox6.Text = TemplateDataGridView.Rows(0).Cells(38).Value.ToString  '--beh_code_str
        TextBox78.Text = TemplateDataGridView.Rows(0).Cells(21).Value.ToString  '--cross_sec_str
        TextBox69.Text = TemplateDataGridView.Rows(0).Cells(22).Value.ToString  '--cross_c1_str
        TextBox70.Text = TemplateDataGridView.Rows(0).Cells(23).Value.ToString  '--cross_c2_str
        TextBox71.Text = TemplateDataGridView.Rows(0).Cells(24).Value.ToString  '--cross_c3_str
        TextBox72.Text = TemplateDataGridView.Rows(0).Cells(25).Value.ToString  '--cross_c4_str
        TextBox79.Text = TemplateDataGridView.Rows(0).Cells(28).Value.ToString  '--cross_ce_str
        TextBox73.Text = TemplateDataGridView.Rows(0).Cells(29).Value.ToString  '--cross_w1_str
        TextBox74.Text = TemplateDataGridView.Rows(0).Cells(30).Value.ToString  '--cross_w2_str
        TextBox75.Text = TemplateDataGridView.Rows(0).Cells(31).Value.ToString  '--cross_w3_str
        TextBox76.Text = TemplateDataGridView.Rows(0).Cells(32).Value.ToString  '--cross_w4_str
        TextBox77.Text = TemplateDataGridView.Rows(0).Cells(33).Value.ToString  '--cross_w5_str
        TextBox37.Text = TemplateDataGridView.Rows(0).Cells(39).Value.ToString  '--cross_e_str
        TextBox38.Text = TemplateDataGridView.Rows(0).Cells(40).Value.ToString  '--cross_g_str
        TextBox40.Text = TemplateDataGridView.Rows(0).Cells(42).Value.ToString  '--cross_izz_str
        TextBox41.Text = TemplateDataGridView.Rows(0).Cells(43).Value.ToString  '--cross_iyy_str
        ' Inelastic row 0 must exist as well.
        ComboBox4.Text = InelasticDataGridView.Rows(0).Cells(12).Value.ToString '--beh_id_str
        ' Empty text or "No Interaction" disables GroupBox2, the interaction text enables it, and
        ' any other text leaves its designer state unchanged.
        If (ComboBox4.Text = "") Then
            GroupBox2.Enabled = False
        Else
            If (ComboBox4.Text = "No Interaction") Then
                GroupBox2.Enabled = False
            End If
            If (ComboBox4.Text = "Plastic Moment-Axial Load Interaction") Then
                GroupBox2.Enabled = True
            End If
        End If
        ' Making every column read-only keeps the hidden grid from being edited through the
        ' binding.
        For Each col As DataGridViewBand In InelasticDataGridView.Columns
            col.ReadOnly = True
        Next
        ' These controls stay on the form only as data carriers; hiding them keeps the bindings
        ' alive while only the edit boxes are shown.
        TemplateDataGridView.Visible = False
        V1TextBox.Visible = False
        InelasticDataGridView.Visible = False
        TextBox68.Visible = False
        TextBox42.Visible = False
    End Sub

    Private Sub BCFix4PForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Under Mono an MDI child's window, and with it its grids' rows, is gone by FormClosed, so
        ' the save runs while the form is closing.
        saveAll()
    End Sub

    ''' <summary>
    ''' The order matters: a failure in templateUpdate skips the inelastic and dead-load saves,
    ''' because all three sit in one Try.
    ''' </summary>
    Private Sub saveAll()
        ' Any failure is caught, the shared connection is closed and the error is shown before the
        ' form closes.
        Try
            '-updating template
            templateUpdate()
            InelasticUpdate2()
            pn = Me.Text
            'delete add update dead load
            Dim dloadrowCount As Integer = DeadLoadDataGridView.RowCount - 1
            Dim ii As Integer
            '--
            If (dloadrowCount > 0) Then
                For ii = 0 To dloadrowCount - 1
                    ' Cell 1 holds Project_Name; stamping it means rows typed in by the user
                    ' belong to this project when they are written.
                    DeadLoadDataGridView.Rows(ii).Cells(1).Value = pn
                Next ii

                ' Validate commits the cell being edited and EndEdit pushes the binding's pending
                ' row into the DataTable; without them the last edit would be missed by Update.
                Me.Validate()
                Me.DeadLoadBindingSource.EndEdit()
                ' The adapter writes inserts, changes and deletions, then the refill reloads the
                ' table so the grid shows the stored rows for this project.
                Me.DeadLoadTableAdapter.Update(Me.AccessDatabase1DataSet.DeadLoad)
                Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
            End If
            '--
            If (dloadrowCount = 0) Then
                ' Only the new-row line is left, so every stored dead-load row for this project is
                ' removed. The OleDb parameter is matched by position, not by its "?" name.
                Dim dloadQuery As String = "Delete * from DeadLoad Where Project_Name = ?"
                Dim dloadupCmd As New OleDb.OleDbCommand(dloadQuery, myConn)
                dloadupCmd.Parameters.AddWithValue("?", pn)
                myConn.Open()
                dloadupCmd.ExecuteNonQuery()
                myConn.Close()
            End If
        Catch ex As Exception
            ' The shared connection may still be open from the failing step; closing it lets later
            ' commands open it again.
            myConn.Close()
            MsgBox("The project could not be saved: " & ex.Message, MsgBoxStyle.Critical, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses between inserting and updating. It first scans every DeadLoad row and, if any has
    ''' this project's name, switches from a bulk adapter write to one UPDATE per grid row keyed by
    ''' project and ID.
    ''' </summary>
    Private Sub dloadUpdate()
        pn = Me.Text
        Dim dloadrowCount As Integer = DeadLoadDataGridView.RowCount - 1
        ' Flag: 1 means no stored row has this project name, 0 means at least one does.
        Dim thisrowNum As Integer = 1
        '-------------------------------------------
        Dim str As String = "Select * from DeadLoad"
        Dim cmd As New OleDb.OleDbCommand(str, myConn)
        myConn.Open()
        Dim dread As OleDb.OleDbDataReader = cmd.ExecuteReader
        Try
            ' The whole table is read and compared in code rather than filtered by a WHERE clause,
            ' so the scan grows with every project's rows.
            While (dread.Read)
                Dim name As String = CType(dread.Item("Project_Name"), String)
                If (name = pn) Then
                    thisrowNum = 0
                End If
            End While
        Catch ex As Exception
        Finally
            ' Finally closes the reader and the shared connection even when the scan fails, so the
            ' commands below can open it again.
            dread.Close()
            myConn.Close()
        End Try

        'If thisrowNum = 0 then existing data point so we will update not insert
        If (thisrowNum = 1) Then
            Dim ii As Integer
            For ii = 0 To dloadrowCount - 1
                DeadLoadDataGridView.Rows(ii).Cells(1).Value = pn
            Next ii

            Me.Validate()
            Me.DeadLoadBindingSource.EndEdit()
            Me.DeadLoadTableAdapter.Update(Me.AccessDatabase1DataSet.DeadLoad)
        End If

        If (thisrowNum = 0) Then
            Dim ident As Integer
            Dim dliVal As String = Nothing
            Dim drVal As String = Nothing
            Dim ii As Integer
            For ii = 0 To dloadrowCount - 1
                ' Cell 0 is the row's ID, cells 2 and 3 give Pi and Ri. The ID is converted to
                ' Integer from the cell value and then passed to the query as text.
                ident = DeadLoadDataGridView.Rows(ii).Cells(0).Value
                dliVal = Convert.ToString(DeadLoadDataGridView.Rows(ii).Cells(2).Value)
                drVal = Convert.ToString(DeadLoadDataGridView.Rows(ii).Cells(3).Value)
                ' Parameters are positional: Pi, Ri, project name, ID, in the order of the "?"
                ' marks.
                Dim dloadUpQuery As String = "UPDATE DeadLoad SET Pi = ?, Ri = ? Where Project_Name = ? AND ID = ?"
                Dim updCmd As New OleDb.OleDbCommand(dloadUpQuery, myConn)
                updCmd.CommandType = CommandType.Text
                updCmd.Parameters.AddWithValue("?", If(dliVal, ""))
                updCmd.Parameters.AddWithValue("?", If(drVal, ""))
                updCmd.Parameters.AddWithValue("?", pn)
                updCmd.Parameters.AddWithValue("?", CStr(ident))
                ' The connection is opened and closed for each row; Finally closes it even if that
                ' row's update throws.
                myConn.Open()
                Try
                    updCmd.ExecuteNonQuery()
                Finally
                    myConn.Close()
                End Try
            Next
        End If
    End Sub

    ''' <summary>
    ''' Writes the edit boxes back over the single Template row for this project with one
    ''' parameterized UPDATE. It has no Try of its own, so errors reach saveAll's handler.
    ''' </summary>
    Private Sub templateUpdate()

        pn = Me.Text

        Dim model As String = ModelRichTextBox.Text
        Dim title As String = TitleRichTextBox.Text
        Dim l1_i As String = TextBox1.Text
        Dim S1_i As String = TextBox5.Text
        Dim S2_i As String = TextBox6.Text
        Dim S3_i As String = TextBox7.Text
        Dim S4_i As String = TextBox8.Text
        Dim S5_i As String = TextBox9.Text
        Dim d_i As String = TextBox10.Text
        Dim xc_i As String = TextBox11.Text
        Dim end_cond_str As String = ComboBox5.Text
        Dim beh_code_str As String = ComboBox6.Text
        Dim cross_sec_str As String = TextBox78.Text
        Dim cross_c1_str As String = TextBox69.Text
        Dim cross_c2_str As String = TextBox70.Text
        Dim cross_c3_str As String = TextBox71.Text
        Dim cross_c4_str As String = TextBox72.Text
        Dim cross_ce_str As String = TextBox79.Text
        Dim cross_w1_str As String = TextBox73.Text
        Dim cross_w2_str As String = TextBox74.Text
        Dim cross_w3_str As String = TextBox75.Text
        Dim cross_w4_str As String = TextBox76.Text
        Dim cross_w5_str As String = TextBox77.Text
        Dim cross_e_str As String = TextBox37.Text
        Dim cross_g_str As String = TextBox38.Text
        Dim cross_izz_str As String = TextBox40.Text
        Dim cross_iyy_str As String = TextBox40.Text
        Dim cross_a_str As String = TextBox41.Text

        Dim v1 As String = V1TextBox.Text

        Dim templateQuery As String = "UPDATE Template SET Model = ?, Title = ?, L1 = ?, S1 = ?, S2 = ?, S3 = ?, S4 = ?, S5 = ?, D = ?, Xc = ?, N = ?, I = ?, CS = ?, C1 = ?, C2 = ?, C3 = ?, C4 = ?, CE = ?, W1 = ?, W2 = ?, W3 = ?, W4 = ?, W5 = ?, E = ?, G = ?, Izz = ?, Iyy = ?, A = ?, V1 = ? Where Project_Name = ?"
        Dim upCmd As New OleDb.OleDbCommand(templateQuery, myConn)
        upCmd.CommandType = CommandType.Text
        upCmd.Parameters.AddWithValue("?", model)
        upCmd.Parameters.AddWithValue("?", title)
        upCmd.Parameters.AddWithValue("?", l1_i)
        upCmd.Parameters.AddWithValue("?", S1_i)
        upCmd.Parameters.AddWithValue("?", S2_i)
        upCmd.Parameters.AddWithValue("?", S3_i)
        upCmd.Parameters.AddWithValue("?", S4_i)
        upCmd.Parameters.AddWithValue("?", S5_i)
        upCmd.Parameters.AddWithValue("?", d_i)
        upCmd.Parameters.AddWithValue("?", xc_i)
        upCmd.Parameters.AddWithValue("?", end_cond_str)
        upCmd.Parameters.AddWithValue("?", beh_code_str)
        upCmd.Parameters.AddWithValue("?", cross_sec_str)
        upCmd.Parameters.AddWithValue("?", cross_c1_str)
        upCmd.Parameters.AddWithValue("?", cross_c2_str)
        upCmd.Parameters.AddWithValue("?", cross_c3_str)
        upCmd.Parameters.AddWithValue("?", cross_c4_str)
        upCmd.Parameters.AddWithValue("?", cross_ce_str)
        upCmd.Parameters.AddWithValue("?", cross_w1_str)
        upCmd.Parameters.AddWithValue("?", cross_w2_str)
        upCmd.Parameters.AddWithValue("?", cross_w3_str)
        upCmd.Parameters.AddWithValue("?", cross_w4_str)
        upCmd.Parameters.AddWithValue("?", cross_w5_str)
        upCmd.Parameters.AddWithValue("?", cross_e_str)
        upCmd.Parameters.AddWithValue("?", cross_g_str)
        upCmd.Parameters.AddWithValue("?", cross_izz_str)
        upCmd.Parameters.AddWithValue("?", cross_iyy_str)
        upCmd.Parameters.AddWithValue("?", cross_a_str)
        upCmd.Parameters.AddWithValue("?", v1)
        upCmd.Parameters.AddWithValue("?", pn)
        myConn.Open()
        upCmd.ExecuteNonQuery()
        myConn.Close()
    End Sub


    ''' <summary>
    ''' Buttons 1 and 9 both show TabPage2.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        TabControl1.SelectTab(TabPage2)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        TabControl1.SelectTab(TabPage1)

    End Sub

    ''' <summary>
    ''' Besides switching pages, the first box on TabPage3 gets focus.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        TabControl1.SelectTab(TabPage3)
        TextBox37.Select()

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        TabControl1.SelectTab(TabPage2)

    End Sub

    ''' <summary>
    ''' Moves focus to TextBox43 once TabPage4 is showing.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

        TabControl1.SelectTab(TabPage4)
        TextBox43.Select()

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        TabControl1.SelectTab(TabPage3)

    End Sub

    ''' <summary>
    ''' Reloads the Inelastic table for the current pn, so it needs the value set in Load or a save.
    ''' </summary>
    Private Sub InelasticFill()

        InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)

    End Sub

End Class
