' Loads one project's rows from the Access database into the form, walks the user through its tab
' pages and writes the edited values back when the form closes. The form caption is the project
' key: load, fill and save all copy Me.Text into pn and filter or update by it. Template values
' reach their text boxes and combos through a hidden grid, and templateUpdate later reads those
' same controls and writes them back with a positional SQL UPDATE. DeadLoad rows are saved through
' the binding source and table adapter. One shared connection serves the direct commands, and each
' command opens and closes it.
Imports System.Data.OleDb

Partial Public Class SELLEZOFix4PForm
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents EsLabel As System.Windows.Forms.Label
    Friend WithEvents XsLabel As System.Windows.Forms.Label

    ''' <summary>
    ''' Shared by every instance of the form. Jet replaces |DataDirectory| with the application's
    ''' data folder at open time. The connection stays closed between commands; templateUpdate and
    ''' the DeadLoad delete each open it just around their own ExecuteNonQuery.
    ''' </summary>
    Private Shared myConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")

    Private Sub SELLEZOFix4PForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, bound boxes, combos and grids need help to act as on Windows (MonoControls).
        MonoControls.ActAsOnWindows(Me)

        ' pn is the project key for every fill below and for every save, so it must be set before
        ' the adapters run.
        pn = Me.Text

        ' All three fills take the same pn, so the grids show only this project's rows.
        Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)

        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
        Me.TemplateTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Template, pn)

        ' Reads the first row of the hidden Template grid, which the fill above limited to this
        ' project, so it holds this project's template values. The numbers are grid column
        ' positions. Reordering the Template columns would move these values into the wrong boxes,
        ' and templateUpdate would then save them back into the wrong fields.
        TextBox11.Text = TemplateDataGridView.Rows(0).Cells(36).Value.ToString
        ComboBox5.Text = TemplateDataGridView.Rows(0).Cells(37).Value.ToString
        ComboBox6.Text = TemplateDataGridView.Rows(0).Cells(38).Value.ToString
        TextBox78.Text = TemplateDataGridView.Rows(0).Cells(21).Value.ToString
        TextBox69.Text = TemplateDataGridView.Rows(0).Cells(22).Value.ToString

        TextBox70.Text = TemplateDataGridView.Rows(0).Cells(23).Value.ToString

        TextBox71.Text = TemplateDataGridView.Rows(0).Cells(24).Value.ToString

        TextBox72.Text = TemplateDataGridView.Rows(0).Cells(25).Value.ToString

        TextBox79.Text = TemplateDataGridView.Rows(0).Cells(28).Value.ToString

        TextBox73.Text = TemplateDataGridView.Rows(0).Cells(29).Value.ToString

        TextBox74.Text = TemplateDataGridView.Rows(0).Cells(30).Value.ToString

        TextBox75.Text = TemplateDataGridView.Rows(0).Cells(31).Value.ToString
        TextBox76.Text = TemplateDataGridView.Rows(0).Cells(32).Value.ToString
        TextBox77.Text = TemplateDataGridView.Rows(0).Cells(33).Value.ToString
        TextBox37.Text = TemplateDataGridView.Rows(0).Cells(39).Value.ToString
        TextBox38.Text = TemplateDataGridView.Rows(0).Cells(40).Value.ToString
        TextBox40.Text = TemplateDataGridView.Rows(0).Cells(42).Value.ToString
        TextBox41.Text = TemplateDataGridView.Rows(0).Cells(43).Value.ToString

        ' The interaction choice lives in the Inelastic table, column 12, not in Template.
        ComboBox4.Text = InelasticDataGridView.Rows(0).Cells(12).Value.ToString

        ' Only "Plastic Moment-Axial Load Interaction" enables GroupBox2; empty text and "No
        ' Interaction" disable it. Any other text matches no branch and leaves Enabled as it
        ' already was.
        If ComboBox4.Text = "" Then
            GroupBox2.Enabled = False
        ElseIf ComboBox4.Text = "No Interaction" Then
            GroupBox2.Enabled = False
        ElseIf ComboBox4.Text = "Plastic Moment-Axial Load Interaction" Then
            GroupBox2.Enabled = True
        End If


        ' Every column of the Inelastic grid is made read-only, so its values change only through
        ' code and not by typing into the grid.
        Dim GridBand As DataGridViewBand
        For Each GridBand In InelasticDataGridView.Columns

            GridBand.ReadOnly = True

        Next


        ' These grids and boxes stay loaded and bound but hidden. The code reads and writes them
        ' behind the scenes, and the user never edits them directly.
        TemplateDataGridView.Visible = False

        V1TextBox.Visible = False

        InelasticDataGridView.Visible = False

        TextBox68.Visible = False

        TextBox42.Visible = False

    End Sub

    Private Sub SELLEZOFix4PForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Under Mono an MDI child's window, and with it its grids' rows, is gone by FormClosed, so
        ' the save runs while the form is closing.
        ' Runs on every close, even when nothing was edited.
        saveAll()

    End Sub

    ''' <summary>
    ''' Runs templateUpdate, then InelasticUpdate2, then the DeadLoad save. An exception in any step
    ''' skips every later step and goes to the Catch.
    ''' </summary>
    Private Sub saveAll()
        Dim rowCount As Integer
        Dim i As Integer

        Try


            templateUpdate()
            InelasticUpdate2()

            pn = Me.Text

            ' Subtracts one for the grid's trailing new-entry row. For example, 3 entered rows
            ' plus the new-entry row give RowCount 4, so rowCount is 3 and rows 0 to 2 are saved.
            ' If the grid has no rows at all, rowCount is -1 and neither branch runs.
            rowCount = DeadLoadDataGridView.RowCount - 1

            If rowCount > 0 Then

                ' Column 1 is stamped with the project name on each row, so new rows belong to
                ' this project before the adapter inserts them.
                For i = 0 To rowCount - 1
                    DeadLoadDataGridView.Rows(i).Cells(1).Value = pn
                Next

                ' Validate commits the cell being edited, and EndEdit pushes the binding source's
                ' pending row into the DataTable. Without both, the last edit would be missing
                ' from Update.
                Me.Validate()
                DeadLoadBindingSource.EndEdit()
                DeadLoadTableAdapter.Update(Me.AccessDatabase1DataSet.DeadLoad)

                ' The refill reloads the DataTable from the database after Update, limited to this
                ' project again.
                Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)

            End If


            ' When only the new-entry row is left, the user has removed every dead load. Update
            ' would not run in that case, so this delete clears all of the project's DeadLoad rows
            ' in the database directly.
            If rowCount = 0 Then
                Dim through As String
                through = "Delete * from DeadLoad Where Project_Name = ?"
                Dim f As New OleDb.OleDbCommand(through, myConn)
                f.Parameters.AddWithValue("?", pn)
                myConn.Open()
                f.ExecuteNonQuery()
                myConn.Close()
            End If


        Catch ex As Exception
            ' Errors are shown to the user. Closing here frees the shared connection, since Open on an
            ' already open connection throws.
            myConn.Close()
            MsgBox("The project could not be saved: " & ex.Message, MsgBoxStyle.Critical, Me.Text)
        End Try


    End Sub

    ''' <summary>
    ''' Writes this project's Template row in one command. The values come from the form controls,
    ''' and pn is refreshed from the caption first.
    ''' </summary>
    Private Sub templateUpdate()
        pn = Me.Text


        Dim Model As String = ModelRichTextBox.Text
        Dim Title As String = TitleRichTextBox.Text
        Dim l1x, l2x, l3x, l4x, l5x, l6x, d1, d2 As String
        Dim psi1, psi2, n7, n8, n9, e1, w1, w2, w3, w4, w5, e2, g1, izx, iyy, ax, ay, az, V1 As String
        Dim xs, Es As String

        l1x = TextBox1.Text
        l2x = TextBox5.Text
        l3x = TextBox6.Text
        l4x = TextBox7.Text
        l5x = TextBox8.Text
        l6x = TextBox9.Text
        d1 = TextBox10.Text
        d2 = TextBox11.Text
        psi1 = ComboBox5.Text
        psi2 = ComboBox6.Text
        n7 = TextBox78.Text
        n8 = TextBox69.Text
        n9 = TextBox70.Text
        e1 = TextBox71.Text
        w1 = TextBox72.Text
        w2 = TextBox79.Text
        w3 = TextBox73.Text
        w4 = TextBox74.Text
        w5 = TextBox75.Text
        e2 = TextBox76.Text
        g1 = TextBox77.Text
        izx = TextBox37.Text
        iyy = TextBox38.Text
        ax = TextBox40.Text
        ay = TextBox40.Text
        az = TextBox41.Text
        V1 = V1TextBox.Text
        xs = XsTextBox.Text
        Es = EsTextBox.Text


        Dim sellezoTemplate As String


        ' OleDb ignores parameter names and fills each ? in the order the parameters were added.
        ' There are 31 SET markers plus the Project_Name marker, 32 values in all. For example,
        ' the fourth value added, XsTextBox.Text, goes to Xs, and the sixth, TextBox5.Text, goes
        ' to S1. Adding, removing or reordering a column here needs the same change in the
        ' AddWithValue list.
        sellezoTemplate = "UPDATE Template SET Model = ?, Title = ?, L1 = ?" _
                      & ", Xs = ?" _
                      & ", Es = ?" _
                      & ", S1 = ?" _
                      & ", S2 = ?" _
                      & ", S3 = ?" _
                      & ", S4 = ?" _
                      & ", S5 = ?" _
                      & ", D = ?" _
                      & ", Xc = ?" _
                      & ", N = ?" _
                      & ", I = ?" _
                      & ", CS = ?" _
                      & ", C1 = ?" _
                      & ", C2 = ?" _
                      & ", C3 = ?" _
                      & ", C4 = ?" _
                      & ", CE = ?" _
                      & ", W1 = ?" _
                      & ", W2 = ?" _
                      & ", W3 = ?" _
                      & ", W4 = ?" _
                      & ", W5 = ?" _
                      & ", E = ?" _
                      & ", G = ?" _
                      & ", Izz = ?" _
                      & ", Iyy = ?" _
                      & ", A = ?" _
                      & ", V1 = ?" _
                      & " Where Project_Name = ?"
        Dim f As New OleDb.OleDbCommand(sellezoTemplate, myConn)
        ' Each value is sent as a String, taken straight from the control's text, with no
        ' conversion.
        f.CommandType = CommandType.Text
        f.Parameters.AddWithValue("?", Model)
        f.Parameters.AddWithValue("?", Title)
        f.Parameters.AddWithValue("?", l1x)
        f.Parameters.AddWithValue("?", xs)
        f.Parameters.AddWithValue("?", Es)
        f.Parameters.AddWithValue("?", l2x)
        f.Parameters.AddWithValue("?", l3x)
        f.Parameters.AddWithValue("?", l4x)
        f.Parameters.AddWithValue("?", l5x)
        f.Parameters.AddWithValue("?", l6x)
        f.Parameters.AddWithValue("?", d1)
        f.Parameters.AddWithValue("?", d2)
        f.Parameters.AddWithValue("?", psi1)
        f.Parameters.AddWithValue("?", psi2)
        f.Parameters.AddWithValue("?", n7)
        f.Parameters.AddWithValue("?", n8)
        f.Parameters.AddWithValue("?", n9)
        f.Parameters.AddWithValue("?", e1)
        f.Parameters.AddWithValue("?", w1)
        f.Parameters.AddWithValue("?", w2)
        f.Parameters.AddWithValue("?", w3)
        f.Parameters.AddWithValue("?", w4)
        f.Parameters.AddWithValue("?", w5)
        f.Parameters.AddWithValue("?", e2)
        f.Parameters.AddWithValue("?", g1)
        f.Parameters.AddWithValue("?", izx)
        f.Parameters.AddWithValue("?", iyy)
        f.Parameters.AddWithValue("?", ax)
        f.Parameters.AddWithValue("?", ay)
        f.Parameters.AddWithValue("?", az)
        f.Parameters.AddWithValue("?", V1)
        f.Parameters.AddWithValue("?", pn)
        ' The shared connection must be closed on entry, because Open throws if it is already
        ' open. If ExecuteNonQuery throws, Close is skipped here and saveAll's Catch closes the
        ' connection instead.
        myConn.Open()
        f.ExecuteNonQuery()
        myConn.Close()

    End Sub


    ''' <summary>
    ''' The Button handlers only change the visible tab page. Button1 and Button9 both show
    ''' TabPage2; Button2 shows TabPage1.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        TabControl1.SelectTab(TabPage2)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        TabControl1.SelectTab(TabPage1)


    End Sub

    ''' <summary>
    ''' Also moves focus to TextBox37, the first box loaded from the template on that page.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        TabControl1.SelectTab(TabPage3)
        TextBox37.Select()


    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        TabControl1.SelectTab(TabPage2)

    End Sub

    ''' <summary>
    ''' TabPage4 opens with focus on TextBox43.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

        TabControl1.SelectTab(TabPage4)
        TextBox43.Select()


    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        TabControl1.SelectTab(TabPage3)


    End Sub


    ''' <summary>
    ''' Reloads only the Inelastic table. It uses whatever pn was set last and does not read Me.Text
    ''' again.
    ''' </summary>
    Private Sub InelasticFill()

        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)


    End Sub

End Class
