' Loads the dead-load, inelastic and template records for the project whose name is the form's
' caption, and shows the template and inelastic values in text boxes and combo boxes on a set of
' tab pages. The hidden grids are only the source of those values: Load copies fixed cell
' positions from their first row into the visible controls. On closing, saveAll sends the controls
' back with a parameterised UPDATE, then stores or deletes the dead-load rows. The project name in
' pn and the one shared connection myConn are used by every database step, and each step opens and
' closes that connection itself.
Partial Public Class BCFix4PDHForm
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
    ''' Project name read from the form caption; it is the key for every FillByProjectName call and
    ''' every WHERE clause in this form.
    ''' </summary>
    Private pn As String
    ''' <summary>
    ''' Shared, so every open instance of this form uses the same connection object; each command
    ''' opens it and closes it again, and Open fails if the connection is already open.
    ''' </summary>
    Private Shared myConn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")

    Private Sub BCFix4PDHForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, bound boxes, combos and grids need help to act as on Windows (MonoControls).
        MonoControls.ActAsOnWindows(Me)
        ' The caption must match the Project_Name stored in the database exactly, or the fills
        ' return no rows and the Rows(0) reads below fail.
        pn = Me.Text
        DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
        Me.TemplateTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Template, pn)
        ' Each number is a column position in the template grid, so reordering that grid's columns
        ' moves values into the wrong boxes; Rows(0) also requires that the project has at least
        ' one template row.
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
        ' The interaction type is taken from column 12 of the first inelastic row, which must
        ' exist.
        Me.ComboBox4.Text = InelasticDataGridView.Rows(0).Cells(12).Value.ToString
        ' Empty or "No Interaction" disables the interaction inputs; the plastic-moment option
        ' enables them; any other text leaves GroupBox2 as it is.
        If ComboBox4.Text = "" Then
            GroupBox2.Enabled = False
        Else
            If ComboBox4.Text = "No Interaction" Then
                GroupBox2.Enabled = False
            End If
            If ComboBox4.Text = "Plastic Moment-Axial Load Interaction" Then
                GroupBox2.Enabled = True
            End If
        End If
        ' Makes every inelastic column read-only so the hidden grid is never edited directly.
        For Each Column As DataGridViewBand In InelasticDataGridView.Columns
            Column.ReadOnly = True
        Next

        ' These grids and boxes only carry data for loading and saving, so they are hidden from
        ' the user.
        TemplateDataGridView.Visible = False
        V1TextBox.Visible = False
        InelasticDataGridView.Visible = False
        TextBox68.Visible = False
        TextBox42.Visible = False
    End Sub

    Private Sub BCFix4PDHForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Under Mono an MDI child's window, and with it its grids' rows, is gone by FormClosed, so
        ' the save runs while the form is closing.
        Call saveAll()
    End Sub

    ''' <summary>
    ''' Saves the template first, then the inelastic data, then the dead loads; an exception at any
    ''' step skips the steps after it.
    ''' </summary>
    Private Sub saveAll()
        Try
            templateUpdate()
            InelasticUpdate2()


            ' The caption is read again so the save uses the project name at closing time.
            pn = Me.Text
            ' RowCount can include a new-record placeholder row, so lastIndex is the index of that
            ' last row. Example: RowCount 4 gives lastIndex 3, and rows 0 to 2 are stamped.
            Dim lastIndex As Integer = DeadLoadDataGridView.RowCount - 1
            Dim rowIndex As Integer
            If lastIndex > 0 Then
                ' The loop stops before the last row, so the placeholder row is not given a
                ' project name.
                For rowIndex = 0 To lastIndex - 1
                    DeadLoadDataGridView.Rows(rowIndex).Cells(1).Value = pn
                Next
                ' Validate commits any cell still being edited, EndEdit pushes it into the
                ' DataTable, Update writes the changes, and the refill reloads the rows from the
                ' database.
                Me.Validate()
                Me.DeadLoadBindingSource.EndEdit()
                Me.DeadLoadTableAdapter.Update(AccessDatabase1DataSet.DeadLoad)
                DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
            End If
            ' A count of one means only the placeholder row is left, so all of this project's
            ' dead-load rows are deleted. A count of zero (lastIndex -1) does nothing.
            If lastIndex = 0 Then
                Dim aSQLString As String
                aSQLString = "Delete * from DeadLoad Where Project_Name = ?"
                Dim aCommand As New OleDb.OleDbCommand(aSQLString, myConn)
                aCommand.Parameters.AddWithValue("@Project_Name", pn)
                ' If the command throws after Open, the Catch below closes the shared connection
                ' so the next Open does not fail.
                myConn.Open()
                aCommand.ExecuteNonQuery()
                myConn.Close()
            End If

        Catch ex As Exception
            ' Closes the connection left open by a failed step, which may be in templateUpdate,
            ' because templateUpdate has no handler of its own.
            myConn.Close()
            MsgBox("The project could not be saved: " & ex.Message, MsgBoxStyle.Critical, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' Reads every template control into a local variable and writes them all to the project's
    ''' template row with a single UPDATE.
    ''' </summary>
    Private Sub templateUpdate()
        pn = Me.Text
        Dim R1 As String = ModelRichTextBox.Text
        Dim R2 As String = TitleRichTextBox.Text
        Dim L1 As String = TextBox1.Text
        Dim L2 As String = TextBox2.Text
        Dim S1 As String = TextBox5.Text
        Dim S2 As String = TextBox6.Text
        Dim S3 As String = TextBox7.Text
        Dim S4 As String = TextBox8.Text
        Dim S5 As String = TextBox9.Text
        Dim D As String = TextBox10.Text
        Dim Xc As String = TextBox11.Text
        Dim N As String = ComboBox5.Text
        Dim I As String = ComboBox6.Text

        Dim CS As String = TextBox78.Text
        Dim C1 As String = TextBox69.Text
        Dim C2 As String = TextBox70.Text
        Dim C3 As String = TextBox71.Text
        Dim C4 As String = TextBox72.Text
        Dim CE As String = TextBox79.Text
        Dim W1 As String = TextBox73.Text
        Dim W2 As String = TextBox74.Text
        Dim W3 As String = TextBox75.Text
        Dim W4 As String = TextBox76.Text
        Dim W5 As String = TextBox77.Text
        Dim e As String = TextBox37.Text
        Dim G As String = TextBox38.Text
        Dim Izz As String = TextBox40.Text
        Dim Iyy As String = TextBox40.Text
        Dim A As String = TextBox41.Text
        Dim V1 As String = V1TextBox.Text

        ' Uses ? placeholders so the text in the boxes is passed as parameter values and not
        ' pasted into the SQL.
        Dim StrSQL As String = "UPDATE Template SET Model = ?, Title = ?" _
         & ", L1 = ?, L2 = ?" _
         & ", S1 = ?, S2 = ?, S3 = ?, S4 = ?" _
         & ", S5 = ?, D = ?, Xc = ?, N = ?, I = ?" _
         & ", CS = ?, C1 = ?, C2 = ?, C3 = ?" _
         & ", C4 = ?, CE = ?" _
         & ", W1 = ?, W2 = ?, W3 = ?, W4 = ?, W5 = ?" _
         & ", E = ?, G = ?, Izz = ?, Iyy = ?, A = ?" _
         & ", V1 = ? Where Project_Name = ?"

        ' OleDb matches parameters to the ? marks by position, not by name, so the AddWithValue
        ' calls must stay in the same order as the columns in StrSQL, with Project_Name last.
        Dim cmd As New OleDb.OleDbCommand(StrSQL, myConn)
        ' Every value is passed as a string, so the database converts it to the column type; a box
        ' whose text does not convert makes ExecuteNonQuery throw.
        cmd.Parameters.AddWithValue("@Model", R1)
        cmd.Parameters.AddWithValue("@Title", R2)
        cmd.Parameters.AddWithValue("@L1", L1)
        cmd.Parameters.AddWithValue("@L2", L2)
        cmd.Parameters.AddWithValue("@S1", S1)
        cmd.Parameters.AddWithValue("@S2", S2)
        cmd.Parameters.AddWithValue("@S3", S3)
        cmd.Parameters.AddWithValue("@S4", S4)
        cmd.Parameters.AddWithValue("@S5", S5)
        cmd.Parameters.AddWithValue("@D", D)
        cmd.Parameters.AddWithValue("@Xc", Xc)
        cmd.Parameters.AddWithValue("@N", N)
        cmd.Parameters.AddWithValue("@I", I)
        cmd.Parameters.AddWithValue("@CS", CS)
        cmd.Parameters.AddWithValue("@C1", C1)
        cmd.Parameters.AddWithValue("@C2", C2)
        cmd.Parameters.AddWithValue("@C3", C3)
        cmd.Parameters.AddWithValue("@C4", C4)
        cmd.Parameters.AddWithValue("@CE", CE)
        cmd.Parameters.AddWithValue("@W1", W1)
        cmd.Parameters.AddWithValue("@W2", W2)
        cmd.Parameters.AddWithValue("@W3", W3)
        cmd.Parameters.AddWithValue("@W4", W4)
        cmd.Parameters.AddWithValue("@W5", W5)
        cmd.Parameters.AddWithValue("@E", e)
        cmd.Parameters.AddWithValue("@G", G)
        cmd.Parameters.AddWithValue("@Izz", Izz)
        cmd.Parameters.AddWithValue("@Iyy", Iyy)
        cmd.Parameters.AddWithValue("@A", A)
        cmd.Parameters.AddWithValue("@V1", V1)
        cmd.Parameters.AddWithValue("@Project_Name", pn)

        cmd.CommandType = CommandType.Text
        ' Any exception from here on leaves the connection open for saveAll's handler to close.
        myConn.Open()
        cmd.ExecuteNonQuery()
        myConn.Close()
    End Sub

    ''' <summary>
    ''' The Button click handlers below move between tab pages in the order TabPage1, TabPage2,
    ''' TabPage3, TabPage4.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.TabControl1.SelectTab(TabPage2)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.TabControl1.SelectTab(TabPage1)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.TabControl1.SelectTab(TabPage3)
        ' Puts the cursor in the first box on the page just shown.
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
    ''' Reloads the inelastic rows for the project held in pn. pn must already be set, as Load and
    ''' saveAll do.
    ''' </summary>
    Private Sub InelasticFill()
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
    End Sub


End Class
