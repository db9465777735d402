' Starts a new project from the main MDI window: the New menu closes the open child forms, shows
' the start screen and asks which kind of model to create. Concrete and steel bent models go
' through newModel, which takes a name in Dialog16, writes one Template row plus one Inelastic row
' per column, and opens the model form. Moment-curvature sections take a name the same way and
' write a single Inelastic row. listProjects must run before Dialog16 is shown, because the
' duplicate-name check reads the list it fills, and the chosen type travels between steps in the
' shared fields fType, f and projectName.
Imports System.Data.OleDb

Partial Public Class Struct
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip

#Region "Ver3"
    ''' <summary>
    ''' Creates a circular or rectangular moment-curvature project: fType is the type code stored in
    ''' the Inelastic row, and f picks which form is opened.
    ''' </summary>
    Private Sub showMomentCurvature()

        Dialog37.ShowDialog()

        ' If neither radio button is checked, fType and f keep whatever values they held from an
        ' earlier run.
        If Dialog37.DialogResult = Windows.Forms.DialogResult.OK Then
            If Dialog37.RadioButton1.Checked Then
                fType = "CirMC"
                f = "CirMCForm"
            End If

            If Dialog37.RadioButton2.Checked Then
                fType = "RectMC"
                f = "RectMCForm"
            End If

            ' Fills Dialog16's list with the saved names so the duplicate check below can compare
            ' against them.
            listProjects()

            Dialog16.ShowDialog()
            If Dialog16.DialogResult = Windows.Forms.DialogResult.OK Then

                ' Gives one retry only. If the name is still empty after the second dialog, or
                ' that dialog is cancelled, nothing is stored or opened.
                If Dialog16.TextBox1.Text = "" Then
                    MsgBox("                    Please enter a Project Name.                    ", MsgBoxStyle.Information)
                    Dialog16.ShowDialog()
                End If

                ' DialogResult is read again because the retry dialog may have been cancelled
                ' while the text box still holds a name.
                If Dialog16.TextBox1.Text <> "" AndAlso Dialog16.DialogResult = Windows.Forms.DialogResult.OK Then
                    projectName = Dialog16.TextBox1.Text
                    Dim numOfItems As Integer = Dialog16.ListBox1.Items.Count
                    ' A name equal to any listed project shows a notice and leaves before the
                    ' start screen is closed or anything is written.
                    For i As Integer = 0 To numOfItems - 1
                        If projectName = Dialog16.ListBox1.Items.Item(i).ToString() Then
                            Dim ans4 As MsgBoxResult = MsgBox("                    It's an existing file. Please change file name.                    ", MsgBoxStyle.OkOnly)
                            If ans4 = MsgBoxResult.Ok Then
                                Exit Sub
                            End If
                        End If
                    Next
                    StartScreen.Close()
                    Dim inelasTableAdapter1 As New AccessDatabase1DataSetTableAdapters.InelasticTableAdapter
                    Select Case f
                        Case "CirMCForm"
                            ' Only the name, the type code and column number "1" are set, and
                            ' every other field is left null. Col_Num "1" is what listProjects
                            ' filters on, so this project appears in later name checks. No
                            ' Template row is written for this kind of project.
                            inelasTableAdapter1.Insert(projectName, "CirMC", "1", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
                            ' The section form becomes an MDI child of this window, takes the
                            ' project name as its caption and gets focus in its first text box
                            ' before it is shown.
                            CirMCForm.MdiParent = Me
                            CirMCForm.Text = projectName
                            CirMCForm.TextBox1.Select()
                            CirMCForm.Show()
                        Case "RectMCForm"
                            inelasTableAdapter1.Insert(projectName, "RectMC", "1", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
                            RectMCForm.MdiParent = Me
                            RectMCForm.Text = projectName
                            RectMCForm.TextBox1.Select()
                            RectMCForm.Show()
                    End Select

                End If
            End If

            If Dialog16.DialogResult = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

        Else
            Exit Sub
        End If

    End Sub
#End Region


    Private Sub ShowNewForm(ByVal sender As Object, ByVal e As EventArgs) Handles NewToolStripMenuItem.Click
        ' Close all child forms of the parent.
        For Each ChildForm As Form In Me.MdiChildren
            ChildForm.Close()
            ' These statements run once for each child closed; if no child form was open, the menu
            ' items keep their current state.
            ToolStrip.Enabled = False
            ViewGeneratedDataFileToolStripMenuItem.Enabled = False
            PrintToolStripMenuItem.Enabled = False
            FundationSpringsToolStripMenuItem.Enabled = False
        Next

        StartScreen.MdiParent = Me
        StartScreen.Text = "Start"
        StartScreen.Show()

        ' Cancelling this choice leaves only the start screen open in the workspace.
        Dialog41.ShowDialog()

        If Dialog41.DialogResult = Windows.Forms.DialogResult.OK Then
            If Dialog41.RadioButton1.Checked Then
                showConcreteSelection()
            End If

            If Dialog41.RadioButton2.Checked Then
                showSteelSelection()
            End If

            If Dialog41.RadioButton3.Checked Then
                showMomentCurvature()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clears Dialog16 and lists the names of the saved projects in it.
    ''' </summary>
    Private Sub listProjects()
        Dialog16.TextBox1.Text = Nothing
        Dialog16.ListBox1.Items.Clear()
        ' Both creation paths here write a row with Col_Num '1' for each project, so filtering on
        ' it lists each project once rather than once per column.
        Dim s As String = "Select * from Inelastic Where Col_Num = '1' Order by Project_Name"
        Dim cmd As New OleDbCommand(s, myConn)
        ' Open is outside the Try, so a failure to connect reaches the caller and leaves the list
        ' empty, since it was cleared above.
        myConn.Open()
        Dim reader As OleDbDataReader
        Dim ls As String
        Try
            reader = cmd.ExecuteReader()
            ' A row with no Project_Name is skipped. A read error ends the loop without a
            ' message, and the list keeps only the names read so far.
            While reader.Read()
                If IsDBNull(reader("Project_Name")) Then Continue While
                ls = CStr(reader("Project_Name"))
                Dialog16.ListBox1.Items.Add(ls)
            End While
        Catch ex As Exception
        Finally
            If reader IsNot Nothing Then reader.Close()
            myConn.Close()
        End Try
    End Sub

    Private Sub showConcreteSelection()
        ' A steel choice left in Dialog3 would overwrite this one in fForm.
        My.Forms.Dialog3 = Nothing
        Dialog30.ShowDialog()
        If Dialog30.DialogResult = Windows.Forms.DialogResult.OK Then
            newModel()
        End If
    End Sub

    Private Sub showSteelSelection()
        Dialog3.ShowDialog()
        If Dialog3.DialogResult = Windows.Forms.DialogResult.OK Then
            newModel()
        End If
    End Sub

    ''' <summary>
    ''' Names a new bent model of the type fForm reads from Dialog30 or Dialog3, stores its Template
    ''' row and one Inelastic row per column, and opens its form.
    ''' </summary>
    Private Sub newModel()
        ' fForm runs first so fType is set before the column count is taken from it below.
        fForm()
        listProjects()
        Dialog16.ShowDialog()
        If Dialog16.DialogResult <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        ' Unlike the moment-curvature path there is no retry: an empty name ends creation, and the
        ' user starts again from the New menu.
        If Dialog16.TextBox1.Text = "" Then
            MsgBox("                    Please enter a Project Name.                    ", MsgBoxStyle.Information)
            Exit Sub
        End If
        projectName = Dialog16.TextBox1.Text
        ' Contains compares the whole name with each listed item, so only an exact match counts as
        ' existing.
        If Dialog16.ListBox1.Items.Contains(projectName) Then
            MsgBox("                    It's an existing file. Please change file name.                    ", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' The frame code starts with the number of columns: 1CB to 6CB, 4P to 4PDH, 5P to 5PDH.
        Dim columns As Integer = CInt(Val(fType.Substring(fType.IndexOfAny("0123456789".ToCharArray()))))
        ' The rows are built in a new typed data set, so Update treats them as added and inserts
        ' them. Only name, type and column number are set; the other fields keep their defaults.
        Dim data As New AccessDatabase1DataSet
        Dim template As AccessDatabase1DataSet.TemplateRow = data.Template.NewTemplateRow()
        template.Project_Name = projectName
        template.Template_Type = fType
        data.Template.AddTemplateRow(template)
        For col As Integer = 1 To columns
            Dim inelastic As AccessDatabase1DataSet.InelasticRow = data.Inelastic.NewInelasticRow()
            inelastic.Project_Name = projectName
            inelastic.Template_Type = fType
            inelastic.Col_Num = CStr(col)
            data.Inelastic.AddInelasticRow(inelastic)
        Next
        ' The Template row is saved before the Inelastic rows, and each Update call sends only the
        ' rows added to this new data set.
        Call New AccessDatabase1DataSetTableAdapters.TemplateTableAdapter().Update(data.Template)
        Call New AccessDatabase1DataSetTableAdapters.InelasticTableAdapter().Update(data.Inelastic)

        ' The tool strip, which ShowNewForm turns off when it closes children, is enabled again
        ' once the model form opens, but ToolStripDropDownButton6 is kept disabled.
        showModelForm()
        ToolStrip.Enabled = True
        ToolStripDropDownButton6.Enabled = False
    End Sub

End Class
