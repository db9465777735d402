Imports System.Data
Imports Instruct

''' <summary>
''' Drives File &gt; New, Open, Save As and Delete, plus the Edit and page menus, through the main
''' window. After each step it checks which Template and Inelastic rows each project owns.
''' </summary>
Public Class ProjectCommandsTests

    ''' <summary>The Template_Type of each of the project's rows in Template or Inelastic.</summary>
    Private Shared Function Rows(table As String, project As String) As List(Of String)
        ' A new dataset is filled with only the named project's rows, so the count of the returned
        ' list equals the project's row count in that table.
        Dim data As New AccessDatabase1DataSet
        If table = "Template" Then
            ' Any table name other than "Template" is read from Inelastic.
            Call New AccessDatabase1DataSetTableAdapters.TemplateTableAdapter().FillByProjectName(data.Template, project)
        Else
            Call New AccessDatabase1DataSetTableAdapters.InelasticTableAdapter().FillByProjectName(data.Inelastic, project)
        End If
        Return data.Tables(table).Rows.Cast(Of DataRow)().Select(Function(r) r("Template_Type").ToString()).ToList()
    End Function

    ''' <summary>File > New: Dialog41 gets the kind (1 concrete, 2 steel), then the type and the name.</summary>
    Private Shared Sub NewBent(main As Struct, kind As Integer, name As String, chooseType As Action(Of Form))
        ' NewBent works like the model helper, except that the caller answers the type dialog,
        ' because its dialog class differs by kind: Dialog30 for concrete and Dialog3 for steel.
        Using New ModalAnswers(Sub(d)
                                   Dim what = DirectCast(d, Dialog41)
                                   what.RadioButton1.Checked = (kind = 1)
                                   what.RadioButton2.Checked = (kind = 2)
                                   d.DialogResult = DialogResult.OK
                               End Sub,
                               Sub(d)
                                   ' chooseType only sets the radio buttons; the OK result is
                                   ' always set here afterwards.
                                   chooseType(d)
                                   d.DialogResult = DialogResult.OK
                               End Sub,
                               Sub(d)
                                   DirectCast(d, Dialog16).TextBox1.Text = name
                                   d.DialogResult = DialogResult.OK
                               End Sub)
            main.NewToolStripMenuItem.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub NewOpenSaveAsAndDeleteKeepEachProjectsRows()
        FreshDatabase()
        OnUiThread(Sub()
                       Dim main As Struct = Global.Instruct.My.MyProject.Forms.Struct
                       main.Show()

                       ' File > New > concrete bent > BC, Fix, 1CB > P1
                       NewBent(main, 1, "P1", Sub(d)
                                               ' RadioButton1, RadioButton7 and RadioButton9 pick
                                               ' 1CB, Fix and BC, which together give the BCFix1CB
                                               ' type.
                                               Dim c = DirectCast(d, Dialog30)
                                               c.RadioButton1.Checked = True
                                               c.RadioButton7.Checked = True
                                               c.RadioButton9.Checked = True
                                           End Sub)
                       Assert.IsType(Of BCFix1CBForm)(main.ActiveMdiChild)
                       Assert.Equal("P1", main.ActiveMdiChild.Text)
                       ' File > New has already written one row of that type to each of the two
                       ' tables.
                       Assert.Equal({"BCFix1CB"}, Rows("Template", "P1"))
                       Assert.Equal({"BCFix1CB"}, Rows("Inelastic", "P1"))

                       ' The page menus select the open model's pages.
                       Dim pages = DirectCast(main.ActiveMdiChild.Controls.Find("TabControl1", True).Single(), TabControl)
                       ' The menus map to tab indexes: dead load 1, elastic 2, inelastic 3, and
                       ' dimensions 0. Dimensions is clicked last so that its move back to 0 is
                       ' seen from another tab.
                       main.DeadLoadToolStripMenuItem.PerformClick()
                       Assert.Equal(1, pages.SelectedIndex)
                       main.ElasticPropertiesToolStripMenuItem.PerformClick()
                       Assert.Equal(2, pages.SelectedIndex)
                       main.InelasticPropertiesToolStripMenuItem.PerformClick()
                       Assert.Equal(3, pages.SelectedIndex)
                       main.StructuralDimensionsToolStripMenuItem.PerformClick()
                       Assert.Equal(0, pages.SelectedIndex)

                       ' Edit > Copy and Paste carry a field's text to another field.
                       Dim model = main.ActiveMdiChild
                       ' Single throws if the model has no control with this name, or more than
                       ' one.
                       Dim name = model.Controls.Find("ModelRichTextBox", True).Single()
                       Dim length = model.Controls.Find("TextBox1", True).Single()
                       name.Text = "Bent 1"
                       ' Copy and Paste act on the model's ActiveControl, so it is set before each
                       ' click.
                       model.ActiveControl = name
                       main.CopyToolStripMenuItem.PerformClick()
                       model.ActiveControl = length
                       main.PasteToolStripMenuItem.PerformClick()
                       Assert.Equal("Bent 1", length.Text)

                       ' File > New > steel pile bent > BC, Fix, 4P > S1: one Inelastic row per pile.
                       NewBent(main, 2, "S1", Sub(d)
                                               Dim s = DirectCast(d, Dialog3)
                                               s.RadioButton1.Checked = True
                                               s.RadioButton7.Checked = True
                                               s.RadioButton9.Checked = True
                                           End Sub)
                       Assert.IsType(Of BCFix4PForm)(main.ActiveMdiChild)
                       ' A 4-pile model gets four Inelastic rows, one for each pile.
                       Assert.Equal(4, Rows("Inelastic", "S1").Count)

                       ' A saved row with no name, sorted first, is skipped by the project lists below.
                       Query("Insert into Inelastic (Project_Name, Template_Type, Col_Num) values (Null, ?, '1')", "BCFix1CB")

                       ' An existing name and an empty name are refused and create nothing.
                       Using answers As New ModalAnswers(Sub(d)
                                                             ' The type dialog is accepted with its default
                                                             ' choice, since only the name S1 matters here, and
                                                             ' S1 already exists.
                                                             DirectCast(d, Dialog41).RadioButton2.Checked = True
                                                             d.DialogResult = DialogResult.OK
                                                         End Sub,
                                                         Sub(d) d.DialogResult = DialogResult.OK,
                                                         Sub(d)
                                                             DirectCast(d, Dialog16).TextBox1.Text = "S1"
                                                             d.DialogResult = DialogResult.OK
                                                         End Sub)
                           main.NewToolStripMenuItem.PerformClick()
                           Assert.Contains("It's an existing file. Please change file name.", answers.Messages)
                       End Using
                       ' After the refusal, S1 still has its four rows and no extra ones.
                       Assert.Equal(4, Rows("Inelastic", "S1").Count)

                       ' File > Open lists both and reopens P1 in its own form.
                       Using New ModalAnswers(Sub(d)
                                                  Dim open = DirectCast(d, Dialog15)
                                                  ' Only P1 and S1 are listed, in that order, even
                                                  ' though a row with a Null project name was inserted
                                                  ' above.
                                                  Assert.Equal({"P1", "S1"}, open.ComboBox1.Items.Cast(Of Object).Select(Function(i) i.ToString()))
                                                  open.ComboBox1.SelectedItem = "P1"
                                                  d.DialogResult = DialogResult.OK
                                              End Sub)
                           main.OpenToolStripMenuItem.PerformClick()
                       End Using
                       ' The reopened project gets the form for its stored template type.
                       Assert.IsType(Of BCFix1CBForm)(main.ActiveMdiChild)
                       Assert.Equal("P1", main.ActiveMdiChild.Text)

                       ' Save As copies P1 to P2.
                       Using New ModalAnswers(Sub(d)
                                                  ' Save As works on the active P1 form; the copy gets
                                                  ' new P2 rows and the window title changes to P2.
                                                  DirectCast(d, Dialog16).TextBox1.Text = "P2"
                                                  d.DialogResult = DialogResult.OK
                                              End Sub)
                           main.SaveAsToolStripMenuItem.PerformClick()
                       End Using
                       Assert.Equal({"BCFix1CB"}, Rows("Template", "P2"))
                       Assert.Equal("P2", main.ActiveMdiChild.Text)

                       ' Delete removes P2 from every table.
                       Using New ModalAnswers(Sub(d)
                                                  ' Dialog18 picks the project to delete by its text.
                                                  DirectCast(d, Dialog18).ComboBox1.SelectedItem = "P2"
                                                  d.DialogResult = DialogResult.OK
                                              End Sub)
                           main.DeleteToolStripMenuItem.PerformClick()
                       End Using
                       Assert.Empty(Rows("Template", "P2"))
                       Assert.Empty(Rows("Inelastic", "P2"))
                       ' Deleting P2 leaves P1's single Template row in place.
                       Assert.Single(Rows("Template", "P1"))
                       main.Dispose()
                   End Sub)
    End Sub

End Class
