Imports Instruct

''' <summary>
''' The concrete bents with fixed links, one to six columns: a new model is filled on its pages,
''' saved when the form closes and read back by File > Open; the run button stops on a missing input.
''' </summary>
Public Class ModelFormsFixCBTests

    ''' <summary>File > New > concrete > the bent with this number of columns, BC, Fix > name.</summary>
    Private Shared Function NewModel(main As Struct, columns As Integer, name As String) As Form
        ' The three lambdas answer Dialog41, Dialog30 and Dialog16 in the order File > New shows
        ' them.
        Using New ModalAnswers(Sub(d)
                                   ' RadioButton1 on Dialog41 picks the concrete kind for every
                                   ' bent this helper makes.
                                   DirectCast(d, Dialog41).RadioButton1.Checked = True
                                   d.DialogResult = DialogResult.OK
                               End Sub,
                               Sub(d)
                                   Dim c = DirectCast(d, Dialog30)
                                   ' The column count picks RadioButton1 to RadioButton6 by name,
                                   ' so columns = 2 checks RadioButton2; a count outside 1 to 6
                                   ' finds no property and fails on Nothing.
                                   DirectCast(Member(c, "RadioButton" & columns), RadioButton).Checked = True
                                   ' RadioButton7 and RadioButton9 complete the choice, and the
                                   ' theory's expected form type confirms which form opens.
                                   c.RadioButton7.Checked = True
                                   c.RadioButton9.Checked = True
                                   d.DialogResult = DialogResult.OK
                               End Sub,
                               Sub(d)
                                   DirectCast(d, Dialog16).TextBox1.Text = name
                                   d.DialogResult = DialogResult.OK
                               End Sub)
            main.NewToolStripMenuItem.PerformClick()
        End Using
        Return main.ActiveMdiChild
    End Function

    ''' <summary>
    ''' Looks a member up as a property, public or not; Visual Basic exposes controls declared
    ''' WithEvents as properties, which is why GetProperty rather than GetField finds them. For a
    ''' missing name GetProperty returns Nothing and the GetValue call throws.
    ''' </summary>
    Private Shared Function Member(target As Object, name As String) As Object
        Return target.GetType().GetProperty(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(target)
    End Function

    Private Shared Function Box(form As Form, name As String) As Control
        ' The cast throws if the property holds something other than a control.
        Return DirectCast(Member(form, name), Control)
    End Function

    <Theory>
    <InlineData(1, GetType(BCFix1CBForm))>
    <InlineData(2, GetType(BCFix2CBForm))>
    <InlineData(3, GetType(BCFix3CBForm))>
    <InlineData(5, GetType(BCFix5CBForm))>
    <InlineData(6, GetType(BCFix6CBForm))>
    Public Sub NewModelIsFilledSavedAndReopened(columns As Integer, formType As Type)
        FreshDatabase()
        OnUiThread(Sub()
                       Dim main As Struct = Global.Instruct.My.MyProject.Forms.Struct
                       main.Show()
                       Dim model As Form = NewModel(main, columns, "M" & columns)
                       ' The column count alone decides the form class: 1 gives BCFix1CBForm, and
                       ' 6 gives BCFix6CBForm.
                       Assert.IsType(formType, model)
                       Dim tabs = DirectCast(Box(model, "TabControl1"), TabControl)
                       ' Every one of these forms must have exactly four pages.
                       Assert.Equal(4, tabs.TabCount)

                       ' Next on the dimensions page leads to the dead loads.
                       DirectCast(Box(model, "Button1"), Button).PerformClick()
                       Assert.Equal("TabPage2", tabs.SelectedTab.Name)

                       ' One value on each page, and a dead load in the grid.
                       Box(model, "ModelRichTextBox").Text = "Bent M" & columns
                       Box(model, "TextBox1").Text = "240"
                       Box(model, "TextBox11").Text = "36"
                       Box(model, "TextBox78").Text = "12.5"
                       Box(model, "TextBox37").Text = "3600"
                       Box(model, "TextBox42").Text = "18"
                       ' Adds one dead-load row with 40 and 60; after reopening, the grid holds
                       ' that row plus the placeholder new row, hence the expected count of 2.
                       AddDeadLoad(model, "40", "60")

                       ' File > Open closes the model, which saves it, and opens it again.
                       Using New ModalAnswers(Sub(d)
                                                  DirectCast(d, Dialog15).ComboBox1.SelectedItem = "M" & columns
                                                  d.DialogResult = DialogResult.OK
                                              End Sub)
                           main.OpenToolStripMenuItem.PerformClick()
                       End Using
                       Dim reopened As Form = main.ActiveMdiChild
                       Assert.IsType(formType, reopened)
                       ' NotSame proves that File > Open built a new form, so the values below
                       ' were read back from the database and not left on the old instance.
                       Assert.NotSame(model, reopened)
                       Assert.Equal("Bent M" & columns, Box(reopened, "ModelRichTextBox").Text)
                       Assert.Equal("240", Box(reopened, "TextBox1").Text)
                       Assert.Equal("36", Box(reopened, "TextBox11").Text)
                       Assert.Equal("12.5", Box(reopened, "TextBox78").Text)
                       Assert.Equal("3600", Box(reopened, "TextBox37").Text)
                       Assert.Equal("18", Box(reopened, "TextBox42").Text)
                       Dim grid = DirectCast(Box(reopened, "DeadLoadDataGridView"), DataGridView)
                       Assert.Equal(2, grid.RowCount)
                       ' Cell 2 of the first row holds the first value passed to AddDeadLoad.
                       Assert.Equal("40", grid.Rows(0).Cells(2).Value.ToString())
                       ' The inelastic grid must hold one row per column, counting only rows that
                       ' are not the placeholder new row: 3 columns give 3 rows.
                       Assert.Equal(columns, DirectCast(Box(reopened, "InelasticDataGridView"), DataGridView).Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                       main.Dispose()
                   End Sub)
    End Sub

    <Fact>
    Public Sub RunStopsAtTheFirstMissingInputAndNamesIt()
        FreshDatabase()
        OnUiThread(Sub()
                       Dim main As Struct = Global.Instruct.My.MyProject.Forms.Struct
                       main.Show()
                       ' A two-column bent on which only the model and title are filled, so every
                       ' other input is empty.
                       Dim model = DirectCast(NewModel(main, 2, "R2"), BCFix2CBForm)
                       model.ModelRichTextBox.Text = "Bent R2"
                       model.TitleRichTextBox.Text = "Check"
                       Using answers As New ModalAnswers()
                           ' Message boxes are answered with OK and their texts collected, so the
                           ' run cannot block waiting for a click.
                           answers.MessageAnswer = DialogResult.OK
                           Handler(model, "ToolStripButton131_Click")
                           ' Exactly one message is shown: the run names L1 as the first empty
                           ' input and stops there.
                           Assert.Equal({"Missing 'L1' data ! Please enter data then try again !"}, answers.Messages)
                       End Using
                       main.Dispose()
                   End Sub)
    End Sub

    <Fact>
    Public Sub EachColumnKeepsTheInelasticValuesTypedForIt()
        FreshDatabase()
        OnUiThread(Sub()
                       Dim main As Struct = Global.Instruct.My.MyProject.Forms.Struct
                       main.Show()
                       Dim model = DirectCast(NewModel(main, 2, "I2"), BCFix2CBForm)
                       ' The Inelastic Properties menu must act on the active model form and bring
                       ' up the page whose boxes are filled below.
                       main.InelasticPropertiesToolStripMenuItem.PerformClick()
                       ' Lp, Jn, Mn, Ju, Mu, PRC, EA, JG and the Interaction, its text typed.
                       Dim boxes As Control() = {model.TextBox42, model.TextBox43, model.TextBox44, model.TextBox45, model.TextBox46, model.TextBox47, model.TextBox48, model.TextBox49, model.ComboBox4}
                       ' Single throws unless TabPage4 holds exactly one BindingNavigator, the one
                       ' that steps between columns.
                       Dim navigator = model.TabPage4.Controls.OfType(Of BindingNavigator)().Single()
                       ' Column 1's values, then column 2's after the column navigator's Move next.
                       For column = 1 To 2
                           ' TextBox68 shows the current column number, so this checks that the
                           ' navigator is on column 1, then column 2, before each round of typing.
                           Assert.Equal(CStr(column), model.TextBox68.Text)
                           For k = 0 To 8
                               ' Each box gets focus before its text changes, so input arrives in
                               ' the active control as a user's typing would.
                               boxes(k).Select()
                               ' Column 1 gets 10 to 17 and column 2 gets 20 to 27 in the eight
                               ' numeric boxes; the ninth, the Interaction combo, gets No
                               ' Interaction for both.
                               boxes(k).Text = If(k = 8, "No Interaction", CStr(column * 10 + k))
                           Next
                           ' Moving on after each column also takes the form off the last column
                           ' typed before the model is closed.
                           navigator.MoveNextItem.PerformClick()
                       Next

                       ' File > Open closes the model, which saves it, and opens it again.
                       Using New ModalAnswers(Sub(d)
                                                  DirectCast(d, Dialog15).ComboBox1.SelectedItem = "I2"
                                                  d.DialogResult = DialogResult.OK
                                              End Sub)
                           main.OpenToolStripMenuItem.PerformClick()
                       End Using
                       Dim grid = DirectCast(main.ActiveMdiChild, BCFix2CBForm).InelasticDataGridView
                       For column = 1 To 2
                           For k = 0 To 8
                               ' Row column - 1 holds that column's nine values in cells 4 to 12.
                               ' For example, column 2 with k = 2 expects 22 in row 1, cell 6.
                               Assert.Equal(If(k = 8, "No Interaction", CStr(column * 10 + k)), grid.Rows(column - 1).Cells(k + 4).Value.ToString())
                           Next
                       Next
                       main.Dispose()
                   End Sub)
    End Sub

End Class
