Imports Instruct

''' <summary>
''' The flexible-link model forms, and one of the forms the first commit does not hold, driven from
''' Struct as a user does: File > New, values typed on the pages, the form closed (which saves),
''' File > Open.
''' </summary>
Public Class ModelFormsFlexTests

    ''' <summary>File > New > concrete bent > Dialog30's columns, flexible link and support > Dialog16's name.</summary>
    Private Shared Sub NewBent(main As Struct, name As String, columns As Integer, sellezo As Boolean)
        Using New ModalAnswers(Sub(d)
                                   DirectCast(d, Dialog41).RadioButton1.Checked = True
                                   d.DialogResult = DialogResult.OK
                               End Sub,
                               Sub(d)
                                   Dim c = DirectCast(d, Dialog30)
                                   Dim count = {c.RadioButton1, c.RadioButton2, c.RadioButton3, c.RadioButton4, c.RadioButton5, c.RadioButton6}
                                   count(columns - 1).Checked = True
                                   c.RadioButton8.Checked = True
                                   Dim support = If(sellezo, c.RadioButton10, c.RadioButton9)
                                   support.Checked = True
                                   d.DialogResult = DialogResult.OK
                               End Sub,
                               Sub(d)
                                   DirectCast(d, Dialog16).TextBox1.Text = name
                                   d.DialogResult = DialogResult.OK
                               End Sub)
            main.NewToolStripMenuItem.PerformClick()
        End Using
    End Sub

    Private Shared Function Field(form As Form, name As String) As Control
        Return form.Controls.Find(name, True).Single()
    End Function

    ''' <summary>Shows the page that holds the field, as a user reaches it.</summary>
    Private Shared Function OnItsPage(form As Form, name As String) As Control
        Dim box = Field(form, name)
        Dim page = box.Parent
        While Not TypeOf page Is TabPage
            page = page.Parent
        End While
        DirectCast(page.Parent, TabControl).SelectedTab = DirectCast(page, TabPage)
        Application.DoEvents()
        Return box
    End Function

    ''' <summary>Dimensions, load, capbeam and column pages, in the order a user meets them.</summary>
    Private Shared ReadOnly Entries As String()() = {
        New String() {"ModelRichTextBox", "Bent 7"}, New String() {"TextBox1", "240"},
        New String() {"TextBox78", "40"}, New String() {"TextBox37", "3600"}, New String() {"TextBox42", "18"}}

    <Theory>
    <InlineData(GetType(BCFlex2CBForm), 2, False)>
    <InlineData(GetType(BCFlex6CBForm), 6, False)>
    <InlineData(GetType(SELLEZOFlex1CBForm), 1, True)>
    <InlineData(GetType(SELLEZOFlex2CBForm), 2, True)>
    <InlineData(GetType(SELLEZOFlex6CBForm), 6, True)>
    Public Sub ValuesTypedOnThePagesAreThereAfterFileOpen(formType As Type, columns As Integer, sellezo As Boolean)
        FreshDatabase()
        OnUiThread(Sub()
                       Dim main As Struct = Global.Instruct.My.MyProject.Forms.Struct
                       main.Show()
                       NewBent(main, "F1", columns, sellezo)
                       Dim form = main.ActiveMdiChild
                       Assert.IsType(formType, form)
                       Assert.Equal("F1", form.Text)

                       ' The last column's kx, on the Foundation Springs page, which comes second.
                       Dim springs = DirectCast(OnItsPage(form, "InelasticDataGridView1"), DataGridView)
                       springs.Rows(columns - 1).Cells(88).Value = "500"
                       For Each entry In Entries
                           OnItsPage(form, entry(0)).Text = entry(1)
                       Next
                       form.Close()

                       Using New ModalAnswers(Sub(d)
                                                  DirectCast(d, Dialog15).ComboBox1.SelectedItem = "F1"
                                                  d.DialogResult = DialogResult.OK
                                              End Sub)
                           main.OpenToolStripMenuItem.PerformClick()
                       End Using
                       form = main.ActiveMdiChild
                       Assert.IsType(formType, form)
                       For Each entry In Entries
                           Assert.Equal(entry(1), Field(form, entry(0)).Text)
                       Next
                       springs = DirectCast(Field(form, "InelasticDataGridView1"), DataGridView)
                       Assert.Equal(columns, springs.RowCount)
                       Assert.Equal("500", springs.Rows(columns - 1).Cells(88).Value.ToString())
                       main.Dispose()
                   End Sub)
    End Sub

    <Fact>
    Public Sub RunStopsAtTheFirstMissingInputBeforeAnythingIsStored()
        FreshDatabase()
        OnUiThread(Sub()
                       Dim main As Struct = Global.Instruct.My.MyProject.Forms.Struct
                       main.Show()
                       NewBent(main, "R1", 2, False)
                       Dim form = DirectCast(main.ActiveMdiChild, BCFlex2CBForm)
                       form.ModelRichTextBox.Text = "Bent"
                       form.TitleRichTextBox.Text = "Title"

                       ' L1 is the first input left empty: its message is the only window the run
                       ' shows, and no model is stored.
                       Dim dialog As String = Nothing
                       Using answers As New ModalAnswers(Sub(d)
                                                             dialog = d.Name
                                                             d.DialogResult = DialogResult.Cancel
                                                         End Sub)
                           form.ToolStripButton131.PerformClick()
                           Assert.Equal(1, answers.Messages.Count)
                           Assert.Contains("Missing 'L1' data", answers.Messages(0))
                       End Using
                       Assert.Null(dialog)
                       Dim c As Object = NewOleDb("OleDbConnection", ConnectionString)
                       c.Open()
                       Dim count As Object = NewOleDb("OleDbCommand", "Select Count(*) from Project_Info Where Project_Name = ?", c)
                       count.Parameters.AddWithValue("?", "R1")
                       Assert.Equal(0, CInt(count.ExecuteScalar()))
                       c.Close()
                       main.Dispose()
                   End Sub)
    End Sub

    ''' <summary>Calls a control's protected mouse or key handling, as Mono's event loop does on a click or a key.</summary>
    Private Shared Sub Raise(target As Object, name As String, ParamArray args As Object())
        target.GetType().GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing,
                                   args.Select(Function(a) a.GetType()).ToArray(), Nothing).Invoke(target, args)
    End Sub

    ''' <summary>A click on the combo's arrow, then on the item in its list, as Mono's list takes it.</summary>
    Private Shared Sub PickWithTheMouse(combo As ComboBox, item As String)
        combo.DroppedDown = True
        Dim list = DirectCast(GetType(ComboBox).GetField("listbox_ctrl", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(combo), Control)
        Raise(list, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, combo.ItemHeight * combo.Items.IndexOf(item) + combo.ItemHeight \ 2, 0))
    End Sub

    ''' <summary>
    ''' Column 1's Interaction picked with the mouse, the column navigator's Move next, column 2's
    ''' picked the same way, Move previous: both are saved with the model.
    ''' </summary>
    <Fact>
    Public Sub InteractionPickedWithTheMouseOnEachColumnIsSaved()
        FreshDatabase()
        OnUiThread(Sub()
                       Dim main As Struct = Global.Instruct.My.MyProject.Forms.Struct
                       main.Show()
                       NewBent(main, "P1", 2, False)
                       Dim form = DirectCast(main.ActiveMdiChild, BCFlex2CBForm)
                       Dim combo = DirectCast(OnItsPage(form, "ComboBox4"), ComboBox)
                       PickWithTheMouse(combo, "No Interaction")
                       form.BindingNavigator2.MoveNextItem.PerformClick()
                       Assert.Equal("2", form.TextBox68.Text)
                       PickWithTheMouse(combo, "No Interaction")
                       Assert.Equal("No Interaction", combo.Text)
                       form.BindingNavigator2.MovePreviousItem.PerformClick()
                       form.Close()

                       Dim c As Object = NewOleDb("OleDbConnection", ConnectionString)
                       c.Open()
                       Dim count As Object = NewOleDb("OleDbCommand", "Select Count(*) from Inelastic Where Project_Name = ? AND Interaction = ?", c)
                       count.Parameters.AddWithValue("?", "P1")
                       count.Parameters.AddWithValue("?", "No Interaction")
                       Assert.Equal(2, CInt(count.ExecuteScalar()))
                       c.Close()
                       main.Dispose()
                   End Sub)
    End Sub

    ''' <summary>
    ''' Foundation springs typed row by row through the grid's own cell editing, each row begun with a
    ''' click on its kx cell where the page shows it: the grid keeps its columns in place, so each value
    ''' lands in kx, kz and kry of its row.
    ''' </summary>
    <Fact>
    Public Sub SpringsTypedRowByRowLandInTheirCells()
        FreshDatabase()
        OnUiThread(Sub()
                       Dim main As Struct = Global.Instruct.My.MyProject.Forms.Struct
                       main.Show()
                       NewBent(main, "K1", 2, False)
                       Dim form = main.ActiveMdiChild
                       Dim springs = DirectCast(OnItsPage(form, "InelasticDataGridView1"), DataGridView)
                       Dim kx = {springs.GetCellDisplayRectangle(88, 0, False), springs.GetCellDisplayRectangle(88, 1, False)}
                       For row As Integer = 0 To 1
                           Dim click As New MouseEventArgs(MouseButtons.Left, 1, kx(row).X + kx(row).Width \ 2, kx(row).Y + kx(row).Height \ 2, 0)
                           Raise(springs, "OnMouseDown", click)
                           Raise(springs, "OnMouseUp", click)
                           For k As Integer = 1 To 3
                               If springs.BeginEdit(True) Then springs.EditingControl.Text = CStr(100 * (3 * row + k))
                               Raise(springs, "ProcessDialogKey", Keys.Tab)
                           Next
                       Next
                       For row As Integer = 0 To 1
                           Assert.Equal({CStr(300 * row + 100), CStr(300 * row + 200), CStr(300 * row + 300)},
                                        {88, 89, 90}.Select(Function(k) springs.Rows(row).Cells(k).Value & ""))
                       Next
                       main.Dispose()
                   End Sub)
    End Sub

    ''' <summary>BCFlex2CB's Calculate Member Bilinear Parameters by Program: the rectangular section
    ''' dialog opens for the column shown, with that column's length.</summary>
    <Fact>
    Public Sub CalculateByProgramHandsTheColumnToTheSectionDialog()
        FreshDatabase()
        OnUiThread(Sub()
                       Dim main As Struct = Global.Instruct.My.MyProject.Forms.Struct
                       main.Show()
                       NewBent(main, "F2", 2, False)
                       Dim form = DirectCast(main.ActiveMdiChild, BCFlex2CBForm)
                       form.TextBox1.Text = "240"
                       form.TabControl1.SelectedIndex = 4
                       Dim shown As String() = Nothing
                       Using answers As New ModalAnswers(Sub(d)
                                                             DirectCast(d, Dialog37).RadioButton2.Checked = True
                                                             d.DialogResult = DialogResult.OK
                                                         End Sub,
                                                         Sub(d)
                                                             Dim r = DirectCast(d, Dialog36)
                                                             shown = {r.LTextBox.Text, r.TextBox14.Text}
                                                             d.DialogResult = DialogResult.Cancel
                                                         End Sub)
                           answers.MessageAnswer = DialogResult.OK
                           form.Button11.PerformClick()
                       End Using
                       Assert.Equal({"240", "1"}, shown)
                       main.Dispose()
                   End Sub)
    End Sub

    ''' <summary>
    ''' BCFlex3CB is one of the types the first commit names but does not hold: File > New opens its
    ''' form captioned with the project, and Struct's page menus select its pages.
    ''' </summary>
    <Fact>
    Public Sub NewFormOfATypeNotHeldOpensAndItsPageMenusSelectItsPages()
        FreshDatabase()
        OnUiThread(Sub()
                       Dim main As Struct = Global.Instruct.My.MyProject.Forms.Struct
                       main.Show()
                       NewBent(main, "N1", 3, False)
                       Dim form = DirectCast(main.ActiveMdiChild, BCFlex3CBForm)
                       Assert.Equal("N1", form.Text)
                       Dim menus = {main.StructuralDimensionsToolStripMenuItem, main.FundationSpringsToolStripMenuItem, main.DeadLoadToolStripMenuItem,
                                    main.ElasticPropertiesToolStripMenuItem, main.InelasticPropertiesToolStripMenuItem}
                       For Each page In {4, 0, 2, 1, 3}
                           menus(page).PerformClick()
                           Assert.Equal(page, form.TabControl1.SelectedIndex)
                       Next
                       ' Closed by the user, the model's window comes back on each page menu's page.
                       For Each page In {4, 0, 2, 1, 3}
                           main.ActiveMdiChild.Close()
                           menus(page).PerformClick()
                           Assert.Equal(page, DirectCast(main.ActiveMdiChild, BCFlex3CBForm).TabControl1.SelectedIndex)
                       Next
                       main.Dispose()
                   End Sub)
    End Sub

End Class
