''' <summary>
''' Writes PMCurve7.dat, the input of the plastic rotation against axial load run (mode "7" of
''' Dialog31 and Dialog36), from DefaultPMCurve1.dat: the material record with the fields the dialog
''' fills in, and in the load block seven columns, joints 1 to 7 (positions 0 to 6 in readTemp7),
''' under axial loads of 0, 0.1 ... 0.6 f'c Ag, each pushed to its own curvature limit.
''' </summary>
Friend Module PMCurveInput

    Friend Sub WriteSevenColumns(fill As Action(Of List(Of String)), limits As String(), value1 As String)
        Dim direct As String = My.Application.Info.DirectoryPath & "\PMCurve"
        Dim sr As New System.IO.StreamReader(direct & "\DefaultPMCurve1.dat")
        Dim sw As New System.IO.StreamWriter(direct & "\PMCurve7.dat", False)
        Dim sp As String = "   "
        Dim v As New List(Of String)
        Do While Not sr.EndOfStream
            Dim line As String = sr.ReadLine()
            sw.WriteLine(line)
            If line.IndexOf("|NMAT") > 0 Then
                ' The record: an optional quoted name, then 42 values on as many lines as they take.
                Dim rec As String = sr.ReadLine().Trim()
                If rec.StartsWith("'") Then rec = rec.Substring(rec.IndexOf("'"c, 1) + 1)
                Do
                    v.AddRange(rec.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries))
                    If v.Count >= 42 Then Exit Do
                    rec = sr.ReadLine()
                Loop
                fill(v)
                sw.WriteLine("'R/CONCRETE1   MAT#1'" & sp & String.Join(sp, v.GetRange(0, 11)) & sp)
                sw.WriteLine(String.Join(sp, v.GetRange(11, 14)) & sp)
                sw.WriteLine(String.Join(sp, v.GetRange(25, 17)) & sp)
            End If
            If line.IndexOf("|SOL01_VALUE") > 0 Then
                ' As in replaceMaterial1, twelve template lines follow the marker: the first gives
                ' way to the axial loads, seven are copied, the last four give way to the limits.
                sr.ReadLine()
                For j As Integer = 1 To 7
                    sw.WriteLine(j & sp & "1   0   0   'FX'" & sp & (0.1 * (j - 1) * v(10) * v(19)) & sp & "| Joint Load")
                Next
                For j As Integer = 1 To 7
                    sw.WriteLine(sr.ReadLine().Trim())
                Next
                For j As Integer = 1 To 7
                    sw.WriteLine(j & sp & "1   0   0   'MY'" & sp & limits(j - 1) & sp & "| Joint Load")
                    sw.WriteLine(j & sp & "2   0   0   'MY'" & sp & "-" & limits(j - 1) & sp & "| Joint Load")
                Next
                sw.WriteLine("0   0   0   0   'END'   0   | Joint Load")
                sw.WriteLine("'disp. from  0  to  " & value1 & "'   1   0   0   2000")
                For j As Integer = 1 To 4
                    sr.ReadLine()
                Next
            End If
        Loop
        sw.Close()
        sr.Close()
    End Sub

End Module
