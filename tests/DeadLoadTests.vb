Imports Instruct
Imports System.Data

''' <summary>
''' Dead loads entered as a user does, on a model form of each family: the navigator's Add new and
''' Delete and the grid's own cell editing, kept over a close (also with ctrl+F4 from the grid) and File > Open.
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

    <Fact>
    Public Sub LoadTypedInTheGridIsSavedWhenCtrlF4ClosesTheForm()
        FreshDatabase()
        OnUiThread(Sub()
                       Dim main As Struct = Global.Instruct.My.MyProject.Forms.Struct
                       main.Show()
                       Dim model As Form = ModelFormsSellezoTests.NewModel(main, 1, 1, "D1")
                       Dim grid = DeadLoadGrid(model)
                       ' A load typed into the blank row at a user's pace. Tab from its Ri leaves the grid taking
                       ' keys, so a click on its Pi and typing change it; ctrl+F4 then closes the form from the
                       ' cell's editor.
                       Dim cell As Drawing.Rectangle = grid.GetCellDisplayRectangle(2, 0, False)
                       Dim pi As Drawing.Point = grid.PointToScreen(cell.Location + New Drawing.Size(cell.Width \ 2, cell.Height \ 2))
                       UserInput(main, $"mousemove {pi.X} {pi.Y} click 1", "type 55", "key Tab", "type 24", "key Tab", "click 1", "type 50", "key ctrl+F4")
                       Assert.True(model.IsDisposed)

                       Dim myConn As Object = NewOleDb("OleDbConnection", ConnectionString)
                       Dim cmd As Object = NewOleDb("OleDbCommand", "Select Project_Name, Pi, Ri from DeadLoad", myConn)
                       myConn.Open()
                       Dim reader As Object = cmd.ExecuteReader()
                       Dim saved As New List(Of String)
                       While reader.Read()
                           saved.Add(String.Concat(reader(0), " ", reader(1), " ", reader(2)))
                       End While
                       myConn.Close()
                       Assert.Equal({"D1 50 24"}, saved)
                       main.Dispose()
                   End Sub)
    End Sub

End Class
