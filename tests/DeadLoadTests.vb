Imports Instruct
Imports System.Data

''' <summary>
''' Dead loads entered as a user does, on a model form of each family: the navigator's Add new and
''' Delete and the grid's own cell editing, kept over a close and File > Open.
''' </summary>
Public Class DeadLoadTests

    <Theory>
    <InlineData(1, 2, 9, "BCFix2CBForm")>
    <InlineData(2, 1, 9, "BCFix4PForm")>
    <InlineData(1, 1, 10, "SELLEZOFix1CBForm")>
    Public Sub LoadsAddedChangedAndDeletedInTheGridAreThereAfterFileOpen(kind As Integer, frame As Integer, family As Integer, formName As String)
        FreshDatabase()
        OnUiThread(Sub()
                       Dim main As Struct = Global.Instruct.My.MyProject.Forms.Struct
                       main.Show()
                       Dim model As Form = ModelFormsSellezoTests.NewModel(main, kind, frame, "D1", family)
                       Assert.Equal(formName, model.GetType().Name)
                       AddDeadLoad(model, "50", "24")
                       AddDeadLoad(model, "60", "48")
                       ' The last load, still in its editor, is deleted with the navigator; the first one's Pi is
                       ' changed and left in its editor.
                       DirectCast(model.Controls.Find("BindingNavigator1", True).Single(), BindingNavigator).DeleteItem.PerformClick()
                       Dim grid = DirectCast(model.Controls.Find("DeadLoadDataGridView", True).Single(), DataGridView)
                       TypeInCell(grid, 0, 2, "55")

                       model.Close()
                       Using New ModalAnswers(Sub(d)
                                                  DirectCast(d, Dialog15).ComboBox1.SelectedItem = "D1"
                                                  d.DialogResult = DialogResult.OK
                                              End Sub)
                           main.OpenToolStripMenuItem.PerformClick()
                       End Using
                       grid = DirectCast(main.ActiveMdiChild.Controls.Find("DeadLoadDataGridView", True).Single(), DataGridView)
                       Assert.Equal({"55 24", " "}, grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Concat(r.Cells(2).Value, " ", r.Cells(3).Value)))
                       Dim saved As New AccessDatabase1DataSet
                       Call New AccessDatabase1DataSetTableAdapters.DeadLoadTableAdapter().FillByProjectName(saved.DeadLoad, "D1")
                       Assert.Equal({"55 24"}, saved.DeadLoad.Rows.Cast(Of DataRow)().Select(Function(r) r("Pi") & " " & r("Ri")))
                       main.Dispose()
                   End Sub)
    End Sub

End Class
