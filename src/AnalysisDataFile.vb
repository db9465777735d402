Imports System.Data.OleDb
Imports System.IO
''' <summary>
''' The solver's input data file, written once for every model form that runs the analysis.
''' </summary>
Module AnalysisDataFile

    Private myConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")

    ''' <summary>
    ''' Writes Dialog17's directory \ project.dat from the rows the model form has just saved under
    ''' the project name, Dialog17's caption. Project_Info's columns lead: the title lines, the
    ''' counts, then the counted tables in the same order, the stiffness options, and the SOL01 and
    ''' SOL04 headers, each followed by its own tables. A row is one line of its non-empty values;
    ''' the ...Opt columns, which only name the code beside them in words, are left out.
    ''' </summary>
    Friend Sub TextFile()
        Dim pn As String = Dialog17.Text
        Dim lines As New List(Of String)

        myConn.Open()
        Try
            lines.AddRange(Records("Project_Info", "Project_Name", pn, "Model"))
            lines.AddRange(Records("Project_Info", "Project_Name", pn, "Title"))
            lines.AddRange(Records("Project_Info", "Project_Name", pn, "No_of_Joints", "Direction_Cosine", "Restraints", "Condensation", "Constraints", "Scale", "No_of_Material", "No_of_Element"))
            lines.AddRange(Records("Coordinates", "ID", pn, "Joint_ID", "X", "Y", "Z", "ICOS", "IGEN", "IncreID", "IncreX", "IncreY", "IncreZ"))
            lines.AddRange(Records("Cosines", "ID", pn, "Vxi", "Vxj", "Vxk", "Vyi", "Vyj", "Vyk"))
            lines.AddRange(Records("Restraints", "ID", pn, "Restraints_ID", "ITX", "ITY", "ITZ", "IRX", "IRY", "IRZ", "Restraints_IGEN", "Restraints_IncreID"))
            lines.AddRange(Records("[Constraints]", "ID", pn, "ITYPE", "MASTER", "ISLAVE", "Constraints_IGEN", "Constraints_IncreID"))
            lines.AddRange(Records("Material", "Material_ID", pn, WithValues(43, "Material_Type", "MAT_Num")))
            lines.AddRange(Records("Element", "Element_ID", pn, WithValues(15, "ELE_Num", "Element_Type", "Element_Name", "MAT_Num")))
            lines.AddRange(Records("Project_Info", "Project_Name", pn, "KGLOAD", "KGTYPE", "KGFORM", "KGCOND"))

            lines.AddRange(Records("Project_Info", "Project_Name", pn, "s1"))
            lines.AddRange(Records("Project_Info", "Project_Name", pn, "SOL01_TITLE"))
            lines.AddRange(Records("Project_Info", "Project_Name", pn, "SOL01_NLOAD", "SOL01_MAXELD"))
            lines.AddRange(Records("SOL01_Joint", "ID", pn, "LOAD", "Joint_ID", "IGEN", "Incre_ID", "DIR", "VALUE"))
            lines.AddRange(Records("SOL01_Element", "ID", pn, "SOL01Ele_LOAD", "SOL01Ele_IELE", "SOL01Ele_IGEN", "Incre_IELE", "SOL01Ele_TYPE", "SOL01Ele_DIR", _
                "VALUE1", "VALUE2", "VALUE3", "VALUE4", "VALUE5", "VALUE6", "VALUE7", "VALUE8", "VALUE9", "VALUE10", "VALUE11", "VALUE12"))

            lines.AddRange(Records("Project_Info", "Project_Name", pn, "s4"))
            lines.AddRange(Records("Project_Info", "Project_Name", pn, "SOL04_TITLE"))
            lines.AddRange(Records("Project_Info", "Project_Name", pn, "SOL04_MAXELD", "SOL04_IPRINT", "SOL04_IWRITE", "SOL04_UNBAL", "SOL04_SPLIMIT"))
            lines.AddRange(Records("SOL04_OutputOpt", "ID", pn, "SOL04Output_TYPE", "SOL04Output_NUMB", "SOL04Output_IUNIT", "SOL04Output_IGEN", "SOL04Output_IncreNUMB", "SOL04Output_IncreIUNIT", "TempFileName", "READoption"))
            lines.AddRange(Records("SOL04_Joint", "ID", pn, "SOL04_LOAD", "SOL04_Joint_ID", "SOL04_IGEN", "SOL04_IncreID", "SOL04_DIR", "SOL04_VALUE"))
            lines.AddRange(Records("SOL04_Factor", "ID", pn, "SOL04Factor_STEP", "SOL04Factor_FACTOR", "SOL04Factor_PMAX", "SOL04Factor_DMAX", "SOL04Factor_N"))
        Finally
            myConn.Close()
        End Try

        File.WriteAllLines(Dialog17.DirectoryTextBox.Text & "\" & pn & ".dat", lines.ToArray())
    End Sub

    ''' <summary>
    ''' The columns named, then Value1 to Value(count).
    ''' </summary>
    Private Function WithValues(ByVal count As Integer, ByVal ParamArray first() As String) As String()
        Dim columns As New List(Of String)(first)
        For i = 1 To count
            columns.Add("Value" & i)
        Next
        Return columns.ToArray()
    End Function

    ''' <summary>
    ''' One line for each of the project's rows in the table, in the order they were saved: the
    ''' named columns' values that are not empty, two spaces apart.
    ''' </summary>
    Private Function Records(ByVal table As String, ByVal key As String, ByVal pn As String, ByVal ParamArray columns() As String) As List(Of String)
        Dim rows As New List(Of String)
        Dim command As New OleDbCommand("Select * from " & table & " Where Project_Name = ? Order by " & key, myConn)
        command.Parameters.AddWithValue("Project_Name", pn)
        Dim reader As OleDbDataReader = command.ExecuteReader
        Try
            Do While reader.Read()
                Dim fields As New List(Of String)
                For Each column As String In columns
                    If Not IsDBNull(reader.Item(column)) AndAlso reader.Item(column).ToString <> "" Then
                        fields.Add(reader.Item(column).ToString)
                    End If
                Next
                rows.Add(String.Join("  ", fields.ToArray()))
            Loop
        Finally
            reader.Close()
        End Try
        Return rows
    End Function

End Module
