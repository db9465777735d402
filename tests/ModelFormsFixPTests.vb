Imports System.Reflection
Imports Instruct

''' <summary>
''' The steel pile bent forms with fixed links: BCFix4P, 4PH, 4PDH, 5P, 5PH and 5PDH.
''' </summary>
Public Class ModelFormsFixPTests

    ''' <summary>The rows File > New writes for a bent: its Template row and one Inelastic row per pile.</summary>
    Private Shared Sub NewProject(name As String, type As String, piles As Integer)
        ' The rows are written directly through the table adapters, so the form under test opens
        ' an existing project without Struct's dialogs.
        Dim data As New AccessDatabase1DataSet
        Dim template = data.Template.NewTemplateRow()
        template.Project_Name = name
        template.Template_Type = type
        data.Template.AddTemplateRow(template)
        ' Col_Num runs from 1 to piles as text, one Inelastic row per pile, so 5 piles give 1 to
        ' 5.
        For col As Integer = 1 To piles
            Dim inelastic = data.Inelastic.NewInelasticRow()
            inelastic.Project_Name = name
            inelastic.Template_Type = type
            inelastic.Col_Num = CStr(col)
            data.Inelastic.AddInelasticRow(inelastic)
        Next
        ' Update inserts the added rows: the Template row first, then the project's Inelastic
        ' rows.
        Call New AccessDatabase1DataSetTableAdapters.TemplateTableAdapter().Update(data.Template)
        Call New AccessDatabase1DataSetTableAdapters.InelasticTableAdapter().Update(data.Inelastic)
    End Sub

    Private Shared Function Field(form As Form, name As String) As Control
        ' Single fails unless exactly one control anywhere in the form carries the name, so a
        ' misspelt or duplicated name stops the test here.
        Return form.Controls.Find(name, True).Single()
    End Function

    ''' <summary>Types into a field as a user does: on its page, once the page is shown.</summary>
    Private Shared Sub TypeInto(form As Form, name As String, text As String)
        Dim box = Field(form, name)
        ' Walks up the parents to the enclosing TabPage; a field outside any tab page ends with
        ' Nothing and is typed where it is.
        Dim page = box.Parent
        While page IsNot Nothing AndAlso Not TypeOf page Is TabPage
            page = page.Parent
        End While
        ' The page is selected first, as a user must reach it, so whatever the form does when the
        ' page is shown happens before the text arrives.
        If page IsNot Nothing Then DirectCast(page.Parent, TabControl).SelectedTab = DirectCast(page, TabPage)
        ' DoEvents runs the messages raised by the page change before the text is set.
        Application.DoEvents()
        ' Setting Text raises TextChanged, as typing would.
        box.Text = text
    End Sub

    ''' <summary>Opens the form of a project as Struct does: captioned with the project's name.</summary>
    Private Shared Function Open(Of T As {Form, New})(name As String) As T
        Dim f As New T()
        ' The caption is set before Show, so the project name is in place when the form loads.
        f.Text = name
        f.Show()
        ' DoEvents lets the newly shown form finish loading before the first field is typed.
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>One field or more on each page: dimensions, dead loads, elastic, inelastic, pushover.</summary>
    Private Shared ReadOnly Entries As String()() = {
        New String() {"ModelRichTextBox", "Bent 7"}, New String() {"TextBox1", "12.5"}, New String() {"TextBox6", "8"},
        New String() {"TextBox78", "40"}, New String() {"TextBox73", "2.5"}, New String() {"TextBox37", "29000"},
        New String() {"TextBox44", "1500"}, New String() {"TextBox11", "6"}}

    Private Shared Sub FillSaveReopen(Of T As {Form, New})(type As String, piles As Integer)
        FreshDatabase()
        OnUiThread(Sub()
                       NewProject("M1", type, piles)
                       ' Project M1 has the rows that NewProject wrote for the given type and pile
                       ' count.
                       Dim f = Open(Of T)("M1")
                       ' The fields are typed in Entries order, which moves through the pages one
                       ' after another.
                       For Each entry In Entries
                           TypeInto(f, entry(0), entry(1))
                       Next
                       AddDeadLoad(f, "15", "3")
                       ' Close saves the model, and the second instance below reads everything
                       ' back from the database.
                       f.Close()

                       ' This is a new instance rather than the closed one, so every value
                       ' asserted comes from the saved project.
                       Dim again = Open(Of T)("M1")
                       For Each entry In Entries
                           Assert.Equal(entry(1), Field(again, entry(0)).Text)
                       Next
                       Dim grid = DirectCast(Field(again, "DeadLoadDataGridView"), DataGridView)
                       ' One dead-load row plus the grid's placeholder new row.
                       Assert.Equal(2, grid.RowCount)
                       Assert.Equal("15", grid.Rows(0).Cells(2).Value.ToString())
                       ' Cells 2 and 3 hold the two values passed to AddDeadLoad, 15 and then 3.
                       Assert.Equal("3", grid.Rows(0).Cells(3).Value.ToString())
                       again.Close()
                   End Sub)
    End Sub

    <Fact>
    Public Sub BCFix4PKeepsItsPagesOverSaveAndReopen()
        FillSaveReopen(Of BCFix4PForm)("BCFix4P", 4)
    End Sub

    <Fact>
    Public Sub BCFix4PHKeepsItsPagesOverSaveAndReopen()
        FillSaveReopen(Of BCFix4PHForm)("BCFix4PH", 4)
    End Sub

    <Fact>
    Public Sub BCFix4PDHKeepsItsPagesOverSaveAndReopen()
        FillSaveReopen(Of BCFix4PDHForm)("BCFix4PDH", 4)
    End Sub

    <Fact>
    Public Sub BCFix5PKeepsItsPagesOverSaveAndReopen()
        FillSaveReopen(Of BCFix5PForm)("BCFix5P", 5)
    End Sub

    <Fact>
    Public Sub BCFix5PHKeepsItsPagesOverSaveAndReopen()
        FillSaveReopen(Of BCFix5PHForm)("BCFix5PH", 5)
    End Sub

    <Fact>
    Public Sub BCFix5PDHKeepsItsPagesOverSaveAndReopen()
        FillSaveReopen(Of BCFix5PDHForm)("BCFix5PDH", 5)
    End Sub

    ''' <summary>
    ''' Dead loads on joints of the cap as saveNew stores them: one at the cap's start (Ri = 0) and one
    ''' on a later joint (the end of the second span, or BCFix5PDH's first pile line), each on the member
    ''' that starts there.
    ''' </summary>
    <Theory>
    <InlineData(GetType(BCFix4PForm), "BCFix4P", 4, "", "10", "6 -15 0.0000|8 -7 0.0000")>
    <InlineData(GetType(BCFix4PDHForm), "BCFix4PDH", 4, "", "10", "6 -15 0.0000|8 -7 0.0000")>
    <InlineData(GetType(BCFix5PDHForm), "BCFix5PDH", 5, "TextBox1=10 TextBox2=4 S6TextBox=2", "5", "7 -15 0.0000|8 -7 0.0000")>
    Public Sub SaveNewPutsADeadLoadOnAJointOnTheMemberStartingThere(formType As Type, type As String, piles As Integer, more As String, joint As String, expected As String)
        FreshDatabase()
        OnUiThread(Sub()
                       NewProject("J1", type, piles)
                       ' The form type comes from the theory data, so one body covers all three
                       ' forms.
                       Dim f = DirectCast(Activator.CreateInstance(formType), Form)
                       f.Text = "J1"
                       f.Show()
                       ' The case's own fields come first, then the fields every case needs. Each
                       ' space-separated piece is a name=value pair, split at = below, and
                       ' RemoveEmptyEntries drops the empty piece left by the leading space when
                       ' more is empty.
                       For Each entry In (more & " TextBox5=2 TextBox6=5 TextBox7=5 TextBox8=5 TextBox9=5 TextBox44=1500 TextBox45=0.01 TextBox49=0.02").Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                           TypeInto(f, entry.Split("="c)(0), entry.Split("="c)(1))
                       Next
                       ' The first load sits at Ri 0, the cap's start; the second sits at the
                       ' joint given by the theory data.
                       AddDeadLoad(f, "15", "0")
                       AddDeadLoad(f, "7", joint)
                       ' saveNew is private, so it is found by reflection with NonPublic and run
                       ' directly, not through a close or run button.
                       formType.GetMethod("saveNew", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, Nothing)
                       ' Each row is joined as member, value and location, and ordering by VALUE1
                       ' puts -15 before -7. The loads are stored negated, 15 as -15, each at
                       ' location 0.0000 of the member starting at its joint: member 6 (7 on
                       ' BCFix5PDH) for the first load and member 8 for the second.
                       Assert.Equal(expected.Split("|"c), Query("Select SOL01Ele_IELE, VALUE1, VALUE2 from SOL01_Element Where Project_Name = ? And TYPEOpt = 'Concentrated Load' Order by VALUE1", "J1").Select(Function(r) String.Join(" ", r)))
                       f.Close()
                   End Sub)
    End Sub

    <Fact>
    Public Sub RunStopsAtTheFirstMissingInput()
        FreshDatabase()
        OnUiThread(Sub()
                       ' A five-pile BCFix5PH project of which only the model, title and TextBox1
                       ' are filled below.
                       NewProject("R1", "BCFix5PH", 5)
                       Dim f = Open(Of BCFix5PHForm)("R1")
                       TypeInto(f, "ModelRichTextBox", "Bent 7")
                       TypeInto(f, "TitleRichTextBox", "Run check")
                       TypeInto(f, "TextBox1", "10")
                       Using answers As New ModalAnswers()
                           f.ToolStripButton131.PerformClick()
                           ' With TextBox1 filled, the first missing input the run names is L2,
                           ' and it is the only message shown.
                           Assert.Equal({"Missing 'L2' data ! Please enter data then try again !"}, answers.Messages)
                       End Using
                       f.Close()
                   End Sub)
    End Sub

    ''' <summary>
    ''' BCFix5PHForm's model as its run saves it: the joints and members of its bent, a dead load on the
    ''' span that holds it; saved again after a change without doubling a row; refused past the cap.
    ''' </summary>
    <Fact>
    Public Sub RunSavesTheBentModelAndSavesItAgainAfterAChange()
        FreshDatabase()
        OnUiThread(Sub()
                       NewProject("B1", "BCFix5PH", 5)
                       Dim f = Open(Of BCFix5PHForm)("B1")
                       ' The cap, span, pile and material fields the saves below need, each
                       ' written as name=value.
                       For Each entry In {"TextBox1=10", "TextBox2=4", "TextBox5=2", "TextBox6=5", "TextBox7=5", "TextBox8=5", "TextBox9=5", "S6TextBox=2",
                                          "TextBox10=1", "TextBox44=1500", "TextBox45=0.01", "TextBox49=0.02"}
                           TypeInto(f, entry.Split("="c)(0), entry.Split("="c)(1))
                       Next
                       ' One dead load of 15 at Ri 7.
                       AddDeadLoad(f, "15", "7")
                       ' saveNew and saveOld are private, so this lambda calls either one by name
                       ' through reflection.
                       Dim save = Sub(name As String) GetType(BCFix5PHForm).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, Nothing)

                       save("saveNew")
                       Dim joints = Query("Select Joint_ID, X, Z from Coordinates Where Project_Name = ? Order by Joint_ID", "B1")
                       ' 17 joints whose IDs fall in three groups: 1 to 5, 11 to 17 and 22 to 26.
                       Assert.Equal({"1", "2", "3", "4", "5", "11", "12", "13", "14", "15", "16", "17", "22", "23", "24", "25", "26"}, joints.Select(Function(j) j(0)))
                       ' Index 13 of that ordered list is joint 23, at X 5 and Z -6.
                       Assert.Equal({"23", "5", "-6"}, joints(13))
                       ' Member 17 is a brace of material 8 running from joint 22 to joint 23.
                       Assert.Equal({"BRACE", "8", "22", "23"}, Query("Select Element_Type, MAT_Num, Value1, Value2 from Element Where Project_Name = ? And ELE_Num = '17'", "B1").Single())
                       ' The load of 15 at Ri 7 becomes a single row on member 8, stored as -15 at
                       ' 0.4000.
                       Assert.Equal({"8", "-15", "0.4000"}, Query("Select SOL01Ele_IELE, VALUE1, VALUE2 from SOL01_Element Where Project_Name = ? And TYPEOpt = 'Concentrated Load'", "B1").Single())

                       TypeInto(f, "TextBox1", "12")
                       ' saveOld rewrites the saved model after TextBox1 changes from 10 to 12.
                       save("saveOld")
                       joints = Query("Select Joint_ID, X, Z from Coordinates Where Project_Name = ? Order by Joint_ID", "B1")
                       ' There are still 17 joints: saving again replaces the rows instead of
                       ' adding a second set.
                       Assert.Equal(17, joints.Count)
                       ' Joint 1 now sits at Z -12, following the new TextBox1 value of 12.
                       Assert.Equal({"1", "0", "-12"}, joints(0))

                       ' Row 0, column 3 is the load's location Ri, and 100 lies past the limit of
                       ' 22 that this model allows.
                       TypeInCell(f.DeadLoadDataGridView, 0, 3, "100")
                       Using answers As New ModalAnswers()
                           save("saveOld")
                           ' The refusal names the limit, 22, and is the only message shown.
                           Assert.Equal({"The value of Location Ri on 'Dead Load' page cannot be greater than 22.  Please change the value and try again!"}, answers.Messages)
                       End Using
                       ' The refused save leaves the coordinates as the last good save wrote them,
                       ' with joint 1 still at Z -12.
                       Assert.Equal({"1", "0", "-12"}, Query("Select Joint_ID, X, Z from Coordinates Where Project_Name = ? Order by Joint_ID", "B1")(0))
                       f.Close()
                   End Sub)
    End Sub

End Class
