' Loads one project's DeadLoad, Inelastic and Template rows and saves them back when the form
' closes. The project is chosen by the form's caption, which is copied into pn. Loading copies
' fixed Template cells into text and combo boxes and enables two group boxes from ComboBox4's
' index. Closing calls saveAll, which runs templateUpdate and InelasticUpdate2 first. It then
' stamps each dead-load row with pn and writes them back, or deletes the project's dead loads when
' the grid holds no data rows.
Imports System.Data.OleDb
Partial Public Class BCFix1CBForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridViewTextBoxColumn117 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn118 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn119 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn120 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn121 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn122 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn123 As System.Windows.Forms.DataGridViewTextBoxColumn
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
    ''' Shared by every instance of this form, so only one command at a time can have it open;
    ''' |DataDirectory| is resolved from the application's data directory.
    ''' </summary>
    Private Shared myConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
        ' Under Mono a form placed in an MDI parent takes the parent's BindingContext, and its
        ' bound fields then never show their rows; a context of its own keeps them bound.
        Me.BindingContext = New BindingContext()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub BCFix1CBForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, bound boxes, combos and grids need help to act as on Windows (MonoControls).
        MonoControls.ActAsOnWindows(Me)

        ' The caption is the project key: every fill here and every save in saveAll filter on pn,
        ' so the caption must be set before the form loads.
        pn = Me.Text

        ' Each FillByProjectName call replaces the table's rows with only those of this project.
        Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
        Me.TemplateTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Template, pn)

        ' Row 0 of the hidden template grid is read, so the project needs a Template row before
        ' the form loads. The cell numbers follow the grid's column order, so reordering its
        ' columns changes what each box shows.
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

        ' An empty combo disables both groups. Otherwise the index works like two bits: 1 enables
        ' GroupBox2, 2 enables GroupBox4, and 3 enables both. With an index of -1 and non-empty
        ' text, the groups keep their designer state.
        If ComboBox4.Text = "" Then
            GroupBox2.Enabled = False
            GroupBox4.Enabled = False
        End If

        If ComboBox4.SelectedIndex = 0 Then
            GroupBox2.Enabled = False
            GroupBox4.Enabled = False
        End If

        If ComboBox4.SelectedIndex = 1 Then
            GroupBox2.Enabled = True
            GroupBox4.Enabled = False
        End If

        If ComboBox4.SelectedIndex = 2 Then
            GroupBox2.Enabled = False
            GroupBox4.Enabled = True
        End If

        If ComboBox4.SelectedIndex = 3 Then
            GroupBox2.Enabled = True
            GroupBox4.Enabled = True
        End If

        ' Inelastic rows are shown for reading only here; edits to them go through
        ' InelasticUpdate2 at save time.
        For Each band As DataGridViewBand In Me.InelasticDataGridView.Columns
            band.ReadOnly = True
        Next
        ' The template grid and V1TextBox only carry bound data for the boxes above, so they are
        ' hidden from the user.
        TemplateDataGridView.Visible = False
        V1TextBox.Visible = False
    End Sub

    Private Sub BCFix1CBForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Under Mono an MDI child's window, and with it its grids' rows, is gone by FormClosed, so
        ' the save runs while the form is closing.
        saveAll()
    End Sub

    ''' <summary>
    ''' Template and inelastic data are saved before the dead loads. Any exception stops the
    ''' remaining steps, so a failure in templateUpdate leaves the dead loads unsaved.
    ''' </summary>
    Private Sub saveAll()

        Try
            Dim nidx As Integer
            Dim nPoints As Integer

            templateUpdate()
            InelasticUpdate2()

            pn = Me.Text
            ' RowCount less one leaves out the last row, the grid's new-row entry when users may
            ' add rows. For example, 4 rows on screen give nPoints = 3, so rows 0 to 2 are
            ' stamped. With RowCount 0, nPoints is -1 and neither branch below runs.
            nPoints = DeadLoadDataGridView.RowCount - 1
            If nPoints > 0 Then
                For nidx = 0 To nPoints - 1
                    ' Column 1 gets the project name so rows typed in by the user are saved under
                    ' this project and found by the next FillByProjectName.
                    DeadLoadDataGridView.Rows.Item(nidx).Cells(1).Value = pn
                Next

                ' Validate and EndEdit push the cell being edited into the DataSet; without them,
                ' the last edit would be missing from Update.
                Me.Validate()
                Me.DeadLoadBindingSource.EndEdit()
                Me.DeadLoadTableAdapter.Update(Me.AccessDatabase1DataSet.DeadLoad)
                ' Refilling reloads the rows as the database now holds them, for this project
                ' only.
                Me.DeadLoadTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.DeadLoad, pn)
            End If

            ' With no data rows there is nothing to Update from, so the project's stored dead
            ' loads are removed directly. Rows deleted in the grid would otherwise stay in the
            ' database.
            If nPoints = 0 Then
                Dim procName As String = "Delete * from DeadLoad Where Project_Name = ?"
                Dim myCmd As OleDbCommand = New OleDbCommand(procName, myConn)
                ' OleDb binds parameters by position to each ?, so the name given here does not
                ' matter, but the order does.
                myCmd.Parameters.AddWithValue("@Project_Name", pn)
                ' The connection is closed right after the delete so the shared connection is free
                ' for the next call. On failure, the Catch below closes it instead.
                myConn.Open()
                myCmd.ExecuteNonQuery()
                myConn.Close()
            End If
        Catch ex As Exception
            ' Any error ends the save and is reported to the user. Closing here keeps the shared
            ' connection reusable after a failure between Open and Close.
            myConn.Close()
            MsgBox("The project could not be saved: " & ex.Message, MsgBoxStyle.Critical, Me.Text)
        End Try

    End Sub

End Class
