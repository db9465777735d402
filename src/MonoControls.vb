''' <summary>
''' What the model forms' bound boxes, combos and grids need under Mono to behave as they do on
''' Windows. Each model form calls ActAsOnWindows as it loads, before its tables are filled.
''' </summary>
Friend Module MonoControls

    ' Grids whose blank row is kept away until the key or the Add new being handled is done.
    Private ReadOnly held As New HashSet(Of DataGridView)
    ' The keys that can take a grid's current cell into its blank row; no other key holds the row away,
    ' so it is in place when a key such as ctrl+F4 closes the form and the form's save counts the rows.
    Private ReadOnly movingKeys() As Keys = {Keys.Tab, Keys.Enter, Keys.Down, Keys.PageDown, Keys.End}

    ''' <summary>
    ''' Under Mono, goes through the controls on the form: bound boxes write into their record as they
    ''' are typed, a pick from a bound combo's list shows in the combo, bound grids show their rows, a
    ''' grid's blank new-entry row (the dead loads), which the form's code counts as its last row, stays
    ''' last and starts no lost record, and grids whose columns fit stay put.
    ''' </summary>
    Friend Sub ActAsOnWindows(ByVal parent As Control)
        If Type.GetType("Mono.Runtime") Is Nothing Then Return
        For Each c As Control In parent.Controls
            For Each b As Binding In c.DataBindings
                ' Mono's navigators move to another record without writing the box being edited into the one left.
                b.DataSourceUpdateMode = DataSourceUpdateMode.OnPropertyChanged
            Next
            If TypeOf c Is ComboBox AndAlso c.DataBindings.Count > 0 Then AddHandler DirectCast(c, ComboBox).SelectionChangeCommitted, AddressOf ShowPick
            Dim grid As DataGridView = TryCast(c, DataGridView)
            Dim source As BindingSource = If(grid Is Nothing, Nothing, TryCast(grid.DataSource, BindingSource))
            If source IsNot Nothing Then
                ' Mono's grid binds its rows only once its window is made, later than the form's code reads a grid on a page not shown yet.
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
                    AddHandler grid.PreviewKeyDown, Sub(sender, e) If movingKeys.Contains(e.KeyCode) Then HoldBlankRow(grid, False)
                    AddHandler grid.EditingControlShowing, AddressOf EditorShown
                End If
            End If
            For Each bar As HScrollBar In c.Controls.OfType(Of HScrollBar)()
                ' Mono's grid scrolls to a cell past its hidden columns with its unneeded bar, whose range it leaves at 100.
                If grid IsNot Nothing AndAlso Not bar.Visible Then bar.Maximum = 0
            Next
            ActAsOnWindows(c)
        Next
    End Sub

    ''' <summary>
    ''' Puts the picked item's text in the combo and writes it into the record. Mono's list leaves the text
    ''' alone when the item picked is the one the combo still holds as selected after its binding put
    ''' another text there, and then raises no TextChanged for the binding.
    ''' </summary>
    Private Sub ShowPick(ByVal sender As Object, ByVal e As EventArgs)
        Dim combo As ComboBox = DirectCast(sender, ComboBox)
        Dim picked As Integer = combo.SelectedIndex
        If picked >= 0 AndAlso combo.Text <> combo.GetItemText(combo.SelectedItem) Then
            combo.SelectedIndex = -1
            combo.SelectedIndex = picked
        End If
        For Each b As Binding In combo.DataBindings
            b.WriteValue()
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
        If grid Is Nothing OrElse Not movingKeys.Contains(e.KeyCode) Then Return
        ' Tab from an editor out of the grid leaves no control with the focus under Mono, and a click
        ' gives it back to none: Tab from the last load's last cell ends the edit and stays there.
        If e.KeyData = Keys.Tab AndAlso grid.CurrentCell.RowIndex = grid.NewRowIndex - 1 AndAlso grid.CurrentCell.ColumnIndex = grid.ColumnCount - 1 Then grid.EndEdit()
        HoldBlankRow(grid, False)
    End Sub

End Module
