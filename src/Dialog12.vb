' Resets the axial grid on load and adds one bound row per load case, taking the count from
' Label3's text. OK and Cancel set DialogResult and close, so the caller reads that result after
' showing the dialog.
Option Explicit On
Option Compare Binary

Public Class Dialog12

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Dialog12_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim n, i, val, j, N1 As Integer
        'This is to format axial Vs load curve
        If Material_AxialDataGridView.RowCount > 1 Then
            Material_AxialDataGridView.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            ' VB names are case-insensitive, so N and n1 are the same variables as N and N1. The
            ' loop removes row 0 once per data row; for example, RowCount 4 removes 3 rows. The
            ' index check keeps the uncommitted new-row placeholder, which cannot be removed.
            N = Material_AxialDataGridView.RowCount - 1
            n1 = N - 1
            For i = 0 To n1
                For j = 0 To 1
                    Material_AxialDataGridView.Rows(0).Cells(j).Selected = True
                Next j
                If Material_AxialDataGridView.SelectedRows.Count > 0 AndAlso Not Material_AxialDataGridView.SelectedRows(0).Index = Material_AxialDataGridView.Rows.Count - 1 Then
                    Material_AxialDataGridView.Rows.RemoveAt(Material_AxialDataGridView.SelectedRows(0).Index)
                End If
            Next i
            Material_AxialDataGridView.ClearSelection()
        End If
        Material_AxialDataGridView.SelectionMode = DataGridViewSelectionMode.CellSelect

        ' CInt throws if Label3 does not hold numeric text.
        n1 = CInt(Label3.Text) - 1
        For i = 0 To n1
            Material_AxialBindingSource.AddNew()
            ' Index i matches the new row only because the grid was emptied first; i=0 gives
            ' "Column Axial Load Case", a tab, then 1.
            Material_AxialDataGridView.Rows(i).Cells(0).Value = ("Column Axial Load Case" & vbTab & (i + 1))
        Next i
        ' Cell 1 gets focus, and with EditOnEnter typing starts at once.
        Material_AxialDataGridView.CurrentCell = Material_AxialDataGridView.Rows(0).Cells(1)
        Material_AxialDataGridView.EditMode = DataGridViewEditMode.EditOnEnter


    End Sub

End Class
