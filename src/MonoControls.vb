''' <summary>
''' What the model forms' bound boxes, combos and grids need under Mono to behave as they do on
''' Windows. Each model form calls ActAsOnWindows from its Load.
''' </summary>
Friend Module MonoControls

    ''' <summary>
    ''' Goes through the controls on the form: bound boxes write into their record as they are typed,
    ''' a pick from a bound combo's list shows in the combo, and grids whose columns fit stay put.
    ''' </summary>
    Friend Sub ActAsOnWindows(ByVal parent As Control)
        For Each c As Control In parent.Controls
            For Each b As Binding In c.DataBindings
                ' Mono's navigators move to another record without writing the box being edited into the one left.
                b.DataSourceUpdateMode = DataSourceUpdateMode.OnPropertyChanged
            Next
            If TypeOf c Is ComboBox AndAlso c.DataBindings.Count > 0 Then AddHandler DirectCast(c, ComboBox).SelectionChangeCommitted, AddressOf ShowPick
            For Each bar As HScrollBar In c.Controls.OfType(Of HScrollBar)()
                ' Mono's grid scrolls to a cell past its hidden columns with its unneeded bar, whose range it leaves at 100.
                If TypeOf c Is DataGridView AndAlso Not bar.Visible Then bar.Maximum = 0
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

End Module
