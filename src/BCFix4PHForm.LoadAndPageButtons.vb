' Loads and saves one project's data on a form whose caption is the project name. On load, three
' tables are filled for that project, and values from the first Template row and the first
' Inelastic row are copied out of hidden grids into the visible boxes. On closing, saveAll writes
' the boxes back to Template with a parameterized UPDATE and calls InelasticUpdate2. It then
' either pushes the DeadLoad grid's edits through its table adapter or deletes the project's
' DeadLoad rows when the grid is empty. A single shared OleDb connection is opened and closed
' around each direct command, and the buttons move between the four tab pages.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Drawing
Imports Microsoft.Office
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.OWC11
Imports System.Runtime.InteropServices
Partial Public Class BCFix4PHForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets the Handles clauses in this class attach to these controls' events.
    ''' </summary>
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
    ''' <summary>
    ''' This grid stays bound to the Template table but is hidden on load; it only carries values
    ''' between the data set and the boxes.
    ''' </summary>
    Friend WithEvents TemplateDataGridView As System.Windows.Forms.DataGridView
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
    Friend WithEvents InelasticDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents F2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents F1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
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
    ''' The project name, taken from the form caption, filters every fill and every save. Load,
    ''' saveAll and templateUpdate each refresh it before use.
    ''' </summary>
    Dim pn As String

    Private Sub BCFix4PHForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, bound boxes, combos and grids need help to act as on Windows (MonoControls).
        MonoControls.ActAsOnWindows(Me)

        ' The caption must already hold the project name when the form loads, or every fill below
        ' returns another project's rows or none.
        pn = Me.Text
        Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
        Me.TemplateTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Template, pn)

        ' Each read needs the Template fill to have produced a row, so this line throws if none
        ' was loaded. A DBNull cell becomes an empty string through ToString.
        TextBox11.Text = TemplateDataGridView.Rows(0).Cells(36).Value.ToString
        ComboBox5.Text = TemplateDataGridView.Rows(0).Cells(37).Value.ToString
        ComboBox6.Text = TemplateDataGridView.Rows(0).Cells(38).Value.ToString


        ' The cell indexes are column positions in the Template grid, so reordering or adding grid
        ' columns changes which field each box receives. templateUpdate writes these same boxes
        ' back by column name.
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


        ' The interaction choice comes from the first Inelastic row, which has the same row
        ' requirement as the Template reads above.
        ComboBox4.Text = InelasticDataGridView.Rows(0).Cells(12).Value.ToString

        ' Only the text "Plastic Moment-Axial Load Interaction" enables GroupBox2. Empty text and
        ' "No Interaction" disable it, and any other text leaves the group as it was.
        If ComboBox4.Text = "" Then
            GroupBox2.Enabled = False
        ElseIf ComboBox4.Text = "No Interaction" Then
            GroupBox2.Enabled = False
        ElseIf ComboBox4.Text = "Plastic Moment-Axial Load Interaction" Then
            GroupBox2.Enabled = True
        End If

        Dim column As DataGridViewBand
        ' Every column of the Inelastic grid is set read-only, so that grid only serves as a
        ' source of values here.
        For Each column In InelasticDataGridView.Columns
            column.ReadOnly = True
        Next

        ' Hidden controls keep their bindings and values; V1TextBox, for one, is still read by
        ' templateUpdate when saving.
        TemplateDataGridView.Visible = False
        V1TextBox.Visible = False
        InelasticDataGridView.Visible = False
        TextBox68.Visible = False
        TextBox42.Visible = False
    End Sub
