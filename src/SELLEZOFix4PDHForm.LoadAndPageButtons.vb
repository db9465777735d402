' Loads one project's Template, Inelastic and DeadLoad rows from an Access database into the form
' when it opens, copies Template cells into edit boxes, and writes everything back when the form
' closes. The project is picked by the form's caption, held in pn and read again before each save
' step. Loading fills typed dataset tables through table adapters. Saving runs templateUpdate's
' parameterized UPDATE, then InelasticUpdate2, then pushes DeadLoad grid edits through its
' adapter, or deletes the project's dead loads when the grid holds no data rows. The buttons only
' switch tab pages and set focus.
Imports System.Data.OleDb
Imports System.IO.FileStream
Imports System.IO.Path
Imports System.String

Partial Public Class SELLEZOFix4PDHForm
    Inherits System.Windows.Forms.Form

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
    ''' Project name copied from Me.Text; it filters every fill and keys every UPDATE and DELETE,
    ''' and is reset from the caption before saving so the current caption is the one written.
    ''' </summary>
    Dim pn As String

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

    ''' <summary>
    ''' Shared, so every instance of this form uses one connection; each command opens it just
    ''' before running and closes it right after. The Jet 4.0 provider runs only in 32-bit
    ''' processes, and |DataDirectory| is resolved from the application's data directory setting.
    ''' </summary>
    Shared myConn As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")

    Private Sub SELLEZOFix4PDHForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, bound boxes, combos and grids need help to act as on Windows (MonoControls).
        MonoControls.ActAsOnWindows(Me)

        ' The fills must come before the reads below, and the Template table needs at least one
        ' row for this project, because Rows(0) of the Template grid is read directly.
        pn = Me.Text
        Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
        Me.TemplateTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Template, pn)

        ' Cell indexes are grid column positions, so reordering Template's grid columns changes
        ' which value lands in each box. These boxes are the ones templateUpdate reads back: cells
        ' 21 to 25 go to CS and C1 to C4, cells 28 to 33 to CE and W1 to W5, and cells 39, 40, 42
        ' and 43 to E, G, Izz and A.
        Me.TextBox11.Text = Me.TemplateDataGridView.Rows(0).Cells(36).Value.ToString()
        Me.ComboBox5.Text = Me.TemplateDataGridView.Rows(0).Cells(37).Value.ToString()
        Me.ComboBox6.Text = Me.TemplateDataGridView.Rows(0).Cells(38).Value.ToString()
        Me.TextBox78.Text = Me.TemplateDataGridView.Rows(0).Cells(21).Value.ToString()
        Me.TextBox69.Text = Me.TemplateDataGridView.Rows(0).Cells(22).Value.ToString()
        Me.TextBox70.Text = Me.TemplateDataGridView.Rows(0).Cells(23).Value.ToString()
        Me.TextBox71.Text = Me.TemplateDataGridView.Rows(0).Cells(24).Value.ToString()
        Me.TextBox72.Text = Me.TemplateDataGridView.Rows(0).Cells(25).Value.ToString()
        Me.TextBox79.Text = Me.TemplateDataGridView.Rows(0).Cells(28).Value.ToString()
        Me.TextBox73.Text = Me.TemplateDataGridView.Rows(0).Cells(29).Value.ToString()
        Me.TextBox74.Text = Me.TemplateDataGridView.Rows(0).Cells(30).Value.ToString()
        Me.TextBox75.Text = Me.TemplateDataGridView.Rows(0).Cells(31).Value.ToString()
        Me.TextBox76.Text = Me.TemplateDataGridView.Rows(0).Cells(32).Value.ToString()
        Me.TextBox77.Text = Me.TemplateDataGridView.Rows(0).Cells(33).Value.ToString()
        Me.TextBox37.Text = Me.TemplateDataGridView.Rows(0).Cells(39).Value.ToString()
        Me.TextBox38.Text = Me.TemplateDataGridView.Rows(0).Cells(40).Value.ToString()
        Me.TextBox40.Text = Me.TemplateDataGridView.Rows(0).Cells(42).Value.ToString()
        Me.TextBox41.Text = Me.TemplateDataGridView.Rows(0).Cells(43).Value.ToString()

        'Set the combobox to the value in the datagridview
        Me.ComboBox4.Text = Me.InelasticDataGridView.Rows(0).Cells(12).Value.ToString()
        ' GroupBox2 is enabled only for "Plastic Moment-Axial Load Interaction"; empty text or "No
        ' Interaction" disables it, and any other text leaves it in its designer state.
        If Me.ComboBox4.Text = "" Then
            Me.GroupBox2.Enabled = False
        Else
            If Me.ComboBox4.Text = "No Interaction" Then
                Me.GroupBox2.Enabled = False
            End If
            If Me.ComboBox4.Text = "Plastic Moment-Axial Load Interaction" Then
                Me.GroupBox2.Enabled = True
            End If
        End If

        'Disable the datagrid boxes
        For Each col As DataGridViewBand In Me.InelasticDataGridView.Columns
            ' The columns are made read-only, so the grid can only show the Inelastic row and
            ' edits go through the other controls.
            col.ReadOnly = True
        Next

        ' Hide the template data grid view
        Me.TemplateDataGridView.Visible = False
        ' Hidden controls keep their values; templateUpdate still reads V1TextBox, so V1 is
        ' written back from it on every save.
        Me.V1TextBox.Visible = False
        Me.InelasticDataGridView.Visible = False
        Me.TextBox68.Visible = False
        Me.TextBox42.Visible = False
    End Sub

    ''' <summary>
    ''' saveAll catches its own errors and e.Cancel is never set, so the form still closes after a
    ''' failed save, with only the message box left to show it.
    ''' </summary>
    Private Sub SELLEZOFix4PDHForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Under Mono an MDI child's window, and with it its grids' rows, is gone by FormClosed, so
        ' the save runs while the form is closing.
        ' Saving happens when the form closes, so edits are stored only at that point.
        saveAll()
    End Sub

    Private Sub saveAll()
        ' Order is template first, then inelastic, then dead loads. An exception in any step skips
        ' the remaining steps and is reported after the connection is closed.
        Try
            templateUpdate()
            InelasticUpdate2()
            Dim I As Integer
            pn = Me.Text

            Dim rowCountDL As Integer
            ' The last grid row is left out of the count, so 4 grid rows give 3 and rows 0 to 2
            ' are stamped. A grid with no rows at all gives -1, and then neither branch below
            ' runs.
            rowCountDL = Me.DeadLoadDataGridView.RowCount - 1
            If rowCountDL > 0 Then
                For I = 0 To rowCountDL - 1
                    ' Column 1 is set to the project name so rows the user added belong to this
                    ' project before Update inserts them.
                    Me.DeadLoadDataGridView.Rows.Item(I).Cells(1).Value = pn
                Next I
                ' Validate commits the cell being edited and EndEdit pushes the pending edit into
                ' its DataRow; only then does Update see it. Update inserts, updates or deletes
                ' each row by its row state, and the refill reloads values the database set.
                Me.Validate()
                Me.DeadLoadBindingSource.EndEdit()
                Me.DeadLoadTableAdapter.Update(Me.AccessDatabase1DataSet.DeadLoad)
                Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
            End If
            ' With no data rows left, every DeadLoad row of this project is removed by a direct
            ' DELETE instead of going through the adapter.
            If rowCountDL = 0 Then
                Dim sqlString As String
                sqlString = "Delete * from DeadLoad Where Project_Name = ?"
                Dim myCommand As OleDbCommand = New OleDbCommand(sqlString, myConn)
                ' OleDb binds ? placeholders by position, not by name, so the "?" name has no
                ' effect.
                myCommand.Parameters.AddWithValue("?", pn)

                myConn.Open()
                myCommand.ExecuteNonQuery()
                myConn.Close()
            End If

        Catch ex As Exception

            ' Close on a connection that is already closed does not throw, so this runs safely
            ' whichever step failed.
            myConn.Close()
            MsgBox("The project could not be saved: " & ex.Message, MsgBoxStyle.Critical, Me.Text)

        End Try
    End Sub

    ''' <summary>
    ''' Reads the form's boxes into strings and writes the project's single Template row with one
    ''' statement; any exception goes up to saveAll's handler.
    ''' </summary>
    Private Sub templateUpdate()
        pn = Me.Text
        Dim textboxString As String
        textboxString = Me.ModelRichTextBox.Text
        Dim titleboxstring As String
        titleboxstring = Me.TitleRichTextBox.Text
        Dim l1String, l2String, xsString, esString As String
        Dim S1String, S2String, S3String, S4String, S5String As String
        Dim dString, xcString, nString, iString As String
        l1String = Me.TextBox1.Text
        l2String = Me.TextBox2.Text
        S1String = Me.TextBox5.Text
        S2String = Me.TextBox6.Text
        S3String = Me.TextBox7.Text
        S4String = Me.TextBox8.Text
        S5String = Me.TextBox9.Text
        dString = Me.TextBox10.Text
        xcString = Me.TextBox11.Text
        nString = Me.ComboBox5.Text
        iString = Me.ComboBox6.Text

        Dim csString, cf1String, cf2String, cf3String, cf4String, ceString As String
        Dim wf1String, wf2String, wf3String, wf4String, wf5String As String
        Dim eString, gString, izzString, iyyString, aString As String
        Dim v1String As String
        csString = Me.TextBox78.Text
        cf1String = Me.TextBox69.Text
        cf2String = Me.TextBox70.Text
        cf3String = Me.TextBox71.Text
        cf4String = Me.TextBox72.Text
        ceString = Me.TextBox79.Text
        wf1String = Me.TextBox73.Text
        wf2String = Me.TextBox74.Text
        wf3String = Me.TextBox75.Text
        wf4String = Me.TextBox76.Text
        wf5String = Me.TextBox77.Text

        eString = Me.TextBox37.Text
        gString = Me.TextBox38.Text
        izzString = Me.TextBox40.Text
        iyyString = Me.TextBox40.Text
        aString = Me.TextBox41.Text
        v1String = Me.V1TextBox.Text

        xsString = Me.XsTextBox.Text
        esString = Me.EsTextBox.Text

        ' Set Up The Update String for Template Table
        Dim strString As String
        ' Placeholder order must match the order of the value array below, since OleDb binds by
        ' position. A new column needs its ? here and its value at the same place in the array,
        ' with pn kept last for the Where clause.
        strString = "UPDATE Template " & _
        "SET Model = ?" & _
        ", Title = ?" & _
        ", L1 = ?" & _
        ", L2 = ?" & _
        ", Xs = ?" & _
        ", Es = ?" & _
        ", S1 = ?" & _
        ", S2 = ?" & _
        ", S3 = ?" & _
        ", S4 = ?" & _
        ", S5 = ?" & _
        ", D = ?" & _
        ", Xc = ?" & _
        ", N = ?" & _
        ", I = ?" & _
        ", CS = ?" & _
        ", C1 = ?" & _
        ", C2 = ?" & _
        ", C3 = ?" & _
        ", C4 = ?" & _
        ", CE = ?" & _
        ", W1 = ?" & _
        ", W2 = ?" & _
        ", W3 = ?" & _
        ", W4 = ?" & _
        ", W5 = ?" & _
        ", E = ?" & _
        ", G = ?" & _
        ", Izz = ?" & _
        ", Iyy = ?" & _
        ", A = ?" & _
        ", V1 = ?" & _
        " Where Project_Name = ?"
        Dim myCommand1 As OleDbCommand = New OleDbCommand(strString, myConn)
        myCommand1.CommandType = CommandType.Text
        ' Every value is sent as text, so Jet has to convert it to each column's type; a
        ' conversion error surfaces as an exception caught in saveAll.
        For Each paramValue As String In New String() {textboxString, titleboxstring, l1String, l2String, xsString, esString, _
            S1String, S2String, S3String, S4String, S5String, dString, xcString, nString, iString, _
            csString, cf1String, cf2String, cf3String, cf4String, ceString, _
            wf1String, wf2String, wf3String, wf4String, wf5String, _
            eString, gString, izzString, iyyString, aString, v1String, pn}
            myCommand1.Parameters.AddWithValue("?", paramValue)
        Next
        ' If ExecuteNonQuery throws, the Close below is skipped and saveAll's handler closes the
        ' shared connection.
        myConn.Open()
        myCommand1.ExecuteNonQuery()
        myConn.Close()

    End Sub

    ''' <summary>
    ''' Tab navigation: Button1 and Button9 go to TabPage2, Button2 to TabPage1, Button3 and Button8
    ''' to TabPage3, and Button10 to TabPage4. Button3 and Button10 also focus the first box of
    ''' their page.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.TabControl1.SelectTab(Me.TabPage2)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.TabControl1.SelectTab(Me.TabPage1)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.TabControl1.SelectTab(Me.TabPage3)
        Me.TextBox37.Select()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.TabControl1.SelectTab(Me.TabPage2)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Me.TabControl1.SelectTab(Me.TabPage4)
        Me.TextBox43.Select()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Me.TabControl1.SelectTab(Me.TabPage3)
    End Sub

    ''' <summary>
    ''' Uses pn as last set and does not read Me.Text again, so it reloads whichever project was
    ''' last loaded or saved.
    ''' </summary>
    Private Sub InelasticFill()
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
    End Sub
End Class
