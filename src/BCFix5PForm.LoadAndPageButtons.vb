' Loads one project's rows from an Access database into this form when it opens, and writes the
' edited values back when the form closes. The form's caption is the project name (pn), and it
' keys every fill, update and delete. On load, the table adapters fill the dataset, and the first
' Template and Inelastic rows are copied into the edit boxes. On closing, saveAll calls
' templateUpdate, then InelasticUpdate2, then syncs the DeadLoad rows. The button handlers only
' switch tab pages.
Imports System.Data.OleDb

Partial Public Class BCFix5PForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets this class's Handles clauses attach to these controls; the number in a
    ''' control's name does not follow the template column it shows.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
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
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents InelasticDataGridView As System.Windows.Forms.DataGridView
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
    ''' Shared by every instance of this form. Each direct SQL step opens it, runs one command and
    ''' closes it. The Catch in saveAll also closes it, so a failed command does not leave it open
    ''' for the next Open.
    ''' </summary>
    Private Shared myConn As New OleDbConnection _
   ("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")

    Private Sub BCFix5PForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, bound boxes, combos and grids need help to act as on Windows (MonoControls).
        MonoControls.ActAsOnWindows(Me)
        ' The caption must already hold the project name, since every fill, update and delete
        ' below filters on pn.
        pn = Me.Text

        'Load all tables
        Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)

        Me.TemplateTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Template, pn)
        ' Copies the first template row by column position, e.g. Cells(36) feeds TextBox11, which
        ' templateUpdate writes to D. Cells 27, 35 and 41 are not read, and adding a column to the
        ' Template table shifts every index.
        TextBox11.Text = Me.TemplateDataGridView.Rows(0).Cells(36).Value.ToString()
        ComboBox5.Text = Me.TemplateDataGridView.Rows(0).Cells(37).Value.ToString()
        ComboBox6.Text = Me.TemplateDataGridView.Rows(0).Cells(38).Value.ToString()
        TextBox78.Text = Me.TemplateDataGridView.Rows(0).Cells(21).Value.ToString()
        TextBox69.Text = Me.TemplateDataGridView.Rows(0).Cells(22).Value.ToString()
        TextBox70.Text = Me.TemplateDataGridView.Rows(0).Cells(23).Value.ToString()
        TextBox71.Text = Me.TemplateDataGridView.Rows(0).Cells(24).Value.ToString()
        TextBox72.Text = Me.TemplateDataGridView.Rows(0).Cells(25).Value.ToString()
        C5TextBox.Text = Me.TemplateDataGridView.Rows(0).Cells(26).Value.ToString()
        TextBox79.Text = Me.TemplateDataGridView.Rows(0).Cells(28).Value.ToString()
        TextBox73.Text = Me.TemplateDataGridView.Rows(0).Cells(29).Value.ToString()
        TextBox74.Text = Me.TemplateDataGridView.Rows(0).Cells(30).Value.ToString()
        TextBox75.Text = Me.TemplateDataGridView.Rows(0).Cells(31).Value.ToString()
        TextBox76.Text = Me.TemplateDataGridView.Rows(0).Cells(32).Value.ToString()
        TextBox77.Text = Me.TemplateDataGridView.Rows(0).Cells(33).Value.ToString()
        W6TextBox.Text = Me.TemplateDataGridView.Rows(0).Cells(34).Value.ToString()
        TextBox37.Text = Me.TemplateDataGridView.Rows(0).Cells(39).Value.ToString()
        TextBox38.Text = Me.TemplateDataGridView.Rows(0).Cells(40).Value.ToString()
        TextBox40.Text = Me.TemplateDataGridView.Rows(0).Cells(42).Value.ToString()
        TextBox41.Text = Me.TemplateDataGridView.Rows(0).Cells(43).Value.ToString()
        ' The interaction type comes from column 12 of the first Inelastic row, not from the
        ' template.
        ComboBox4.Text = Me.InelasticDataGridView.Rows(0).Cells(12).Value.ToString()

        'Set interactions
        If ComboBox4.Text = "" Then
            Me.GroupBox2.Enabled = False
        ElseIf ComboBox4.Text = "No Interaction" Then
            Me.GroupBox2.Enabled = False
        End If
        If ComboBox4.Text = "Plastic Moment-Axial Load Interaction" Then
            Me.GroupBox2.Enabled = True
        End If

        'Set Inelastic Table Not editable
        For Each band As DataGridViewBand In Me.InelasticDataGridView.Columns
            band.ReadOnly = True
        Next

        'hide 
        Me.TemplateDataGridView.Visible = False
        Me.V1TextBox.Visible = False
        Me.InelasticDataGridView.Visible = False
        Me.TextBox68.Visible = False
        Me.TextBox42.Visible = False


    End Sub

    ''' <summary>
    ''' Saves in the order template, inelastic, DeadLoad. Any exception ends the whole save with one
    ''' message, so a template failure leaves the later tables unsaved.
    ''' </summary>
    Private Sub saveAll()

        Try
            'Call update subroutines for the three tables
            templateUpdate()
            InelasticUpdate2()

            'DeadLoad Table

            pn = Me.Text
            Dim rowcount As Integer = 0
            ' The last grid row is left out of the count (the new-row placeholder when the grid
            ' allows adding). With RowCount 4, rowcount is 3 and the loop stamps rows 0 to 2.
            rowcount = Me.DeadLoadDataGridView.RowCount - 1

            If rowcount > 0 Then

                ' Stamps cell 1, the project column, with pn so that every row, including rows
                ' just added, is saved under the current project.
                For index As Integer = 0 To rowcount - 1
                    'Change project name in DeadLoad table to either new project name or the text of the label.
                    Me.DeadLoadDataGridView.Rows(index).Cells(1).Value = pn

                Next index

                'Update Dataset itself
                Me.Validate()
                Me.DeadLoadBindingSource.EndEdit()

                'Update Data out of Dataset
                Me.DeadLoadTableAdapter.Update(Me.AccessDatabase1DataSet.DeadLoad)

                'Refill dataset with correct ProjectName and this will clear out the dataset from any data of the previous project name.
                Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
            End If
            ' With no data rows left, every stored DeadLoad row for pn is removed by direct SQL
            ' instead of the adapter update.
            If rowcount = 0 Then

                ' OleDb binds ? markers by position, so the single parameter fills Project_Name.
                Dim strSQL4 As String = "Delete * from DeadLoad Where Project_Name = ?"
                Dim mySell4 As OleDbCommand = New OleDbCommand(strSQL4, myConn)
                mySell4.Parameters.AddWithValue("?", pn)

                myConn.Open()
                mySell4.ExecuteNonQuery()

                myConn.Close()
            End If

        Catch ex As Exception
            myConn.Close()
            MsgBox("The project could not be saved: " & ex.Message, MsgBoxStyle.Critical, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' Reads each box into a local and writes them all in one UPDATE against the Template row(s)
    ''' for pn. It opens and closes the shared connection itself, and exceptions propagate to the
    ''' Catch in saveAll.
    ''' </summary>
    Private Sub templateUpdate()
        pn = Me.Text
        Dim mod1, tit, L1, S1, S2, S3, S4, S5, S6, Xc, N, I, CS As String
        Dim C1, C2, C3, C4, C5, CE, W1, W2, W3, W4, W5, W6, E, G, Izz, Iyy, A As String
        Dim V1 As String

        mod1 = Me.ModelRichTextBox.Text
        tit = Me.TitleRichTextBox.Text

        L1 = Me.TextBox1.Text
        S1 = Me.TextBox5.Text
        S2 = Me.TextBox6.Text
        S3 = Me.TextBox7.Text
        S4 = Me.TextBox8.Text
        S5 = Me.TextBox9.Text
        S6 = Me.S6TextBox.Text
        Xc = Me.TextBox10.Text
        Dim d As String = Me.TextBox11.Text
        N = Me.ComboBox5.Text
        I = Me.ComboBox6.Text
        CS = Me.TextBox78.Text
        C1 = Me.TextBox69.Text
        C2 = Me.TextBox70.Text
        C3 = Me.TextBox71.Text
        C4 = Me.TextBox72.Text
        C5 = Me.C5TextBox.Text
        CE = Me.TextBox79.Text
        W1 = Me.TextBox73.Text
        W2 = Me.TextBox74.Text
        W3 = Me.TextBox75.Text
        W4 = Me.TextBox76.Text
        W5 = Me.TextBox77.Text
        W6 = Me.W6TextBox.Text
        E = Me.TextBox37.Text
        G = Me.TextBox38.Text
        Izz = Me.TextBox40.Text
        Iyy = Me.TextBox40.Text
        A = Me.TextBox41.Text
        V1 = Me.V1TextBox.Text

        'Save to database
        Dim UpdateTemplate As String = "UPDATE Template SET Model = ?, Title = ?, " &
        "L1 = ?, S1 = ?, S2 = ?, S3 = ?, S4 = ?, S5 = ?, " &
        "S6 = ?, D = ?, Xc = ?, N = ?, I = ?, " &
        "CS = ?, C1 = ?, C2 = ?, C3 = ?, C4 = ?, " &
        "C5 = ?, CE = ?, W1 = ?, W2 = ?, W3 = ?, " &
        "W4 = ?, W5 = ?, W6 = ?, E = ?, G = ?, " &
        "Izz = ?, Iyy = ?, A = ?, V1 = ? " &
        "Where Project_Name = ?"

        Dim updateCommand As OleDbCommand = New OleDbCommand(UpdateTemplate, myConn)
        updateCommand.CommandType = CommandType.Text
        ' OleDb parameters are positional, so the order of this array is the binding order of the
        ' ? markers: the first value goes to Model, and pn, last, fills the WHERE. Reordering
        ' either the SET list or this array changes which column each value lands in. If(value,
        ' "") passes an empty string wherever a value is Nothing.
        For Each value As String In New String() {mod1, tit, L1, S1, S2, S3, S4, S5, S6, Xc, d, N, I,
                                                  CS, C1, C2, C3, C4, C5, CE, W1, W2, W3, W4, W5, W6,
                                                  E, G, Izz, Iyy, A, V1, pn}
            updateCommand.Parameters.AddWithValue("?", If(value, ""))
        Next

        myConn.Open()
        updateCommand.ExecuteNonQuery()
        myConn.Close()

    End Sub

    ''' <summary>
    ''' Buttons 1, 2, 8 and 9 move between neighbouring tab pages of TabControl1.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.TabControl1.SelectTab(Me.TabPage2)
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.TabControl1.SelectTab(Me.TabPage1)
    End Sub

    ''' <summary>
    ''' Button3 and Button10 also put the cursor in the first input of the page they open.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        TabControl1.SelectTab(TabPage3)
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
    ''' saveAll reports its own errors, and e.Cancel is never set, so the form closes even when the
    ''' save fails.
    ''' </summary>
    Private Sub BCFix5PForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Under Mono an MDI child's window, and with it its grids' rows, is gone by FormClosed, so
        ' the save runs while the form is closing.
        saveAll()

    End Sub

    ''' <summary>
    ''' Reloads this project's Inelastic rows using the current pn. It does not re-read the caption,
    ''' so it uses the value last set by the load or by saveAll.
    ''' </summary>
    Private Sub InelasticFill()
        'Preload all data from Inelastic table
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)

    End Sub


End Class
