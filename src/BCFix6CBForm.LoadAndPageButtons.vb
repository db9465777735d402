' Loads one project's DeadLoad, Inelastic and Template rows into the form, copies the Template
' values into editable boxes, and writes everything back when the form closes. The form's caption
' is the project name that keys every fill and every SQL statement. On load, Template cells are
' spread over text and combo boxes. On close, saveAll reads those boxes back into one
' parameterized UPDATE, calls InelasticUpdate2, and then either saves the DeadLoad grid through
' its adapter or deletes the project's DeadLoad rows. The two button handlers only switch tabs.
Imports System.Data.OleDb
Partial Public Class BCFix6CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid columns held as WithEvents fields so that handlers can attach to them with Handles;
    ''' nothing in this file refers to them by name.
    ''' </summary>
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
    Friend WithEvents DataGridViewTextBoxColumn192 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn193 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn194 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn195 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn196 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn197 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn198 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn199 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn200 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn201 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn202 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn203 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn204 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ALFA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ENDI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PTII As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HCI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BCI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HBI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BBI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRESI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ENDJ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PTIJ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HCJ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BCJ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HBJ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BBJ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRESJ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value5 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' One connection shared by all instances of the form. Each direct command opens it just before
    ''' executing and closes it right after, so it should be closed between saves. |DataDirectory|
    ''' is resolved to the application's data folder when the connection opens.
    ''' </summary>
    Private Shared myConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")

    ''' <summary>
    ''' Fills the three tables for the project named in the caption, copies Template values into the
    ''' input boxes, sets which group boxes are enabled, and hides controls that only carry data.
    ''' </summary>
    Private Sub BCFix6CBForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, bound boxes, combos and grids need help to act as on Windows (MonoControls).
        MonoControls.ActAsOnWindows(Me)

        ' The caption is the project key, so the caption must already be set when Load runs, or
        ' the fills return another project's rows or none.
        pn = Me.Text
        Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
        ' Template must be filled before the reads below, because they all come from its grid's
        ' first row. If the project has no Template row, Rows(0) throws and the rest of Load does
        ' not run.
        Me.TemplateTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Template, pn)

        'Dropdownlist
        Me.TextBox11.Text = TemplateDataGridView.Rows(0).Cells(36).Value.ToString
        ' Cells 21 to 43 of the first Template row go into the same boxes that templateUpdate
        ' later reads back. For example, cell 21 lands in TextBox78, which is saved as CS.
        Me.ComboBox5.Text = TemplateDataGridView.Rows(0).Cells(37).Value.ToString
        Me.ComboBox6.Text = TemplateDataGridView.Rows(0).Cells(38).Value.ToString

        Me.TextBox78.Text = TemplateDataGridView.Rows(0).Cells(21).Value.ToString
        Me.TextBox69.Text = TemplateDataGridView.Rows(0).Cells(22).Value.ToString
        Me.TextBox70.Text = TemplateDataGridView.Rows(0).Cells(23).Value.ToString
        Me.TextBox71.Text = TemplateDataGridView.Rows(0).Cells(24).Value.ToString
        Me.TextBox72.Text = TemplateDataGridView.Rows(0).Cells(25).Value.ToString
        Me.C5TextBox.Text = TemplateDataGridView.Rows(0).Cells(26).Value.ToString
        Me.C6TextBox.Text = TemplateDataGridView.Rows(0).Cells(27).Value.ToString
        Me.TextBox79.Text = TemplateDataGridView.Rows(0).Cells(28).Value.ToString
        Me.TextBox73.Text = TemplateDataGridView.Rows(0).Cells(29).Value.ToString
        Me.TextBox74.Text = TemplateDataGridView.Rows(0).Cells(30).Value.ToString
        Me.TextBox75.Text = TemplateDataGridView.Rows(0).Cells(31).Value.ToString
        Me.TextBox76.Text = TemplateDataGridView.Rows(0).Cells(32).Value.ToString
        Me.TextBox77.Text = TemplateDataGridView.Rows(0).Cells(33).Value.ToString
        Me.W6TextBox.Text = TemplateDataGridView.Rows(0).Cells(34).Value.ToString
        Me.W7TextBox.Text = TemplateDataGridView.Rows(0).Cells(35).Value.ToString
        Me.TextBox37.Text = TemplateDataGridView.Rows(0).Cells(39).Value.ToString
        Me.TextBox38.Text = TemplateDataGridView.Rows(0).Cells(40).Value.ToString
        Me.TextBox40.Text = TemplateDataGridView.Rows(0).Cells(42).Value.ToString
        Me.TextBox41.Text = TemplateDataGridView.Rows(0).Cells(43).Value.ToString

        ' An empty ComboBox4 disables both groups, just as index 0 does. With nothing selected,
        ' SelectedIndex is -1, so none of the index checks below change that.
        If ComboBox4.Text = "" Then
            Me.GroupBox2.Enabled = False
            Me.GroupBox4.Enabled = False
        End If

        If Me.ComboBox4.SelectedIndex = 0 Then
            Me.GroupBox2.Enabled = False
            Me.GroupBox4.Enabled = False
        End If

        ' Index 1 enables only GroupBox2 and index 2 only GroupBox4. Index 3 enables both, as if
        ' bit 0 stood for GroupBox2 and bit 1 for GroupBox4.
        If Me.ComboBox4.SelectedIndex = 1 Then
            Me.GroupBox2.Enabled = True
            Me.GroupBox4.Enabled = False
        End If

        If Me.ComboBox4.SelectedIndex = 2 Then
            Me.GroupBox2.Enabled = False
            Me.GroupBox4.Enabled = True
        End If

        If Me.ComboBox4.SelectedIndex = 3 Then
            Me.GroupBox2.Enabled = True
            Me.GroupBox4.Enabled = True
        End If

        ' Every Inelastic column is set read-only, so the user cannot edit cells in that grid on
        ' this form.
        For Each col As DataGridViewBand In Me.InelasticDataGridView.Columns
            col.ReadOnly = True
        Next

        ' The Template grid only supplies values to the boxes, so it is hidden. V1TextBox is
        ' hidden too, but its text is still saved as V1 in templateUpdate.
        TemplateDataGridView.Visible = False
        V1TextBox.Visible = False
    End Sub

    ''' <summary>
    ''' All saving happens while the form closes. A failed write is reported inside saveAll.
    ''' </summary>
    Private Sub BCFix6CBForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Under Mono an MDI child's window, and with it its grids' rows, is gone by FormClosed, so
        ' the save runs while the form is closing.
        saveAll()
    End Sub

    ''' <summary>
    ''' Saves in a fixed order: Template, then Inelastic, then DeadLoad. An exception anywhere stops
    ''' the later steps, and the catch shows one message naming the failure.
    ''' </summary>
    Private Sub saveAll()
        Try
            Call templateUpdate()
            Call InelasticUpdate2()

            pn = Me.Text
            Dim ii As Integer
            Dim ij As Integer
            ' ij is one less than the row count, and the last grid row is never stamped or
            ' counted. RowCount 3 gives ij = 2, so rows 0 and 1 are saved. RowCount 1 gives ij =
            ' 0, so the delete branch runs. RowCount 0 gives ij = -1, and neither branch runs.
            ij = DeadLoadDataGridView.RowCount - 1

            If ij > 0 Then
                For ii = 0 To (ij - 1)
                    ' Writes the project name into column 1 of each counted row, so rows the user
                    ' added are saved under this project.
                    DeadLoadDataGridView.Rows(ii).Cells(1).Value = pn
                Next

                ' Validate commits the current cell edit, and EndEdit pushes pending binding edits
                ' into the DataTable. Without these steps, the last edit would be missing when
                ' Update runs.
                Me.Validate()
                Me.DeadLoadBindingSource.EndEdit()
                ' Update sends the table's added, changed and deleted rows to the database. The
                ' refill then reloads the project's rows so the table matches what was stored.
                Me.DeadLoadTableAdapter.Update(Me.AccessDatabase1DataSet.DeadLoad)
                Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
            End If

            ' The grid holds no counted rows, so all the project's DeadLoad records are removed
            ' with a direct DELETE instead of going through the adapter.
            If ij = 0 Then
                Dim str1 As String
                Dim cmd As OleDbCommand
                str1 = "Delete * from DeadLoad" & _
                     " Where Project_Name = ?"
                cmd = New OleDbCommand(str1, myConn)
                ' OleDb binds parameters by position, not by name. The single value here fills the
                ' single ? in the WHERE clause.
                cmd.Parameters.AddWithValue("@Project_Name", pn)

                myConn.Open()
                cmd.ExecuteNonQuery()
                myConn.Close()
            End If

        Catch ex As Exception
            ' Closes the shared connection if a direct command failed while it was open. Calling
            ' Close on a connection that is already closed does nothing, so this is harmless when
            ' the failure came before Open.
            myConn.Close()
            MsgBox("The project could not be saved: " & ex.Message, MsgBoxStyle.Critical, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the text of every input box to the project's Template row in one UPDATE. It has no
    ''' handler of its own, so a failure passes to saveAll's catch, which also closes the
    ''' connection.
    ''' </summary>
    Private Sub templateUpdate()
        pn = Me.Text

        ' Each value is the raw text of its control, sent unparsed as a string parameter.
        Dim MO As String = ModelRichTextBox.Text
        Dim TI As String = TitleRichTextBox.Text
        Dim L1 As String = TextBox1.Text
        Dim L2 As String = TextBox2.Text
        Dim L3 As String = TextBox3.Text
        Dim L4 As String = TextBox4.Text
        Dim L5 As String = Me.L5TextBox.Text
        Dim L6 As String = Me.L6TextBox.Text
        Dim S1 As String = TextBox5.Text
        Dim S2 As String = TextBox6.Text
        Dim S3 As String = TextBox7.Text
        Dim S4 As String = TextBox8.Text
        Dim S5 As String = TextBox9.Text
        Dim S6 As String = Me.S6TextBox.Text
        Dim S7 As String = Me.S7TextBox.Text
        Dim D As String = TextBox10.Text
        Dim Xc As String = TextBox11.Text
        Dim N As String = ComboBox5.Text
        Dim I As String = ComboBox6.Text
        Dim CS As String = TextBox78.Text
        Dim C1 As String = TextBox69.Text
        Dim C2 As String = TextBox70.Text
        Dim C3 As String = TextBox71.Text
        Dim C4 As String = TextBox72.Text
        Dim C5 As String = Me.C5TextBox.Text
        Dim C6 As String = Me.C6TextBox.Text
        Dim CE As String = TextBox79.Text
        Dim W1 As String = TextBox73.Text
        Dim W2 As String = TextBox74.Text
        Dim W3 As String = TextBox75.Text
        Dim W4 As String = TextBox76.Text
        Dim W5 As String = TextBox77.Text
        Dim W6 As String = Me.W6TextBox.Text
        Dim W7 As String = Me.W7TextBox.Text
        Dim E As String = TextBox37.Text
        Dim G As String = TextBox38.Text
        Dim Izz As String = TextBox40.Text
        Dim Iyy As String = TextBox40.Text
        Dim A As String = TextBox41.Text
        Dim V1 As String = V1TextBox.Text


        ' Every Template row whose Project_Name matches is updated. If none matches,
        ' ExecuteNonQuery simply affects zero rows and raises no error.
        Dim templateStr As String = "UPDATE Template SET Model = ?" & _
                           ", Title = ?" & _
                           ", L1 = ?" & _
                           ", L2 = ?" & _
                           ", L3 = ?" & _
                           ", L4 = ?" & _
                           ", L5 = ?" & _
                           ", L6 = ?" & _
                           ", S1 = ?" & _
                           ", S2 = ?" & _
                           ", S3 = ?" & _
                           ", S4 = ?" & _
                           ", S5 = ?" & _
                           ", S6 = ?" & _
                           ", S7 = ?" & _
                           ", D = ?" & _
                           ", Xc = ?" & _
                           ", N = ?" & _
                           ", I = ?" & _
                           ", CS = ?" & _
                           ", C1 = ?" & _
                           ", C2 = ?" & _
                           ", C3 = ?" & _
                           ", C4 = ?" & _
                           ", C5 = ?" & _
                           ", C6 = ?" & _
                           ", CE = ?" & _
                           ", W1 = ?" & _
                           ", W2 = ?" & _
                           ", W3 = ?" & _
                           ", W4 = ?" & _
                           ", W5 = ?" & _
                           ", W6 = ?" & _
                           ", W7 = ?" & _
                           ", E = ?" & _
                           ", G = ?" & _
                           ", Izz = ?" & _
                           ", Iyy = ?" & _
                           ", A = ?" & _
                           ", V1 = ?" & _
                           " Where Project_Name = ?"
        Dim cmd As OleDbCommand
        cmd = New OleDbCommand(templateStr, myConn)
        cmd.CommandType = CommandType.Text
        ' OleDb ignores these parameter names and matches values to the ? markers strictly in
        ' order. Adding or moving a column in the SQL needs the same change here, with
        ' @Project_Name kept last to match the WHERE clause.
        cmd.Parameters.AddWithValue("@Model", MO)
        cmd.Parameters.AddWithValue("@Title", TI)
        cmd.Parameters.AddWithValue("@L1", L1)
        cmd.Parameters.AddWithValue("@L2", L2)
        cmd.Parameters.AddWithValue("@L3", L3)
        cmd.Parameters.AddWithValue("@L4", L4)
        cmd.Parameters.AddWithValue("@L5", L5)
        cmd.Parameters.AddWithValue("@L6", L6)
        cmd.Parameters.AddWithValue("@S1", S1)
        cmd.Parameters.AddWithValue("@S2", S2)
        cmd.Parameters.AddWithValue("@S3", S3)
        cmd.Parameters.AddWithValue("@S4", S4)
        cmd.Parameters.AddWithValue("@S5", S5)
        cmd.Parameters.AddWithValue("@S6", S6)
        cmd.Parameters.AddWithValue("@S7", S7)
        cmd.Parameters.AddWithValue("@D", D)
        cmd.Parameters.AddWithValue("@Xc", Xc)
        cmd.Parameters.AddWithValue("@N", N)
        cmd.Parameters.AddWithValue("@I", I)
        cmd.Parameters.AddWithValue("@CS", CS)
        cmd.Parameters.AddWithValue("@C1", C1)
        cmd.Parameters.AddWithValue("@C2", C2)
        cmd.Parameters.AddWithValue("@C3", C3)
        cmd.Parameters.AddWithValue("@C4", C4)
        cmd.Parameters.AddWithValue("@C5", C5)
        cmd.Parameters.AddWithValue("@C6", C6)
        cmd.Parameters.AddWithValue("@CE", CE)
        cmd.Parameters.AddWithValue("@W1", W1)
        cmd.Parameters.AddWithValue("@W2", W2)
        cmd.Parameters.AddWithValue("@W3", W3)
        cmd.Parameters.AddWithValue("@W4", W4)
        cmd.Parameters.AddWithValue("@W5", W5)
        cmd.Parameters.AddWithValue("@W6", W6)
        cmd.Parameters.AddWithValue("@W7", W7)
        cmd.Parameters.AddWithValue("@E", E)
        cmd.Parameters.AddWithValue("@G", G)
        cmd.Parameters.AddWithValue("@Izz", Izz)
        cmd.Parameters.AddWithValue("@Iyy", Iyy)
        cmd.Parameters.AddWithValue("@A", A)
        cmd.Parameters.AddWithValue("@V1", V1)
        cmd.Parameters.AddWithValue("@Project_Name", pn)
        ' Opened only around the single statement, so the shared connection is free again for
        ' InelasticUpdate2 and the DeadLoad steps that follow.
        myConn.Open()
        cmd.ExecuteNonQuery()
        myConn.Close()
    End Sub

    ''' <summary>
    ''' Moves to the second tab page.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.TabControl1.SelectTab(Me.TabPage2)
    End Sub

    ''' <summary>
    ''' Moves back to the first tab page.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.TabControl1.SelectTab(Me.TabPage1)
    End Sub

End Class
