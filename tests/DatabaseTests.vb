Imports System.IO
Imports Instruct
Imports Instruct.AccessDatabase1DataSetTableAdapters

' The project database as the program uses it: its table adapters and OleDb commands on a fresh
' AccessDatabase1.mdb, made by the OleDb stand-in from the shipped schema.
Public Class DatabaseTests



    ' As Struct starts a section project: an Inelastic row whose other columns stay empty.
    Private Shared Sub InsertInelastic(ByVal projectName As String, ByVal colNum As String)
        Call New InelasticTableAdapter().Insert(projectName, "RectMC", colNum, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

    <Fact>
    Public Sub AdaptersSaveAProjectAndFillItBackByName()
        Dim folder As String = FreshDatabase()
        Assert.False(File.Exists(Path.Combine(folder, "AccessDatabase1.mdb")))
        Dim deadLoad As New DeadLoadTableAdapter
        deadLoad.Insert("Bent1", "10", "2")
        deadLoad.Insert("Bent1", "20", "4")
        deadLoad.Insert("Bent2", "30", "6")
        InsertInelastic("Bent1", "1")
        InsertInelastic("Bent1", "2")
        Assert.True(File.Exists(Path.Combine(folder, "AccessDatabase1.mdb")))

        ' The model forms fill their grids by project name, the section forms by column too.
        Dim data As New AccessDatabase1DataSet
        Assert.Equal(2, deadLoad.FillByProjectName(data.DeadLoad, "Bent1"))
        Assert.Equal("10", data.DeadLoad(0).Pi)
        Assert.Equal("20", data.DeadLoad(1).Pi)
        Dim inelastic As New InelasticTableAdapter
        inelastic.FillByColNum(data.Inelastic, "Bent1", "2")
        Assert.Equal(1, data.Inelastic.Count)
        Assert.Equal("2", data.Inelastic(0).Col_Num)
        Assert.Equal("RectMC", data.Inelastic(0).Template_Type)

        ' A changed row, a new one and a removed one are saved by Update, as the forms save
        ' their dead load grid.
        data.DeadLoad(0).Pi = "15"
        data.DeadLoad(1).Delete()
        data.DeadLoad.AddDeadLoadRow(Nothing, "40", "8").Project_Name = "Bent1"
        Assert.Equal(3, deadLoad.Update(data.DeadLoad))

        Dim saved As New AccessDatabase1DataSet
        deadLoad.FillByProjectName(saved.DeadLoad, "Bent1")
        Assert.Equal(2, saved.DeadLoad.Count)
        Assert.Equal({"15", "2"}, saved.DeadLoad(0).ItemArray.Skip(2))
        Assert.Equal({"40", "8"}, saved.DeadLoad(1).ItemArray.Skip(2))
        deadLoad.FillByProjectName(saved.DeadLoad, "Bent2")
        Assert.Equal("30", saved.DeadLoad(0).Pi)
    End Sub

    <Fact>
    Public Sub CommandsRunTheFormsJetQueries()
        FreshDatabase()
        InsertInelastic("Bent1", "1")
        InsertInelastic("Bent1", "2")
        Dim myConn As Object = NewOleDb("OleDbConnection", ConnectionString)

        ' Struct's query: the ? markers take the parameters in the order they were added.
        Dim myCommand As Object = NewOleDb("OleDbCommand", "Select * from Inelastic Where Project_Name = ? AND Col_Num = ?", myConn)
        myCommand.Parameters.AddWithValue("@Project_Name", "Bent1")
        myCommand.Parameters.AddWithValue("@Col_Num", "2")
        myConn.Open()
        Dim myReader As Object = myCommand.ExecuteReader
        Assert.True(myReader.Read)
        Assert.Equal("2", myReader("Col_Num"))
        Assert.Equal(DBNull.Value, myReader("Lp"))
        Assert.False(myReader.Read)
        myReader.Close()

        ' Save As reads the project's rows on the shared connection and inserts each copy through
        ' an adapter, which has a connection of its own.
        Dim cmdInelastic As Object = NewOleDb("OleDbCommand", "Select * from Inelastic Where Project_Name = ?", myConn)
        cmdInelastic.Parameters.AddWithValue("@Project_Name", "Bent1")
        Dim readerInelastic As Object = cmdInelastic.ExecuteReader()
        While readerInelastic.Read()
            InsertInelastic("Bent1 copy", readerInelastic("Col_Num"))
        End While
        readerInelastic.Close()
        Dim copy As New AccessDatabase1DataSet
        Assert.Equal(2, New InelasticTableAdapter().FillByProjectName(copy.Inelastic, "Bent1 copy"))

        ' Jet's own forms: a table-qualified column to set, and "Delete *".
        Dim cmd1 As Object = NewOleDb("OleDbCommand", "UPDATE Inelastic SET Inelastic.Lp = ? Where Project_Name = ? AND Col_Num = ?", myConn)
        cmd1.Parameters.AddWithValue("@Lp", "12.5")
        cmd1.Parameters.AddWithValue("@Project_Name", "Bent1")
        cmd1.Parameters.AddWithValue("@Col_Num", "1")
        Assert.Equal(1, cmd1.ExecuteNonQuery())
        Dim data As New AccessDatabase1DataSet
        Call New InelasticTableAdapter().FillByProjectName(data.Inelastic, "Bent1")
        Assert.Equal("12.5", data.Inelastic(0).Lp)
        Assert.True(data.Inelastic(1).IsLpNull)

        Dim myCmd As Object = NewOleDb("OleDbCommand", "Delete * from Inelastic Where Project_Name = ? ", myConn)
        myCmd.Parameters.AddWithValue("@Project_Name", "Bent1")
        Assert.Equal(2, myCmd.ExecuteNonQuery())
        myConn.Close()
    End Sub

    <Fact>
    Public Sub OpeningAnOpenConnectionFails()
        FreshDatabase()
        Dim myConn As Object = NewOleDb("OleDbConnection", ConnectionString)
        myConn.Open()
        Assert.Throws(Of InvalidOperationException)(Sub() myConn.Open())
        myConn.Close()
        myConn.Open()
        myConn.Close()
    End Sub

End Class
