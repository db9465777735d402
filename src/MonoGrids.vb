''' <summary>
''' What Mono's DataGridView needs, and Windows' does not, in the model forms' grids bound to their
''' tables through a BindingSource. Each model form calls Prepare as it loads.
''' </summary>
Friend Module MonoGrids

    ' Grids whose blank row is kept away until the key or the Add new being handled is done.
    Private ReadOnly held As New HashSet(Of DataGridView)

    ''' <summary>
    ''' Under Mono a grid binds its rows only once its window is made, which for a grid on a page not
    ''' shown yet is later than the form's code reads it: so each bound grid of the form gets its
    ''' window. A grid that keeps a blank new-entry row (the dead loads), which the form's code counts
    ''' as its last row, gets the handlers below.
    ''' </summary>
    Friend Sub Prepare(ByVal parent As Control)
        For Each c As Control In parent.Controls
            Dim grid As DataGridView = TryCast(c, DataGridView)
            Dim source As BindingSource = If(grid Is Nothing, Nothing, TryCast(grid.DataSource, BindingSource))
            If source IsNot Nothing Then
                Dim window As IntPtr = grid.Handle
                If grid.AllowUserToAddRows Then
                    ' Mono's grid moves its current cell to a new row of its list before it shows the row, and
                    ' shows it after the blank row: the current cell then lands in the blank row, which starts a
                    ' record the grid loses. So the blank row is away while a row comes in, and given back after.
                    Dim table As DataTable = DirectCast(source.DataSource, DataSet).Tables(source.DataMember)
                    AddHandler table.RowChanging, Sub(sender, e) If e.Action = DataRowAction.Add Then grid.AllowUserToAddRows = False
                    AddHandler table.RowDeleting, Sub(sender, e) LeaveCell(grid)
                    AddHandler table.TableClearing, Sub(sender, e) LeaveCell(grid)
                    AddHandler source.ListChanged, Sub(sender, e) If Not held.Contains(grid) Then grid.AllowUserToAddRows = True
                    AddHandler source.AddingNew, Sub(sender, e) HoldBlankRow(grid, True)
                    ' For the same reason a click, Tab, Enter or arrow must not take the current cell there.
                    AddHandler grid.MouseDown, AddressOf ClickOnBlankRow
                    AddHandler grid.PreviewKeyDown, Sub(sender, e) HoldBlankRow(grid, False)
                    AddHandler grid.EditingControlShowing, AddressOf EditorShown
                End If
            End If
            Prepare(c)
        Next
    End Sub

    ''' <summary>
    ''' Before rows are deleted or cleared: Mono's grid loses the cell it is editing when its row goes
    ''' (the value is in the table already, see EditorTyped), and puts its current cell in the row that
    ''' takes the place of the last one deleted, which may be the blank row.
    ''' </summary>
    Private Sub LeaveCell(ByVal grid As DataGridView)
        Dim focused As Boolean = grid.ContainsFocus
        grid.CancelEdit()
        If focused Then grid.Focus()
        grid.AllowUserToAddRows = False
    End Sub

    ''' <summary>
    ''' Takes the blank row away until the key or the Add new being handled is done. The record that
    ''' Add new starts then becomes the current one, as on Windows, and goes in the table at once: for
    ''' each record that goes in, Mono's grid shows one more row with no record behind it, which a new
    ''' binding takes away here, and could not under a move of the grid's current cell.
    ''' </summary>
    Private Sub HoldBlankRow(ByVal grid As DataGridView, ByVal addNew As Boolean)
        grid.AllowUserToAddRows = False
        If held.Add(grid) Then
            grid.BeginInvoke(New MethodInvoker(Sub()
                                                   held.Remove(grid)
                                                   If grid.IsDisposed Then Return
                                                   Dim source As BindingSource = DirectCast(grid.DataSource, BindingSource)
                                                   If addNew Then
                                                       source.Position = source.Count - 1
                                                       source.EndEdit()
                                                   End If
                                                   grid.AllowUserToAddRows = True
                                                   If grid.RowCount > source.Count + 1 Then
                                                       Dim column As Integer = grid.CurrentCellAddress.X
                                                       source.ResetBindings(False)
                                                       If column >= 0 AndAlso source.Position >= 0 Then grid.CurrentCell = grid.Rows(source.Position).Cells(column)
                                                   End If
                                               End Sub))
        End If
    End Sub

    ''' <summary>A click on the blank row adds a record there, as the navigator's Add new does.</summary>
    Private Sub ClickOnBlankRow(ByVal sender As Object, ByVal e As MouseEventArgs)
        Dim grid As DataGridView = DirectCast(sender, DataGridView)
        If grid.NewRowIndex >= 0 AndAlso grid.HitTest(e.X, e.Y).RowIndex = grid.NewRowIndex Then
            DirectCast(grid.DataSource, BindingSource).AddNew()
        End If
    End Sub

    ''' <summary>
    ''' Under Mono, ContainerControl.Validate does nothing, so a value still in the cell's editor would
    ''' not reach the table when the form saves: each keystroke is pushed into the cell. The editor's
    ''' keys keep the blank row away as the grid's do.
    ''' </summary>
    Private Sub EditorShown(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs)
        RemoveHandler e.Control.TextChanged, AddressOf EditorTyped
        AddHandler e.Control.TextChanged, AddressOf EditorTyped
        RemoveHandler e.Control.PreviewKeyDown, AddressOf EditorKey
        AddHandler e.Control.PreviewKeyDown, AddressOf EditorKey
    End Sub

    Private Sub EditorTyped(ByVal sender As Object, ByVal e As EventArgs)
        Dim grid As DataGridView = TryCast(DirectCast(sender, Control).Parent, DataGridView)
        If grid IsNot Nothing AndAlso grid.EditingControl Is sender AndAlso grid.IsCurrentCellInEditMode Then
            grid.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub EditorKey(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs)
        Dim grid As DataGridView = TryCast(DirectCast(sender, Control).Parent, DataGridView)
        If grid IsNot Nothing Then HoldBlankRow(grid, False)
    End Sub

End Module
