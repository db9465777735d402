Imports System.Data.OleDb

Partial Public Class SELLEZOFix1CBForm
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Public DBLocation As String = "|DataDirectory|\AccessDatabase1.mdb"
    ''' <summary>
    ''' Built once from DBLocation when the form is created, so DBLocation must be declared first;
    ''' changing DBLocation afterwards does not update this.
    ''' </summary>
    Public ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & (DBLocation) & ";"
    Private saveNewFail As Integer = 0
    Private saveOldFail As Integer = 0

    Public Sub New()
        InitializeComponent()
        ' Under Mono a form placed in an MDI parent takes the parent's BindingContext, and its
        ' bound fields then never show their rows; a context of its own keeps them bound.
        Me.BindingContext = New BindingContext()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub SELLEZOFix1CBForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, bound boxes, combos and grids need help to act as on Windows (MonoControls).
        MonoControls.ActAsOnWindows(Me)
        ' The caption is the project name: every fill and save filters on it.
        pn = Me.Text
        Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
        Me.TemplateTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Template, pn)

        TextBox11.Text = TemplateDataGridView.Rows(0).Cells(36).Value.ToString
        ComboBox5.Text = TemplateDataGridView.Rows(0).Cells(37).Value.ToString
        ComboBox6.Text = TemplateDataGridView.Rows(0).Cells(38).Value.ToString
        TextBox78.Text = TemplateDataGridView.Rows(0).Cells(21).Value.ToString
        TextBox69.Text = TemplateDataGridView.Rows(0).Cells(22).Value.ToString
        TextBox79.Text = TemplateDataGridView.Rows(0).Cells(28).Value.ToString
        TextBox73.Text = TemplateDataGridView.Rows(0).Cells(29).Value.ToString
        TextBox74.Text = TemplateDataGridView.Rows(0).Cells(30).Value.ToString
        TextBox37.Text = TemplateDataGridView.Rows(0).Cells(39).Value.ToString
        TextBox38.Text = TemplateDataGridView.Rows(0).Cells(40).Value.ToString
        TextBox40.Text = TemplateDataGridView.Rows(0).Cells(42).Value.ToString
        TextBox41.Text = TemplateDataGridView.Rows(0).Cells(43).Value.ToString

        ' Index 1 enables GroupBox2, index 2 GroupBox4, index 3 both; none or 0 neither.
        GroupBox2.Enabled = (ComboBox4.SelectedIndex = 1 Or ComboBox4.SelectedIndex = 3)
        GroupBox4.Enabled = (ComboBox4.SelectedIndex = 2 Or ComboBox4.SelectedIndex = 3)

        For Each band As DataGridViewBand In InelasticDataGridView.Columns
            band.ReadOnly = True
        Next
        TemplateDataGridView.Visible = False
        V1TextBox.Visible = False
    End Sub

    Private Sub SELLEZOFix1CBForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Under Mono an MDI child's window, and with it its grids' rows, is gone by FormClosed, so
        ' the save runs while the form is closing.
        saveAll()
    End Sub

    ''' <summary>
    ''' Saves the template and inelastic inputs, then the dead loads under this project's name.
    ''' </summary>
    Private Sub saveAll()
        Try
            templateUpdate()
            InelasticUpdate2()

            pn = Me.Text
            ' The grid's last row is the new-row line.
            Dim n As Integer = DeadLoadDataGridView.RowCount - 1
            If n > 0 Then
                For i As Integer = 0 To n - 1
                    DeadLoadDataGridView.Rows(i).Cells(1).Value = pn
                Next
                Me.Validate()
                DeadLoadBindingSource.EndEdit()
                DeadLoadTableAdapter.Update(Me.AccessDatabase1DataSet.DeadLoad)
                DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
            End If
            If n = 0 Then
                Dim cmd As New OleDbCommand("Delete * from DeadLoad Where Project_Name = ?", myConn)
                cmd.Parameters.AddWithValue("@Project_Name", pn)
                myConn.Open()
                cmd.ExecuteNonQuery()
                myConn.Close()
            End If
        Catch ex As Exception
            myConn.Close()
            MsgBox("The project could not be saved: " & ex.Message, MsgBoxStyle.Critical, Me.Text)
        End Try
    End Sub
End Class
