' Loads one project's data into the form's boxes and writes it back when the form closes. The
' form's title is the project key. On load, three table adapters fill the data set for that
' project, and values from the first Template row and the first Inelastic row are copied by column
' position into text and combo boxes. The helper grids are then hidden. On closing, saveAll writes
' the boxes back to the Template row with a parameterized UPDATE, calls InelasticUpdate2, and then
' saves or clears the DeadLoad rows; the other handlers only switch tabs and set focus.
Imports System.Data.OleDb

Partial Public Class SELLEZOFix5PHForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These controls are declared WithEvents so that Handles clauses can attach event handlers to
    ''' them.
    ''' </summary>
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
    ''' One connection is shared by every instance of the form, so each command opens it right
    ''' before it runs and closes it straight after; |DataDirectory| is replaced at run time by the
    ''' application's data folder.
    ''' </summary>
    Private Shared myConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")

    Private Sub SELLEZOFix5PHForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, bound boxes, combos and grids need help to act as on Windows (MonoControls).
        MonoControls.ActAsOnWindows(Me)

        ' Every fill, update and delete below filters on this title, so the form's Text must hold
        ' the project name before the form loads.
        pn = Me.Text

        ' Each adapter fills its table with only this project's rows, and the bound grids show
        ' those tables.
        Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)

        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)

        Me.TemplateTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Template, pn)

        ' Cells are read by index, so these numbers must match the Template table's column order.
        ' If the project has no Template row, Rows(0) has no values to read and the load throws.
        TextBox11.Text = TemplateDataGridView.Rows(0).Cells(36).Value.ToString
        ComboBox5.Text = TemplateDataGridView.Rows(0).Cells(37).Value.ToString
        ComboBox6.Text = TemplateDataGridView.Rows(0).Cells(38).Value.ToString

        TextBox78.Text = TemplateDataGridView.Rows(0).Cells(21).Value.ToString
        TextBox69.Text = TemplateDataGridView.Rows(0).Cells(22).Value.ToString
        TextBox70.Text = TemplateDataGridView.Rows(0).Cells(23).Value.ToString
        TextBox71.Text = TemplateDataGridView.Rows(0).Cells(24).Value.ToString
        TextBox72.Text = TemplateDataGridView.Rows(0).Cells(25).Value.ToString
        C5TextBox.Text = TemplateDataGridView.Rows(0).Cells(26).Value.ToString
        TextBox79.Text = TemplateDataGridView.Rows(0).Cells(28).Value.ToString

        TextBox73.Text = TemplateDataGridView.Rows(0).Cells(29).Value.ToString
        TextBox74.Text = TemplateDataGridView.Rows(0).Cells(30).Value.ToString
        TextBox75.Text = TemplateDataGridView.Rows(0).Cells(31).Value.ToString
        TextBox76.Text = TemplateDataGridView.Rows(0).Cells(32).Value.ToString
        TextBox77.Text = TemplateDataGridView.Rows(0).Cells(33).Value.ToString
        W6TextBox.Text = TemplateDataGridView.Rows(0).Cells(34).Value.ToString

        TextBox37.Text = TemplateDataGridView.Rows(0).Cells(39).Value.ToString
        TextBox38.Text = TemplateDataGridView.Rows(0).Cells(40).Value.ToString

        TextBox40.Text = TemplateDataGridView.Rows(0).Cells(42).Value.ToString
        TextBox41.Text = TemplateDataGridView.Rows(0).Cells(43).Value.ToString
        ' The interaction type is read from column 12 of the first Inelastic row.
        ComboBox4.Text = InelasticDataGridView.Rows(0).Cells(12).Value.ToString

        ' An empty type or "No Interaction" disables GroupBox2, and only the plastic moment-axial
        ' interaction enables it. Any other text leaves its Enabled state unchanged.
        If ComboBox4.Text = "" Then
            GroupBox2.Enabled = False
        ElseIf ComboBox4.Text = "No Interaction" Then
            GroupBox2.Enabled = False

        End If
        If ComboBox4.Text = "Plastic Moment-Axial Load Interaction" Then

            GroupBox2.Enabled = True
        End If

        'Column modification code to read only 

        For Each column As DataGridViewBand In InelasticDataGridView.Columns
            ' Locks every Inelastic column so that the grid cannot be edited.
            column.ReadOnly = True
        Next

        'This is to hide unwanted fields

        TemplateDataGridView.Visible = False
        V1TextBox.Visible = False

        InelasticDataGridView.Visible = False
        TextBox68.Visible = False
        TextBox42.Visible = False


    End Sub

    ''' <summary>
    ''' saveAll catches its own errors and e.Cancel is never set, so the form closes even when the
    ''' save fails.
    ''' </summary>
    Private Sub SELLEZOFix5PHForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Under Mono an MDI child's window, and with it its grids' rows, is gone by FormClosed, so
        ' the save runs while the form is closing.
        saveAll()
    End Sub

    ''' <summary>
    ''' Saves in a fixed order: the Template row, then the Inelastic data, then DeadLoad. If any
    ''' step throws, the steps after it are skipped, and the catch closes the shared connection and
    ''' reports the message.
    ''' </summary>
    Private Sub saveAll()

        Try

            templateUpdate()
            InelasticUpdate2()

            pn = Me.Text

            'save deadload
            Dim nr As Integer = DeadLoadDataGridView.RowCount - 1
            If nr > 0 Then
                For i As Integer = 0 To nr - 1

                    ' Puts the project name into column 1 so that rows typed into the grid belong
                    ' to this project before the adapter inserts them.
                    DeadLoadDataGridView.Rows.Item(i).Cells(1).Value = pn
                Next
                ' Validate and EndEdit push any cell still being edited into the data set. Update
                ' then sends the inserts, changes and deletions, and the refill reloads the
                ' project's rows from the database.
                Me.Validate()
                Me.DeadLoadBindingSource.EndEdit()
                Me.DeadLoadTableAdapter.Update(Me.AccessDatabase1DataSet.DeadLoad)
                Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)

            End If
            ' When no data rows remain, the adapter is skipped and the project's DeadLoad records
            ' are deleted directly. If RowCount is 0, nr is -1 and neither branch runs.
            If nr = 0 Then
                Dim sqlQuery As String = "Delete * from DeadLoad Where Project_Name = ?"
                Dim dcm As New OleDbCommand(sqlQuery, myConn)
                dcm.Parameters.AddWithValue("@Project_Name", pn)

                myConn.Open()
                dcm.ExecuteNonQuery()
                myConn.Close()
            End If

        Catch ex As Exception

            myConn.Close()
            MsgBox("The project could not be saved: " & ex.Message, MsgBoxStyle.Critical, Me.Text)

        End Try

    End Sub

    ''' <summary>
    ''' Copies every Template field from its box into a local string and writes them all to the
    ''' project's Template row in one UPDATE.
    ''' </summary>
    Private Sub templateUpdate()

        pn = Me.Text

        Dim Model As String = ModelRichTextBox.Text
        Dim Title As String = TitleRichTextBox.Text
        Dim L1 As String = TextBox1.Text
        Dim L2 As String = TextBox2.Text
        Dim S1 As String = TextBox5.Text
        Dim S2 As String = TextBox6.Text
        Dim S3 As String = TextBox7.Text
        Dim S4 As String = TextBox8.Text
        Dim S5 As String = TextBox9.Text
        Dim S6 As String = S6TextBox.Text
        Dim D As String = TextBox10.Text
        Dim Xc As String = TextBox11.Text
        Dim N As String = ComboBox5.Text
        Dim I As String = ComboBox6.Text
        Dim CS As String = TextBox78.Text
        Dim C1 As String = TextBox69.Text
        Dim C2 As String = TextBox70.Text
        Dim C3 As String = TextBox71.Text
        Dim C4 As String = TextBox72.Text
        Dim C5 As String = C5TextBox.Text
        Dim CE As String = TextBox79.Text
        Dim W1 As String = TextBox73.Text
        Dim W2 As String = TextBox74.Text
        Dim W3 As String = TextBox75.Text
        Dim W4 As String = TextBox76.Text
        Dim W5 As String = TextBox77.Text
        Dim W6 As String = W6TextBox.Text
        Dim E As String = TextBox37.Text
        Dim G As String = TextBox38.Text

        Dim Izz As String = TextBox40.Text
        Dim Iyy As String = TextBox40.Text
        Dim A As String = TextBox41.Text
        Dim V1 As String = V1TextBox.Text
        Dim Xs As String = XsTextBox.Text
        Dim Es As String = EsTextBox.Text


        Dim sqlQuery As String = "UPDATE Template SET Model = ?, Title = ?, L1 = ?, L2 = ?, Xs = ?, Es = ?, S1 = ?, S2 = ?, S3 = ?, S4 = ?, S5 = ?, S6 = ?, D = ?, Xc = ?, N = ?, I = ?, CS = ?, C1 = ?, C2 = ?, C3 = ?, C4 = ?, C5 = ?, CE = ?, W1 = ?, W2 = ?, W3 = ?, W4 = ?, W5 = ?, W6 = ?, E = ?, G = ?, Izz = ?, Iyy = ?, A = ?, V1 = ? Where Project_Name = ?"

        Dim dcm As New OleDbCommand(sqlQuery, myConn)
        dcm.CommandType = CommandType.Text
        ' OleDb binds the ? placeholders by position and ignores parameter names, so these calls
        ' must follow the SET list exactly. That is why Xs and Es come right after L2, and
        ' Project_Name comes last for the WHERE clause.
        dcm.Parameters.AddWithValue("@Model", Model)
        dcm.Parameters.AddWithValue("@Title", Title)
        dcm.Parameters.AddWithValue("@L1", L1)
        dcm.Parameters.AddWithValue("@L2", L2)
        dcm.Parameters.AddWithValue("@Xs", Xs)
        dcm.Parameters.AddWithValue("@Es", Es)
        dcm.Parameters.AddWithValue("@S1", S1)
        dcm.Parameters.AddWithValue("@S2", S2)
        dcm.Parameters.AddWithValue("@S3", S3)
        dcm.Parameters.AddWithValue("@S4", S4)
        dcm.Parameters.AddWithValue("@S5", S5)
        dcm.Parameters.AddWithValue("@S6", S6)
        dcm.Parameters.AddWithValue("@D", D)
        dcm.Parameters.AddWithValue("@Xc", Xc)
        dcm.Parameters.AddWithValue("@N", N)
        dcm.Parameters.AddWithValue("@I", I)
        dcm.Parameters.AddWithValue("@CS", CS)
        dcm.Parameters.AddWithValue("@C1", C1)
        dcm.Parameters.AddWithValue("@C2", C2)
        dcm.Parameters.AddWithValue("@C3", C3)
        dcm.Parameters.AddWithValue("@C4", C4)
        dcm.Parameters.AddWithValue("@C5", C5)
        dcm.Parameters.AddWithValue("@CE", CE)
        dcm.Parameters.AddWithValue("@W1", W1)
        dcm.Parameters.AddWithValue("@W2", W2)
        dcm.Parameters.AddWithValue("@W3", W3)
        dcm.Parameters.AddWithValue("@W4", W4)
        dcm.Parameters.AddWithValue("@W5", W5)
        dcm.Parameters.AddWithValue("@W6", W6)
        dcm.Parameters.AddWithValue("@E", E)
        dcm.Parameters.AddWithValue("@G", G)
        dcm.Parameters.AddWithValue("@Izz", Izz)
        dcm.Parameters.AddWithValue("@Iyy", Iyy)
        dcm.Parameters.AddWithValue("@A", A)
        dcm.Parameters.AddWithValue("@V1", V1)
        dcm.Parameters.AddWithValue("@Project_Name", pn)
        ' There is no handler here, so if ExecuteNonQuery throws, the connection is left open
        ' until saveAll's catch closes it.
        myConn.Open()
        dcm.ExecuteNonQuery()
        myConn.Close()
    End Sub



    ''' <summary>
    ''' The page buttons only move between tabs: Button1 and Button9 go to TabPage2, Button2 goes
    ''' back to TabPage1, Button3 and Button8 go to TabPage3, and Button10 goes to TabPage4.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TabControl1.SelectTab(TabPage2)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        TabControl1.SelectTab(TabPage1)

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        TabControl1.SelectTab(TabPage3)
        ' Focuses TextBox37, the box saved as E, so that typing starts on the new page.
        TextBox37.Select()
    End Sub


    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        TabControl1.SelectTab(TabPage2)

    End Sub
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

        TabControl1.SelectTab(TabPage4)
        ' Moves focus to TextBox43 when the fourth page opens.
        TextBox43.Select()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        TabControl1.SelectTab(TabPage3)

    End Sub

    ''' <summary>
    ''' Reloads only the Inelastic table, using whatever pn holds at the time, which Load and
    ''' saveAll set from the form's title.
    ''' </summary>
    Private Sub InelasticFill()
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
    End Sub

End Class
