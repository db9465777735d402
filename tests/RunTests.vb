Imports System.IO
Imports System.Runtime.InteropServices
Imports Instruct

''' <summary>
''' The analysis run of a BCFix1CB model: its run button saves the model, writes the data file,
''' runs the INRESB3D stand-in, which reads its answers from the standard input it shares with the
''' program, and shows the output in OutputText.
''' </summary>
Public Class RunTests

    <DllImport("libc")>
    Private Shared Function dup(fd As Integer) As Integer
    End Function

    <DllImport("libc")>
    Private Shared Function dup2(fd As Integer, fd2 As Integer) As Integer
    End Function

    <Fact>
    Public Sub RunWritesTheSavedModelToTheDataFileAndShowsTheSolversOutput()
        Dim folder As String = FreshDatabase()
        Dim messages As List(Of String) = Run(folder, folder & vbLf & "P1.dat" & vbLf & "P1Out.dat" & vbLf, Sub(output)
                Assert.Equal(folder & "\P1Out.dat", output.Text)
                Dim shown As List(Of String) = output.ListBox1.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToList()
                Assert.Contains("STAND-IN", shown(0))
                Assert.Equal(File.ReadAllLines(Path.Combine(folder, "P1.dat")), shown.Skip(3).ToArray())
                ' The Results menu brings the output back over the pushover view.
                Dim main As Struct = CType(output.MdiParent, Struct)
                main.PushoverOutputDataToolStripMenuItem.PerformClick()
                main.OutputTextFileToolStripMenuItem.PerformClick()
                Assert.Same(output, main.ActiveMdiChild)
                ' File > Print previews the run's data file (a printer queue must be installed).
                main.PrintToolStripMenuItem.PerformClick()
                Dim print As PrintForm = Global.Instruct.My.MyProject.Forms.PrintForm
                print.ComboBox1.Text = folder & "\P1.dat"
                Dim preview As Form = Nothing
                Using New ModalAnswers(Sub(d)
                                           preview = d
                                           d.Close()
                                       End Sub)
                    print.Button2.PerformClick()
                End Using
                Assert.IsType(Of PrintPreviewDialog)(preview)
            End Sub)

        Assert.Empty(messages)
        Dim lines() As String = File.ReadAllLines(Path.Combine(folder, "P1.dat"))
        ' Project_Info's title lines and counts, then the joints, the cosine and the restraints
        ' that saveNew stored from L1 = 10, S1 = 4 and S2 = 8.
        Assert.Equal(New String() {"Pier model", "Pier title", "4  1  3  0  0  1  7  3",
                                   "1  0  0  -10  1  0", "5  -4  0  0  1  0", "6  0  0  0  1  0", "7  8  0  0  1  0",
                                   "1  0  0  0  1  0",
                                   "1  1  1  1  1  1  1  0  0", "5  1  1  0  1  0  1  0  0", "6  0  1  0  1  0  1  1  1"},
                     lines.Take(11).ToArray())
        ' The displacement control of SOL04 at joint 5 up to the entered target.
        Assert.Contains("1  5  0  0  'FX'  3", lines)
        Assert.Equal("DISP. FROM 0 TO 3  1  0  0  1", lines.Last())
    End Sub

    <Fact>
    Public Sub RunWithoutTheSolversAnswersSaysFileNotFound()
        Dim folder As String = FreshDatabase()
        Dim messages As List(Of String) = Run(folder, "", Sub(output) Assert.Equal(0, output.ListBox1.Items.Count))

        Assert.True(File.Exists(Path.Combine(folder, "P1.dat")))
        Assert.False(File.Exists(Path.Combine(folder, "P1Out.dat")))
        Assert.Equal(New String() {"File not found!"}, messages.ToArray())
    End Sub

    <Fact>
    Public Sub DeadLoadAtTheColumnTopIsWrittenOnTheCapBeam()
        ' A load at Ri = 0 lies at joint 6, the start of member 3 (6 to 7): ratio 0, its Pi negated.
        Dim folder As String = FreshDatabase()
        Run(folder, "", Sub(output) Return, Sub(form) AddDeadLoad(form, "40", "0"))
        Assert.Contains("1  3  0  0  'CONC'  'FZ'  -40  0.0000", File.ReadAllLines(Path.Combine(folder, "P1.dat")))
    End Sub

    ''' <summary>
    ''' A BCFlex2CB run with a dead load at 5 and one at 0, where element 4 begins: the first run stores the
    ''' new model, the second stores it over the old one. Each time the load at 0 is its own row, not a copy
    ''' of the row before it.
    ''' </summary>
    <Fact>
    Public Sub DeadLoadAtTheSpansStartIsStoredOnItsOwnElementAndPlace()
        Dim folder As String = FreshDatabase()
        Insert(New AccessDatabase1DataSetTableAdapters.TemplateTableAdapter(), "P1", "BCFlex2CB")
        For Each column In {"1", "2"}
            Insert(New AccessDatabase1DataSetTableAdapters.InelasticTableAdapter(), "P1", "BCFlex2CB", column,
                   New KeyValuePair(Of Integer, String)(11, "No Interaction"), New KeyValuePair(Of Integer, String)(90, "0"),
                   New KeyValuePair(Of Integer, String)(96, "0"), New KeyValuePair(Of Integer, String)(103, "0"))
        Next
        OnUiThread(Sub()
                       Dim main As Struct = Global.Instruct.My.MyProject.Forms.Struct
                       main.Show()
                       Using New ModalAnswers(Sub(d)
                                                  CType(d, Dialog15).ComboBox1.SelectedItem = "P1"
                                                  CType(d, Dialog15).OK_Button.PerformClick()
                                              End Sub)
                           main.OpenToolStripMenuItem.PerformClick()
                       End Using
                       Dim form = CType(main.ActiveMdiChild, BCFlex2CBForm)
                       form.ModelRichTextBox.Text = "Bent"
                       form.TitleRichTextBox.Text = "Title"
                       For Each entry In {form.TextBox1, form.TextBox2, form.TextBox5, form.TextBox6, form.TextBox7, form.TextBox10}.Zip({"10", "10", "4", "20", "4", "3"}, Function(t, v) Tuple.Create(t, v))
                           entry.Item1.Text = entry.Item2
                       Next
                       AddDeadLoad(form, "30", "5")
                       AddDeadLoad(form, "50", "0")
                       For run As Integer = 1 To 2
                           Using New ModalAnswers(Sub(d)
                                                      CType(d, Dialog17).DirectoryTextBox.Text = folder
                                                      CType(d, Dialog17).OK_Button.PerformClick()
                                                  End Sub)
                               WithStandardInput("", Sub() form.ToolStripButton131.PerformClick())
                           End Using
                           Assert.Equal({"4 -30 0.2500", "4 -50 0.0000"}, Query("Select SOL01Ele_IELE, VALUE1, VALUE2 from SOL01_Element Where Project_Name = ? AND SOL01Ele_TYPE = '''CONC''' Order By ID", "P1").Select(Function(r) String.Join(" ", r)))
                           form.Show()
                       Next
                       main.Dispose()
                   End Sub)
    End Sub

    ''' <summary>
    ''' Saves project P1 as a BCFix1CB model, opens it from the main window, fills every input, clicks its run button with
    ''' the answers on standard input and the folder given in Dialog17, and hands OutputText to the
    ''' check. Returns the message boxes' texts.
    ''' </summary>
    Private Shared Function Run(folder As String, answers As String, check As Action(Of OutputText), Optional fill As Action(Of BCFix1CBForm) = Nothing) As List(Of String)
        Insert(New AccessDatabase1DataSetTableAdapters.TemplateTableAdapter(), "P1", "BCFix1CB")
        ' The Inelastic row: Interaction (column 12) and the three shear checks left off.
        Insert(New AccessDatabase1DataSetTableAdapters.InelasticTableAdapter(), "P1", "BCFix1CB", "1",
               New KeyValuePair(Of Integer, String)(11, "No Interaction"), New KeyValuePair(Of Integer, String)(90, "0"),
               New KeyValuePair(Of Integer, String)(96, "0"), New KeyValuePair(Of Integer, String)(103, "0"))
        Dim messages As New List(Of String)

        OnUiThread(Sub()
                       ' File > Open lists the saved project and opens its form inside the main window.
                       Dim main As Struct = Global.Instruct.My.MyProject.Forms.Struct
                       main.Show()
                       Using New ModalAnswers(Sub(dialog)
                                                  CType(dialog, Dialog15).ComboBox1.SelectedItem = "P1"
                                                  CType(dialog, Dialog15).OK_Button.PerformClick()
                                              End Sub)
                           main.OpenToolStripMenuItem.PerformClick()
                       End Using
                       Dim form As BCFix1CBForm = CType(main.ActiveMdiChild, BCFix1CBForm)
                       form.ModelRichTextBox.Text = "Pier model"
                       form.TitleRichTextBox.Text = "Pier title"
                       For Each entry In {form.TextBox1, form.TextBox5, form.TextBox6, form.TextBox10, form.TextBox11}.Zip({"10", "4", "8", "12", "3"}, Function(t, v) Tuple.Create(t, v))
                           entry.Item1.Text = entry.Item2
                       Next
                       If fill IsNot Nothing Then fill(form)
                       Using modal As New ModalAnswers(Sub(dialog)
                                                           CType(dialog, Dialog17).DirectoryTextBox.Text = folder
                                                           CType(dialog, Dialog17).OK_Button.PerformClick()
                                                       End Sub)
                           WithStandardInput(answers, Sub() form.ToolStripButton131.PerformClick())
                           messages.AddRange(modal.Messages)
                       End Using
                       check(CType(main.ActiveMdiChild, OutputText))
                       main.Dispose()
                   End Sub)
        Return messages
    End Function

    ''' <summary>
    ''' Inserts a row through the adapter's own Insert: the values given first, the numbered ones at
    ''' their parameter, "1" in every other.
    ''' </summary>
    Friend Shared Sub Insert(adapter As Object, ParamArray values() As Object)
        Dim insert As Reflection.MethodInfo = adapter.GetType().GetMethod("Insert")
        Dim parameters() As Reflection.ParameterInfo = insert.GetParameters()
        Dim args(parameters.Length - 1) As Object
        For i = 0 To args.Length - 1
            Dim type As Type = If(Nullable.GetUnderlyingType(parameters(i).ParameterType), parameters(i).ParameterType)
            Dim value As Object = "1"
            If i < values.Length AndAlso TypeOf values(i) Is String Then value = values(i)
            For Each numbered In values.OfType(Of KeyValuePair(Of Integer, String))()
                If numbered.Key = i Then value = numbered.Value
            Next
            args(i) = If(type Is GetType(Object), value, Convert.ChangeType(value, type))
        Next
        insert.Invoke(adapter, args)
    End Sub

    ''' <summary>
    ''' Runs the action with the text as the process's standard input, which a program it starts
    ''' shares.
    ''' </summary>
    Friend Shared Sub WithStandardInput(text As String, action As Action)
        Dim answers As String = Path.GetTempFileName()
        File.WriteAllText(answers, text)
        Dim saved As Integer = dup(0)
        Using stream As New FileStream(answers, FileMode.Open, FileAccess.Read)
            dup2(stream.SafeFileHandle.DangerousGetHandle().ToInt32(), 0)
            Try
                action()
            Finally
                dup2(saved, 0)
            End Try
        End Using
    End Sub

End Class
