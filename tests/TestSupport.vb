Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a fresh project database for each test, and answers for the modal
''' windows (dialogs and message boxes) that the program's own handlers show.
''' </summary>
Friend Module TestSupport

    ''' <summary>
    ''' Points |DataDirectory| at a new empty folder, so the program's connections make a fresh
    ''' database there from the shipped schema.
    ''' </summary>
    Friend Function FreshDatabase() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "instruct-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        AppDomain.CurrentDomain.SetData("DataDirectory", folder)
        Return folder
    End Function

    ''' <summary>
    ''' Runs the action on a window thread with a message loop, as the program's own handlers run.
    ''' </summary>
    Friend Sub OnUiThread(action As Action)
        Dim failure As Exception = Nothing
        Dim t As New Threading.Thread(Sub()
                                          Try
                                              action()
                                          Catch ex As Exception
                                              failure = ex
                                          End Try
                                      End Sub)
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.Start()
        If Not t.Join(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("The window thread did not finish.")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Answers the next modal windows in turn: each answer gets the window that came up and must
    ''' close it (for example by clicking OK); windows past the last answer are cancelled. Message boxes
    ''' are answered with MessageAnswer, and their texts are kept in Messages.
    ''' </summary>
    Friend Class ModalAnswers
        Implements IDisposable

        Private ReadOnly answers As New Queue(Of Action(Of Form))
        Private ReadOnly seen As New HashSet(Of Form)
        Private WithEvents timer As New Timer With {.Interval = 50}
        Public ReadOnly Messages As New List(Of String)
        Public MessageAnswer As DialogResult = DialogResult.Yes

        Public Sub New(ParamArray answers As Action(Of Form)())
            For Each a In answers
                Me.answers.Enqueue(a)
            Next
            timer.Start()
        End Sub

        Private Sub Tick(sender As Object, e As EventArgs) Handles timer.Tick
            Dim top As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible AndAlso f.Modal AndAlso Not seen.Contains(f))
            If top Is Nothing Then Return
            seen.Add(top)
            AddHandler top.VisibleChanged, Sub() If Not top.Visible Then seen.Remove(top)
            If top.GetType().Name.Contains("MessageBox") Then
                Messages.Add(MessageText(top).Trim())
                top.DialogResult = MessageAnswer
                Return
            End If
            If answers.Count = 0 Then
                top.DialogResult = DialogResult.Cancel
                Return
            End If
            answers.Dequeue()(top)
        End Sub

        Private Shared Function MessageText(box As Form) As String
            Dim field = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            Return If(field Is Nothing, "", CStr(field.GetValue(box)))
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            timer.Stop()
            timer.Dispose()
        End Sub
    End Class

    Friend Const ConnectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb"

    ''' <summary>Rows the query finds for a project, through the program's own OleDb classes.</summary>
    Friend Function Query(sql As String, project As String) As List(Of String())
        Dim conn As Object = NewOleDb("OleDbConnection", ConnectionString)
        Dim rows As New List(Of String())
        conn.Open()
        Dim cmd As Object = NewOleDb("OleDbCommand", sql, conn)
        cmd.Parameters.AddWithValue("?", project)
        Dim reader As Object = cmd.ExecuteReader()
        While reader.Read()
            Dim row(sql.Substring(0, sql.IndexOf(" from ")).Split(","c).Length - 1) As String
            For i As Integer = 0 To row.Length - 1
                row(i) = reader(i).ToString()
            Next
            rows.Add(row)
        End While
        reader.Close()
        conn.Close()
        Return rows
    End Function

    ''' <summary>
    ''' Makes one of the program's own OleDb classes (the stand-in compiled into Instruct.exe), which
    ''' the tests cannot name: System.Data holds classes of the same names.
    ''' </summary>
    Friend Function NewOleDb(ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return Activator.CreateInstance(GetType(Instruct.Struct).Assembly.GetType("System.Data.OleDb." & name), args)
    End Function

    ''' <summary>Types into a grid's cell as a user does: the cell made current, its editor opened and typed into.</summary>
    Friend Sub TypeInCell(grid As DataGridView, row As Integer, column As Integer, text As String)
        grid.CurrentCell = grid.Rows(row).Cells(column)
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
    End Sub

    ''' <summary>
    ''' Adds a dead load to a model form as a user does: on the dead-load page, the navigator's Add new,
    ''' then Pi and Ri typed into the row it adds above the grid's blank row. Ri is left in its editor.
    ''' </summary>
    Friend Sub AddDeadLoad(form As Form, pi As String, ri As String)
        Dim grid = DeadLoadGrid(form)
        DirectCast(form.Controls.Find("BindingNavigator1", True).Single(), BindingNavigator).AddNewItem.PerformClick()
        Application.DoEvents()
        TypeInCell(grid, grid.RowCount - 2, 2, pi)
        TypeInCell(grid, grid.RowCount - 2, 3, ri)
    End Sub

    ''' <summary>The model form's dead-load grid, with its page brought to the front.</summary>
    Friend Function DeadLoadGrid(form As Form) As DataGridView
        Dim grid = DirectCast(form.Controls.Find("DeadLoadDataGridView", True).Single(), DataGridView)
        Dim page As Control = grid
        While Not TypeOf page Is TabPage
            page = page.Parent
        End While
        DirectCast(page.Parent, TabControl).SelectedTab = DirectCast(page, TabPage)
        Return grid
    End Function

    ''' <summary>
    ''' Gives the program a user's mouse and keys through the X display, one xdotool command after another
    ''' (for example "key ctrl+F4"), while the window thread runs a message loop as Application.Run does:
    ''' under Mono, Application.DoEvents raises no PreviewKeyDown and leaves out the forms' command keys.
    ''' The loop belongs to the program's main window, which Mono's loop needs to end on a later thread.
    ''' </summary>
    Friend Sub UserInput(main As Form, ParamArray xdotoolCommands() As String)
        Dim commands As New Queue(Of String)(xdotoolCommands)
        Dim xdotool As Process = Nothing
        Dim messageLoop As New ApplicationContext(main)
        Dim ticksAfter As Integer = 0
        Dim timer As New Timer With {.Interval = 20}
        ' Each command once the one before is done and its input has had a while to arrive.
        AddHandler timer.Tick, Sub()
                                   If xdotool IsNot Nothing AndAlso Not xdotool.HasExited Then Return
                                   ticksAfter += 1
                                   If ticksAfter < 10 Then Return
                                   ticksAfter = 0
                                   If commands.Count > 0 Then
                                       xdotool = Process.Start(New ProcessStartInfo("xdotool", commands.Dequeue()) With {.UseShellExecute = False})
                                   Else
                                       timer.Stop()
                                       messageLoop.ExitThread()
                                   End If
                               End Sub
        timer.Start()
        Application.Run(messageLoop)
        timer.Dispose()
    End Sub

    ''' <summary>Calls a Private handler of the program's own class by name.</summary>
    Friend Sub Handler(target As Object, name As String)
        target.GetType().GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(target, New Object() {target, EventArgs.Empty})
    End Sub

End Module
