''' <summary>
''' On load, empties Material_MOMDataGridView and refills it: for each data row of
''' Dialog12.Material_AxialDataGridView it adds as many rows as Label1.Text gives, copying that
''' row's second cell into column 0 and numbering column 1 from 1. Label1 must hold an integer
''' before loading.
''' </summary>
Public Class Dialog13

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Label1.Text = ""
        Me.Close()

    End Sub

    Private Sub Dialog13_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      Dim new_row_index As Integer
      Dim index As Integer
      Dim counter As Integer
      ' The last grid row is excluded from removal. Each pass selects row 0 in full-row mode and
      ' removes it, e.g. three data rows plus the last row give three passes.
      If Me.Material_MOMDataGridView.RowCount() > 1 Then
        Material_MOMDataGridView.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        new_row_index = Me.Material_MOMDataGridView.RowCount() - 1
        For counter = 0 To new_row_index - 1
          For index = 0 To 3
              Material_MOMDataGridView.Rows(0).Cells(index).Selected = True
          Next
          If Me.Material_MOMDataGridView.SelectedRows.Count > 0 AndAlso _
              Me.Material_MOMDataGridView.SelectedRows.Item(0).Index _
              <> Me.Material_MOMDataGridView.Rows.Count - 1 Then
              Me.Material_MOMDataGridView.Rows.RemoveAt( _
                 Me.Material_MOMDataGridView.SelectedRows.Item(0).Index)
          End If
        Next
           Material_MOMDataGridView.ClearSelection()
       End If
       Material_MOMDataGridView.SelectionMode = DataGridViewSelectionMode.CellSelect
       ' RowCount - 2 skips the source grid's trailing row.
       For index = 0 To Dialog12.Material_AxialDataGridView.RowCount() - 2
           new_row_index = Me.Material_MOMDataGridView.RowCount() - 1
           For counter = 0 To CInt(Me.Label1.Text) - 1
        Me.Material_MOMBindingSource.AddNew()
          ' New rows start at the old last index, e.g. with Label1 "3" and new_row_index 0, rows
          ' 0–2 get numbers 1, 2, 3.
          Material_MOMDataGridView.Rows(counter + new_row_index).Cells(0).Value = Dialog12.Material_AxialDataGridView.Rows(index).Cells(1).Value
            Material_MOMDataGridView.Rows(counter + new_row_index).Cells(1).Value = counter + 1
        Next
       Next
        Me.Material_MOMDataGridView.CurrentCell = Me.Material_MOMDataGridView.Rows(0).Cells(2)
      Me.Material_MOMDataGridView.EditMode = DataGridViewEditMode.EditOnEnter
    End Sub
End Class
