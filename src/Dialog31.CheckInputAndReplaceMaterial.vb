' Validates the column-section inputs on this dialog, writes them into a solver input file, and
' then calls the run and read routines for the current mode. Button3_Click drives the sequence: it
' saves the data, validates it through checkInput, and then runs the calls for the mode held in
' the hidden TextBox13 ("1", "S" or "7"). Each mode calls a replaceMaterial routine, then a
' runFORTRAN routine, then a readTemp routine, in that fixed order. The shared reRun flag, set to
' 1 by the rerun routines, makes the material writers use the stored tv values instead of the
' Value1 entry. OnRowUpdated writes the database-assigned identity back into newly inserted rows.
Imports System
Imports System.Data.OleDb

Imports Microsoft.Office

Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices

Partial Public Class Dialog31
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the result of the last checkInput call, and Button3_Click reads it right after that
    ''' call. It stays True unless every required box has text.
    ''' </summary>
    Private inputMissing As Boolean
    ''' <summary>
    ''' Checks the fourteen required boxes in a fixed order and stops at the first empty one, so
    ''' each click shows at most one message. Only an empty string counts as missing here; blanks or
    ''' non-numeric text are not caught by this check.
    ''' </summary>
    Private Sub checkInput()
        ' Set to True first, so that every early Exit Sub below leaves the flag raised.
        inputMissing = True
        If TextBox1.Text = "" Then
            MsgBox("                            Missing 'Diameter of Column' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TextBox2.Text = "" Then
            MsgBox("                            Missing 'Concrete Cover' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TextBox3.Text = "" Then
            MsgBox("                            Missing 'Concrete 28 Days Strength' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TextBox4.Text = "" Then
            MsgBox("                            Missing 'Concrete Shear Modulus' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TextBox5.Text = "" Then
            MsgBox("                            Missing 'Diameter of Longitudinal Bars' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TextBox6.Text = "" Then
            MsgBox("                            Missing 'Number of Longitudinal Bars' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TextBox7.Text = "" Then
            MsgBox("                            Missing 'Yield Stress of Longitudinal Bars' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TextBox8.Text = "" Then
            MsgBox("                            Missing 'Diameter of Hoop / Spiral Rebars' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TextBox9.Text = "" Then
            MsgBox("                            Missing 'Spacing of Hoop / Spiral' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TextBox10.Text = "" Then
            MsgBox("                            Missing 'Yield Stress of Hoop / Spiral' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If STRPERIODTextBox.Text = "" Then
            MsgBox("                            Missing 'Structural Period' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TextBox11.Text = "" Then
            MsgBox("                            Missing 'Elastic Modulus of Steel' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If TextBox12.Text = "" Then
            MsgBox("                            Missing 'Post-Yield Stiffness Ratio of Longitudinal Rebars' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If SPLICELTTextBox.Text = "" Then
            MsgBox("                            Missing 'Lap Splice Length in the Plastic Hinge Region' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Reached only when none of the fourteen boxes was empty.
        inputMissing = False
    End Sub

    ''' <summary>
    ''' Saves and validates the inputs, then writes, runs and reads the analysis for the mode in
    ''' TextBox13, and closes the dialog with OK.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' Keeps the Value1 entry exactly as typed, before replaceMaterial1 can overwrite
        ' Value1TextBox with tv during a rerun.
        tempV1 = Value1TextBox.Text()

        ' savedata runs before validation, so it also runs when a field is empty and the dialog
        ' stays open.
        savedata()

        checkInput()
        If inputMissing Then Exit Sub


        ' Mode "1" writes PMCurve1.dat, runs it and reads the result; unlike the other two modes,
        ' it calls no delete routine afterwards.
        If TextBox13.Text = "1" Then

            replaceMaterial1()

            runFORTRAN1()

            readTemp1()
        End If

        ' Mode "S" writes and runs the same file as mode "1", but it reads the shear result
        ' instead and then calls tempFileDelete1.
        If TextBox13.Text = "S" Then

            replaceMaterial1()

            runFORTRAN1()

            readTempShear()

            tempFileDelete1()
        End If

        ' Mode "7" writes its file through replaceMaterial7, so the column limits come from Value1
        ' on this path.
        If TextBox13.Text = "7" Then

            replaceMaterial7()

            runFORTRAN7()

            readTemp7()

            tempFileDelete7()

        End If

        ' Any TextBox13 value closes the dialog with OK once validation passes, including a value
        ' that matches none of the three modes, in which case nothing is run.
        DialogResult = Windows.Forms.DialogResult.OK
        Close()

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Repeats the mode "1" sequence with reRun set to 1, so replaceMaterial1 copies tv into
    ''' Value1TextBox before it writes the moment lines. This routine does not reset the flag
    ''' afterwards.
    ''' </summary>
    Private Sub rerunFORTRAN1()

        reRun = 1

        savedata()

        replaceMaterial1()

        runFORTRAN1()

        readTemp1()

        tempFileDelete1()

    End Sub

    ''' <summary>
    ''' Repeats the mode "7" sequence with reRun set to 1, so replaceMaterial7 uses tv1 to tv7 as
    ''' the seven column limits instead of repeating Value1.
    ''' </summary>
    Private Sub rerunFORTRAN7()

        reRun = 1

        savedata()

        replaceMaterial7()

        runFORTRAN7()

        readTemp7()

        tempFileDelete7()

    End Sub

    Private Sub OnRowUpdated(ByVal sender As Object, ByVal args As OleDbRowUpdatedEventArgs)

        Dim idNew1 As Integer = 0
        Dim idCMD As New OleDbCommand("Select @@IDENTITY", myConn)

        If args.StatementType = StatementType.Insert Then

            idNew1 = CInt(idCMD.ExecuteScalar)
            args.Row("ID") = idNew1

        End If

    End Sub

    ''' <summary>
    ''' GroupBox1 is editable only in modes "1" and "S"; mode "7" and any other value leave it
    ''' disabled.
    ''' </summary>
    Private Sub Dialog31_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If TextBox13.Text = "1" Or TextBox13.Text = "S" Then

            GroupBox1.Enabled = True

        Else

            GroupBox1.Enabled = False

        End If

        ' These boxes are hidden but still read elsewhere: TextBox13 selects the mode, TextBox14
        ' filters the fill below, and TextBox16 supplies the FX joint load in replaceMaterial1.
        TextBox13.Visible = False
        TextBox14.Visible = False
        TextBox15.Visible = False
        TextBox16.Visible = False
        LTextBox.Visible = False

        findType()

        ' Loads the Inelastic rows that match the form caption and the TextBox14 value, passed to
        ' FillByColNum in that order.
        Me.InelasticTableAdapter.FillByColNum(Me.AccessDatabase1DataSet.Inelastic, Text, TextBox14.Text)

        draw()

        TextBox1.Select()

    End Sub

    ''' <summary>
    ''' Copies DefaultPMCurve1.dat into PMCurve1.dat line by line. The material record after the
    ''' |NMAT line is rebuilt from the form inputs, and the load lines after the |SOL01_VALUE line
    ''' are rebuilt from TextBox16 and Value1. Every other line is copied unchanged.
    ''' </summary>
    Private Sub replaceMaterial1()

        Dim direct As String = My.Application.Info.DirectoryPath + "\PMCurve"
        Dim fili As String, filiTemp As String

        fili = direct + "\DefaultPMCurve1.dat"
        filiTemp = direct + "\PMCurve1.dat"
        ' The old output is deleted first because the stream below opens it with OpenOrCreate,
        ' which does not truncate the file. Without the delete, a shorter rewrite would leave old
        ' bytes at the end.
        If IO.File.Exists(filiTemp) Then
            My.Computer.FileSystem.DeleteFile(filiTemp)
        End If

        ' If the default file is missing, OpenOrCreate creates it empty; the read loop then never
        ' runs and PMCurve1.dat ends up empty.
        Dim fs As New System.IO.FileStream(fili, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.ReadWrite, System.IO.FileShare.ReadWrite)
        Dim fsTemp As New System.IO.FileStream(filiTemp, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.ReadWrite, System.IO.FileShare.ReadWrite)
        Dim oRead1 As System.IO.StreamReader = New System.IO.StreamReader(fs)
        Dim oWrite1 As System.IO.StreamWriter = New System.IO.StreamWriter(fsTemp)
        ' The Try starts only after all four stream objects exist, so the Finally closes them even
        ' when a parse or conversion below throws.
        Try
        Dim nindex As Integer, nnindex As Integer, iitem As String
        Dim i As Integer

        nindex = 0
        nnindex = 0

        Dim str1 As String
        Dim valueCon As String

        valueCon = ""
        ' Three spaces are used as the field separator for every rebuilt line.
        iitem = "   "

        Dim valueMat1, valueMat2, valueMat3, valueMat4, valueMat5, valueMat6, valueMat7, valueMat8, valueMat9, valueMat10 As String
        Dim valueMat11, valueMat12, valueMat13, valueMat14, valueMat15, valueMat16, valueMat17, valueMat18, valueMat19, valueMat20 As String
        Dim valueMat21, valueMat22, valueMat23, valueMat24, valueMat25, valueMat26, valueMat27, valueMat28, valueMat29, valueMat30 As String
        Dim valueMat31, valueMat32, valueMat33, valueMat34, valueMat35, valueMat36, valueMat37, valueMat38, valueMat39, valueMat40 As String
        Dim valueMat41, valueMat42 As String

        Dim strPrev, strPart1, strPart2, strPart3 As Object

        valueMat1 = Nothing
        valueMat2 = Nothing
        valueMat3 = Nothing
        valueMat4 = Nothing
        valueMat5 = Nothing
        valueMat6 = Nothing
        valueMat7 = Nothing
        valueMat8 = Nothing
        valueMat9 = Nothing
        valueMat10 = Nothing
        valueMat11 = Nothing
        valueMat12 = Nothing
        valueMat13 = Nothing
        valueMat14 = Nothing
        valueMat15 = Nothing
        valueMat16 = Nothing
        valueMat17 = Nothing
        valueMat18 = Nothing
        valueMat19 = Nothing
        valueMat20 = Nothing
        valueMat21 = Nothing
        valueMat22 = Nothing
        valueMat23 = Nothing
        valueMat24 = Nothing
        valueMat25 = Nothing
        valueMat26 = Nothing
        valueMat27 = Nothing
        valueMat28 = Nothing
        valueMat29 = Nothing
        valueMat30 = Nothing
        valueMat31 = Nothing
        valueMat32 = Nothing
        valueMat33 = Nothing
        valueMat34 = Nothing
        valueMat35 = Nothing
        valueMat36 = Nothing
        valueMat37 = Nothing
        valueMat38 = Nothing
        valueMat39 = Nothing
        valueMat40 = Nothing
        valueMat41 = Nothing
        valueMat42 = Nothing

        strPrev = Nothing
        strPart1 = Nothing
        strPart2 = Nothing
        strPart3 = Nothing

        Do While oRead1.EndOfStream <> True

            str1 = oRead1.ReadLine()

            nindex = str1.IndexOf("|NMAT")
            nnindex = str1.IndexOf("|SOL01_VALUE")

            ' The marker must sit after the first character, so a line that starts with |NMAT is
            ' copied unchanged.
            If nindex > 0 Then
                strPrev = str1

                'Read out Long Comments and get the first word:
                Dim js2 As Integer = 1
                Dim jss2 As Integer = 0
                Dim item2 As String = ""

                ' With js2 fixed at 1, this loop body runs exactly once.
                Do While jss2 <> js2

                    Dim nnindex2 As Integer = 0

                    str1 = oRead1.ReadLine().Trim

                    ' For a line such as 'R/CONCRETE1 MAT#1' 28 0, InStr finds the second quote,
                    ' the two trims strip both quotes to leave R/CONCRETE1 MAT#1, and str1 keeps
                    ' only the text after the closing quote.
                    If Microsoft.VisualBasic.Left(str1, 1) = "'" Then
                        nnindex2 = InStr(2, str1, "'", CompareMethod.Text)

                        valueCon = Microsoft.VisualBasic.Left(str1, nnindex2)
                        valueCon = Microsoft.VisualBasic.Right(valueCon, Len(valueCon) - 1).Trim
                        valueCon = Microsoft.VisualBasic.Left(valueCon, Len(valueCon) - 1).Trim

                        Console.WriteLine(valueCon)

                        'Get the first word:
                        i = InStr(valueCon, " ", CompareMethod.Text)
                        If Not i = 0 Then
                            item2 = Microsoft.VisualBasic.Left(valueCon, i - 1)
                        Else
                            item2 = valueCon
                        End If

                        str1 = Microsoft.VisualBasic.Right(str1, Len(str1) - nnindex2).Trim

                    End If
                    valueCon = str1.Trim

                    'Read out default values:
                    Dim jd As Integer = 0
                    ' Collects exactly 42 default values, reading further lines whenever the
                    ' current one runs out, so the values may wrap across any number of lines.
                    Do While jd <= 41
                        Dim valueList(jd) As String

                        'To read next line if the string(valueCon) is empty:
                        If Len(valueCon.Trim) <= 0 Then
                            valueCon = oRead1.ReadLine.Trim
                        End If

                        'Take out the word according to its position and save in array "valueList(n)", the comment behind "'" will not be saved.
                        i = InStr(valueCon, " ", CompareMethod.Text)
                        If Not i = 0 Then
                            valueList(jd) = Microsoft.VisualBasic.Left(valueCon, i - 1).Trim
                            valueCon = Microsoft.VisualBasic.Right(valueCon, Len(valueCon) - i).Trim
                        Else
                            valueList(jd) = valueCon
                            valueCon = ""
                        End If

                        Console.WriteLine(valueList(jd))

                        ' Token jd goes into valueMat(jd+1). The string Case labels are compared
                        ' with the Integer jd after conversion, so "0" matches jd = 0.
                        Select Case jd
                            Case "0"
                                valueMat1 = valueList(0)

                            Case "1"
                                valueMat2 = valueList(1)

                            Case "2"
                                valueMat3 = valueList(2)

                            Case "3"
                                valueMat4 = valueList(3)

                            Case "4"
                                valueMat5 = valueList(4)

                            Case "5"
                                valueMat6 = valueList(5)

                            Case "6"
                                valueMat7 = valueList(6)

                            Case "7"
                                valueMat8 = valueList(7)

                            Case "8"
                                valueMat9 = valueList(8)

                            Case "9"
                                valueMat10 = valueList(9)

                            Case "10"
                                valueMat11 = valueList(10)

                            Case "11"
                                valueMat12 = valueList(11)

                            Case "12"
                                valueMat13 = valueList(12)

                            Case "13"
                                valueMat14 = valueList(13)

                            Case "14"
                                valueMat15 = valueList(14)

                            Case "15"
                                valueMat16 = valueList(15)

                            Case "16"
                                valueMat17 = valueList(16)

                            Case "17"
                                valueMat18 = valueList(17)

                            Case "18"
                                valueMat19 = valueList(18)

                            Case "19"
                                valueMat20 = valueList(19)

                            Case "20"
                                valueMat21 = valueList(20)

                            Case "21"
                                valueMat22 = valueList(21)

                            Case "22"
                                valueMat23 = valueList(22)

                            Case "23"
                                valueMat24 = valueList(23)

                            Case "24"
                                valueMat25 = valueList(24)

                            Case "25"
                                valueMat26 = valueList(25)

                            Case "26"
                                valueMat27 = valueList(26)

                            Case "27"
                                valueMat28 = valueList(27)

                            Case "28"
                                valueMat29 = valueList(28)

                            Case "29"
                                valueMat30 = valueList(29)

                            Case "30"
                                valueMat31 = valueList(30)

                            Case "31"
                                valueMat32 = valueList(31)

                            Case "32"
                                valueMat33 = valueList(32)

                            Case "33"
                                valueMat34 = valueList(33)

                            Case "34"
                                valueMat35 = valueList(34)

                            Case "35"
                                valueMat36 = valueList(35)

                            Case "36"
                                valueMat37 = valueList(36)

                            Case "37"
                                valueMat38 = valueList(37)

                            Case "38"
                                valueMat39 = valueList(38)

                            Case "39"
                                valueMat40 = valueList(39)

                            Case "40"
                                valueMat41 = valueList(40)

                            Case "41"
                                valueMat42 = valueList(41)

                        End Select
                        jd = jd + 1
                    Loop

                    jss2 = jss2 + 1
                Loop

                ' These twelve fields are replaced by the form entries, with the four strength and
                ' modulus entries multiplied by 1000. All other fields keep the value read from
                ' the default file.
                valueMat5 = TextBox1.Text
                valueMat6 = TextBox2.Text
                valueMat11 = TextBox3.Text * 1000
                valueMat25 = TextBox4.Text * 1000
                valueMat15 = TextBox5.Text
                valueMat28 = TextBox6.Text
                valueMat2 = TextBox7.Text * 1000
                valueMat12 = TextBox8.Text
                valueMat13 = TextBox9.Text
                valueMat34 = TextBox10.Text * 1000
                valueMat3 = TextBox11.Text * 1000
                valueMat23 = TextBox12.Text

                ' The field is derived from the diameter in valueMat5 as π·D²/4, rounded to two
                ' decimals; for example, D = 600 gives "282743.34".
                valueMat20 = (String.Format("{0:0.00}", Math.PI * valueMat5 * valueMat5 / 4))
                valueMat37 = "-1"
                valueMat38 = "-1"
                valueMat39 = "-1"
                valueMat40 = "-1"
                valueMat41 = STRPERIODTextBox.Text
                valueMat42 = SPLICELTTextBox.Text

                ' The record is rewritten as three lines, holding fields 1–11, 12–25 and 26–42,
                ' each ending with a separator. The label line is always the fixed text
                ' 'R/CONCRETE1   MAT#1', and the original lines holding the 42 values are not
                ' copied.
                strPart1 = "" & vbCrLf & "'R/CONCRETE1   MAT#1'" & iitem & valueMat1 & iitem & valueMat2 & iitem & valueMat3 & iitem & valueMat4 & iitem & valueMat5 & iitem & valueMat6 & iitem & valueMat7 & iitem & valueMat8 & iitem & valueMat9 & iitem & valueMat10 & iitem & valueMat11 & iitem

                strPart2 = "" & vbCrLf & valueMat12 & iitem & valueMat13 & iitem & valueMat14 & iitem & valueMat15 & iitem & valueMat16 & iitem & valueMat17 & iitem & valueMat18 & iitem & valueMat19 & iitem & valueMat20 & iitem & valueMat21 & iitem & valueMat22 & iitem & valueMat23 & iitem & valueMat24 & iitem & valueMat25 & iitem

                strPart3 = "" & vbCrLf & valueMat26 & iitem & valueMat27 & iitem & valueMat28 & iitem & valueMat29 & iitem & valueMat30 & iitem & valueMat31 & iitem & valueMat32 & iitem & valueMat33 & iitem & valueMat34 & iitem & valueMat35 & iitem & valueMat36 & iitem & valueMat37 & iitem & valueMat38 & iitem & valueMat39 & iitem & valueMat40 & iitem & valueMat41 & iitem & valueMat42 & iitem

                str1 = strPrev & strPart1 & strPart2 & strPart3

            End If

            Dim f0 As String = Nothing
            ' The line after |SOL01_VALUE is discarded and replaced by an FX line built from
            ' TextBox16. The next seven lines are passed through unchanged, and the four lines
            ' after those are replaced by the two MY lines, the END line and the displacement
            ' line.
            If nnindex > 0 Then
                strPrev = str1
                str1 = oRead1.ReadLine().Trim
                ' The load is scaled by 1000, so a TextBox16 entry of "1.5" is written as "1500".
                f0 = (TextBox16.Text * 1000).ToString()
                strPart1 = "" & vbCrLf & "1" & iitem & "1" & iitem & "0" & iitem & "0" & iitem & "'FX'" & iitem & f0 & iitem & "| Joint Load"

                Dim str9 As String = Nothing
                str9 = oRead1.ReadLine().Trim()
                Dim str10 As String = Nothing
                str10 = oRead1.ReadLine().Trim()
                Dim str11 As String = Nothing
                str11 = oRead1.ReadLine().Trim()
                Dim str12 As String = Nothing
                str12 = oRead1.ReadLine().Trim()
                Dim str13 As String = Nothing
                str13 = oRead1.ReadLine().Trim()
                Dim str14 As String = Nothing
                str14 = oRead1.ReadLine().Trim()
                Dim str15 As String = Nothing
                str15 = oRead1.ReadLine().Trim()

                ' On a rerun, tv replaces the typed value; this also changes what Value1TextBox
                ' shows.
                If reRun = 1 Then Value1TextBox.Text = tv

                strPart2 = "" & vbCrLf & str9 & vbCrLf & str10 & vbCrLf & str11 & vbCrLf & str12 & vbCrLf & str13 & vbCrLf & str14 & vbCrLf & str15

                ' Writes the moment Value1 with opposite signs on the two lines, then the END
                ' line, then a label line describing the displacement range from 0 to Value1.
                strPart3 = "" & vbCrLf & "1" & iitem & "1" & iitem & "0" & iitem & "0" & iitem & "'MY'" & iitem & Value1TextBox.Text & iitem & "| Joint Load" & vbCrLf & "1" & iitem & "2" & iitem & "0" & iitem & "0" & iitem & "'MY'" & iitem & "-" & Value1TextBox.Text & iitem & "| Joint Load" & vbCrLf & "0" & iitem & "0" & iitem & "0" & iitem & "0" & iitem & "'END'" & iitem & "0" & iitem & "| Joint Load" & vbCrLf & "'disp. from  0  to  " & Value1TextBox.Text & "'" & iitem & "1" & iitem & "0" & iitem & "0" & iitem & "2000"

                str1 = strPrev & strPart1 & strPart2 & strPart3

                ' Drops the four default lines that the lines above replace, so the copy resumes
                ' at the first line after them.
                For skip As Integer = 1 To 4
                    oRead1.ReadLine().Trim()
                Next

            End If

            ' Writes either the original line unchanged or the whole rebuilt block, whose parts
            ' are joined by vbCrLf.
            oWrite1.WriteLine(str1)

        Loop

        Finally
        ' The writer is flushed before closing so the buffered text reaches PMCurve1.dat before
        ' the underlying streams are closed.
        oWrite1.Flush()
        oWrite1.Close()
        fs.Close()
        fsTemp.Close()
        oRead1.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Writes PMCurve7.dat for mode "7": the record takes the same fields as in replaceMaterial1, and
    ''' the seven columns run to Value1 on the first pass, to tv1 to tv7 on the second.
    ''' </summary>
    Private Sub replaceMaterial7()
        ' On a rerun the seven limits are the stored tv1 to tv7, in that order.
        Dim limits As String() = {tv1, tv2, tv3, tv4, tv5, tv6, tv7}
        ' On a first pass every column uses the same Value1 entry, for example seven copies of
        ' "50".
        If reRun = 0 Then limits = Enumerable.Repeat(Value1TextBox.Text, 7).ToArray()
        ' The array v is zero-based, so v(n) here holds the field that replaceMaterial1 keeps in
        ' valueMat(n+1).
        PMCurveInput.WriteSevenColumns(
            Sub(v)
                v(4) = TextBox1.Text : v(5) = TextBox2.Text : v(10) = TextBox3.Text * 1000
                v(24) = TextBox4.Text * 1000 : v(14) = TextBox5.Text : v(27) = TextBox6.Text
                v(1) = TextBox7.Text * 1000 : v(11) = TextBox8.Text : v(12) = TextBox9.Text
                v(33) = TextBox10.Text * 1000 : v(2) = TextBox11.Text * 1000 : v(22) = TextBox12.Text
                ' v(4) already holds the diameter text assigned above, so this area is computed
                ' from the entered diameter, not from the default value.
                v(19) = String.Format("{0:0.00}", Math.PI * v(4) * v(4) / 4)
                v(36) = "-1" : v(37) = "-1" : v(38) = "-1" : v(39) = "-1"
                v(40) = STRPERIODTextBox.Text : v(41) = SPLICELTTextBox.Text
            End Sub, limits, Value1TextBox.Text)
    End Sub

End Class
