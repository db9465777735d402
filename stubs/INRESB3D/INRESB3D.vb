' STAND-IN for INRESB3D.exe, the outside Fortran program that runs the inelastic pushover analysis.
' It is not the solver and computes nothing. Like the real program it asks on its console for the
' working directory, the input data file name and the output file name, one line each; it reads
' the data file and writes the output file, which says that it is this stand-in's and repeats the
' data it read. It writes no analysis results.
Imports System.IO

Module INRESB3D

    Function Main() As Integer
        Dim folder As String = Ask("Working directory : ")
        Dim input As String = Ask("Input data file name : ")
        Dim output As String = Ask("Output file name : ")
        If folder Is Nothing OrElse input Is Nothing OrElse output Is Nothing Then
            Console.WriteLine("No answer on standard input: nothing written.")
            Return 1
        End If

        Dim inputFile As String = Path.Combine(folder.Trim(), input.Trim())
        If Not File.Exists(inputFile) Then
            Console.WriteLine("Input data file not found: " & inputFile)
            Return 1
        End If
        Dim lines() As String = File.ReadAllLines(inputFile)

        Using writer As New StreamWriter(Path.Combine(folder.Trim(), output.Trim()))
            writer.WriteLine("INRESB3D STAND-IN: no analysis was run; this file holds no results.")
            writer.WriteLine("Input data file read: " & inputFile & " (" & lines.Length & " lines)")
            writer.WriteLine()
            For Each line As String In lines
                writer.WriteLine(line)
            Next
        End Using
        Return 0
    End Function

    ''' <summary>One answer from standard input, shown after its prompt when it comes from a pipe.</summary>
    Private Function Ask(ByVal prompt As String) As String
        Console.Write(prompt)
        Dim answer As String = Console.ReadLine()
        If Console.IsInputRedirected Then Console.WriteLine(answer)
        Return answer
    End Function

End Module
