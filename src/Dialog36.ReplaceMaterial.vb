' Rebuilds the PMCurve input files from a default template, replacing the material record and the
' load block with values from the dialog's text boxes. replaceMaterial1 streams
' DefaultPMCurve1.dat line by line into PMCurve1.dat. It copies every line unchanged except after
' a line holding |NMAT or |SOL01_VALUE, where it consumes template lines and writes regenerated
' ones in their place. replaceMaterial7 passes the same field mapping as a callback to
' PMCurveInput.WriteSevenColumns, together with seven limit values. Both read reRun,
' replaceMaterial1 also reads tv and replaceMaterial7 reads tv1 to tv7, so these must be set
' before either runs.
Imports System.IO
Partial Public Class Dialog36
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Output keeps the template's line order; each rewritten block goes out as one WriteLine whose
    ''' embedded vbCrLf breaks produce several lines.
    ''' </summary>
    Private Sub replaceMaterial1()
        Dim sourceFile, destinationFile As String
        ' Both files sit in the PMCurve folder under the executable's directory.
        Dim fromdir = My.Application.Info.DirectoryPath & "\PMCurve"
        sourceFile = fromdir & "\DefaultPMCurve1.dat"
        destinationFile = fromdir & "\PMCurve1.dat"
        ' The old output is deleted first because OpenOrCreate does not truncate; without this, a
        ' shorter new output would leave the tail of the previous file behind.
        Dim fileExists As Boolean = File.Exists(destinationFile)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(destinationFile)
        End If

        ' OpenOrCreate on the template means a missing DefaultPMCurve1.dat is created empty, the
        ' loop never runs and PMCurve1.dat ends up empty.
        Dim sourceStream As New FileStream(sourceFile, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite)
        Dim destinationStream As New FileStream(destinationFile, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite)
        Dim sr As New StreamReader(sourceStream)
        Dim sw As New StreamWriter(destinationStream)
        Dim tempData As String
        Dim startPos, startPosRecord, spacePos As Integer
        Dim tempString As String
        Dim delimiter0 As String
        ' VALI holds field 0 and VAL1 to VAL41 hold fields 1 to 41, so 42 fields in template
        ' order.
        Dim VALI, VAL1, VAL2, VAL3, VAL4, VAL5, VAL6, VAL7, VAL8, VAL9, VAL10 As String
        Dim VAL11, VAL12, VAL13, VAL14, VAL15, VAL16, VAL17, VAL18, VAL19, VAL20 As String
        Dim VAL21, VAL22, VAL23, VAL24, VAL25, VAL26, VAL27, VAL28, VAL29, VAL30 As String
        Dim VAL31, VAL32, VAL33, VAL34, VAL35, VAL36, VAL37, VAL38, VAL39, VAL40, VAL41 As String

        startPos = 0
        startPosRecord = 0
        tempString = ""
        ' Three spaces separate every written field, and each material line also ends with one
        ' delimiter.
        delimiter0 = "   "
        VALI = Nothing
        VAL1 = Nothing
        VAL2 = Nothing
        VAL3 = Nothing
        VAL4 = Nothing
        VAL5 = Nothing
        VAL6 = Nothing
        VAL7 = Nothing
        VAL8 = Nothing
        VAL9 = Nothing
        VAL10 = Nothing
        VAL11 = Nothing
        VAL12 = Nothing
        VAL13 = Nothing
        VAL14 = Nothing
        VAL15 = Nothing
        VAL16 = Nothing
        VAL17 = Nothing
        VAL18 = Nothing
        VAL19 = Nothing
        VAL20 = Nothing
        VAL21 = Nothing
        VAL22 = Nothing
        VAL23 = Nothing
        VAL24 = Nothing
        VAL25 = Nothing
        VAL26 = Nothing
        VAL27 = Nothing
        VAL28 = Nothing
        VAL29 = Nothing
        VAL30 = Nothing
        VAL31 = Nothing
        VAL32 = Nothing
        VAL33 = Nothing
        VAL34 = Nothing
        VAL35 = Nothing
        VAL36 = Nothing
        VAL37 = Nothing
        VAL38 = Nothing
        VAL39 = Nothing
        VAL40 = Nothing
        VAL41 = Nothing

        Dim s As Object = Nothing
        Dim sf As Object = Nothing
        Dim sh As Object = Nothing
        Dim k As Object = Nothing


        Try
        ' If the template ends inside a record, ReadLine returns Nothing and Trim throws; the
        ' Finally block still closes the streams.
        Do While Not sr.EndOfStream

            tempData = sr.ReadLine()
            ' Both positions come from the original line before tempData is overwritten, and a
            ' result above 0 requires the marker after column 0, so a line starting with a marker
            ' is copied as is.
            startPos = tempData.IndexOf("|NMAT")
            startPosRecord = tempData.IndexOf("|SOL01_VALUE")

            If startPos > 0 Then


                ' s keeps the header line so it is written back ahead of the regenerated record.
                s = tempData

                Dim ik As Integer
                Dim i As Integer = 1
                Dim inz As Integer = 0
                Dim mtype As String = ""
                Dim dd() As String


                ' With i = 1 and inz starting at 0, the body runs once and reads one material
                ' record.
                Do While inz <> i
                    ik = 0
                    tempData = sr.ReadLine().Trim()

                    ' A leading quoted label is cut off and its first word kept in mtype. For
                    ' example, "'R/C MAT#1' 1 2" gives ik = 11, label "R/C MAT#1", mtype "R/C",
                    ' and "1 2" left for the token loop.
                    If Strings.Left(tempData, 1) = "'" Then
                        ik = InStr(2, tempData, "'", vbTextCompare)
                        tempString = Strings.Left(tempData, ik)
                        tempString = Strings.Right(tempString, Len(tempString) - 1).Trim
                        tempString = Strings.Left(tempString, Len(tempString) - 1).Trim
                        Console.WriteLine(tempString)
                        spacePos = InStr(tempString, " ", vbTextCompare)
                        If spacePos <> 0 Then
                            mtype = Strings.Left(tempString, spacePos - 1)
                        Else
                            mtype = tempString

                        End If
                        tempData = Strings.Right(tempData, Len(tempData) - ik).Trim()

                    End If
                    tempString = tempData.Trim

                    ' Exactly 42 tokens are taken, and a fresh line is read whenever the current
                    ' one runs out, so a record may span several lines. Tokens left on the last
                    ' line after the 42nd are dropped.
                    For ix = 0 To 41
                        ' ReDim clears dd on every pass, but only dd(ix) is used afterwards, so
                        ' the values survive only through the VAL variables.
                        ReDim dd(ix)

                        If Len(tempString.Trim()) <= 0 Then
                            tempString = sr.ReadLine().Trim()
                        End If
                        ' Splitting at the first space and trimming the rest collapses runs of
                        ' spaces. For example, "0.0024   5 7" yields "0.0024" and leaves "5 7".
                        spacePos = InStr(tempString, " ", vbTextCompare)
                        If spacePos <> 0 Then
                            dd(ix) = Strings.Left(tempString, spacePos - 1).Trim()
                            tempString = Strings.Right(tempString, Len(tempString) - spacePos).Trim()
                        Else
                            dd(ix) = tempString
                            tempString = ""
                        End If
                        Console.WriteLine(dd(ix))
                        Select Case ix
                            Case "0"
                                VALI = dd(0)
                            Case "1"
                                VAL1 = dd(1)
                            Case "2"
                                VAL2 = dd(2)
                            Case "3"
                                VAL3 = dd(3)
                            Case "4"
                                VAL4 = dd(4)
                            Case "5"
                                VAL5 = dd(5)
                            Case "6"
                                VAL6 = dd(6)
                            Case "7"
                                VAL7 = dd(7)
                            Case "8"
                                VAL8 = dd(8)
                            Case "9"
                                VAL9 = dd(9)
                            Case "10"
                                VAL10 = dd(10)
                            Case "11"
                                VAL11 = dd(11)
                            Case "12"
                                VAL12 = dd(12)
                            Case "13"
                                VAL13 = dd(13)
                            Case "14"
                                VAL14 = dd(14)
                            Case "15"
                                VAL15 = dd(15)
                            Case "16"
                                VAL16 = dd(16)
                            Case "17"
                                VAL17 = dd(17)
                            Case "18"
                                VAL18 = dd(18)
                            Case "19"
                                VAL19 = dd(19)
                            Case "20"
                                VAL20 = dd(20)
                            Case "21"
                                VAL21 = dd(21)
                            Case "22"
                                VAL22 = dd(22)
                            Case "23"
                                VAL23 = dd(23)
                            Case "24"
                                VAL24 = dd(24)
                            Case "25"
                                VAL25 = dd(25)
                            Case "26"
                                VAL26 = dd(26)
                            Case "27"
                                VAL27 = dd(27)
                            Case "28"
                                VAL28 = dd(28)
                            Case "29"
                                VAL29 = dd(29)
                            Case "30"
                                VAL30 = dd(30)
                            Case "31"
                                VAL31 = dd(31)
                            Case "32"
                                VAL32 = dd(32)
                            Case "33"
                                VAL33 = dd(33)
                            Case "34"
                                VAL34 = dd(34)
                            Case "35"
                                VAL35 = dd(35)
                            Case "36"
                                VAL36 = dd(36)
                            Case "37"
                                VAL37 = dd(37)
                            Case "38"
                                VAL38 = dd(38)
                            Case "39"
                                VAL39 = dd(39)
                            Case "40"
                                VAL40 = dd(40)
                            Case "41"
                                VAL41 = dd(41)
                        End Select
                    Next


                    inz += 1
                Loop


                ' Only fields not overwritten here keep their template values. Text is converted
                ' to Double for the products, so a non-numeric entry throws, and scaled entries
                ' grow by 1000, e.g. 30 in TextBox4 becomes 30000.
                VAL4 = TextBox1.Text 'density
                VAL5 = TextBox2.Text 'Ex
                VAL14 = TextBox3.Text 'nu
                VAL10 = (TextBox4.Text * 1000.0) 'fc
                VAL24 = (TextBox5.Text * 1000.0) 'fy
                VAL28 = TextBox6.Text  'CCRMS
                VAL27 = TextBox7.Text  'BARMS
                VAL30 = TextBox8.Text 'MINCOVFAC
                VAL29 = TextBox9.Text 'MINCOV
                VAL32 = TextBox10.Text
                VAL31 = TextBox11.Text

                VAL1 = TextBox22.Text * 1000.0 'ec
                VAL11 = TextBox23.Text 'eu
                VAL12 = TextBox24.Text 'esu
                VAL33 = TextBox25.Text * 1000.0 'Fus
                VAL2 = TextBox26.Text * 1000.0 'ft
                VAL22 = TextBox27.Text 'ketm


                ' The product must follow the VAL4 and VAL5 assignments. For example, 2.4 and
                ' 25000 give "60000.00".
                VAL19 = String.Format("{0:0.00}", (VAL4 * VAL5))
                VAL3 = "3"
                VAL13 = "0.75"
                VAL21 = "3"
                VAL36 = "-1"
                VAL37 = "-1"
                VAL38 = RHOOPDIATextBox.Text
                VAL39 = RHOOPSPATextBox.Text
                VAL40 = STRPERIODTextBox.Text
                VAL41 = SPLICELTTextBox.Text

                ' The record is rewritten as three lines: a fixed label plus fields 0 to 10, then
                ' 11 to 24, then 25 to 41. The template's own label is discarded.
                sf = vbCrLf & "'R/CONCRETE1   MAT#1'" & delimiter0 & VALI & delimiter0 & VAL1 & delimiter0 & VAL2 & delimiter0 & VAL3 & delimiter0 & VAL4 & delimiter0 & VAL5 & delimiter0 & VAL6 & delimiter0 & VAL7 & delimiter0 & VAL8 & delimiter0 & VAL9 & delimiter0 & VAL10 & delimiter0
                sh = vbCrLf & VAL11 & delimiter0 & VAL12 & delimiter0 & VAL13 & delimiter0 & VAL14 & delimiter0 & VAL15 & delimiter0 & VAL16 & delimiter0 & VAL17 & delimiter0 & VAL18 & delimiter0 & VAL19 & delimiter0 & VAL20 & delimiter0 & VAL21 & delimiter0 & VAL22 & delimiter0 & VAL23 & delimiter0 & VAL24 & delimiter0
                k = vbCrLf & VAL25 & delimiter0 & VAL26 & delimiter0 & VAL27 & delimiter0 & VAL28 & delimiter0 & VAL29 & delimiter0 & VAL30 & delimiter0 & VAL31 & delimiter0 & VAL32 & delimiter0 & VAL33 & delimiter0 & VAL34 & delimiter0 & VAL35 & delimiter0 & VAL36 & delimiter0 & VAL37 & delimiter0 & VAL38 & delimiter0 & VAL39 & delimiter0 & VAL40 & delimiter0 & VAL41 & delimiter0
                tempData = s & sf & sh & k

            End If

            Dim irow As String = Nothing
            If startPosRecord > 0 Then
                s = tempData
                ' The line right after the |SOL01_VALUE header is read and dropped; the FX line
                ' built below takes its place.
                tempData = sr.ReadLine.Trim()

                ' For example, 1.5 in TextBox16 becomes "1500".
                Dim imagree As Double = CDbl(TextBox16.Text) * 1000.0
                irow = imagree.ToString

                sf = vbCrLf & "1" & delimiter0 & "1" & delimiter0 & "0" & delimiter0 & "0" & delimiter0 & "'FX'" & delimiter0 & irow & delimiter0 & "| Joint Load"
                Dim r1 As String
                Dim r2 As String
                Dim r3 As String
                Dim r4 As String
                Dim r5 As String
                Dim r6 As String
                Dim r7 As String

                r1 = Nothing
                ' The next seven template lines are carried over verbatim between the FX line and
                ' the moment lines.
                r1 = sr.ReadLine.Trim()
                r2 = Nothing
                r2 = sr.ReadLine.Trim()
                r3 = Nothing
                r3 = sr.ReadLine.Trim()
                r4 = Nothing
                r4 = sr.ReadLine.Trim()
                r5 = Nothing
                r5 = sr.ReadLine.Trim()
                r6 = Nothing
                r6 = sr.ReadLine.Trim()
                r7 = Nothing
                r7 = sr.ReadLine.Trim()
                ' On a rerun tv replaces the text box contents, so the moment values written
                ' below, and the dialog's display, come from tv.
                If reRun = 1 Then
                    Value1TextBox.Text = tv
                End If

                sh = vbCrLf & r1 & vbCrLf & r2 & vbCrLf & r3 & vbCrLf & r4 & vbCrLf & r5 & vbCrLf & r6 & vbCrLf & r7


                ' Two MY loads of equal size are written, differing in the second field (1 and 2)
                ' and in sign. They are followed by an END line and a label line running from 0 to
                ' Value1. The minus is prepended as text, so a negative entry yields "--".
                k = vbCrLf + "1" + delimiter0 + "1" + delimiter0 + "0" + delimiter0 + "0" + delimiter0 + "'MY'" + delimiter0 + Value1TextBox.Text + delimiter0 + "| Joint Load" + vbCrLf +
                    "1" + delimiter0 + "2" + delimiter0 + "0" + delimiter0 + "0" + delimiter0 + "'MY'" + delimiter0 + "-" + Value1TextBox.Text + delimiter0 + "| Joint Load" + vbCrLf +
                    "0" + delimiter0 + "0" + delimiter0 + "0" + delimiter0 + "0" + delimiter0 + "'END'" + delimiter0 + "0" + delimiter0 + "| Joint Load" + vbCrLf +
                    "'disp. from  0  to  " + Value1TextBox.Text + "'" + delimiter0 + "1" + delimiter0 + "0" + delimiter0 + "0" + delimiter0 + "2000"

                tempData = s & sf & sh & k
                ' Skips the four template lines that the four lines of k replace; i is reused only
                ' as a counter here.
                For i = 1 To 4
                    sr.ReadLine().Trim()
                Next

            End If

            ' Lines holding neither marker reach this point unchanged.
            sw.WriteLine(tempData)

        Loop

        Finally
        ' Closing the writer also closes destinationStream, and the further Close calls on already
        ' closed objects have no effect.
        sw.Flush()
        sw.Close()
        sourceStream.Close()
        destinationStream.Close()
        sr.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Writes PMCurve7.dat for mode "7": the record takes the same fields as in replaceMaterial1, and
    ''' the seven columns run to Value1 on the first pass, to tv1 to tv7 on the second.
    ''' </summary>
    Private Sub replaceMaterial7()
        Dim limits As String() = {tv1, tv2, tv3, tv4, tv5, tv6, tv7}
        ' On the first pass Enumerable.Repeat gives seven copies of the same entry in place of the
        ' tv values.
        If reRun = 0 Then limits = Enumerable.Repeat(Value1TextBox.Text, 7).ToArray()
        PMCurveInput.WriteSevenColumns(
            Sub(v)
                ' Index n here matches VALn in replaceMaterial1, with the same scaling and
                ' constants, so a change to one mapping must be repeated in the other.
                v(4) = TextBox1.Text : v(5) = TextBox2.Text : v(14) = TextBox3.Text
                v(10) = TextBox4.Text * 1000.0 : v(24) = TextBox5.Text * 1000.0
                v(28) = TextBox6.Text : v(27) = TextBox7.Text : v(30) = TextBox8.Text : v(29) = TextBox9.Text
                v(32) = TextBox10.Text : v(31) = TextBox11.Text
                v(1) = TextBox22.Text * 1000.0 : v(11) = TextBox23.Text : v(12) = TextBox24.Text
                v(33) = TextBox25.Text * 1000.0 : v(2) = TextBox26.Text * 1000.0 : v(22) = TextBox27.Text
                ' This must come after v(4) and v(5) are set; otherwise the product would use the
                ' values those slots held before.
                v(19) = String.Format("{0:0.00}", v(4) * v(5))
                v(3) = "3" : v(13) = "0.75" : v(21) = "3" : v(36) = "-1" : v(37) = "-1"
                v(38) = RHOOPDIATextBox.Text : v(39) = RHOOPSPATextBox.Text
                v(40) = STRPERIODTextBox.Text : v(41) = SPLICELTTextBox.Text
            End Sub, limits, Value1TextBox.Text)
    End Sub

End Class