#Region "Save"
    Private Sub BCFix4PHForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Under Mono an MDI child's window, and with it its grids' rows, is gone by FormClosed, so
        ' the save runs while the form is closing.
        saveAll()
    End Sub
    ''' <summary>
    ''' Shared by all instances of the form; each direct command opens and then closes it, so two
    ''' commands must not run on it at once. |DataDirectory| is resolved from the application's data
    ''' directory at run time.
    ''' </summary>
    Private Shared myConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")
    ''' <summary>
    ''' Saves Template first, then Inelastic, then DeadLoad. An exception at any step skips the
    ''' steps after it and is reported in a message box. The form still closes, because the closing
    ''' is never cancelled.
    ''' </summary>
    Private Sub saveAll()

        Try

            templateUpdate()
            InelasticUpdate2()

            Dim j, NumRows As Integer
            Dim strSQL As String

            pn = Me.Text

            ' Subtracting one leaves out the grid's trailing new-record row. With three entered
            ' loads, RowCount is 4 and NumRows is 3, so the loop stamps rows 0 to 2.
            NumRows = Me.DeadLoadDataGridView.RowCount - 1
            If NumRows > 0 Then
                For j = 0 To NumRows - 1
                    ' Cell 1 holds the project name. Stamping every row ties newly added loads to
                    ' this project, so FillByProjectName finds them again.
                    Me.DeadLoadDataGridView.Rows(j).Cells(1).Value = pn
                Next

                ' Validate commits the edit in the focused cell, and EndEdit pushes the current
                ' row into the DataTable. Without them, the last typed value would not reach
                ' Update.
                Me.Validate()
                Me.DeadLoadBindingSource.EndEdit()
                Me.DeadLoadTableAdapter.Update(Me.AccessDatabase1DataSet.DeadLoad)
                ' Refilling reloads the project's DeadLoad rows from the database after the write.
                Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
            End If
            ' When the grid holds only its new-record row, the project's stored DeadLoad rows are
            ' removed by a direct DELETE. If RowCount is 0, NumRows is -1 and neither branch runs.
            If NumRows = 0 Then
                strSQL = "Delete * from DeadLoad Where Project_Name = ?"
                Dim myCommand As New OleDbCommand(strSQL, myConn)
                ' OleDb binds "?" placeholders by position, so the parameter name passed here is
                ' not used for matching.
                myCommand.Parameters.AddWithValue("?", pn)
                myConn.Open()
                myCommand.ExecuteNonQuery()
                myConn.Close()
            End If
        Catch ex As Exception
            ' Closing here releases the shared connection if any step above failed between its
            ' Open and Close.
            myConn.Close()
            MsgBox("The project could not be saved: " & ex.Message, MsgBoxStyle.Critical, Me.Text)
        End Try

    End Sub
    ''' <summary>
    ''' Writes the boxes' texts to this project's Template row, passing every value as a string. An
    ''' UPDATE that matches no Project_Name changes nothing and raises no error.
    ''' </summary>
    Private Sub templateUpdate()
        pn = Me.Text
        Dim strSQL As String
        Dim Model As String = Me.ModelRichTextBox.Text
        Dim Title As String = Me.TitleRichTextBox.Text

        Dim L1, L2, S1, S2, S3, S4, S5, D, Xc As String
        Dim N, I, CS, C1, C2, C3, C4, CE, W1, W2, W3, W4, W5 As String
        Dim E, G, Iyy, Izz, A, V1 As String

        L1 = Me.TextBox1.Text
        L2 = Me.TextBox2.Text

        S1 = Me.TextBox5.Text
        S2 = Me.TextBox6.Text
        S3 = Me.TextBox7.Text
        S4 = Me.TextBox8.Text
        S5 = Me.TextBox9.Text
        D = Me.TextBox10.Text
        Xc = Me.TextBox11.Text
        N = Me.ComboBox5.Text
        I = Me.ComboBox6.Text
        CS = Me.TextBox78.Text
        C1 = Me.TextBox69.Text
        C2 = Me.TextBox70.Text
        C3 = Me.TextBox71.Text
        C4 = Me.TextBox72.Text
        CE = Me.TextBox79.Text
        W1 = Me.TextBox73.Text
        W2 = Me.TextBox74.Text
        W3 = Me.TextBox75.Text
        W4 = Me.TextBox76.Text
        W5 = Me.TextBox77.Text
        E = Me.TextBox37.Text
        G = Me.TextBox38.Text
        Izz = Me.TextBox40.Text
        Iyy = Me.TextBox40.Text
        A = Me.TextBox41.Text
        V1 = Me.V1TextBox.Text

        ' The statement has 31 placeholders: thirty SET values, then the project name for the
        ' WHERE clause.
        strSQL = "UPDATE Template SET Model = ?, Title = ?, L1 = ?, L2 = ?" & _
          ", S1 = ?, S2 = ?, S3 = ?, S4 = ?, S5 = ?, D = ?" & _
          ", Xc = ?, N = ?, I = ?, CS = ?, C1 = ?, C2 = ?" & _
          ", C3 = ?, C4 = ?, CE = ?, W1 = ?, W2 = ?, W3 = ?" & _
          ", W4 = ?, W5 = ?, E = ?, G = ?, Izz = ?, Iyy = ?" & _
          ", A = ?, V1 = ? Where Project_Name = ?"
        Dim myCommand As New OleDbCommand(strSQL, myConn)
        myCommand.CommandType = CommandType.Text
        ' Binding is positional, so these Add calls must follow the SET order exactly and end with
        ' pn. Adding a column means inserting its placeholder and its parameter at the same
        ' position.
        myCommand.Parameters.AddWithValue("?", Model)
        myCommand.Parameters.AddWithValue("?", Title)
        myCommand.Parameters.AddWithValue("?", L1)
        myCommand.Parameters.AddWithValue("?", L2)
        myCommand.Parameters.AddWithValue("?", S1)
        myCommand.Parameters.AddWithValue("?", S2)
        myCommand.Parameters.AddWithValue("?", S3)
        myCommand.Parameters.AddWithValue("?", S4)
        myCommand.Parameters.AddWithValue("?", S5)
        myCommand.Parameters.AddWithValue("?", D)
        myCommand.Parameters.AddWithValue("?", Xc)
        myCommand.Parameters.AddWithValue("?", N)
        myCommand.Parameters.AddWithValue("?", I)
        myCommand.Parameters.AddWithValue("?", CS)
        myCommand.Parameters.AddWithValue("?", C1)
        myCommand.Parameters.AddWithValue("?", C2)
        myCommand.Parameters.AddWithValue("?", C3)
        myCommand.Parameters.AddWithValue("?", C4)
        myCommand.Parameters.AddWithValue("?", CE)
        myCommand.Parameters.AddWithValue("?", W1)
        myCommand.Parameters.AddWithValue("?", W2)
        myCommand.Parameters.AddWithValue("?", W3)
        myCommand.Parameters.AddWithValue("?", W4)
        myCommand.Parameters.AddWithValue("?", W5)
        myCommand.Parameters.AddWithValue("?", E)
        myCommand.Parameters.AddWithValue("?", G)
        myCommand.Parameters.AddWithValue("?", Izz)
        myCommand.Parameters.AddWithValue("?", Iyy)
        myCommand.Parameters.AddWithValue("?", A)
        myCommand.Parameters.AddWithValue("?", V1)
        myCommand.Parameters.AddWithValue("?", pn)
        ' If ExecuteNonQuery throws, the connection stays open past this method; the Catch in
        ' saveAll closes it.
        myConn.Open()
        myCommand.ExecuteNonQuery()
        myConn.Close()

    End Sub
#End Region

    ''' <summary>
    ''' Tab navigation: Button1 and Button9 open TabPage2, Button2 returns to TabPage1, Button3 and
    ''' Button8 open TabPage3, and Button10 opens TabPage4.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TabControl1.SelectTab(TabPage2)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        TabControl1.SelectTab(TabPage1)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.TabControl1.SelectTab(TabPage3)
        ' Focus is moved to the page's first box after switching, so typing can start at once.
        TextBox37.Select()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.TabControl1.SelectTab(Me.TabPage2)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        TabControl1.SelectTab(TabPage4)
        ' As with Button3, the switch is followed by focusing a box on the new page.
        TextBox43.Select()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Me.TabControl1.SelectTab(Me.TabPage3)
    End Sub

    ''' <summary>
    ''' Reloads the Inelastic table using whatever project name pn last held, which Load, saveAll or
    ''' templateUpdate sets from the caption.
    ''' </summary>
    Private Sub InelasticFill()
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
    End Sub

End Class
