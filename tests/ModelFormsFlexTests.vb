Imports Instruct

''' <summary>
''' The flexible-link model forms, driven as Struct opens them: a new project's rows, the caption
''' set to its name, values typed on the pages, the form closed (which saves) and opened again.
''' </summary>
Public Class ModelFormsFlexTests

    Private Shared Function Conn() As Object
        Return NewOleDb("OleDbConnection", ConnectionString)
    End Function

    ''' <summary>
    ''' The rows a new project starts with: its Template row and one Inelastic row per column.
    ''' </summary>
    Private Shared Sub NewProject(ByVal name As String, ByVal type As String, ByVal columns As Integer)
        Dim c As Object = Conn()
        c.Open()
        For Each table As String In New String() {"Template", "Inelastic", "DeadLoad", "Project_Info"}
            Dim delete As Object = NewOleDb("OleDbCommand", "Delete * from " & table & " Where Project_Name = ?", c)
            delete.Parameters.AddWithValue("?", name)
            delete.ExecuteNonQuery()
        Next
        Dim template As Object = NewOleDb("OleDbCommand", "INSERT INTO Template (Project_Name, Template_Type) VALUES (?, ?)", c)
        template.Parameters.AddWithValue("?", name)
        template.Parameters.AddWithValue("?", type)
        template.ExecuteNonQuery()
        For col As Integer = 1 To columns
            Dim inelastic As Object = NewOleDb("OleDbCommand", "INSERT INTO Inelastic (Project_Name, Template_Type, Col_Num) VALUES (?, ?, ?)", c)
            inelastic.Parameters.AddWithValue("?", name)
            inelastic.Parameters.AddWithValue("?", type)
            inelastic.Parameters.AddWithValue("?", CStr(col))
            inelastic.ExecuteNonQuery()
        Next
        c.Close()
    End Sub

    Private Shared Function Open(ByVal formType As Type, ByVal name As String) As Form
        Dim form = CType(Activator.CreateInstance(formType), Form)
        form.Text = name
        form.Show()
        Return form
    End Function

    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    <Theory>
    <InlineData(GetType(BCFlex2CBForm), "BCFlex2CB", 2)>
    <InlineData(GetType(BCFlex6CBForm), "BCFlex6CB", 6)>
    <InlineData(GetType(SELLEZOFlex1CBForm), "SELLEZOFlex1CB", 1)>
    <InlineData(GetType(SELLEZOFlex2CBForm), "SELLEZOFlex2CB", 2)>
    <InlineData(GetType(SELLEZOFlex6CBForm), "SELLEZOFlex6CB", 6)>
    Public Sub ValuesTypedOnThePagesAreThereAfterReopening(ByVal formType As Type, ByVal type As String, ByVal columns As Integer)
        Dim name = "Flex test " & type
        NewProject(name, type, columns)

        Dim form = Open(formType, name)
        Find(Of RichTextBox)(form, "ModelRichTextBox").Text = "Bent " & type
        Find(Of TextBox)(form, "TextBox1").Text = "240"
        Find(Of TextBox)(form, "TextBox42").Text = "18"
        Dim springs = Find(Of DataGridView)(form, "InelasticDataGridView1")
        springs.Rows(columns - 1).Cells(88).Value = "500"
        form.Close()

        form = Open(formType, name)
        Assert.Equal("Bent " & type, Find(Of RichTextBox)(form, "ModelRichTextBox").Text)
        Assert.Equal("240", Find(Of TextBox)(form, "TextBox1").Text)
        Assert.Equal("18", Find(Of TextBox)(form, "TextBox42").Text)
        Assert.Equal("500", Find(Of DataGridView)(form, "InelasticDataGridView1").Rows(columns - 1).Cells(88).Value.ToString)
        form.Close()
    End Sub

    <Fact>
    Public Sub RunStopsAtTheFirstMissingInputBeforeAnythingIsStored()
        Dim name = "Flex test run"
        NewProject(name, "BCFlex2CB", 2)
        Dim form = Open(GetType(BCFlex2CBForm), name)
        Find(Of RichTextBox)(form, "ModelRichTextBox").Text = "Bent"
        Find(Of RichTextBox)(form, "TitleRichTextBox").Text = "Title"

        ' L1 is the first input left empty; the stop shows its message (a modal box, closed here
        ' by the test) and neither asks for a folder nor stores a model.
        Dim message As String = Nothing
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form AndAlso f.Visible AndAlso f.Modal)
                                    If box IsNot Nothing Then
                                        ' Mono's message box keeps its text in this field.
                                        Dim text = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                        message = If(text Is Nothing, box.Text, CStr(text.GetValue(box)))
                                        SendKeys.Send("{ENTER}")
                                        closer.Stop()
                                    End If
                                End Sub
        closer.Start()
        Dim run = Find(Of BindingNavigator)(form, "BindingNavigator2").Items("ToolStripButton131")
        run.PerformClick()
        closer.Stop()

        Assert.Contains("Missing 'L1' data", message)
        Dim c As Object = Conn()
        c.Open()
        Dim count As Object = NewOleDb("OleDbCommand", "Select Count(*) from Project_Info Where Project_Name = ?", c)
        count.Parameters.AddWithValue("?", name)
        Assert.Equal(0, CInt(count.ExecuteScalar()))
        c.Close()
        form.Close()
    End Sub

End Class
