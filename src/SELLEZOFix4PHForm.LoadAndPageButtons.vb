' Loads one project's template, inelastic and dead-load rows from an Access database, keyed by the
' form caption as the project name, copies values from the first template and inelastic grid rows
' into the editing boxes, and writes them back while the form closes. Load fills the dataset
' tables through the table adapters, then reads grid cells by column position into boxes;
' templateUpdate later reads the same boxes back into a parameterized UPDATE. On closing, saveAll
' runs the template update, then InelasticUpdate2, then saves or clears the dead-load rows. One
' shared connection is opened and closed around each direct SQL command, and the buttons only
' switch tabs.
Imports System.Data.OleDb

Partial Public Class SELLEZOFix4PHForm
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
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents EsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents XsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EsLabel As System.Windows.Forms.Label
    Friend WithEvents XsLabel As System.Windows.Forms.Label

    ''' <summary>
    ''' Project name taken from the form caption; load, save and refill all key their rows by it, so
    ''' it is re-read from Me.Text before each of them.
    ''' </summary>
    Private pn As String

    ''' <summary>
    ''' Shared, so every instance of this form uses the same connection object; each direct command
    ''' opens it and closes it again, and the Catch in saveAll closes it when a command fails
    ''' midway.
    ''' </summary>
    Private Shared myConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")

    Private Sub SELLEZOFix4PHForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, bound boxes, combos and grids need help to act as on Windows (MonoControls).
        MonoControls.ActAsOnWindows(Me)
        Dim column As DataGridViewBand

        ' The caption is the only source of the project key, so a form whose caption is not a
        ' stored project name loads no rows.
        pn = Me.Text()

        ' These fills must run before the box copies below, which expect at least one Template row
        ' and one Inelastic row for the project in row 0 of their grids.
        Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
        Me.TemplateTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Template, pn)

        ' Cells are addressed by column position, so reordering the template grid's columns
        ' changes what each box receives. Cells 26, 27, 34, 35 and 41 are not copied.
        ' templateUpdate reads these same boxes, so for example cell 21 goes to TextBox78 and is
        ' saved back as CS.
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

        ' Cell 12 of the first inelastic row holds the interaction choice that decides below
        ' whether GroupBox2 can be edited.
        ComboBox4.Text = InelasticDataGridView.Rows(0).Cells(12).Value.ToString

        ' Only "Plastic Moment-Axial Load Interaction" enables GroupBox2; empty and "No
        ' Interaction" disable it, and any other text leaves it as the designer set it.
        If ComboBox4.Text = "" Then

            GroupBox2.Enabled = False

        ElseIf ComboBox4.Text = "No Interaction" Then

            GroupBox2.Enabled = False

        ElseIf ComboBox4.Text = "Plastic Moment-Axial Load Interaction" Then

            GroupBox2.Enabled = True

        End If

        For Each column In Me.InelasticDataGridView.Columns

            column.ReadOnly = True

        Next

        ' The grids and these boxes are hidden but stay in use as carriers of values: the grids
        ' are read above, and V1TextBox is saved as V1.
        TemplateDataGridView.Visible = False
        V1TextBox.Visible = False
        InelasticDataGridView.Visible = False
        TextBox68.Visible = False
        TextBox42.Visible = False


    End Sub

    Private Sub SELLEZOFix4PHForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Under Mono an MDI child's window, and with it its grids' rows, is gone by FormClosed, so
        ' the save runs while the form is closing. Any error is caught inside saveAll.
        saveAll()

    End Sub

    ''' <summary>
    ''' Saves in a fixed order: template, then inelastic, then dead load. An exception stops the
    ''' remaining steps and shows a message, but steps already done stay written to the database.
    ''' </summary>
    Private Sub saveAll()

        Dim i As Integer
        Dim j As Integer
        Dim myCommand As OleDbCommand
        Dim strSQL As String

        Try

            Call templateUpdate()

            Call InelasticUpdate2()

            pn = Me.Text()
            ' RowCount minus one leaves out the last grid row, the new-entry row. For example, 4
            ' displayed rows give i = 3, and rows 0 to 2 are stamped and saved.
            i = Me.DeadLoadDataGridView.RowCount - 1

            If i > 0 Then
                For j = 0 To (i - 1)

                    ' Column 1 is the project-name column, so rows the user typed in are tied to
                    ' this project before the adapter writes them.
                    Me.DeadLoadDataGridView.Rows(j).Cells(1).Value = pn

                Next
                ' Validate commits a cell still being edited and EndEdit pushes the bound row into
                ' the DataTable; without them the last edit would miss the Update. The refill then
                ' reloads the saved rows.
                Me.Validate()
                Me.DeadLoadBindingSource.EndEdit()
                Me.DeadLoadTableAdapter.Update(Me.AccessDatabase1DataSet.DeadLoad)
                Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)

            End If

            ' With only the new-entry row left, the user has removed every dead-load row, so this
            ' deletes all rows stored for the project directly. When RowCount is 0, i is -1 and
            ' neither branch runs.
            If i = 0 Then

                strSQL = "Delete * from DeadLoad Where Project_Name = ?"


                myCommand = New OleDbCommand(strSQL, myConn)
                ' OleDb binds "?" parameters by position, not by name, so their order must follow
                ' the placeholders in the SQL.
                myCommand.Parameters.AddWithValue("?", pn)
                myConn.Open()
                myCommand.ExecuteNonQuery()
                myConn.Close()

            End If


        Catch ex As Exception

            ' Closing a connection that is already closed does nothing, so this is harmless when
            ' the failure came before Open or after Close.
            myConn.Close()
            MsgBox("The project could not be saved: " & ex.Message, MsgBoxStyle.Critical, Me.Text)

        End Try


    End Sub

    ''' <summary>
    ''' Writes the template boxes back to the project's Template row with one UPDATE that has 32 SET
    ''' columns plus the project name, 33 parameters in all, each sent as text.
    ''' </summary>
    Private Sub templateUpdate()

        pn = Me.Text()

        Dim strSQL As String

        Dim Model As String
        Dim Title As String
        Dim L1 As String
        Dim L2 As String
        Dim Xs As String
        Dim Es As String
        Dim S1 As String
        Dim S2 As String
        Dim S3 As String
        Dim S4 As String
        Dim S5 As String
        Dim D As String
        Dim Xc As String
        Dim N As String
        Dim I As String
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

        Model = Me.ModelRichTextBox.Text
        Title = Me.TitleRichTextBox.Text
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
        V1 = V1TextBox.Text
        Xs = XsTextBox.Text
        Es = EsTextBox.Text

        strSQL = "UPDATE Template SET Model = ?, Title = ?, L1 = ?, L2 = ?, Xs = ?, Es = ?, S1 = ?, S2 = ?, S3 = ?, S4 = ?, S5 = ?, D = ?, Xc = ?, N = ?, I = ?, CS = ?, C1 = ?, C2 = ?, C3 = ?, C4 = ?, CE = ?, W1 = ?, W2 = ?, W3 = ?, W4 = ?, W5 = ?, E = ?, G = ?, Izz = ?, Iyy = ?, A = ?, V1 = ? Where Project_Name = ?"
        Dim myCommand As OleDbCommand = New OleDbCommand(strSQL, myConn)
        myCommand.CommandType = CommandType.Text
        ' The array order must match the placeholder order in strSQL exactly, and pn must stay
        ' last for the Where clause, because binding is positional.
        For Each value As String In New String() {Model, Title, L1, L2, Xs, Es, S1, S2, S3, S4, S5, D, Xc, N, I, CS, C1, C2, C3, C4, CE, W1, W2, W3, W4, W5, E, G, Izz, Iyy, A, V1, pn}
            myCommand.Parameters.AddWithValue("?", value)
        Next

        ' If ExecuteNonQuery throws, Close below is skipped, and the connection is closed by
        ' saveAll's Catch instead.
        myConn.Open()
        myCommand.ExecuteNonQuery()

        myConn.Close()

    End Sub
    ''' <summary>
    ''' Tab navigation: Button1 and Button9 go to TabPage2, Button2 to TabPage1, Button3 and Button8
    ''' to TabPage3, and Button10 to TabPage4.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Me.TabControl1.SelectTab(Me.TabPage2)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Me.TabControl1.SelectTab(Me.TabPage1)

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Me.TabControl1.SelectTab(Me.TabPage3)

        ' Puts the cursor in TextBox37, the box saved as E, so typing starts on the page's first
        ' value.
        TextBox37.Select()


    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        Me.TabControl1.SelectTab(Me.TabPage2)

    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

        Me.TabControl1.SelectTab(Me.TabPage4)

        TextBox43.Select()

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        Me.TabControl1.SelectTab(Me.TabPage3)

    End Sub

    ''' <summary>
    ''' Reloads the inelastic table for pn as last set by load or save, replacing the rows in the
    ''' dataset with those stored for that project.
    ''' </summary>
    Private Sub InelasticFill()

        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)


    End Sub

End Class
