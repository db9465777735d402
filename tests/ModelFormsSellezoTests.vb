Imports System.Data
Imports System.Reflection
Imports Instruct

''' <summary>
''' The SELLEZO fixed-link model forms: each opens from File > New, keeps what is typed on its
''' pages through a close and File > Open, and its run button stops on a missing input.
''' </summary>
Public Class ModelFormsSellezoTests

    ''' <summary>File > New: Dialog41 (1 concrete, 2 steel), then the frame, Fix (7) and SELLEZO (10) or BC (9), then the name.</summary>
    Friend Shared Function NewModel(main As Struct, kind As Integer, frame As Integer, name As String, Optional family As Integer = 10) As Form
        ' ModalAnswers takes one answer per modal dialog, in the order File > New shows them: the
        ' kind dialog, the type dialog, then the name dialog. Each answer sets that dialog's
        ' controls and then its DialogResult, so OK is returned with the choices already in place.
        Using New ModalAnswers(Sub(d)
                                   ' Both buttons are set from kind, so any kind other than 1 or 2
                                   ' leaves neither checked.
                                   DirectCast(d, Dialog41).RadioButton1.Checked = (kind = 1)
                                   DirectCast(d, Dialog41).RadioButton2.Checked = (kind = 2)
                                   d.DialogResult = DialogResult.OK
                               End Sub,
                               Sub(d)
                                   ' The type dialog is found by control name instead of being
                                   ' cast, so this one answer serves whichever dialog the kind
                                   ' opens. For frame 4 with the default family 10, it checks
                                   ' RadioButton4, RadioButton7 and RadioButton10. Find searches
                                   ' nested containers, and (0) throws if no control has that
                                   ' name.
                                   For Each n In {frame, 7, family}
                                       DirectCast(d.Controls.Find("RadioButton" & n, True)(0), RadioButton).Checked = True
                                   Next
                                   d.DialogResult = DialogResult.OK
                               End Sub,
                               Sub(d)
                                   DirectCast(d, Dialog16).TextBox1.Text = name
                                   d.DialogResult = DialogResult.OK
                               End Sub)
            ' The click returns only after all three dialogs have been answered and the new form
            ' has been shown.
            main.NewToolStripMenuItem.PerformClick()
        End Using
        Return main.ActiveMdiChild
    End Function

    ''' <summary>A control or component of the model form, by its field name.</summary>
    Private Shared Function Part(form As Form, name As String) As Object
        ' VB exposes designer WithEvents fields as properties, which is why GetProperty with
        ' NonPublic finds them. A misspelt name makes GetProperty return Nothing, and GetValue
        ' then throws.
        Return form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form)
    End Function

    ''' <summary>
    ''' Each row pairs the kind and frame picked in File &gt; New with the form type that should
    ''' open. Concrete frames 1, 2 and 6 give the CB forms, and steel frames 1 to 6 give the pile
    ''' forms.
    ''' </summary>
    <Theory>
    <InlineData(1, 1, "SELLEZOFix1CBForm")>
    <InlineData(1, 2, "SELLEZOFix2CBForm")>
    <InlineData(1, 6, "SELLEZOFix6CBForm")>
    <InlineData(2, 1, "SELLEZOFix4PForm")>
    <InlineData(2, 2, "SELLEZOFix4PHForm")>
    <InlineData(2, 3, "SELLEZOFix4PDHForm")>
    <InlineData(2, 4, "SELLEZOFix5PForm")>
    <InlineData(2, 5, "SELLEZOFix5PHForm")>
    <InlineData(2, 6, "SELLEZOFix5PDHForm")>
    Public Sub NewModelKeepsItsPagesThroughCloseAndOpen(kind As Integer, frame As Integer, formName As String)
        ' The test needs a database without an S1 project, because File > New refuses a name that
        ' already exists.
        FreshDatabase()
        OnUiThread(Sub()
                       ' This is the My.Forms default instance, so the application's own code and
                       ' this test work on the same Struct.
                       Dim main As Struct = Global.Instruct.My.MyProject.Forms.Struct
                       main.Show()
                       Dim model As Form = NewModel(main, kind, frame, "S1")
                       ' The form type comes from the kind and the frame, and the title comes from
                       ' the name typed in Dialog16.
                       Assert.Equal(formName, model.GetType().Name)
                       Assert.Equal("S1", model.Text)

                       ' Structural dimensions, then one dead load on its own page.
                       DirectCast(Part(model, "ModelRichTextBox"), Control).Text = "Bent A"
                       ' One plain text field and one with a named box, so both kinds of dimension
                       ' field are checked after the round trip.
                       DirectCast(Part(model, "TextBox1"), Control).Text = "12"
                       DirectCast(Part(model, "XsTextBox"), Control).Text = "3.5"
                       AddDeadLoad(model, "10", "1")

                       ' Closing saves; File > Open reads it all back into a new form.
                       model.Close()
                       ' Dialog15 lists the saved projects; picking "S1" by its text reopens the
                       ' project just closed.
                       Using New ModalAnswers(Sub(d)
                                                  DirectCast(d, Dialog15).ComboBox1.SelectedItem = "S1"
                                                  d.DialogResult = DialogResult.OK
                                              End Sub)
                           main.OpenToolStripMenuItem.PerformClick()
                       End Using
                       ' The closed form is replaced by a new instance, so the asserts below can
                       ' only pass if the values were read back from storage.
                       model = main.ActiveMdiChild
                       Assert.Equal(formName, model.GetType().Name)
                       Assert.Equal("Bent A", DirectCast(Part(model, "ModelRichTextBox"), Control).Text)
                       Assert.Equal("12", DirectCast(Part(model, "TextBox1"), Control).Text)
                       Assert.Equal("3.5", DirectCast(Part(model, "XsTextBox"), Control).Text)
                       ' Exactly one row means the load was neither lost nor saved twice; the Pi
                       ' column holds the load value exactly as entered.
                       Dim loads = DirectCast(Part(model, "AccessDatabase1DataSet"), AccessDatabase1DataSet).DeadLoad
                       Assert.Equal(1, loads.Rows.Count)
                       Assert.Equal("10", loads.Rows(0)("Pi").ToString())
                       ' Disposing the main window closes its child forms, so the next test gets a
                       ' new default Struct from My.Forms.
                       main.Dispose()
                   End Sub)
    End Sub

    <Fact>
    Public Sub RunStopsAtTheFirstMissingInput()
        FreshDatabase()
        OnUiThread(Sub()
                       Dim main As Struct = Global.Instruct.My.MyProject.Forms.Struct
                       main.Show()
                       ' Kind 1 and frame 1 give SELLEZOFix1CBForm, and the DirectCast fails on
                       ' any other type.
                       Dim model = DirectCast(NewModel(main, 1, 1, "R1"), SELLEZOFix1CBForm)
                       Using answers As New ModalAnswers()
                           ' Nothing has been typed and no answers are given, so only the message
                           ' box texts are collected. A single message shows that the run stops at
                           ' the first missing input, the model name, and reports nothing past it.
                           model.ToolStripButton131.PerformClick()
                           Assert.Equal({"Missing ' Name of Structural Model ' data ! Please enter data then try again !"}, answers.Messages)
                       End Using
                       main.Dispose()
                   End Sub)
    End Sub

    <Fact>
    Public Sub RunStoresADeadLoadAtLocationZeroWithItsOwnValues()
        Dim folder As String = FreshDatabase()
        ' The Template and Inelastic rows are written directly, so File > Open can list Z1 without
        ' going through File > New. Any value not given is filled with "1".
        RunTests.Insert(New AccessDatabase1DataSetTableAdapters.TemplateTableAdapter(), "Z1", "SELLEZOFix1CB")
        RunTests.Insert(New AccessDatabase1DataSetTableAdapters.InelasticTableAdapter(), "Z1", "SELLEZOFix1CB", "1")
        Dim stored As New List(Of String)
        OnUiThread(Sub()
                       Dim main As Struct = Global.Instruct.My.MyProject.Forms.Struct
                       main.Show()
                       Using New ModalAnswers(Sub(d)
                                                  DirectCast(d, Dialog15).ComboBox1.SelectedItem = "Z1"
                                                  d.DialogResult = DialogResult.OK
                                              End Sub)
                           main.OpenToolStripMenuItem.PerformClick()
                       End Using
                       Dim model = DirectCast(main.ActiveMdiChild, SELLEZOFix1CBForm)
                       model.ModelRichTextBox.Text = "Bent"
                       model.TitleRichTextBox.Text = "Title"
                       ' Each of these lengths is set to 8, so a load placed at 6 on member 3 sits
                       ' at 6 / 8 = 0.75 of its length.
                       For Each box In {model.TextBox1, model.TextBox5, model.TextBox6, model.TextBox10, model.TextBox11, model.XsTextBox, model.EsTextBox}
                           box.Text = "8"
                       Next
                       ' The load at 6 is added before the one at 0, and the query orders by ID,
                       ' so each run's rows are expected in that same order.
                       AddDeadLoad(model, "50", "6")
                       AddDeadLoad(model, "20", "0")
                       ' The first run saves the new project, the second saves over it.
                       For run = 1 To 2
                           ' The answer clicks OK_Button instead of setting DialogResult, so the
                           ' dialog's own OK handler also runs with the folder in place.
                           Using New ModalAnswers(Sub(d)
                                                      DirectCast(d, Dialog17).DirectoryTextBox.Text = folder
                                                      DirectCast(d, Dialog17).OK_Button.PerformClick()
                                                  End Sub)
                               ' Empty standard input gives the program started by the run nothing
                               ' to read, so it cannot wait on the console.
                               RunTests.WithStandardInput("", Sub() model.ToolStripButton131.PerformClick())
                           End Using
                           ' VALUE1 holds the load negated (-50) and VALUE2 holds the fraction to
                           ' four places. If the second run added rows instead of replacing them,
                           ' it would return four rows here and the final list would hold six
                           ' entries, not four.
                           stored.AddRange(Query("Select SOL01Ele_IELE, VALUE1, VALUE2 from SOL01_Element Where Project_Name = ? And TYPEOpt = 'Concentrated Load' Order by ID", "Z1").Select(Function(r) String.Join(" ", r)))
                       Next
                       main.Dispose()
                   End Sub)
        ' Member 3 from joint 6: 6 of 8 is 0.75 and the load at 0 is at its start.
        Assert.Equal({"3 -50 0.7500", "3 -20 0.0000", "3 -50 0.7500", "3 -20 0.0000"}, stored)
    End Sub

    ''' <summary>
    ''' A dead load at Ri = 0, the left end of the first span, is stored on that span's element at
    ''' fraction 0 when a new model is saved, not on element 0 with no load.
    ''' </summary>
    <Theory>
    <InlineData(1, "SELLEZOFix4PForm", "6")>
    <InlineData(2, "SELLEZOFix4PHForm", "6")>
    <InlineData(3, "SELLEZOFix4PDHForm", "6")>
    <InlineData(4, "SELLEZOFix5PForm", "7")>
    <InlineData(5, "SELLEZOFix5PHForm", "7")>
    <InlineData(6, "SELLEZOFix5PDHForm", "7")>
    Public Sub DeadLoadAtTheStartOfTheFirstSpanIsSavedOnItsElement(frame As Integer, formName As String, element As String)
        ' Steel kind 2 with frames 1 to 6 gives the pile forms. The 4-pile frames expect element 6
        ' and the 5-pile frames expect element 7.
        FreshDatabase()
        OnUiThread(Sub()
                       Dim main As Struct = Global.Instruct.My.MyProject.Forms.Struct
                       main.Show()
                       Dim model As Form = NewModel(main, 2, frame, "L1")
                       Assert.Equal(formName, model.GetType().Name)
                       ' Each entry is "field=value", split on the equals sign into the control
                       ' name and its text.
                       For Each entry In {"TextBox6=5", "TextBox7=5", "TextBox44=1500", "TextBox45=0.01", "TextBox49=0.02"}
                           DirectCast(Part(model, entry.Split("="c)(0)), Control).Text = entry.Split("="c)(1)
                       Next
                       AddDeadLoad(model, "15", "0")
                       ' saveNew is private, so it is called by reflection; this stores the new
                       ' model without going through a run.
                       model.GetType().GetMethod("saveNew", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(model, Nothing)

                       ' The single row must carry the span's element, the load negated to -15,
                       ' and fraction 0.0000.
                       Assert.Equal({element & " -15 0.0000"}, Query("Select SOL01Ele_IELE, VALUE1, VALUE2 from SOL01_Element Where Project_Name = ? And TYPEOpt = 'Concentrated Load'", "L1").Select(Function(r) String.Join(" ", r)))
                       main.Dispose()
                   End Sub)
    End Sub

End Class
