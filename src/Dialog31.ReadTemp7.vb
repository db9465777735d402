' Reads a space-separated control-point file from a PMCurve folder beside the running program and
' copies chosen values into the Dialog32 or Dialog34 form, picked by the text of TextBox15. Each
' line gives a position from 0 to 6, stored in slots 1 to 7, a velocity and three values. Velocity
' 1.00 fills the A slots, the first line at 3.00 or 3.50 fills a B slot, and the first line at
' 5.00, 6.00, 7.00, 10.00, 11.00 or 12.00 fills a C slot. The work runs in two passes keyed by the
' reRun field. With reRun 0 it fills the alpha boxes, sets tv1 to tv7, calls rerunFORTRAN7 and
' returns; otherwise it restores Value1TextBox from tempV1, calls savedata, resets reRun and fills
' the remaining boxes.
Imports System.IO

Partial Public Class Dialog31
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing. Its inputs are the file, TextBox15, Value1TextBox,
    ''' Dialog34.TextBox31, reRun and tempV1. Its outputs are text boxes on the two dialogs, tv1 to
    ''' tv7 and reRun.
    ''' </summary>
    Private Sub readTemp7()
        'Read tempControlPoints.out file
        Dim fi As FileInfo
        Dim query, fullPath As String
        Dim objReader As StreamReader
        ' readTextLine holds the trimmed current line and restLine holds what is left of it after
        ' each field is cut off the front.
        Dim readTextLine, restLine As String
        ' inputLen is always the 1-based position of the first space in the text being cut, and 0
        ' when there is none.
        Dim outputCount, count, inputLen As Integer
        ' colPos is the first field, compared against "0" to "6". colValue is the third field,
        ' compared as exact text, so "1.0" or "1" never matches "1.00".
        Dim colPos, colValue As String
        Dim exists As Boolean

        'Values read from the current line
        Dim Valpha0 As String = ""
        ' dataVal1 goes to the strain slots and dataVal2 to the stress slots of whichever group
        ' the line matches.
        Dim dataVal1 As String = ""
        Dim dataVal2 As String = ""

        'Control points at velocity 1.00, positions 1 to 7
        Dim alpha1, alpha2, alpha3, alpha4, alpha5, alpha6, alpha7 As String
        ' The A group keeps the last velocity 1.00 line seen for each position, because its
        ' assignments have no guard.
        Dim strainA1, strainA2, strainA3, strainA4, strainA5, strainA6, strainA7 As String
        Dim stressA1, stressA2, stressA3, stressA4, stressA5, stressA6, stressA7 As String

        'Control points at velocity 3.00 or 3.50, positions 1 to 7
        Dim strainB1, strainB2, strainB3, strainB4, strainB5, strainB6, strainB7 As String
        ' Each B slot is filled once, by the first line at 3.00 or 3.50 for that position. velB
        ' records which of the two velocities it came from.
        Dim stressB1, stressB2, stressB3, stressB4, stressB5, stressB6, stressB7 As String
        Dim velB1, velB2, velB3, velB4, velB5, velB6, velB7 As String

        'Control points at velocity 5.00 to 12.00, positions 1 to 7
        Dim strainC1, strainC2, strainC3, strainC4, strainC5, strainC6, strainC7 As String
        ' Each C slot is filled once, by the first line for that position at any of the six listed
        ' velocities, and velC records which one.
        Dim stressC1, stressC2, stressC3, stressC4, stressC5, stressC6, stressC7 As String
        Dim velC1, velC2, velC3, velC4, velC5, velC6, velC7 As String

        ' Every slot starts as an empty string. The first-match guards below test against this,
        ' and a slot that no line fills stays empty text, which Val later reads as 0.
        alpha1 = ""
        strainA1 = ""
        strainB1 = ""
        strainC1 = ""
        stressA1 = ""
        stressB1 = ""
        stressC1 = ""
        alpha2 = ""
        strainA2 = ""
        strainB2 = ""
        strainC2 = ""
        stressA2 = ""
        stressB2 = ""
        stressC2 = ""
        alpha3 = ""
        strainA3 = ""
        strainB3 = ""
        strainC3 = ""
        stressA3 = ""
        stressB3 = ""
        stressC3 = ""
        alpha4 = ""
        strainA4 = ""
        strainB4 = ""
        strainC4 = ""
        stressA4 = ""
        stressB4 = ""
        stressC4 = ""
        alpha5 = ""
        strainA5 = ""
        strainB5 = ""
        strainC5 = ""
        stressA5 = ""
        stressB5 = ""
        stressC5 = ""
        alpha6 = ""
        strainA6 = ""
        strainB6 = ""
        strainC6 = ""
        stressA6 = ""
        stressB6 = ""
        stressC6 = ""
        alpha7 = ""
        strainA7 = ""
        strainB7 = ""
        strainC7 = ""
        stressA7 = ""
        stressB7 = ""
        stressC7 = ""

        ' An empty velocity string reaches the dialog's velocity box unchanged when no B or C line
        ' exists for that position.
        velB1 = ""
        velB2 = ""
        velB3 = ""
        velB4 = ""
        velB5 = ""
        velB6 = ""
        velB7 = ""
        velC1 = ""
        velC2 = ""
        velC3 = ""
        velC4 = ""
        velC5 = ""
        velC6 = ""
        velC7 = ""

        'Folder of the PMCurve program
        query = My.Application.Info.DirectoryPath & "\PMCurve"

        'Open control points output file
        fullPath = query & "\tempControlPoints.out"

        ' My.Application.Info.DirectoryPath is the folder of the running executable, so the file
        ' is looked up relative to the program and not the working directory.
        fi = New FileInfo(fullPath)

        exists = fi.Exists

        ' When the file is absent the whole method does nothing: no dialog box, tv value or reRun
        ' changes, and rerunFORTRAN7 is not called.
        If exists Then

            ' The reader is opened before the Try, so the Finally only ever closes a reader that
            ' was actually created. An exception thrown while parsing still closes the file and
            ' then propagates to the caller.
            objReader = New StreamReader(fullPath)
            Try

            ' These are reset once before the loop. Each line overwrites them before any use, so
            ' no value carries over from one line to the next except the slot variables.
            colPos = ""
            colValue = ""
            restLine = ""
            inputLen = 0
            outputCount = 0

            ' Lines are processed in file order. The first-match rule for B and C and the
            ' last-match rule for A both depend on that order.
            Do While objReader.EndOfStream = False

                count = 0
                ' Trimming first removes leading spaces. The first space found is then a real
                ' separator, and a blank line becomes empty and is skipped below.
                readTextLine = objReader.ReadLine.Trim

                ' InStr is 1-based, so inputLen is the position of the first space. Left up to
                ' and including that space, then Trim, gives the first field. A line with no
                ' space makes inputLen 0 and is skipped.
                inputLen = InStr(readTextLine, " ", CompareMethod.Text)
                If inputLen = 0 Then Continue Do

                'This is the col position no.
                colPos = Microsoft.VisualBasic.Left(readTextLine, inputLen).Trim
                ' Right with length minus inputLen keeps everything after that first space. Trim
                ' then drops any run of extra spaces, so fields may be separated by several
                ' spaces. For example, "0   x 1.00" leaves "x 1.00".
                restLine = Microsoft.VisualBasic.Right(readTextLine, Len(readTextLine) - inputLen).Trim
                ' The second field is not stored; only its end is located so it can be cut off.
                inputLen = InStr(restLine, " ", CompareMethod.Text)

                'Skip the next column
                restLine = Microsoft.VisualBasic.Right(restLine, Len(restLine) - inputLen).Trim
                ' From here each field is taken as the text before the next space. Each of these
                ' fields must therefore be followed by more text on the line.
                inputLen = InStr(restLine, " ", CompareMethod.Text)

                'This is the column's velocity.
                colValue = Microsoft.VisualBasic.Left(restLine, inputLen - 1).Trim
                ' A traced line "0 x 1.00 2.5 3.1 4.2 end" gives colPos "0", colValue "1.00",
                ' Valpha0 "2.5", dataVal1 "3.1" and dataVal2 "4.2". Anything after the sixth field
                ' is ignored.
                restLine = Microsoft.VisualBasic.Right(restLine, Len(restLine) - inputLen).Trim
                inputLen = InStr(restLine, " ", CompareMethod.Text)

                'This is the col value loading at control point.
                Valpha0 = Microsoft.VisualBasic.Left(restLine, inputLen - 1).Trim
                ' Dropping the used field each time makes the next InStr find the space that ends
                ' the following field.
                restLine = Microsoft.VisualBasic.Right(restLine, Len(restLine) - inputLen).Trim
                inputLen = InStr(restLine, " ", CompareMethod.Text)

                'This is the col value strain at control point
                dataVal1 = Microsoft.VisualBasic.Left(restLine, inputLen - 1).Trim
                restLine = Microsoft.VisualBasic.Right(restLine, Len(restLine) - inputLen).Trim
                ' After this the remainder of the line is not read further.
                inputLen = InStr(restLine, " ", CompareMethod.Text)

                'This is the col value stress at control point and velocity
                dataVal2 = Microsoft.VisualBasic.Left(restLine, inputLen - 1).Trim

                ' Position "0" maps to slot 1, and so on up to "6" for slot 7. Any other first
                ' field matches no block, so the line changes nothing.
                If colPos = "0" Then
                    ' A later 1.00 line for the same position replaces the alpha, strain and
                    ' stress stored from an earlier one.
                    If colValue = "1.00" Then
                        alpha1 = Valpha0
                        strainA1 = dataVal1
                        stressA1 = dataVal2
                    End If
                    ' The strainB1 = "" test makes the first qualifying line win. Once a 3.00 line
                    ' has filled the slot, a later 3.50 line for position 0 is ignored, and the
                    ' reverse also holds.
                    If colValue = "3.00" And strainB1 = "" Then
                        strainB1 = dataVal1
                        stressB1 = dataVal2
                        velB1 = "3.00"
                    End If
                    If colValue = "3.50" And strainB1 = "" Then
                        strainB1 = dataVal1
                        stressB1 = dataVal2
                        velB1 = "3.50"
                    End If
                    ' All six velocities share one C slot per position, so whichever of them
                    ' appears first in the file fills it and sets velC1 to that velocity.
                    If colValue = "5.00" And strainC1 = "" Then
                        strainC1 = dataVal1
                        stressC1 = dataVal2
                        velC1 = "5.00"
                    End If
                    If colValue = "6.00" And strainC1 = "" Then
                        strainC1 = dataVal1
                        stressC1 = dataVal2
                        velC1 = "6.00"
                    End If
                    If colValue = "7.00" And strainC1 = "" Then
                        strainC1 = dataVal1
                        stressC1 = dataVal2
                        velC1 = "7.00"
                    End If
                    If colValue = "10.00" And strainC1 = "" Then
                        strainC1 = dataVal1
                        stressC1 = dataVal2
                        velC1 = "10.00"
                    End If
                    If colValue = "11.00" And strainC1 = "" Then
                        strainC1 = dataVal1
                        stressC1 = dataVal2
                        velC1 = "11.00"
                    End If
                    If colValue = "12.00" And strainC1 = "" Then
                        strainC1 = dataVal1
                        stressC1 = dataVal2
                        velC1 = "12.00"
                    End If
                End If

                ' Same rules as position "0", writing slot 2.
                If colPos = "1" Then
                    If colValue = "1.00" Then
                        alpha2 = Valpha0
                        strainA2 = dataVal1
                        stressA2 = dataVal2
                    End If
                    If colValue = "3.00" And strainB2 = "" Then
                        strainB2 = dataVal1
                        stressB2 = dataVal2
                        velB2 = "3.00"
                    End If
                    If colValue = "3.50" And strainB2 = "" Then
                        strainB2 = dataVal1
                        stressB2 = dataVal2
                        velB2 = "3.50"
                    End If
                    If colValue = "5.00" And strainC2 = "" Then
                        strainC2 = dataVal1
                        stressC2 = dataVal2
                        velC2 = "5.00"
                    End If
                    If colValue = "6.00" And strainC2 = "" Then
                        strainC2 = dataVal1
                        stressC2 = dataVal2
                        velC2 = "6.00"
                    End If
                    If colValue = "7.00" And strainC2 = "" Then
                        strainC2 = dataVal1
                        stressC2 = dataVal2
                        velC2 = "7.00"
                    End If
                    If colValue = "10.00" And strainC2 = "" Then
                        strainC2 = dataVal1
                        stressC2 = dataVal2
                        velC2 = "10.00"
                    End If
                    If colValue = "11.00" And strainC2 = "" Then
                        strainC2 = dataVal1
                        stressC2 = dataVal2
                        velC2 = "11.00"
                    End If
                    If colValue = "12.00" And strainC2 = "" Then
                        strainC2 = dataVal1
                        stressC2 = dataVal2
                        velC2 = "12.00"
                    End If
                End If

                ' Same rules, writing slot 3.
                If colPos = "2" Then
                    If colValue = "1.00" Then
                        alpha3 = Valpha0
                        strainA3 = dataVal1
                        stressA3 = dataVal2
                    End If
                    If colValue = "3.00" And strainB3 = "" Then
                        strainB3 = dataVal1
                        stressB3 = dataVal2
                        velB3 = "3.00"
                    End If
                    If colValue = "3.50" And strainB3 = "" Then
                        strainB3 = dataVal1
                        stressB3 = dataVal2
                        velB3 = "3.50"
                    End If
                    If colValue = "5.00" And strainC3 = "" Then
                        strainC3 = dataVal1
                        stressC3 = dataVal2
                        velC3 = "5.00"
                    End If
                    If colValue = "6.00" And strainC3 = "" Then
                        strainC3 = dataVal1
                        stressC3 = dataVal2
                        velC3 = "6.00"
                    End If
                    If colValue = "7.00" And strainC3 = "" Then
                        strainC3 = dataVal1
                        stressC3 = dataVal2
                        velC3 = "7.00"
                    End If
                    If colValue = "10.00" And strainC3 = "" Then
                        strainC3 = dataVal1
                        stressC3 = dataVal2
                        velC3 = "10.00"
                    End If
                    If colValue = "11.00" And strainC3 = "" Then
                        strainC3 = dataVal1
                        stressC3 = dataVal2
                        velC3 = "11.00"
                    End If
                    If colValue = "12.00" And strainC3 = "" Then
                        strainC3 = dataVal1
                        stressC3 = dataVal2
                        velC3 = "12.00"
                    End If
                End If

                ' Same rules, writing slot 4.
                If colPos = "3" Then
                    If colValue = "1.00" Then
                        alpha4 = Valpha0
                        strainA4 = dataVal1
                        stressA4 = dataVal2
                    End If
                    If colValue = "3.00" And strainB4 = "" Then
                        strainB4 = dataVal1
                        stressB4 = dataVal2
                        velB4 = "3.00"
                    End If
                    If colValue = "3.50" And strainB4 = "" Then
                        strainB4 = dataVal1
                        stressB4 = dataVal2
                        velB4 = "3.50"
                    End If
                    If colValue = "5.00" And strainC4 = "" Then
                        strainC4 = dataVal1
                        stressC4 = dataVal2
                        velC4 = "5.00"
                    End If
                    If colValue = "6.00" And strainC4 = "" Then
                        strainC4 = dataVal1
                        stressC4 = dataVal2
                        velC4 = "6.00"
                    End If
                    If colValue = "7.00" And strainC4 = "" Then
                        strainC4 = dataVal1
                        stressC4 = dataVal2
                        velC4 = "7.00"
                    End If
                    If colValue = "10.00" And strainC4 = "" Then
                        strainC4 = dataVal1
                        stressC4 = dataVal2
                        velC4 = "10.00"
                    End If
                    If colValue = "11.00" And strainC4 = "" Then
                        strainC4 = dataVal1
                        stressC4 = dataVal2
                        velC4 = "11.00"
                    End If
                    If colValue = "12.00" And strainC4 = "" Then
                        strainC4 = dataVal1
                        stressC4 = dataVal2
                        velC4 = "12.00"
                    End If
                End If

                ' Same rules, writing slot 5.
                If colPos = "4" Then
                    If colValue = "1.00" Then
                        alpha5 = Valpha0
                        strainA5 = dataVal1
                        stressA5 = dataVal2
                    End If
                    If colValue = "3.00" And strainB5 = "" Then
                        strainB5 = dataVal1
                        stressB5 = dataVal2
                        velB5 = "3.00"
                    End If
                    If colValue = "3.50" And strainB5 = "" Then
                        strainB5 = dataVal1
                        stressB5 = dataVal2
                        velB5 = "3.50"
                    End If
                    If colValue = "5.00" And strainC5 = "" Then
                        strainC5 = dataVal1
                        stressC5 = dataVal2
                        velC5 = "5.00"
                    End If
                    If colValue = "6.00" And strainC5 = "" Then
                        strainC5 = dataVal1
                        stressC5 = dataVal2
                        velC5 = "6.00"
                    End If
                    If colValue = "7.00" And strainC5 = "" Then
                        strainC5 = dataVal1
                        stressC5 = dataVal2
                        velC5 = "7.00"
                    End If
                    If colValue = "10.00" And strainC5 = "" Then
                        strainC5 = dataVal1
                        stressC5 = dataVal2
                        velC5 = "10.00"
                    End If
                    If colValue = "11.00" And strainC5 = "" Then
                        strainC5 = dataVal1
                        stressC5 = dataVal2
                        velC5 = "11.00"
                    End If
                    If colValue = "12.00" And strainC5 = "" Then
                        strainC5 = dataVal1
                        stressC5 = dataVal2
                        velC5 = "12.00"
                    End If
                End If

                ' Same rules, writing slot 6.
                If colPos = "5" Then
                    If colValue = "1.00" Then
                        alpha6 = Valpha0
                        strainA6 = dataVal1
                        stressA6 = dataVal2
                    End If
                    If colValue = "3.00" And strainB6 = "" Then
                        strainB6 = dataVal1
                        stressB6 = dataVal2
                        velB6 = "3.00"
                    End If
                    If colValue = "3.50" And strainB6 = "" Then
                        strainB6 = dataVal1
                        stressB6 = dataVal2
                        velB6 = "3.50"
                    End If
                    If colValue = "5.00" And strainC6 = "" Then
                        strainC6 = dataVal1
                        stressC6 = dataVal2
                        velC6 = "5.00"
                    End If
                    If colValue = "6.00" And strainC6 = "" Then
                        strainC6 = dataVal1
                        stressC6 = dataVal2
                        velC6 = "6.00"
                    End If
                    If colValue = "7.00" And strainC6 = "" Then
                        strainC6 = dataVal1
                        stressC6 = dataVal2
                        velC6 = "7.00"
                    End If
                    If colValue = "10.00" And strainC6 = "" Then
                        strainC6 = dataVal1
                        stressC6 = dataVal2
                        velC6 = "10.00"
                    End If
                    If colValue = "11.00" And strainC6 = "" Then
                        strainC6 = dataVal1
                        stressC6 = dataVal2
                        velC6 = "11.00"
                    End If
                    If colValue = "12.00" And strainC6 = "" Then
                        strainC6 = dataVal1
                        stressC6 = dataVal2
                        velC6 = "12.00"
                    End If
                End If

                ' Same rules, writing slot 7.
                If colPos = "6" Then
                    If colValue = "1.00" Then
                        alpha7 = Valpha0
                        strainA7 = dataVal1
                        stressA7 = dataVal2
                    End If
                    If colValue = "3.00" And strainB7 = "" Then
                        strainB7 = dataVal1
                        stressB7 = dataVal2
                        velB7 = "3.00"
                    End If
                    If colValue = "3.50" And strainB7 = "" Then
                        strainB7 = dataVal1
                        stressB7 = dataVal2
                        velB7 = "3.50"
                    End If
                    If colValue = "5.00" And strainC7 = "" Then
                        strainC7 = dataVal1
                        stressC7 = dataVal2
                        velC7 = "5.00"
                    End If
                    If colValue = "6.00" And strainC7 = "" Then
                        strainC7 = dataVal1
                        stressC7 = dataVal2
                        velC7 = "6.00"
                    End If
                    If colValue = "7.00" And strainC7 = "" Then
                        strainC7 = dataVal1
                        stressC7 = dataVal2
                        velC7 = "7.00"
                    End If
                    If colValue = "10.00" And strainC7 = "" Then
                        strainC7 = dataVal1
                        stressC7 = dataVal2
                        velC7 = "10.00"
                    End If
                    If colValue = "11.00" And strainC7 = "" Then
                        strainC7 = dataVal1
                        stressC7 = dataVal2
                        velC7 = "11.00"
                    End If
                    If colValue = "12.00" And strainC7 = "" Then
                        strainC7 = dataVal1
                        stressC7 = dataVal2
                        velC7 = "12.00"
                    End If
                End If

            Loop

            Finally
            ' The file is closed before any dialog box is written, so the display code below never
            ' holds the file open.
            objReader.Close()
            End Try

            'Transfer data from variables to textboxes in dialog32
            If TextBox15.Text = "A" Then
                ' TextBox15 holding "A" sends results to Dialog32 and "B" to Dialog34. Any other
                ' text displays nothing and skips both the rerun and the save. This first box gets
                ' the quotient converted with default formatting, while the other six use the
                ' fixed exponent pattern.
                Dialog32.TextBox1.Text = Val(alpha1) / 1000
                ' Each alpha is divided by 1000 and shown with six decimals and a two-digit
                ' exponent. For example, "2500" gives 2.5, shown as "2.500000E+00", and an
                ' unfilled slot shows "0.000000E+00".
                Dialog32.TextBox2.Text = String.Format("{0:0.000000E+00}", Val(alpha2) / 1000)
                Dialog32.TextBox3.Text = String.Format("{0:0.000000E+00}", Val(alpha3) / 1000)
                Dialog32.TextBox4.Text = String.Format("{0:0.000000E+00}", Val(alpha4) / 1000)
                Dialog32.TextBox5.Text = String.Format("{0:0.000000E+00}", Val(alpha5) / 1000)
                Dialog32.TextBox6.Text = String.Format("{0:0.000000E+00}", Val(alpha6) / 1000)
                Dialog32.TextBox7.Text = String.Format("{0:0.000000E+00}", Val(alpha7) / 1000)

                ' The alpha boxes are written on both passes. Only the first pass, with reRun 0,
                ' goes through this block and then returns, so the strain and velocity boxes are
                ' filled only on a pass with nonzero reRun, which this method never sets.
                If reRun = 0 Then
                    ' Each tv value is the C stress times 1.3 when that is below the number in
                    ' Value1TextBox, otherwise that box's text unchanged. For example, stress
                    ' "200" with limit "300" gives 260, so "2.600000E+02"; stress "250" gives 325,
                    ' so "300". An unfilled C slot reads as 0 and gives "0.000000E+00" whenever
                    ' the limit is positive.
                    If Val(stressC1) * 1.3 < Val(Value1TextBox.Text) Then
                        tv1 = String.Format("{0:0.000000E+00}", Val(stressC1) * 1.3)
                    Else
                        tv1 = Value1TextBox.Text
                    End If

                    If Val(stressC2) * 1.3 < Val(Value1TextBox.Text) Then
                        tv2 = String.Format("{0:0.000000E+00}", Val(stressC2) * 1.3)
                    Else
                        tv2 = Value1TextBox.Text
                    End If

                    If Val(stressC3) * 1.3 < Val(Value1TextBox.Text) Then
                        tv3 = String.Format("{0:0.000000E+00}", Val(stressC3) * 1.3)
                    Else
                        tv3 = Value1TextBox.Text
                    End If

                    If Val(stressC4) * 1.3 < Val(Value1TextBox.Text) Then
                        tv4 = String.Format("{0:0.000000E+00}", Val(stressC4) * 1.3)
                    Else
                        tv4 = Value1TextBox.Text
                    End If

                    If Val(stressC5) * 1.3 < Val(Value1TextBox.Text) Then
                        tv5 = String.Format("{0:0.000000E+00}", Val(stressC5) * 1.3)
                    Else
                        tv5 = Value1TextBox.Text
                    End If

                    If Val(stressC6) * 1.3 < Val(Value1TextBox.Text) Then
                        tv6 = String.Format("{0:0.000000E+00}", Val(stressC6) * 1.3)
                    Else
                        tv6 = Value1TextBox.Text
                    End If

                    If Val(stressC7) * 1.3 < Val(Value1TextBox.Text) Then
                        tv7 = String.Format("{0:0.000000E+00}", Val(stressC7) * 1.3)
                    Else
                        tv7 = Value1TextBox.Text
                    End If

                    'reRun the file read again and re-calculate data.
                    rerunFORTRAN7()
                    ' Returning here leaves the B strain and velocity boxes of Dialog32 as they
                    ' were. It also skips savedata.
                    Exit Sub
                End If

                'reRun = 1, data is good, transfer to output file and continue.
                Value1TextBox.Text = tempV1
                'Call write to output file.
                savedata()

                ' Putting reRun back to 0 makes the next call start again with the first pass.
                reRun = 0

                ' Each B strain is divided by 1000 and formatted like the alpha values. A position
                ' with no 3.00 or 3.50 line shows "0.000000E+00".
                Dialog32.TextBox8.Text = String.Format("{0:0.000000E+00}", Val(strainB1) / 1000)
                Dialog32.TextBox9.Text = String.Format("{0:0.000000E+00}", Val(strainB2) / 1000)
                Dialog32.TextBox10.Text = String.Format("{0:0.000000E+00}", Val(strainB3) / 1000)
                Dialog32.TextBox11.Text = String.Format("{0:0.000000E+00}", Val(strainB4) / 1000)
                Dialog32.TextBox12.Text = String.Format("{0:0.000000E+00}", Val(strainB5) / 1000)
                Dialog32.TextBox13.Text = String.Format("{0:0.000000E+00}", Val(strainB6) / 1000)
                Dialog32.TextBox14.Text = String.Format("{0:0.000000E+00}", Val(strainB7) / 1000)

                ' The velocity boxes show which of 3.00 or 3.50 filled each B slot, as the exact
                ' text matched, or stay empty when none did.
                Dialog32.f1TextBox.Text = velB1
                Dialog32.f2TextBox.Text = velB2
                Dialog32.f3TextBox.Text = velB3
                Dialog32.f4TextBox.Text = velB4
                Dialog32.f5TextBox.Text = velB5
                Dialog32.f6TextBox.Text = velB6
                Dialog32.f7TextBox.Text = velB7
            End If

            'Transfer data from variables to textboxes in dialog34
            If TextBox15.Text = "B" Then
                ' This branch repeats the Dialog32 steps for Dialog34: the same alpha boxes, the
                ' same tv limits and the same two-pass flow. Only the last part differs, filling
                ' computed values and C velocities.
                Dialog34.TextBox1.Text = Val(alpha1) / 1000
                Dialog34.TextBox2.Text = String.Format("{0:0.000000E+00}", Val(alpha2) / 1000)
                Dialog34.TextBox3.Text = String.Format("{0:0.000000E+00}", Val(alpha3) / 1000)
                Dialog34.TextBox4.Text = String.Format("{0:0.000000E+00}", Val(alpha4) / 1000)
                Dialog34.TextBox5.Text = String.Format("{0:0.000000E+00}", Val(alpha5) / 1000)
                Dialog34.TextBox6.Text = String.Format("{0:0.000000E+00}", Val(alpha6) / 1000)
                Dialog34.TextBox7.Text = String.Format("{0:0.000000E+00}", Val(alpha7) / 1000)

                ' The tv values are computed exactly as in the "A" branch, from the C stresses and
                ' Value1TextBox, before rerunFORTRAN7 is called.
                If reRun = 0 Then
                    If Val(stressC1) * 1.3 < Val(Value1TextBox.Text) Then
                        tv1 = String.Format("{0:0.000000E+00}", Val(stressC1) * 1.3)
                    Else
                        tv1 = Value1TextBox.Text
                    End If

                    If Val(stressC2) * 1.3 < Val(Value1TextBox.Text) Then
                        tv2 = String.Format("{0:0.000000E+00}", Val(stressC2) * 1.3)
                    Else
                        tv2 = Value1TextBox.Text
                    End If

                    If Val(stressC3) * 1.3 < Val(Value1TextBox.Text) Then
                        tv3 = String.Format("{0:0.000000E+00}", Val(stressC3) * 1.3)
                    Else
                        tv3 = Value1TextBox.Text
                    End If

                    If Val(stressC4) * 1.3 < Val(Value1TextBox.Text) Then
                        tv4 = String.Format("{0:0.000000E+00}", Val(stressC4) * 1.3)
                    Else
                        tv4 = Value1TextBox.Text
                    End If

                    If Val(stressC5) * 1.3 < Val(Value1TextBox.Text) Then
                        tv5 = String.Format("{0:0.000000E+00}", Val(stressC5) * 1.3)
                    Else
                        tv5 = Value1TextBox.Text
                    End If

                    If Val(stressC6) * 1.3 < Val(Value1TextBox.Text) Then
                        tv6 = String.Format("{0:0.000000E+00}", Val(stressC6) * 1.3)
                    Else
                        tv6 = Value1TextBox.Text
                    End If

                    If Val(stressC7) * 1.3 < Val(Value1TextBox.Text) Then
                        tv7 = String.Format("{0:0.000000E+00}", Val(stressC7) * 1.3)
                    Else
                        tv7 = Value1TextBox.Text
                    End If

                    'reRun the file read again and re-calculate data.
                    rerunFORTRAN7()
                    ' As in the "A" branch, the first pass stops here, so TextBox8 to TextBox14
                    ' and the f8 to f14 boxes are written only on the later pass.
                    Exit Sub
                End If

                'reRun = 1, data is good, transfer to output file and continue.
                Value1TextBox.Text = tempV1
                'Call write to output file.
                savedata()

                ' Reset so a following call begins with the first pass again.
                reRun = 0

                ' Division and multiplication bind before the subtraction, so each value is
                ' (stressC - (strainB / strainA) * stressA) times the factor in TextBox31. For
                ' example, stressC 300, strainB 2, strainA 1, stressA 100 and factor 0.5 give
                ' (300 - 200) * 0.5 = 50, shown as "5.000000E+01". Val reads a value of a line the
                ' position lacks as 0, so a zero strainA, or no 1.00 line, gives an infinite or
                ' NaN result rather than an error.
                Dialog34.TextBox8.Text = String.Format("{0:0.000000E+00}", (Val(stressC1) - Val(strainB1) / Val(strainA1) * Val(stressA1)) * Val(Dialog34.TextBox31.Text))
                ' Slots 2 to 7 use the same expression with their own A, B and C values. All seven
                ' share the single factor read from TextBox31, and a non-numeric factor reads as
                ' 0, making every result zero.
                Dialog34.TextBox9.Text = String.Format("{0:0.000000E+00}", (Val(stressC2) - Val(strainB2) / Val(strainA2) * Val(stressA2)) * Val(Dialog34.TextBox31.Text))
                Dialog34.TextBox10.Text = String.Format("{0:0.000000E+00}", (Val(stressC3) - Val(strainB3) / Val(strainA3) * Val(stressA3)) * Val(Dialog34.TextBox31.Text))
                Dialog34.TextBox11.Text = String.Format("{0:0.000000E+00}", (Val(stressC4) - Val(strainB4) / Val(strainA4) * Val(stressA4)) * Val(Dialog34.TextBox31.Text))
                Dialog34.TextBox12.Text = String.Format("{0:0.000000E+00}", (Val(stressC5) - Val(strainB5) / Val(strainA5) * Val(stressA5)) * Val(Dialog34.TextBox31.Text))
                Dialog34.TextBox13.Text = String.Format("{0:0.000000E+00}", (Val(stressC6) - Val(strainB6) / Val(strainA6) * Val(stressA6)) * Val(Dialog34.TextBox31.Text))
                Dialog34.TextBox14.Text = String.Format("{0:0.000000E+00}", (Val(stressC7) - Val(strainB7) / Val(strainA7) * Val(stressA7)) * Val(Dialog34.TextBox31.Text))

                ' Dialog34 shows the C velocities, recording which of the six listed values filled
                ' each C slot, where Dialog32 shows the B velocities. Empty text means no C line
                ' was found for that position.
                Dialog34.f8TextBox.Text = velC1
                Dialog34.f9TextBox.Text = velC2
                Dialog34.f10TextBox.Text = velC3
                Dialog34.f11TextBox.Text = velC4
                Dialog34.f12TextBox.Text = velC5
                Dialog34.f13TextBox.Text = velC6
                Dialog34.f14TextBox.Text = velC7
            End If
        End If

    End Sub
End Class
