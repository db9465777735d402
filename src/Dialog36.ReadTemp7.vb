' Reads the whitespace-separated file tempControlPoints.out from the PMCurve folder beside the
' executable. For each of seven groups, keyed by a first field of "0" to "6", it keeps three rows:
' the last row tagged 1.00, the first tagged 3.00 or 3.50, and the first tagged 5.00, 6.00, 7.00,
' 10.00, 11.00 or 12.00. TextBox15 then picks the target form: "A" sends the values to Dialog32
' and "B" sends them to Dialog34. The reRun field splits the work into two passes. With reRun at
' 0, tv1 to tv7 are derived from the third row of each group and Value1TextBox, and rerunFORTRAN7
' is called; otherwise Value1TextBox is restored from tempV1, savedata is called, reRun is cleared
' and the remaining result boxes are filled. When the file is absent nothing is read or written.
Partial Public Class Dialog36
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing. Its inputs are the file, TextBox15, Value1TextBox,
    ''' Dialog34.TextBox31 and the reRun and tempV1 fields. Its effects are on tv1 to tv7, the
    ''' dialog text boxes and the calls to rerunFORTRAN7 or savedata.
    ''' </summary>
    Private Sub readTemp7()
        '..locals
        Dim x0 As String = ""
        Dim y0 As String = ""
        Dim z0 As String = ""

        ' Each group n from 1 to 7 has its own slots: xn, fn1 and gn1 take the 1.00 row, fn2 and
        ' gn2 take the 3.00 or 3.50 row, and fn3 and gn3 take the 5.00 to 12.00 row. An empty
        ' string marks a slot not yet filled, and the first-match tests depend on that.
        Dim x1 As String = ""
        Dim f11 As String = ""
        Dim f12 As String = ""
        Dim f13 As String = ""
        Dim g11 As String = ""
        Dim g12 As String = ""
        Dim g13 As String = ""

        Dim x2 As String = ""
        Dim f21 As String = ""
        Dim f22 As String = ""
        Dim f23 As String = ""
        Dim g21 As String = ""
        Dim g22 As String = ""
        Dim g23 As String = ""

        Dim x3 As String = ""
        Dim f31 As String = ""
        Dim f32 As String = ""
        Dim f33 As String = ""
        Dim g31 As String = ""
        Dim g32 As String = ""
        Dim g33 As String = ""

        Dim x4 As String = ""
        Dim f41 As String = ""
        Dim f42 As String = ""
        Dim f43 As String = ""
        Dim g41 As String = ""
        Dim g42 As String = ""
        Dim g43 As String = ""

        Dim x5 As String = ""
        Dim f51 As String = ""
        Dim f52 As String = ""
        Dim f53 As String = ""
        Dim g51 As String = ""
        Dim g52 As String = ""
        Dim g53 As String = ""

        Dim x6 As String = ""
        Dim f61 As String = ""
        Dim f62 As String = ""
        Dim f63 As String = ""
        Dim g61 As String = ""
        Dim g62 As String = ""
        Dim g63 As String = ""

        Dim x7 As String = ""
        Dim f71 As String = ""
        Dim f72 As String = ""
        Dim f73 As String = ""
        Dim g71 As String = ""
        Dim g72 As String = ""
        Dim g73 As String = ""

        ' f1 to f7 record which tag, "3.00" or "3.50", filled fn2 for groups 1 to 7. f8, f9, f10
        ' and f11n to f14n record the tag that filled fn3. They stay empty for a group without
        ' such a row, and f11n to f13n are separate from the slot variables f11 to f13.
        Dim f1 As String = ""
        Dim f2 As String = ""
        Dim f3 As String = ""
        Dim f4 As String = ""
        Dim f5 As String = ""
        Dim f6 As String = ""
        Dim f7 As String = ""
        Dim f8 As String = ""
        Dim f9 As String = ""
        Dim f10 As String = ""
        Dim f11n As String = ""
        Dim f12n As String = ""
        Dim f13n As String = ""
        Dim f14n As String = ""

        Dim filenamein0 As String
        ' The path is joined with a literal backslash, giving a PMCurve subfolder of the folder
        ' that holds the running application.
        filenamein0 = My.Application.Info.DirectoryPath & "\PMCurve"

        Dim fin_in0 = filenamein0 & "\tempControlPoints.out"
        Dim fi_in0 As New System.IO.FileInfo(fin_in0)
        Dim strLineString As String
        Dim ixm As Integer
        Dim vfq As String
        Dim ix As Integer
        Dim strx, vf As String
        Dim ii As Integer
        ' FileInfo is used only for this existence test. When it fails the whole body is skipped,
        ' so neither dialog, tv1 to tv7 nor reRun changes.
        If fi_in0.Exists Then
            ' The Using block disposes the reader even if parsing raises an exception, so the file
            ' does not stay open.
            Using sInputFile As New System.IO.StreamReader(fin_in0)
            vfq = ""
            vf = ""
            strx = ""
            ix = 0
            ixm = 0
            ' Lines are handled one at a time. The only state carried from line to line is the
            ' slot variables, whose empty-string tests let earlier rows win for the shared 3.x and
            ' 5.00 to 12.00 slots.
            Do While Not sInputFile.EndOfStream
                ii = 0
                ' Trimming first means leading spaces cannot produce an empty first field. A blank
                ' line has no space left, so the test below skips it.
                strLineString = sInputFile.ReadLine().Trim()
                ' With no space at all, ix is 0 and the line is skipped, as it matches no pair.
                ix = InStr(strLineString, " ", CompareMethod.Text)
                If ix = 0 Then Continue Do
                ' vfq is the first field. Left takes ix characters, which include the separating
                ' space, so Trim removes it; the later fields use ix - 1 instead.
                vfq = Trim(Microsoft.VisualBasic.Left(strLineString, ix))
                strx = Trim(Microsoft.VisualBasic.Right(strLineString, Len(strLineString) - ix))
                ' The second field is found and dropped here without being stored, so only fields
                ' 1 and 3 to 6 of a line are used.
                ix = InStr(strx, " ", CompareMethod.Text)
                strx = Trim(Microsoft.VisualBasic.Right(strx, Len(strx) - ix))
                ix = InStr(strx, " ", CompareMethod.Text)
                ' Fields are peeled off one by one: Left(strx, ix - 1) takes the text before the
                ' first space, and Right(strx, Len(strx) - ix) keeps the rest, trimmed so a run of
                ' spaces acts as one separator. Because strx is trimmed, a found space gives ix of
                ' at least 2. When strx has no space, ix is 0 and Left receives -1, which raises
                ' ArgumentException.
                vf = Trim(Microsoft.VisualBasic.Left(strx, ix - 1))
                strx = Trim(Microsoft.VisualBasic.Right(strx, Len(strx) - ix))
                ix = InStr(strx, " ", CompareMethod.Text)
                x0 = Trim(Microsoft.VisualBasic.Left(strx, ix - 1))
                strx = Trim(Microsoft.VisualBasic.Right(strx, Len(strx) - ix))
                ix = InStr(strx, " ", CompareMethod.Text)
                y0 = Trim(Microsoft.VisualBasic.Left(strx, ix - 1))
                strx = Trim(Microsoft.VisualBasic.Right(strx, Len(strx) - ix))
                ix = InStr(strx, " ", CompareMethod.Text)
                ' z0 is cut off at the next space, so a line needs a seventh field after it; with
                ' only six fields ix is 0 here and Left raises ArgumentException. Example: "0 7
                ' 3.00 100 2.5 8.1 x" gives vfq "0", vf "3.00", x0 "100", y0 "2.5" and z0 "8.1",
                ' and "x" is ignored.
                z0 = Trim(Microsoft.VisualBasic.Left(strx, ix - 1))

                ' Keys and tags are compared as exact strings, so "00" or "3" do not match "0" or
                ' "3.00". A line whose vfq is outside "0" to "6", or whose vf is not a listed tag,
                ' is parsed and then ignored. vfq "0" feeds group 1, and so on up to "6" for group
                ' 7.
                If vfq = "0" Then
                    ' 1.00 rows have no guard, so when a group has several of them the last one in
                    ' the file overwrites xn, fn1 and gn1.
                    If vf = "1.00" Then
                        x1 = x0
                        f11 = y0
                        g11 = z0
                    End If
                    ' 3.00 and 3.50 share one slot, and the f12 = "" test lets only the first of
                    ' them in file order fill f12 and g12, with f1 recording which tag it was.
                    ' Example: a 3.50 row followed by a 3.00 row leaves f1 = "3.50" and the 3.00
                    ' row unused. The guard works because a parsed y0 is never empty.
                    If vf = "3.00" And f12 = "" Then
                        f12 = y0
                        g12 = z0
                        f1 = "3.00"
                    End If
                    If vf = "3.50" And f12 = "" Then
                        f12 = y0
                        g12 = z0
                        f1 = "3.50"
                    End If
                    ' Tags 5.00, 6.00, 7.00, 10.00, 11.00 and 12.00 share f13 and g13 in the same
                    ' first-wins way, with f8 recording the tag. The order of these blocks does
                    ' not matter, since vf equals at most one tag per line.
                    If vf = "5.00" And f13 = "" Then
                        f13 = y0
                        g13 = z0
                        f8 = "5.00"
                    End If
                    If vf = "6.00" And f13 = "" Then
                        f13 = y0
                        g13 = z0
                        f8 = "6.00"
                    End If
                    If vf = "7.00" And f13 = "" Then
                        f13 = y0
                        g13 = z0
                        f8 = "7.00"
                    End If
                    If vf = "10.00" And f13 = "" Then
                        f13 = y0
                        g13 = z0
                        f8 = "10.00"
                    End If
                    If vf = "11.00" And f13 = "" Then
                        f13 = y0
                        g13 = z0
                        f8 = "11.00"
                    End If
                    If vf = "12.00" And f13 = "" Then
                        f13 = y0
                        g13 = z0
                        f8 = "12.00"
                    End If
                End If

                ' The blocks for vfq "1" to "6" repeat the group 1 logic with their own slots.
                ' Each writes its 3.x tag to f2 through f7 and its 5.00 to 12.00 tag to f9, f10,
                ' f11n, f12n, f13n and f14n in turn, so a change to the tag list has to be made in
                ' all seven blocks.
                If vfq = "1" Then
                    If vf = "1.00" Then
                        x2 = x0
                        f21 = y0
                        g21 = z0
                    End If
                    If vf = "3.00" And f22 = "" Then
                        f22 = y0
                        g22 = z0
                        f2 = "3.00"
                    End If
                    If vf = "3.50" And f22 = "" Then
                        f22 = y0
                        g22 = z0
                        f2 = "3.50"
                    End If
                    If vf = "5.00" And f23 = "" Then
                        f23 = y0
                        g23 = z0
                        f9 = "5.00"
                    End If
                    If vf = "6.00" And f23 = "" Then
                        f23 = y0
                        g23 = z0
                        f9 = "6.00"
                    End If
                    If vf = "7.00" And f23 = "" Then
                        f23 = y0
                        g23 = z0
                        f9 = "7.00"
                    End If
                    If vf = "10.00" And f23 = "" Then
                        f23 = y0
                        g23 = z0
                        f9 = "10.00"
                    End If
                    If vf = "11.00" And f23 = "" Then
                        f23 = y0
                        g23 = z0
                        f9 = "11.00"
                    End If
                    If vf = "12.00" And f23 = "" Then
                        f23 = y0
                        g23 = z0
                        f9 = "12.00"
                    End If
                End If

                If vfq = "2" Then
                    If vf = "1.00" Then
                        x3 = x0
                        f31 = y0
                        g31 = z0
                    End If
                    If vf = "3.00" And f32 = "" Then
                        f32 = y0
                        g32 = z0
                        f3 = "3.00"
                    End If
                    If vf = "3.50" And f32 = "" Then
                        f32 = y0
                        g32 = z0
                        f3 = "3.50"
                    End If
                    If vf = "5.00" And f33 = "" Then
                        f33 = y0
                        g33 = z0
                        f10 = "5.00"
                    End If
                    If vf = "6.00" And f33 = "" Then
                        f33 = y0
                        g33 = z0
                        f10 = "6.00"
                    End If
                    If vf = "7.00" And f33 = "" Then
                        f33 = y0
                        g33 = z0
                        f10 = "7.00"
                    End If
                    If vf = "10.00" And f33 = "" Then
                        f33 = y0
                        g33 = z0
                        f10 = "10.00"
                    End If
                    If vf = "11.00" And f33 = "" Then
                        f33 = y0
                        g33 = z0
                        f10 = "11.00"
                    End If
                    If vf = "12.00" And f33 = "" Then
                        f33 = y0
                        g33 = z0
                        f10 = "12.00"
                    End If
                End If

                ' Group 4 records its 5.00 to 12.00 tag in f11n, not in f11, which holds group 1's
                ' 1.00 value.
                If vfq = "3" Then
                    If vf = "1.00" Then
                        x4 = x0
                        f41 = y0
                        g41 = z0
                    End If
                    If vf = "3.00" And f42 = "" Then
                        f42 = y0
                        g42 = z0
                        f4 = "3.00"
                    End If
                    If vf = "3.50" And f42 = "" Then
                        f42 = y0
                        g42 = z0
                        f4 = "3.50"
                    End If
                    If vf = "5.00" And f43 = "" Then
                        f43 = y0
                        g43 = z0
                        f11n = "5.00"
                    End If
                    If vf = "6.00" And f43 = "" Then
                        f43 = y0
                        g43 = z0
                        f11n = "6.00"
                    End If
                    If vf = "7.00" And f43 = "" Then
                        f43 = y0
                        g43 = z0
                        f11n = "7.00"
                    End If
                    If vf = "10.00" And f43 = "" Then
                        f43 = y0
                        g43 = z0
                        f11n = "10.00"
                    End If
                    If vf = "11.00" And f43 = "" Then
                        f43 = y0
                        g43 = z0
                        f11n = "11.00"
                    End If
                    If vf = "12.00" And f43 = "" Then
                        f43 = y0
                        g43 = z0
                        f11n = "12.00"
                    End If
                End If

                If vfq = "4" Then
                    If vf = "1.00" Then
                        x5 = x0
                        f51 = y0
                        g51 = z0
                    End If
                    If vf = "3.00" And f52 = "" Then
                        f52 = y0
                        g52 = z0
                        f5 = "3.00"
                    End If
                    If vf = "3.50" And f52 = "" Then
                        f52 = y0
                        g52 = z0
                        f5 = "3.50"
                    End If
                    If vf = "5.00" And f53 = "" Then
                        f53 = y0
                        g53 = z0
                        f12n = "5.00"
                    End If
                    If vf = "6.00" And f53 = "" Then
                        f53 = y0
                        g53 = z0
                        f12n = "6.00"
                    End If
                    If vf = "7.00" And f53 = "" Then
                        f53 = y0
                        g53 = z0
                        f12n = "7.00"
                    End If
                    If vf = "10.00" And f53 = "" Then
                        f53 = y0
                        g53 = z0
                        f12n = "10.00"
                    End If
                    If vf = "11.00" And f53 = "" Then
                        f53 = y0
                        g53 = z0
                        f12n = "11.00"
                    End If
                    If vf = "12.00" And f53 = "" Then
                        f53 = y0
                        g53 = z0
                        f12n = "12.00"
                    End If
                End If

                If vfq = "5" Then
                    If vf = "1.00" Then
                        x6 = x0
                        f61 = y0
                        g61 = z0
                    End If
                    If vf = "3.00" And f62 = "" Then
                        f62 = y0
                        g62 = z0
                        f6 = "3.00"
                    End If
                    If vf = "3.50" And f62 = "" Then
                        f62 = y0
                        g62 = z0
                        f6 = "3.50"
                    End If
                    If vf = "5.00" And f63 = "" Then
                        f63 = y0
                        g63 = z0
                        f13n = "5.00"
                    End If
                    If vf = "6.00" And f63 = "" Then
                        f63 = y0
                        g63 = z0
                        f13n = "6.00"
                    End If
                    If vf = "7.00" And f63 = "" Then
                        f63 = y0
                        g63 = z0
                        f13n = "7.00"
                    End If
                    If vf = "10.00" And f63 = "" Then
                        f63 = y0
                        g63 = z0
                        f13n = "10.00"
                    End If
                    If vf = "11.00" And f63 = "" Then
                        f63 = y0
                        g63 = z0
                        f13n = "11.00"
                    End If
                    If vf = "12.00" And f63 = "" Then
                        f63 = y0
                        g63 = z0
                        f13n = "12.00"
                    End If
                End If

                If vfq = "6" Then
                    If vf = "1.00" Then
                        x7 = x0
                        f71 = y0
                        g71 = z0
                    End If
                    If vf = "3.00" And f72 = "" Then
                        f72 = y0
                        g72 = z0
                        f7 = "3.00"
                    End If
                    If vf = "3.50" And f72 = "" Then
                        f72 = y0
                        g72 = z0
                        f7 = "3.50"
                    End If
                    If vf = "5.00" And f73 = "" Then
                        f73 = y0
                        g73 = z0
                        f14n = "5.00"
                    End If
                    If vf = "6.00" And f73 = "" Then
                        f73 = y0
                        g73 = z0
                        f14n = "6.00"
                    End If
                    If vf = "7.00" And f73 = "" Then
                        f73 = y0
                        g73 = z0
                        f14n = "7.00"
                    End If
                    If vf = "10.00" And f73 = "" Then
                        f73 = y0
                        g73 = z0
                        f14n = "10.00"
                    End If
                    If vf = "11.00" And f73 = "" Then
                        f73 = y0
                        g73 = z0
                        f14n = "11.00"
                    End If
                    If vf = "12.00" And f73 = "" Then
                        f73 = y0
                        g73 = z0
                        f14n = "12.00"
                    End If
                End If

            Loop
            sInputFile.Close()
            End Using

            ' Only "A" and "B" are acted on; any other text in TextBox15 leaves both forms
            ' untouched after the file has been read. Dialog32 and Dialog34 are reached through
            ' their default form instances.
            If TextBox15.Text = "A" Then
                ' Val reads the leading number of each x value, or 0 for an empty slot, and the
                ' result is divided by 1000. TextBox1 gets the Double in its default string form,
                ' while the other six use the scientific pattern. Example: x1 = "2500" shows
                ' "2.5", but x2 = "2500" shows "2.500000E+00".
                Dialog32.TextBox1.Text = Val(x1) / 1000
                Dialog32.TextBox2.Text = String.Format("{0:0.000000E+00}", (Val(x2) / 1000))
                Dialog32.TextBox3.Text = String.Format("{0:0.000000E+00}", (Val(x3) / 1000))
                Dialog32.TextBox4.Text = String.Format("{0:0.000000E+00}", (Val(x4) / 1000))
                Dialog32.TextBox5.Text = String.Format("{0:0.000000E+00}", (Val(x5) / 1000))
                Dialog32.TextBox6.Text = String.Format("{0:0.000000E+00}", (Val(x6) / 1000))
                Dialog32.TextBox7.Text = String.Format("{0:0.000000E+00}", (Val(x7) / 1000))
                'Determine Peak of Transfer Function
                If reRun = 0 Then
                    ' First pass: each tvn becomes the smaller of 1.3 times gn3 and the value in
                    ' Value1TextBox. Example: g13 = "4" with Value1TextBox "10" gives 5.2 < 10, so
                    ' tv1 = "5.200000E+00". g13 = "10" gives 13, which is not less, so tv1 takes
                    ' the text "10" as is. With no 5.00 to 12.00 row, Val gives 0 and tv1 is
                    ' "0.000000E+00" for any positive Value1TextBox.
                    If ((Val(g13) * 1.3) < (Val(Value1TextBox.Text))) Then
                        tv1 = String.Format("{0:0.000000E+00}", (Val(g13) * 1.3))
                    Else
                        tv1 = Value1TextBox.Text
                    End If
                    If ((Val(g23) * 1.3) < (Val(Value1TextBox.Text))) Then
                        tv2 = String.Format("{0:0.000000E+00}", (Val(g23) * 1.3))
                    Else
                        tv2 = Value1TextBox.Text
                    End If
                    If ((Val(g33) * 1.3) < (Val(Value1TextBox.Text))) Then
                        tv3 = String.Format("{0:0.000000E+00}", (Val(g33) * 1.3))
                    Else
                        tv3 = Value1TextBox.Text
                    End If
                    If ((Val(g43) * 1.3) < (Val(Value1TextBox.Text))) Then
                        tv4 = String.Format("{0:0.000000E+00}", (Val(g43) * 1.3))
                    Else
                        tv4 = Value1TextBox.Text
                    End If
                    If ((Val(g53) * 1.3) < (Val(Value1TextBox.Text))) Then
                        tv5 = String.Format("{0:0.000000E+00}", (Val(g53) * 1.3))
                    Else
                        tv5 = Value1TextBox.Text
                    End If
                    If ((Val(g63) * 1.3) < (Val(Value1TextBox.Text))) Then
                        tv6 = String.Format("{0:0.000000E+00}", (Val(g63) * 1.3))
                    Else
                        tv6 = Value1TextBox.Text
                    End If
                    If ((Val(g73) * 1.3) < (Val(Value1TextBox.Text))) Then
                        tv7 = String.Format("{0:0.000000E+00}", (Val(g73) * 1.3))
                    Else
                        tv7 = Value1TextBox.Text
                    End If
                    ' rerunFORTRAN7 is called only after all seven tv values have been assigned.
                    rerunFORTRAN7()
                    ' The method returns as soon as rerunFORTRAN7 does, so the "B" test below is
                    ' not evaluated on this path even if that call changes TextBox15. The rest of
                    ' Dialog32 is filled only on a call with reRun nonzero.
                    Exit Sub
                Else
                    ' Second pass: Value1TextBox gets back the text held in tempV1 before savedata
                    ' is called. Clearing reRun makes the next call of readTemp7 take the
                    ' first-pass branch, unless something else sets it.
                    Value1TextBox.Text = tempV1
                    savedata()
                    reRun = 0
                    ' For mode A, TextBox8 to TextBox14 show fn2 / 1000 from each group's 3.00 or
                    ' 3.50 row; for example, f12 = "2500" shows "2.500000E+00". A group without
                    ' such a row shows "0.000000E+00".
                    Dialog32.TextBox8.Text = String.Format("{0:0.000000E+00}", (Val(f12) / 1000))
                    Dialog32.TextBox9.Text = String.Format("{0:0.000000E+00}", (Val(f22) / 1000))
                    Dialog32.TextBox10.Text = String.Format("{0:0.000000E+00}", (Val(f32) / 1000))
                    Dialog32.TextBox11.Text = String.Format("{0:0.000000E+00}", (Val(f42) / 1000))
                    Dialog32.TextBox12.Text = String.Format("{0:0.000000E+00}", (Val(f52) / 1000))
                    Dialog32.TextBox13.Text = String.Format("{0:0.000000E+00}", (Val(f62) / 1000))
                    Dialog32.TextBox14.Text = String.Format("{0:0.000000E+00}", (Val(f72) / 1000))
                    ' f1TextBox to f7TextBox show which of the two tags filled each group's second
                    ' slot, and stay empty for a group that had neither.
                    Dialog32.f1TextBox.Text = f1
                    Dialog32.f2TextBox.Text = f2
                    Dialog32.f3TextBox.Text = f3
                    Dialog32.f4TextBox.Text = f4
                    Dialog32.f5TextBox.Text = f5
                    Dialog32.f6TextBox.Text = f6
                    Dialog32.f7TextBox.Text = f7
                End If
            End If

            ' Mode B repeats mode A's x scaling and first-pass tv logic line for line, but writes
            ' to Dialog34, so a change to one copy is not picked up by the other.
            If TextBox15.Text = "B" Then
                Dialog34.TextBox1.Text = Val(x1) / 1000
                Dialog34.TextBox2.Text = String.Format("{0:0.000000E+00}", (Val(x2) / 1000))
                Dialog34.TextBox3.Text = String.Format("{0:0.000000E+00}", (Val(x3) / 1000))
                Dialog34.TextBox4.Text = String.Format("{0:0.000000E+00}", (Val(x4) / 1000))
                Dialog34.TextBox5.Text = String.Format("{0:0.000000E+00}", (Val(x5) / 1000))
                Dialog34.TextBox6.Text = String.Format("{0:0.000000E+00}", (Val(x6) / 1000))
                Dialog34.TextBox7.Text = String.Format("{0:0.000000E+00}", (Val(x7) / 1000))
                'Determine Peak of Transfer Function
                If reRun = 0 Then
                    If ((Val(g13) * 1.3) < (Val(Value1TextBox.Text))) Then
                        tv1 = String.Format("{0:0.000000E+00}", (Val(g13) * 1.3))
                    Else
                        tv1 = Value1TextBox.Text
                    End If
                    If ((Val(g23) * 1.3) < (Val(Value1TextBox.Text))) Then
                        tv2 = String.Format("{0:0.000000E+00}", (Val(g23) * 1.3))
                    Else
                        tv2 = Value1TextBox.Text
                    End If
                    If ((Val(g33) * 1.3) < (Val(Value1TextBox.Text))) Then
                        tv3 = String.Format("{0:0.000000E+00}", (Val(g33) * 1.3))
                    Else
                        tv3 = Value1TextBox.Text
                    End If
                    If ((Val(g43) * 1.3) < (Val(Value1TextBox.Text))) Then
                        tv4 = String.Format("{0:0.000000E+00}", (Val(g43) * 1.3))
                    Else
                        tv4 = Value1TextBox.Text
                    End If
                    If ((Val(g53) * 1.3) < (Val(Value1TextBox.Text))) Then
                        tv5 = String.Format("{0:0.000000E+00}", (Val(g53) * 1.3))
                    Else
                        tv5 = Value1TextBox.Text
                    End If
                    If ((Val(g63) * 1.3) < (Val(Value1TextBox.Text))) Then
                        tv6 = String.Format("{0:0.000000E+00}", (Val(g63) * 1.3))
                    Else
                        tv6 = Value1TextBox.Text
                    End If
                    If ((Val(g73) * 1.3) < (Val(Value1TextBox.Text))) Then
                        tv7 = String.Format("{0:0.000000E+00}", (Val(g73) * 1.3))
                    Else
                        tv7 = Value1TextBox.Text
                    End If
                    ' There is no Exit Sub here, but nothing follows inside this branch, so
                    ' control still leaves the method once rerunFORTRAN7 returns.
                    rerunFORTRAN7()
                Else
                    ' The mode B second pass does the same restore, savedata call and reRun reset
                    ' as mode A, in the same order, before writing its results.
                    Value1TextBox.Text = tempV1
                    savedata()
                    reRun = 0
                    ' The result is (g3 − (f2 / f1) · g1) · TextBox31 for each pair. For example,
                    ' g13 = 8, f12 = 2, f11 = 4, g11 = 6 and TextBox31 = 10 give (8 − 0.5 · 6) ·
                    ' 10 = 50, shown as "5.000000E+01". Val reads a value of a row the pair lacks as
                    ' 0, so an f1 of zero, or no 1.00 row, gives an infinite or NaN result through
                    ' Double division rather than an exception.
                    Dialog34.TextBox8.Text = String.Format("{0:0.000000E+00}", ((Val(g13) - ((Val(f12) / Val(f11)) * Val(g11))) * Val(Dialog34.TextBox31.Text)))
                    Dialog34.TextBox9.Text = String.Format("{0:0.000000E+00}", ((Val(g23) - ((Val(f22) / Val(f21)) * Val(g21))) * Val(Dialog34.TextBox31.Text)))
                    Dialog34.TextBox10.Text = String.Format("{0:0.000000E+00}", ((Val(g33) - ((Val(f32) / Val(f31)) * Val(g31))) * Val(Dialog34.TextBox31.Text)))
                    Dialog34.TextBox11.Text = String.Format("{0:0.000000E+00}", ((Val(g43) - ((Val(f42) / Val(f41)) * Val(g41))) * Val(Dialog34.TextBox31.Text)))
                    Dialog34.TextBox12.Text = String.Format("{0:0.000000E+00}", ((Val(g53) - ((Val(f52) / Val(f51)) * Val(g51))) * Val(Dialog34.TextBox31.Text)))
                    Dialog34.TextBox13.Text = String.Format("{0:0.000000E+00}", ((Val(g63) - ((Val(f62) / Val(f61)) * Val(g61))) * Val(Dialog34.TextBox31.Text)))
                    Dialog34.TextBox14.Text = String.Format("{0:0.000000E+00}", ((Val(g73) - ((Val(f72) / Val(f71)) * Val(g71))) * Val(Dialog34.TextBox31.Text)))
                    ' f8TextBox to f14TextBox show which tag from 5.00 to 12.00 filled each
                    ' group's third slot, taken in group order from f8, f9, f10, f11n, f12n, f13n
                    ' and f14n. A group with no such row shows an empty box.
                    Dialog34.f8TextBox.Text = f8
                    Dialog34.f9TextBox.Text = f9
                    Dialog34.f10TextBox.Text = f10
                    Dialog34.f11TextBox.Text = f11n
                    Dialog34.f12TextBox.Text = f12n
                    Dialog34.f13TextBox.Text = f13n
                    Dialog34.f14TextBox.Text = f14n
                End If
            End If

        End If


    End Sub

End Class
