Imports System.Data.OleDb
Imports System.IO
Imports System.Globalization
Imports System.Runtime.InteropServices
Partial Public Class Dialog31
    Inherits System.Windows.Forms.Form

#Region "Read Input Files"
    ''' <summary>
    ''' Reads the control points from PMCurve\tempControlPoints.out and picks the 1.00, yield and
    ''' ultimate lines. Depending on reRun, it either starts another analysis pass or shows the
    ''' results in Dialog38 and, on OK, copies them into the form named by f (findType). If the file
    ''' does not exist the method does nothing and shows no message.
    ''' </summary>
    Private Sub readTemp1()
        ' Results ends up as the full path of the control-point file. dataline and dataline1
        ' collect the fifth field of the yield line and of the ultimate line. Both start empty, so
        ' when no such line is found, Val turns them into 0 for the displays and for the
        ' zero-check warnings after the loop.
        Dim PMfilepath, Results, dataline, dataline1 As String
        ' dataFSS records the label text of the chosen yield line, so it can end only as "3.00",
        ' "3.50" or empty. The Label58 messages after the loop test it against those two exact
        ' strings. Any other content, which this method never produces, would set no message.
        Dim dataMM, dataFSS As String
        dataMM = ""
        dataFSS = ""
        dataline = "" : dataline1 = ""
        ' M and MM come from the 1.00 line, and FMM and FSS from the ultimate line. Ls and value2
        ' are overwritten on every parsed line. Only the copies made inside the three label tests
        ' survive the loop, so those tests are the only way a line affects the results.
        Dim value, value2, M, MM, FMM, FSS, Ls As String
        ' Every result starts as an empty string, so a label that never appears reads as 0 through
        ' Val later on.
        value = "" : value2 = "" : M = "" : MM = "" : FMM = "" : FSS = "" : Ls = ""
        ' Resolved against the executable's folder, not the working directory, so the file must be
        ' in a PMCurve subfolder beside the program.
        PMfilepath = My.Application.Info.DirectoryPath + "\PMCurve"

        ' The reader is created only after the existence test succeeds. The Finally after the loop
        ' closes it whether the loop ends normally or a short line throws.
        Dim objReader As System.IO.StreamReader

        ' The file name is fixed, so any other output in the PMCurve folder is ignored by this
        ' method.
        Results = PMfilepath + "\tempControlPoints.out"

        ' FileInfo.Exists is False both for a missing file and for a path that names a folder.
        ' Either way the whole body below is skipped, so Dialog38 is not shown, no target form
        ' changes, and reRun keeps whatever value it had on entry.
        Dim myFile As New System.IO.FileInfo(Results)
        ' Despite its name, displacement holds the axial stiffness product computed after the
        ' loop. It is divided by 1000 only when copied into TextBox48 of the target form.
        Dim displacement As Double
        ' JLabel is the third field of the current line, and the three label tests inside the loop
        ' compare against it.
        Dim JLabel As String
        ' V1 holds the torsional product computed after the loop. It is copied out, divided by
        ' 1000, into TextBox49 of the target form.
        Dim V1 As Double
        ' jstart is the 1-based position that InStr returns for the next space, or 0 when there is
        ' none. Left and Right below use it directly as a character count, which is why a missing
        ' space turns into a length of -1.
        Dim jstart As Integer
        ' JLabel1 holds the not-yet-parsed remainder of the current line and loses one field at
        ' each Right-and-Trim step.
        Dim strLine, tempstr, JLabel1 As String
        If myFile.Exists = True Then
            ' The reader is opened before the Try begins. A file that exists but cannot be opened
            ' therefore throws here, out of this method, without the Finally being involved.
            objReader = New System.IO.StreamReader(Results)
            tempstr = ""
            JLabel = ""
            JLabel1 = ""
            jstart = 0
            ' Lines are read top to bottom and a later match overwrites an earlier one. When
            ' several lines carry the same kind of label, the last one in the file is the one
            ' used.
            Try
            ' EndOfStream is checked before every ReadLine. An empty file skips the loop entirely
            ' and leaves every result as an empty string.
            Do While Not objReader.EndOfStream
                ' Trimming first keeps a leading space from producing an empty first field. Worked
                ' trace for the line "12 0.1 1.00 0.5 1600 0.0005 7": the first space is at
                ' position 3, so tempstr becomes "12" and parsing continues on the rest.
                strLine = objReader.ReadLine.Trim
                ' Each remainder is trimmed before the next space search, so runs of several
                ' spaces between fields still work. The first field goes into tempstr, the fourth
                ' into value, the fifth into Ls and the sixth into value2.
                jstart = InStr(strLine, " ", CompareMethod.Text)
                ' Continue Do goes straight back to the EndOfStream test, so a skipped line
                ' changes none of the stored values from earlier lines.
                If jstart = 0 Then Continue Do
                ' Left keeps jstart characters, and that count includes the space itself. The Trim
                ' removes it, so "12 " becomes "12".
                tempstr = Microsoft.VisualBasic.Left(strLine, jstart).Trim

                ' Len minus jstart drops the first field and its space. In the trace the line is
                ' 29 characters long, and 29 − 3 = 26 characters remain: "0.1 1.00 0.5 1600 0.0005
                ' 7".
                JLabel1 = Microsoft.VisualBasic.Right(strLine, Len(strLine) - jstart).Trim
                ' This space ends the second field. In the trace it is at position 4, right after
                ' "0.1".
                jstart = InStr(JLabel1, " ", CompareMethod.Text)
                ' The second field is dropped without being stored. If it had no space after it,
                ' jstart is 0, Right takes the whole length, and JLabel1 stays unchanged until the
                ' next search fails.
                JLabel1 = Microsoft.VisualBasic.Right(JLabel1, Len(JLabel1) - jstart).Trim
                ' In the trace the remainder is now "1.00 0.5 1600 0.0005 7". This space is at
                ' position 5, so the label cut below is the four characters "1.00".
                jstart = InStr(JLabel1, " ", CompareMethod.Text)
                ' The label is the third field; the second field was skipped just above. A line
                ' with fewer than four fields throws here, because Left cannot take a negative
                ' length.
                JLabel = Microsoft.VisualBasic.Left(JLabel1, jstart - 1).Trim

                ' This is the same Right-and-Trim step as before. In the trace it leaves "0.5 1600
                ' 0.0005 7".
                JLabel1 = Microsoft.VisualBasic.Right(JLabel1, Len(JLabel1) - jstart).Trim

                jstart = InStr(JLabel1, " ", CompareMethod.Text)
                ' The length jstart − 1 excludes the space, so no Trim is needed for the cut
                ' itself. In the trace, value becomes "0.5".
                value = Microsoft.VisualBasic.Left(JLabel1, jstart - 1).Trim
                ' In the trace this leaves "1600 0.0005 7".
                JLabel1 = Microsoft.VisualBasic.Right(JLabel1, Len(JLabel1) - jstart).Trim

                jstart = InStr(JLabel1, " ", CompareMethod.Text)
                ' Ls, the fifth field, is "1600" in the trace. It is the value that each label
                ' test below copies as its first number.
                Ls = Microsoft.VisualBasic.Left(JLabel1, jstart - 1).Trim
                ' This leaves "0.0005 7" in the trace, so the next space search finds position 7.
                JLabel1 = Microsoft.VisualBasic.Right(JLabel1, Len(JLabel1) - jstart).Trim

                ' In the trace jstart is 7 here, and value2 becomes "0.0005", the sixth field.
                jstart = InStr(JLabel1, " ", CompareMethod.Text)
                ' The sixth field is found only when a space follows it, so every line needs at
                ' least seven space-separated fields. With fewer, jstart is 0 here, Left is asked
                ' for -1 characters, and it throws an ArgumentException out of this method. A
                ' blank line, or one with no space, is skipped above. The seventh and later fields
                ' are never read.
                value2 = Microsoft.VisualBasic.Left(JLabel1, jstart - 1).Trim

                ' Labels are compared as exact text, so the file must write "1.00" with two
                ' decimals; "1" or "1.0" would not match. This line supplies the reference pair: M
                ' from the fifth field and MM from the sixth. They scale the yield value below.
                If JLabel = "1.00" Then
                    ' Both values are kept as text, and Val converts them only when yieldValue is
                    ' computed. A non-numeric fifth field on this line therefore makes M read as
                    ' 0, which forces yieldValue to 0. With the traced line, M = "1600" and MM =
                    ' "0.0005".
                    M = Ls
                    MM = value2
                End If
                ' Either 3.00 or 3.50 is taken as the yield point, whichever appears last. dataFSS
                ' keeps which one it was, so the matching failure-mode text can be chosen.
                If JLabel = "3.00" Or JLabel = "3.50" Then
                    ' A 3.00 line that comes after a 3.50 line replaces it, and the reverse also
                    ' holds. The three copies are made together, so dataline, dataMM and dataFSS
                    ' always describe the same line.
                    dataline = Ls
                    dataMM = value2
                    dataFSS = JLabel
                End If

                ' Unlike the exact text tests above, this test is numeric. Any label above 4
                ' counts as the ultimate point: 5.00, 6.00, 7.00, 10.00, 11.00, 12.00 or another.
                ' Lines whose third field is 4 or less and is not one of the three labels above
                ' are ignored. So are lines whose third field is not a number, since Val gives 0
                ' for those.
                If Val(JLabel) > 4 Then
                    ' Example: labels 5.00 and then 7.00 leave FSS = "7.00" together with the
                    ' fifth and sixth fields of the 7.00 line. A label such as "4.5" also passes
                    ' this test but matches no Label1 message below. Val stops at the first
                    ' character it cannot read, so "5.00x" still counts as 5.
                    dataline1 = Ls
                    FMM = value2
                    FSS = JLabel
                End If
            Loop
            Finally
            ' Closing in Finally releases the file even when a short line throws mid-loop. The
            ' exception still leaves this method, so nothing after the loop runs in that case,
            ' including the stiffness values and the Dialog38 display.
            objReader.Close()
            End Try


            ' Axial stiffness of the circular section. The concrete part is 57000·√(TextBox3·1000)
            ' times the gross circle area less the bar area. The steel part is TextBox11·1000
            ' times the bar area, where bar area = bar count TextBox6 × π·TextBox5²/4. Example:
            ' TextBox1 = 36, TextBox5 = 1.27, TextBox6 = 20, TextBox3 = 5, TextBox11 = 29000. Then
            ' 57000 × √5000 ≈ 4.03e6, bar area ≈ 25.34, and net concrete area ≈ 1017.88 − 25.34 =
            ' 992.54. The concrete term ≈ 4.000e9, the steel term ≈ 2.9e7 × 25.34 ≈ 7.35e8, and
            ' the sum ≈ 4.735e9, copied out as about 4.735e6. Arithmetic on .Text converts
            ' implicitly, so an empty or non-numeric box throws InvalidCastException here instead
            ' of reading as 0 the way Val does.
            displacement = 57000 * Math.Sqrt((TextBox3.Text * 1000)) * (Math.PI * TextBox1.Text * TextBox1.Text / 4 - TextBox6.Text * Math.PI * TextBox5.Text * TextBox5.Text / 4) + TextBox11.Text * 1000 * TextBox6.Text * Math.PI * TextBox5.Text * TextBox5.Text / 4

            ' Torsional value: TextBox4·1000 times J = πD⁴/32 of a solid circle with diameter
            ' TextBox1. Example: TextBox1 = 36 and TextBox4 = 1600 give 36⁴ = 1,679,616 and J ≈
            ' 164,896. Then 1.6e6 × 164,896 ≈ 2.638e11, copied out as about 2.638e8. Text boxes
            ' convert implicitly here too.
            V1 = TextBox4.Text * 1000 * Math.PI * TextBox1.Text * TextBox1.Text * TextBox1.Text * TextBox1.Text / 32
            ' These messages are set before the zero checks further down, which may overwrite
            ' them. Label9 is cleared so no second line of an earlier warning stays on screen.
            If dataFSS = "3.00" Then
                Dialog38.Label58.Text = "Concrete extreme fiber strain reaches 0.004."
                Dialog38.Label9.Text = ""
            End If
            ' The two tests cannot both fire, because dataFSS holds a single value. When dataFSS
            ' is empty, dataline is empty too. So on a pass that reaches Dialog38, the zero check
            ' below always writes its warning in place of these messages.
            If dataFSS = "3.50" Then
                Dialog38.Label58.Text = "Tension rebar's strain reaches 0.015."
                Dialog38.Label9.Text = ""
            End If
            ' FSS holds the label of the last ultimate line. 10.00 clears the text. Any value not
            ' listed here leaves Label1 with whatever it held before this call.
            If FSS = "5.00" Then Dialog38.Label1.Text = "Concrete extreme fiber strain reaches its ultimate compression strain."
            ' Each test needs the label exactly as the file wrote it, so "5.0" or "7" sets
            ' nothing. The Ifs are independent, but FSS holds one value, so at most one of them
            ' fires.
            If FSS = "6.00" Then Dialog38.Label1.Text = "Buckling of longitudinal rebars."
            If FSS = "7.00" Then Dialog38.Label1.Text = "Longitudinal steel's strain reaches 0.09."
            If FSS = "10.00" Then Dialog38.Label1.Text = ""
            If FSS = "11.00" Then Dialog38.Label1.Text = "Longitudinal rebar lap splice failure."
            If FSS = "12.00" Then Dialog38.Label1.Text = "Longitudinal rebar low cycle fatigue."

            ' First pass, when reRun is 0 on entry. The ultimate value from this file, raised by
            ' 30 percent, caps tv, then rerunFORTRAN1 is called and the method returns without
            ' showing anything. Dialog38 is reached only when this method is entered with reRun
            ' nonzero. Example: FMM = 0.002 and Value1TextBox = 0.005 give 0.0026 < 0.005, so tv =
            ' "2.600000E-03". With Value1TextBox = 0.002, 0.0026 is not smaller, so tv takes the
            ' box text unchanged.
            If reRun = 0 Then
                ' If no line with a label above 4 was read, FMM is empty and Val gives 0. tv then
                ' becomes "0.000000E+00" whenever the box holds a positive number.
                If Val(FMM) * 1.3 < Val(Value1TextBox.Text) Then
                    ' The format gives seven significant digits in exponent form. The 1.3 factor
                    ' is applied to Val(FMM), so FMM = "0.004" gives 0.0052 and tv =
                    ' "5.200000E-03", as long as the box holds more than 0.0052.
                    tv = String.Format("{0:0.000000E+00}", Val(FMM) * 1.3)
                Else
                    ' tv takes the box text exactly as typed, without reformatting. The two
                    ' branches can therefore leave tv in different text forms, such as "0.005" and
                    ' "5.200000E-03".
                    tv = Value1TextBox.Text
                End If

                ' Nothing in this method changes reRun before this call. Whether a later entry
                ' takes the second pass depends on reRun being set nonzero outside this method.
                rerunFORTRAN1()
                ' Exit Sub also skips the savedata call, the stiffness copy, the Dialog38 display
                ' and every target form. The two stiffness values computed above are discarded on
                ' this pass.
                Exit Sub
            Else
                ' Second pass. Value1TextBox gets tempV1 back before savedata runs, so the saved
                ' data carry that value rather than tv.
                Value1TextBox.Text = tempV1
                ' savedata runs before Dialog38 appears, so it runs whether or not the user later
                ' presses OK.
                savedata()
            End If
            ' Reset before the results are shown, so the next call starts again with a first pass.
            reRun = 0
            ' Yield value: the sixth field of the 1.00 line, scaled by the ratio of the fifth
            ' fields at the yield line and at the 1.00 line. Example: dataline = 2000, M = 1600,
            ' MM = 0.0005 gives 2000 / 1600 × 0.0005 = 0.000625, shown as 6.250000E-04. Without a
            ' 1.00 line it is 0, and every target form below gets the same value.
            Dim yieldValue As Double = If(Val(M) = 0, 0, Val(dataline) / Val(M) * Val(MM))
            ' yieldValue is computed once and reused for Dialog38 and for every target form,
            ' including the rotation formula. The rotation therefore uses the full Double, not the
            ' seven-digit text shown in TextBox43.
            Dialog38.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
            ' The fifth field of the yield line is divided by 1000 for display; TextBox46 does the
            ' same for the ultimate line.
            Dialog38.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(dataline) / 1000)

            ' The test compares formatted text, so it fires only when a value formats to exactly
            ' zero. One example is a file with no 3.00 or 3.50 line, where dataline is empty and
            ' TextBox44 shows zero. It runs after the failure-mode messages above, so its warning
            ' replaces them in Label58 and Label9.
            If Dialog38.TextBox43.Text = "0.000000E+00" Or Dialog38.TextBox44.Text = "0.000000E+00" Then
                Dialog38.Label58.Text = "Possibly program stopped prior to the occurrence of yield or ultimate"
                Dialog38.Label9.Text = "curvature. Adjust maximum curvature analyzed, and rerun the program."
            End If
            ' FMM is shown as parsed, with no division by 1000, unlike TextBox44 and TextBox46.
            ' FMM = "0.004" shows "4.000000E-03".
            Dialog38.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(FMM))
            ' Example: dataline1 = "2500" shows "2.500000E+00".
            Dialog38.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(dataline1) / 1000)

            ' Same check for the ultimate pair. Its message replaces whatever failure-mode text
            ' Label1 got above.
            If Dialog38.TextBox45.Text = "0.000000E+00" Or Dialog38.TextBox46.Text = "0.000000E+00" Then
                ' Only Label1 changes here, so Label58 and Label9 keep their yield-side text
                ' unless the earlier zero check already replaced it.
                Dialog38.Label1.Text = "Solution not found."
            End If

            ' Dialog38 takes this dialog's caption, so the confirmation window shows the same
            ' title.
            Dialog38.Text = Me.Text

            ' The dialog is modal, so the lines below run only after Dialog38 closes. Only OK
            ' copies anything. Any other result leaves the target form untouched, and so does an
            ' f not listed in the cases.
            Dialog38.ShowDialog()
            ' ShowDialog has returned by now, so DialogResult holds how Dialog38 was closed.
            ' Closing it with the window's close box gives Cancel, which skips the copy.
            If Dialog38.DialogResult = Windows.Forms.DialogResult.OK Then


                ' Every case writes the same four values into TextBox43 to TextBox46, then the
                ' hinge length into TextBox42, the rotation into TextBox47 and the two stiffness
                ' values into TextBox48 and TextBox49. The cases differ only in the target form,
                ' in how many span boxes TextBox14 may pick, and in the length term for the
                ' one-column forms.
                Select Case f
                    ' f is matched as text against the form names in these cases. Each case writes
                    ' only the form it names, so a new target form needs its own case.
                    Case "SELLEZOFix6CBForm"
                        ' Recomputed from the parsed fields, not read back from Dialog38's boxes.
                        SELLEZOFix6CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        ' This is the same division by 1000 as Dialog38.TextBox44, so both boxes
                        ' show identical text.
                        SELLEZOFix6CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(dataline) / 1000)
                        SELLEZOFix6CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(FMM))
                        SELLEZOFix6CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(dataline1) / 1000)

                        ' Only index 0 computes the hinge length from geometry. With an index
                        ' other than 0 or 1, TextBox42 and TextBox47 keep their earlier text.
                        If ComboBox2.SelectedIndex = 0 Then
                            ' Double locals start at 0, so L0 stays 0 when TextBox14 matches no
                            ' span. With Bb = 60 the length term is (0 − 30)/2 = −15. With Db = 68
                            ' and Hc = 1.27, t = −1.2 + 12.954 = 11.754, which is below the floor,
                            ' so 25.908 is written without any warning.
                            Dim L0, Bb, Db, Hc As Double
                            ' TextBox14 is matched as exact text against "1" to "6". Anything else
                            ' leaves L0 at 0.
                            If TextBox14.Text = "1" Then L0 = Val(SELLEZOFix6CBForm.TextBox1.Text)
                            If TextBox14.Text = "2" Then L0 = Val(SELLEZOFix6CBForm.TextBox2.Text)
                            If TextBox14.Text = "3" Then L0 = Val(SELLEZOFix6CBForm.TextBox3.Text)
                            If TextBox14.Text = "4" Then L0 = Val(SELLEZOFix6CBForm.TextBox4.Text)
                            If TextBox14.Text = "5" Then L0 = Val(SELLEZOFix6CBForm.L5TextBox.Text)
                            If TextBox14.Text = "6" Then L0 = Val(SELLEZOFix6CBForm.L6TextBox.Text)

                            ' Val reads the leading number of the target's TextBox10 and gives 0
                            ' for empty text. With Bb = 0 the length term is simply L0/2.
                            Bb = Val(SELLEZOFix6CBForm.TextBox10.Text)
                            ' The multiplication converts the text implicitly, throwing on
                            ' non-numeric input. Val and the division by 1000 then give back the
                            ' same number, so Db equals TextBox7's value.
                            Db = Val(TextBox7.Text * 1000) / 1000
                            ' Hc is the same TextBox5 entry used as the bar diameter in the
                            ' stiffness above.
                            Hc = Val(TextBox5.Text)
                            Dim t, t2 As Double
                            ' Hinge length is 0.08 times the length term plus 0.15·Db·Hc, with
                            ' 0.3·Db·Hc as the floor applied below. Here the length term is (L0 −
                            ' Bb/2)/2. Example: L0 = 240, Bb = 60, Db = 68, Hc = 1.27. The length
                            ' term is (240 − 30)/2 = 105, giving 0.08 × 105 = 8.4 and 0.15 × 68 ×
                            ' 1.27 = 12.954, so t = 21.354. The floor t2 = 25.908 is larger, so
                            ' 25.908 is written.
                            t = 0.08 * ((L0 - Bb / 2) / 2) + 0.15 * Db * Hc
                            t2 = 0.3 * Db * Hc
                            ' When t equals t2 exactly, the Else branch writes t, which is the
                            ' same value.
                            If t < t2 Then
                                ' The Double is turned into text in the invariant culture, not
                                ' in the fixed formats used by the other boxes.
                                SELLEZOFix6CBForm.TextBox42.Text = t2.ToString(CultureInfo.InvariantCulture)
                            Else
                                ' InvariantCulture always uses '.' as the decimal separator, and
                                ' the Val read-back in the rotation step needs that. With a comma
                                ' separator, Val would stop after the integer part, so 25,908
                                ' would be read back as 25.
                                SELLEZOFix6CBForm.TextBox42.Text = t.ToString(CultureInfo.InvariantCulture)
                            End If
                            If ComboBox1.SelectedIndex = 0 Then
                                ' Plastic rotation = (ultimate value − yield value) × hinge
                                ' length, with the hinge length read back from TextBox42 through
                                ' Val. Val takes only '.' as the decimal separator and stops at
                                ' the first character it cannot read. Example: (0.004 − 0.000625)
                                ' × 25.908 = 0.0874395, shown as "0.08744".
                                SELLEZOFix6CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(SELLEZOFix6CBForm.TextBox42.Text)))
                            Else
                                ' With ComboBox1 not at index 0 the rotation box is emptied rather
                                ' than left with an earlier result.
                                SELLEZOFix6CBForm.TextBox47.Text = ""
                            End If
                        End If
                        ' Index 1 leaves TextBox42 as it stands, so whatever the user typed there
                        ' is used as the hinge length, and nothing here computes it. SelectedIndex
                        ' holds one value, so this branch and the index 0 branch never both run.
                        If ComboBox2.SelectedIndex = 1 Then
                            ' Clearing first means the rotation box ends empty rather than holding
                            ' an earlier result in two cases: when ComboBox1 is not at index 0,
                            ' and when no hinge length has been given.
                            SELLEZOFix6CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                ' Only emptiness is checked. Text that Val cannot read, such as
                                ' "abc", passes the check and gives a hinge length of 0, so the
                                ' rotation comes out as zero.
                                If SELLEZOFix6CBForm.TextBox42.Text <> "" Then
                                    ' Example: FMM = "0.004", yieldValue = 0.000625 and a typed
                                    ' hinge length of "30" give 0.003375 × 30 = 0.10125, shown as
                                    ' "0.10125".
                                    SELLEZOFix6CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(SELLEZOFix6CBForm.TextBox42.Text)))
                                Else
                                    ' MsgBox blocks until it is dismissed, and execution then
                                    ' continues in this case. TextBox48 and TextBox49 are still
                                    ' filled.
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        ' Both stiffness values are divided by 1000 on the way out and are the
                        ' same for every target form.
                        SELLEZOFix6CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(displacement) / 1000)
                        ' With the torsion example, 2.638e11 / 1000 shows as about "2.638000E+08".
                        SELLEZOFix6CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(V1) / 1000)
                    ' Same steps as the SELLEZOFix6CBForm case, writing to SELLEZOFlex6CBForm; TextBox14
                    ' may pick span 1 to 6.
                    Case "SELLEZOFlex6CBForm"
                        ' yieldValue is the same Double written into Dialog38.TextBox43, so both
                        ' boxes show identical text.
                        SELLEZOFlex6CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        SELLEZOFlex6CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(dataline) / 1000)
                        SELLEZOFlex6CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(FMM))
                        SELLEZOFlex6CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(dataline1) / 1000)

                        If ComboBox2.SelectedIndex = 0 Then
                            Dim L0, Bb, Db, Hc As Double
                            If TextBox14.Text = "1" Then L0 = Val(SELLEZOFlex6CBForm.TextBox1.Text)
                            If TextBox14.Text = "2" Then L0 = Val(SELLEZOFlex6CBForm.TextBox2.Text)
                            If TextBox14.Text = "3" Then L0 = Val(SELLEZOFlex6CBForm.TextBox3.Text)
                            If TextBox14.Text = "4" Then L0 = Val(SELLEZOFlex6CBForm.TextBox4.Text)
                            ' Spans 5 and 6 come from L5TextBox and L6TextBox, while spans 1 to 4
                            ' come from TextBox1 to TextBox4. A span number picks its box by this
                            ' mapping, not by the box number alone.
                            If TextBox14.Text = "5" Then L0 = Val(SELLEZOFlex6CBForm.L5TextBox.Text)
                            If TextBox14.Text = "6" Then L0 = Val(SELLEZOFlex6CBForm.L6TextBox.Text)

                            Bb = Val(SELLEZOFlex6CBForm.TextBox10.Text)
                            Db = Val(TextBox7.Text * 1000) / 1000
                            Hc = Val(TextBox5.Text)
                            Dim t, t2 As Double
                            ' Worked case where t wins: L0 = 600, Bb = 60, Db = 68 and Hc = 1.27
                            ' give (600 − 30)/2 = 285 and 0.08 × 285 = 22.8. Then t = 22.8 +
                            ' 12.954 = 35.754, above the floor of 25.908, so 35.754 is written.
                            t = 0.08 * ((L0 - Bb / 2) / 2) + 0.15 * Db * Hc
                            t2 = 0.3 * Db * Hc
                            If t < t2 Then
                                ' Index 0 always overwrites TextBox42, so a hinge length the user
                                ' typed there earlier is lost whenever ComboBox2 is at index 0.
                                SELLEZOFlex6CBForm.TextBox42.Text = t2.ToString(CultureInfo.InvariantCulture)
                            Else
                                SELLEZOFlex6CBForm.TextBox42.Text = t.ToString(CultureInfo.InvariantCulture)
                            End If
                            If ComboBox1.SelectedIndex = 0 Then
                                ' With the 35.754 hinge length, (0.004 − 0.000625) × 35.754 =
                                ' 0.12066975, shown as "0.12067".
                                SELLEZOFlex6CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(SELLEZOFlex6CBForm.TextBox42.Text)))
                            Else
                                ' A ComboBox1 with no selection has SelectedIndex −1, which counts
                                ' as not 0, so the rotation box is emptied in that case too.
                                SELLEZOFlex6CBForm.TextBox47.Text = ""
                            End If

                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            SELLEZOFlex6CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If SELLEZOFlex6CBForm.TextBox42.Text <> "" Then
                                    ' If yieldValue exceeds Val(FMM), the product is negative. FMM
                                    ' = "0.0005" with yieldValue 0.000625 and a hinge length of
                                    ' 25.908 gives −0.0032385, shown as "-0.00324".
                                    SELLEZOFlex6CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(SELLEZOFlex6CBForm.TextBox42.Text)))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        SELLEZOFlex6CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(displacement) / 1000)
                        SELLEZOFlex6CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(V1) / 1000)
                    ' Same steps as the SELLEZOFix6CBForm case, writing to BCFix6CBForm; TextBox14 may
                    ' pick span 1 to 6.
                    Case "BCFix6CBForm"
                        ' These four boxes are written before the ComboBox2 tests, so they change
                        ' on every OK, even when the hinge and rotation boxes do not.
                        BCFix6CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        BCFix6CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(dataline) / 1000)
                        BCFix6CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(FMM))
                        BCFix6CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(dataline1) / 1000)
                        If ComboBox2.SelectedIndex = 0 Then
                            Dim L0, Bb, Db, Hc As Double
                            ' Each span test is a separate If, and only one can match because
                            ' TextBox14 holds one text. A value with a stray space, such as " 1",
                            ' matches none and leaves L0 at 0.
                            If TextBox14.Text = "1" Then L0 = Val(BCFix6CBForm.TextBox1.Text)
                            If TextBox14.Text = "2" Then L0 = Val(BCFix6CBForm.TextBox2.Text)
                            If TextBox14.Text = "3" Then L0 = Val(BCFix6CBForm.TextBox3.Text)
                            If TextBox14.Text = "4" Then L0 = Val(BCFix6CBForm.TextBox4.Text)
                            If TextBox14.Text = "5" Then L0 = Val(BCFix6CBForm.L5TextBox.Text)
                            If TextBox14.Text = "6" Then L0 = Val(BCFix6CBForm.L6TextBox.Text)

                            Bb = Val(BCFix6CBForm.TextBox10.Text)
                            Db = Val(TextBox7.Text * 1000) / 1000
                            Hc = Val(TextBox5.Text)
                            Dim t, t2 As Double
                            ' Example with smaller bars: L0 = 180, Bb = 48, Db = 60 and Hc = 1.0
                            ' give (180 − 24)/2 = 78 and 0.08 × 78 = 6.24. Then t = 6.24 + 9 =
                            ' 15.24, so the floor is written.
                            t = 0.08 * ((L0 - Bb / 2) / 2) + 0.15 * Db * Hc
                            ' The floor depends only on Db and Hc, never on the span. With Db = 60
                            ' and Hc = 1.0 it is 18, which is the value written in the example
                            ' above.
                            t2 = 0.3 * Db * Hc
                            If t < t2 Then
                                BCFix6CBForm.TextBox42.Text = t2.ToString(CultureInfo.InvariantCulture)
                            Else
                                BCFix6CBForm.TextBox42.Text = t.ToString(CultureInfo.InvariantCulture)
                            End If
                            If ComboBox1.SelectedIndex = 0 Then
                                ' The rotation reads the hinge length back from TextBox42 as text
                                ' rather than using t or t2 directly, so it always matches the
                                ' value the user sees. With the 18 hinge length, FMM = "0.003" and
                                ' yieldValue 0.0005 give 0.0025 × 18 = 0.045, shown as "0.04500".
                                BCFix6CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(BCFix6CBForm.TextBox42.Text)))
                            Else
                                BCFix6CBForm.TextBox47.Text = ""
                            End If
                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            BCFix6CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                ' A hinge length typed with a comma separator, such as "25,9",
                                ' passes this check, and Val then reads it as 25.
                                If BCFix6CBForm.TextBox42.Text <> "" Then
                                    BCFix6CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(BCFix6CBForm.TextBox42.Text)))
                                Else
                                    ' After this message the rotation box stays empty, because it
                                    ' was cleared before the test.
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        ' The stiffness values are written after the rotation steps, and their
                        ' inputs come only from this dialog. They therefore do not depend on
                        ' ComboBox1, ComboBox2 or TextBox14.
                        BCFix6CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(displacement) / 1000)
                        BCFix6CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(V1) / 1000)
                    ' Same steps as the SELLEZOFix6CBForm case, writing to BCFlex6CBForm; TextBox14
                    ' may pick span 1 to 6.
                    Case "BCFlex6CBForm"
                        BCFlex6CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        BCFlex6CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(dataline) / 1000)
                        BCFlex6CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(FMM))
                        BCFlex6CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(dataline1) / 1000)
                        If ComboBox2.SelectedIndex = 0 Then
                            Dim L0, Bb, Db, Hc As Double
                            ' Val gives 0 for an empty span box, so L0 is 0 even when TextBox14
                            ' names a valid span whose length was never filled in.
                            If TextBox14.Text = "1" Then L0 = Val(BCFlex6CBForm.TextBox1.Text)
                            If TextBox14.Text = "2" Then L0 = Val(BCFlex6CBForm.TextBox2.Text)
                            If TextBox14.Text = "3" Then L0 = Val(BCFlex6CBForm.TextBox3.Text)
                            If TextBox14.Text = "4" Then L0 = Val(BCFlex6CBForm.TextBox4.Text)
                            If TextBox14.Text = "5" Then L0 = Val(BCFlex6CBForm.L5TextBox.Text)
                            If TextBox14.Text = "6" Then L0 = Val(BCFlex6CBForm.L6TextBox.Text)

                            Bb = Val(BCFlex6CBForm.TextBox10.Text)
                            Db = Val(TextBox7.Text * 1000) / 1000
                            Hc = Val(TextBox5.Text)
                            Dim t, t2 As Double
                            ' Because the length term is halved after subtracting Bb/2, each extra
                            ' 10 in L0 adds only 0.08 × 5 = 0.4 to t.
                            t = 0.08 * ((L0 - Bb / 2) / 2) + 0.15 * Db * Hc
                            t2 = 0.3 * Db * Hc
                            If t < t2 Then
                                BCFlex6CBForm.TextBox42.Text = t2.ToString(CultureInfo.InvariantCulture)
                            Else
                                BCFlex6CBForm.TextBox42.Text = t.ToString(CultureInfo.InvariantCulture)
                            End If
                            If ComboBox1.SelectedIndex = 0 Then
                                ' The format "0.00000" keeps five decimals, so a rotation below
                                ' 0.000005 in size is shown as zero.
                                BCFlex6CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(BCFlex6CBForm.TextBox42.Text)))
                            Else
                                BCFlex6CBForm.TextBox47.Text = ""
                            End If
                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            ' This branch never touches TextBox42, so a hinge length shown there
                            ' may come from an earlier index 0 run rather than from the user.
                            BCFlex6CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If BCFlex6CBForm.TextBox42.Text <> "" Then
                                    BCFlex6CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(BCFlex6CBForm.TextBox42.Text)))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If

                            End If
                        End If
                        ' Only the target form's boxes change here. This dialog's own fields and
                        ' Dialog38 keep their text.
                        BCFlex6CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(displacement) / 1000)
                        BCFlex6CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(V1) / 1000)
                    ' Five-span form: TextBox14 may pick 1 to 5, and "6" or any other text leaves
                    ' L0 at 0. Otherwise the steps match the six-span cases.
                    Case "SELLEZOFix5CBForm"
                        ' The five-span forms receive the same four Dialog38 values; only the span
                        ' lookup below differs from the six-span cases.
                        SELLEZOFix5CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        SELLEZOFix5CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(dataline) / 1000)
                        SELLEZOFix5CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(FMM))
                        SELLEZOFix5CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(dataline1) / 1000)
                        If ComboBox2.SelectedIndex = 0 Then
                            Dim L0, Bb, Db, Hc As Double
                            If TextBox14.Text = "1" Then L0 = Val(SELLEZOFix5CBForm.TextBox1.Text)
                            If TextBox14.Text = "2" Then L0 = Val(SELLEZOFix5CBForm.TextBox2.Text)
                            If TextBox14.Text = "3" Then L0 = Val(SELLEZOFix5CBForm.TextBox3.Text)
                            If TextBox14.Text = "4" Then L0 = Val(SELLEZOFix5CBForm.TextBox4.Text)
                            ' Span 5 is read from L5TextBox, the last span box these five-span
                            ' forms are asked for.
                            If TextBox14.Text = "5" Then L0 = Val(SELLEZOFix5CBForm.L5TextBox.Text)

                            Bb = Val(SELLEZOFix5CBForm.TextBox10.Text)
                            Db = Val(TextBox7.Text * 1000) / 1000
                            Hc = Val(TextBox5.Text)
                            Dim t, t2 As Double
                            ' Example using span 5: L0 = 300, Bb = 40 give (300 − 20)/2 = 140 and
                            ' 0.08 × 140 = 11.2. With Db = 50 and Hc = 1.0, t = 11.2 + 7.5 = 18.7,
                            ' above the floor of 15, so 18.7 is written.
                            t = 0.08 * ((L0 - Bb / 2) / 2) + 0.15 * Db * Hc
                            t2 = 0.3 * Db * Hc
                            If t < t2 Then
                                SELLEZOFix5CBForm.TextBox42.Text = t2.ToString(CultureInfo.InvariantCulture)
                            Else
                                SELLEZOFix5CBForm.TextBox42.Text = t.ToString(CultureInfo.InvariantCulture)
                            End If
                            If ComboBox1.SelectedIndex = 0 Then
                                ' With the 18.7 hinge length, FMM = "0.003" and yieldValue 0.0005
                                ' give 0.0025 × 18.7 = 0.04675, shown as "0.04675".
                                SELLEZOFix5CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(SELLEZOFix5CBForm.TextBox42.Text)))
                            Else
                                SELLEZOFix5CBForm.TextBox47.Text = ""
                            End If
                        End If
                        ' When the user supplies the hinge length here, TextBox42 keeps the user's
                        ' own formatting, because this branch writes only TextBox47.
                        If ComboBox2.SelectedIndex = 1 Then
                            SELLEZOFix5CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If SELLEZOFix5CBForm.TextBox42.Text <> "" Then
                                    SELLEZOFix5CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(SELLEZOFix5CBForm.TextBox42.Text)))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If
                        SELLEZOFix5CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(displacement) / 1000)
                        SELLEZOFix5CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(V1) / 1000)
                    ' Same as the SELLEZOFix5CBForm case, writing to SELLEZOFlex5CBForm.
                    Case "SELLEZOFlex5CBForm"
                        ' As in every case, these boxes take the same values Dialog38 showed,
                        ' recomputed from the parsed fields.
                        SELLEZOFlex5CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        SELLEZOFlex5CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(dataline) / 1000)
                        SELLEZOFlex5CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(FMM))
                        SELLEZOFlex5CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(dataline1) / 1000)
                        If ComboBox2.SelectedIndex = 0 Then
                            Dim L0, Bb, Db, Hc As Double
                            ' TextBox14 is read from this dialog, and the same text is also bound
                            ' as the column number by testupdate.
                            If TextBox14.Text = "1" Then L0 = Val(SELLEZOFlex5CBForm.TextBox1.Text)
                            If TextBox14.Text = "2" Then L0 = Val(SELLEZOFlex5CBForm.TextBox2.Text)
                            If TextBox14.Text = "3" Then L0 = Val(SELLEZOFlex5CBForm.TextBox3.Text)
                            If TextBox14.Text = "4" Then L0 = Val(SELLEZOFlex5CBForm.TextBox4.Text)
                            If TextBox14.Text = "5" Then L0 = Val(SELLEZOFlex5CBForm.L5TextBox.Text)

                            Bb = Val(SELLEZOFlex5CBForm.TextBox10.Text)
                            Db = Val(TextBox7.Text * 1000) / 1000
                            Hc = Val(TextBox5.Text)
                            Dim t, t2 As Double
                            ' Example where the floor wins: L0 = 100, Bb = 80 give (100 − 40)/2 =
                            ' 30 and 2.4. With Db = 50 and Hc = 1.0, t = 2.4 + 7.5 = 9.9, below
                            ' 15, so 15 is written.
                            t = 0.08 * ((L0 - Bb / 2) / 2) + 0.15 * Db * Hc
                            t2 = 0.3 * Db * Hc
                            If t < t2 Then
                                SELLEZOFlex5CBForm.TextBox42.Text = t2.ToString(CultureInfo.InvariantCulture)
                            Else
                                SELLEZOFlex5CBForm.TextBox42.Text = t.ToString(CultureInfo.InvariantCulture)
                            End If
                            If ComboBox1.SelectedIndex = 0 Then
                                ' With the 15 hinge length, FMM = "0.0025" and yieldValue 0.0005
                                ' give 0.002 × 15 = 0.03, shown as "0.03000".
                                SELLEZOFlex5CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(SELLEZOFlex5CBForm.TextBox42.Text)))
                            Else
                                SELLEZOFlex5CBForm.TextBox47.Text = ""
                            End If
                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            SELLEZOFlex5CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                ' A TextBox42 holding only spaces is not empty, so it passes this
                                ' check, and Val reads it as 0.
                                If SELLEZOFlex5CBForm.TextBox42.Text <> "" Then
                                    SELLEZOFlex5CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(SELLEZOFlex5CBForm.TextBox42.Text)))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If
                        SELLEZOFlex5CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(displacement) / 1000)
                        SELLEZOFlex5CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(V1) / 1000)
                    ' Same as the SELLEZOFix5CBForm case, writing to BCFix5CBForm.
                    Case "BCFix5CBForm"
                        ' Writing these four boxes never depends on ComboBox1 or ComboBox2.
                        BCFix5CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        BCFix5CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(dataline) / 1000)
                        BCFix5CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(FMM))
                        BCFix5CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(dataline1) / 1000)
                        If ComboBox2.SelectedIndex = 0 Then
                            Dim L0, Bb, Db, Hc As Double
                            If TextBox14.Text = "1" Then L0 = Val(BCFix5CBForm.TextBox1.Text)
                            If TextBox14.Text = "2" Then L0 = Val(BCFix5CBForm.TextBox2.Text)
                            If TextBox14.Text = "3" Then L0 = Val(BCFix5CBForm.TextBox3.Text)
                            If TextBox14.Text = "4" Then L0 = Val(BCFix5CBForm.TextBox4.Text)
                            If TextBox14.Text = "5" Then L0 = Val(BCFix5CBForm.L5TextBox.Text)

                            ' Bb is subtracted as half its value, so Bb = 40 removes 20 from L0
                            ' before the halving.
                            Bb = Val(BCFix5CBForm.TextBox10.Text)
                            Db = Val(TextBox7.Text * 1000) / 1000
                            Hc = Val(TextBox5.Text)
                            Dim t, t2 As Double
                            ' With TextBox14 = "6" on this five-span form, L0 stays 0. With Bb =
                            ' 40, Db = 50 and Hc = 1.0, t = 0.08 × (−10) + 7.5 = 6.7, so the floor
                            ' of 15 is written.
                            t = 0.08 * ((L0 - Bb / 2) / 2) + 0.15 * Db * Hc
                            t2 = 0.3 * Db * Hc
                            If t < t2 Then
                                BCFix5CBForm.TextBox42.Text = t2.ToString(CultureInfo.InvariantCulture)
                            Else
                                BCFix5CBForm.TextBox42.Text = t.ToString(CultureInfo.InvariantCulture)
                            End If
                            If ComboBox1.SelectedIndex = 0 Then
                                ' A rotation computed from a floor hinge length scales only with
                                ' Db and Hc, because the span no longer affects TextBox42.
                                BCFix5CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(BCFix5CBForm.TextBox42.Text)))
                            Else
                                BCFix5CBForm.TextBox47.Text = ""
                            End If
                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            BCFix5CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If BCFix5CBForm.TextBox42.Text <> "" Then
                                    ' The user's hinge length is read here exactly as the index 0
                                    ' branch would read its own computed value.
                                    BCFix5CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(BCFix5CBForm.TextBox42.Text)))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If
                        BCFix5CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(displacement) / 1000)
                        BCFix5CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(V1) / 1000)
                    ' Same as the SELLEZOFix5CBForm case, writing to BCFlex5CBForm.
                    Case "BCFlex5CBForm"
                        ' The yield value is 0 when no 1.00 line was read, so every rotation below
                        ' is then Val(FMM) times the hinge length.
                        BCFlex5CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        BCFlex5CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(dataline) / 1000)
                        BCFlex5CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(FMM))
                        BCFlex5CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(dataline1) / 1000)
                        If ComboBox2.SelectedIndex = 0 Then
                            Dim L0, Bb, Db, Hc As Double
                            If TextBox14.Text = "1" Then L0 = Val(BCFlex5CBForm.TextBox1.Text)
                            If TextBox14.Text = "2" Then L0 = Val(BCFlex5CBForm.TextBox2.Text)
                            If TextBox14.Text = "3" Then L0 = Val(BCFlex5CBForm.TextBox3.Text)
                            If TextBox14.Text = "4" Then L0 = Val(BCFlex5CBForm.TextBox4.Text)
                            If TextBox14.Text = "5" Then L0 = Val(BCFlex5CBForm.L5TextBox.Text)

                            ' Val stops at the first unreadable character, so "40 in" in TextBox10
                            ' gives Bb = 40.
                            Bb = Val(BCFlex5CBForm.TextBox10.Text)
                            Db = Val(TextBox7.Text * 1000) / 1000
                            Hc = Val(TextBox5.Text)
                            Dim t, t2 As Double
                            ' Example: L0 = 360, Bb = 40 give (360 − 20)/2 = 170 and 13.6. With Db
                            ' = 50 and Hc = 1.0, t = 13.6 + 7.5 = 21.1, so 21.1 is written.
                            t = 0.08 * ((L0 - Bb / 2) / 2) + 0.15 * Db * Hc
                            t2 = 0.3 * Db * Hc
                            If t < t2 Then
                                BCFlex5CBForm.TextBox42.Text = t2.ToString(CultureInfo.InvariantCulture)
                            Else
                                BCFlex5CBForm.TextBox42.Text = t.ToString(CultureInfo.InvariantCulture)
                            End If
                            If ComboBox1.SelectedIndex = 0 Then
                                ' With the 21.1 hinge length, FMM = "0.004" and yieldValue 0.001
                                ' give 0.003 × 21.1 = 0.0633, shown as "0.06330".
                                BCFlex5CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(BCFlex5CBForm.TextBox42.Text)))
                            Else
                                BCFlex5CBForm.TextBox47.Text = ""
                            End If
                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            BCFlex5CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If BCFlex5CBForm.TextBox42.Text <> "" Then
                                    BCFlex5CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((FMM - yieldValue) * Val(BCFlex5CBForm.TextBox42.Text)))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If
                        BCFlex5CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(displacement) / 1000)
                        BCFlex5CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(V1) / 1000)
                    ' Four-span form: only "1" to "4" set L0; any other text leaves it at 0.
                    Case "SELLEZOFix4CBForm"
                        ' The four-span forms follow the same order: result boxes, then hinge
                        ' length and rotation, then stiffness.
                        SELLEZOFix4CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        SELLEZOFix4CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(dataline) / 1000)
                        SELLEZOFix4CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(FMM))
                        SELLEZOFix4CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(dataline1) / 1000)
                        If ComboBox2.SelectedIndex = 0 Then
                            Dim L0, Bb, Db, Hc As Double
                            If TextBox14.Text = "1" Then L0 = Val(SELLEZOFix4CBForm.TextBox1.Text)
                            If TextBox14.Text = "2" Then L0 = Val(SELLEZOFix4CBForm.TextBox2.Text)
                            If TextBox14.Text = "3" Then L0 = Val(SELLEZOFix4CBForm.TextBox3.Text)
                            If TextBox14.Text = "4" Then L0 = Val(SELLEZOFix4CBForm.TextBox4.Text)

                            Bb = Val(SELLEZOFix4CBForm.TextBox10.Text)
                            Db = Val(TextBox7.Text * 1000) / 1000
                            Hc = Val(TextBox5.Text)
                            Dim t, t2 As Double
                            ' Example where the floor wins: L0 = 120, Bb = 36 give (120 − 18)/2 =
                            ' 51 and 4.08. With Db = 40 and Hc = 0.75, 0.15 × 40 × 0.75 = 4.5, so
                            ' t = 8.58, and the floor 0.3 × 40 × 0.75 = 9 is written.
                            t = 0.08 * ((L0 - Bb / 2) / 2) + 0.15 * Db * Hc
                            t2 = 0.3 * Db * Hc
                            If t < t2 Then
                                SELLEZOFix4CBForm.TextBox42.Text = t2.ToString(CultureInfo.InvariantCulture)
                            Else
                                SELLEZOFix4CBForm.TextBox42.Text = t.ToString(CultureInfo.InvariantCulture)
                            End If
                            If ComboBox1.SelectedIndex = 0 Then
                                ' With the 9 hinge length, FMM = "0.002" and yieldValue 0.0004
                                ' give 0.0016 × 9 = 0.0144, shown as "0.01440".
                                SELLEZOFix4CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(SELLEZOFix4CBForm.TextBox42.Text)))
                            Else
                                SELLEZOFix4CBForm.TextBox47.Text = ""
                            End If
                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            SELLEZOFix4CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                ' An earlier index 0 run may have written TextBox42, so that
                                ' computed value passes this check and is reused here.
                                If SELLEZOFix4CBForm.TextBox42.Text <> "" Then
                                    SELLEZOFix4CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(SELLEZOFix4CBForm.TextBox42.Text)))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If
                        SELLEZOFix4CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(displacement) / 1000)
                        SELLEZOFix4CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(V1) / 1000)
                    ' Same as the SELLEZOFix4CBForm case, writing to SELLEZOFlex4CBForm.
                    Case "SELLEZOFlex4CBForm"
                        ' These values do not depend on TextBox14, so an unmatched span still
                        ' fills all four result boxes.
                        SELLEZOFlex4CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        SELLEZOFlex4CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(dataline) / 1000)
                        SELLEZOFlex4CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(FMM))
                        SELLEZOFlex4CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(dataline1) / 1000)
                        If ComboBox2.SelectedIndex = 0 Then
                            Dim L0, Bb, Db, Hc As Double
                            If TextBox14.Text = "1" Then L0 = Val(SELLEZOFlex4CBForm.TextBox1.Text)
                            If TextBox14.Text = "2" Then L0 = Val(SELLEZOFlex4CBForm.TextBox2.Text)
                            If TextBox14.Text = "3" Then L0 = Val(SELLEZOFlex4CBForm.TextBox3.Text)
                            If TextBox14.Text = "4" Then L0 = Val(SELLEZOFlex4CBForm.TextBox4.Text)


                            Bb = Val(SELLEZOFlex4CBForm.TextBox10.Text)
                            Db = Val(TextBox7.Text * 1000) / 1000
                            Hc = Val(TextBox5.Text)
                            Dim t, t2 As Double
                            ' Example: L0 = 480, Bb = 36 give (480 − 18)/2 = 231 and 18.48. With
                            ' Db = 40 and Hc = 0.75, t = 18.48 + 4.5 = 22.98, above the floor of
                            ' 9, so 22.98 is written.
                            t = 0.08 * ((L0 - Bb / 2) / 2) + 0.15 * Db * Hc
                            t2 = 0.3 * Db * Hc
                            If t < t2 Then
                                SELLEZOFlex4CBForm.TextBox42.Text = t2.ToString(CultureInfo.InvariantCulture)
                            Else
                                SELLEZOFlex4CBForm.TextBox42.Text = t.ToString(CultureInfo.InvariantCulture)
                            End If
                            If ComboBox1.SelectedIndex = 0 Then
                                ' With the 22.98 hinge length, FMM = "0.002" and yieldValue 0.0004
                                ' give 0.0016 × 22.98 = 0.036768, shown as "0.03677".
                                SELLEZOFlex4CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(SELLEZOFlex4CBForm.TextBox42.Text)))
                            Else
                                SELLEZOFlex4CBForm.TextBox47.Text = ""
                            End If
                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            SELLEZOFlex4CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If SELLEZOFlex4CBForm.TextBox42.Text <> "" Then
                                    SELLEZOFlex4CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(SELLEZOFlex4CBForm.TextBox42.Text)))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If
                        SELLEZOFlex4CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(displacement) / 1000)
                        SELLEZOFlex4CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(V1) / 1000)
                    ' Same as the SELLEZOFix4CBForm case, writing to BCFix4CBForm.
                    Case "BCFix4CBForm"
                        ' The same yieldValue feeds this box and the rotation below, so the two
                        ' stay consistent within one OK.
                        BCFix4CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        BCFix4CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(dataline) / 1000)
                        BCFix4CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(FMM))
                        BCFix4CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(dataline1) / 1000)
                        If ComboBox2.SelectedIndex = 0 Then
                            Dim L0, Bb, Db, Hc As Double
                            If TextBox14.Text = "1" Then L0 = Val(BCFix4CBForm.TextBox1.Text)
                            If TextBox14.Text = "2" Then L0 = Val(BCFix4CBForm.TextBox2.Text)
                            If TextBox14.Text = "3" Then L0 = Val(BCFix4CBForm.TextBox3.Text)
                            ' Span 4 is the last span box these four-span forms are asked for. "5"
                            ' or "6" leaves L0 at 0, and the length term then becomes −Bb/4.
                            If TextBox14.Text = "4" Then L0 = Val(BCFix4CBForm.TextBox4.Text)

                            Bb = Val(BCFix4CBForm.TextBox10.Text)
                            Db = Val(TextBox7.Text * 1000) / 1000
                            Hc = Val(TextBox5.Text)
                            Dim t, t2 As Double
                            ' When the 0.08 term is negative, t can fall below 0.15·Db·Hc, and the
                            ' floor then applies for any Db and Hc above 0.
                            t = 0.08 * ((L0 - Bb / 2) / 2) + 0.15 * Db * Hc
                            t2 = 0.3 * Db * Hc
                            If t < t2 Then
                                BCFix4CBForm.TextBox42.Text = t2.ToString(CultureInfo.InvariantCulture)
                            Else
                                BCFix4CBForm.TextBox42.Text = t.ToString(CultureInfo.InvariantCulture)
                            End If
                            If ComboBox1.SelectedIndex = 0 Then
                                ' A yieldValue above Val(FMM) makes this rotation negative, and it
                                ' is written as is.
                                BCFix4CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(BCFix4CBForm.TextBox42.Text)))
                            Else
                                BCFix4CBForm.TextBox47.Text = ""
                            End If
                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            BCFix4CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If BCFix4CBForm.TextBox42.Text <> "" Then
                                    BCFix4CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(BCFix4CBForm.TextBox42.Text)))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        BCFix4CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(displacement) / 1000)
                        BCFix4CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(V1) / 1000)
                    ' Same as the SELLEZOFix4CBForm case, writing to BCFlex4CBForm.
                    Case "BCFlex4CBForm"
                        ' Every target form receives identical values in TextBox43 to TextBox46
                        ' for a given file.
                        BCFlex4CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        BCFlex4CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(dataline) / 1000)
                        BCFlex4CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(FMM))
                        BCFlex4CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(dataline1) / 1000)
                        If ComboBox2.SelectedIndex = 0 Then
                            Dim L0, Bb, Db, Hc As Double
                            If TextBox14.Text = "1" Then L0 = Val(BCFlex4CBForm.TextBox1.Text)
                            If TextBox14.Text = "2" Then L0 = Val(BCFlex4CBForm.TextBox2.Text)
                            If TextBox14.Text = "3" Then L0 = Val(BCFlex4CBForm.TextBox3.Text)
                            If TextBox14.Text = "4" Then L0 = Val(BCFlex4CBForm.TextBox4.Text)

                            Bb = Val(BCFlex4CBForm.TextBox10.Text)
                            ' If TextBox7 is empty, the multiplication by 1000 converts the text
                            ' implicitly and throws before Val runs. The remaining boxes of this
                            ' target then stay as they were.
                            Db = Val(TextBox7.Text * 1000) / 1000
                            Hc = Val(TextBox5.Text)
                            Dim t, t2 As Double
                            ' Example with Db = 0: both the 0.15·Db·Hc term and the floor are 0,
                            ' so t = 0.08 × (L0 − Bb/2)/2 alone is written, and a negative length
                            ' term gives a negative hinge length.
                            t = 0.08 * ((L0 - Bb / 2) / 2) + 0.15 * Db * Hc
                            t2 = 0.3 * Db * Hc
                            If t < t2 Then
                                BCFlex4CBForm.TextBox42.Text = t2.ToString(CultureInfo.InvariantCulture)
                            Else
                                BCFlex4CBForm.TextBox42.Text = t.ToString(CultureInfo.InvariantCulture)
                            End If
                            If ComboBox1.SelectedIndex = 0 Then
                                ' A negative hinge length, as in the Db = 0 example above, turns a
                                ' positive rotation difference into a negative rotation.
                                BCFlex4CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(BCFlex4CBForm.TextBox42.Text)))
                            Else
                                BCFlex4CBForm.TextBox47.Text = ""
                            End If
                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            BCFlex4CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                ' Only this branch can show the message; the index 0 branch always
                                ' writes a value first.
                                If BCFlex4CBForm.TextBox42.Text <> "" Then
                                    BCFlex4CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(BCFlex4CBForm.TextBox42.Text)))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If
                        BCFlex4CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(displacement) / 1000)
                        BCFlex4CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(V1) / 1000)
                    ' Three-span form: only "1" to "3" set L0; any other text leaves it at 0.
                    Case "SELLEZOFix3CBForm"
                        ' The three-span forms differ from the larger cases only in the span
                        ' lookup.
                        SELLEZOFix3CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        SELLEZOFix3CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(dataline) / 1000)
                        SELLEZOFix3CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(FMM))
                        SELLEZOFix3CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(dataline1) / 1000)
                        If ComboBox2.SelectedIndex = 0 Then
                            Dim L0, Bb, Db, Hc As Double
                            If TextBox14.Text = "1" Then L0 = Val(SELLEZOFix3CBForm.TextBox1.Text)
                            If TextBox14.Text = "2" Then L0 = Val(SELLEZOFix3CBForm.TextBox2.Text)
                            ' Span 3 comes from TextBox3. Text such as "3.0" matches no test,
                            ' because the comparison is on text, not on number.
                            If TextBox14.Text = "3" Then L0 = Val(SELLEZOFix3CBForm.TextBox3.Text)

                            Bb = Val(SELLEZOFix3CBForm.TextBox10.Text)
                            Db = Val(TextBox7.Text * 1000) / 1000
                            Hc = Val(TextBox5.Text)
                            Dim t, t2 As Double
                            ' Example: L0 = 200, Bb = 30 give (200 − 15)/2 = 92.5 and 7.4. With Db
                            ' = 24 and Hc = 1.0, t = 7.4 + 3.6 = 11.0, above the floor of 7.2, so
                            ' 11 is written.
                            t = 0.08 * ((L0 - Bb / 2) / 2) + 0.15 * Db * Hc
                            t2 = 0.3 * Db * Hc
                            If t < t2 Then
                                SELLEZOFix3CBForm.TextBox42.Text = t2.ToString(CultureInfo.InvariantCulture)
                            Else
                                SELLEZOFix3CBForm.TextBox42.Text = t.ToString(CultureInfo.InvariantCulture)
                            End If
                            If ComboBox1.SelectedIndex = 0 Then
                                ' With the 11 hinge length, FMM = "0.005" and yieldValue 0.001
                                ' give 0.004 × 11 = 0.044, shown as "0.04400".
                                SELLEZOFix3CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(SELLEZOFix3CBForm.TextBox42.Text)))
                            Else
                                SELLEZOFix3CBForm.TextBox47.Text = ""
                            End If
                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            SELLEZOFix3CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                ' The user's hinge length is not checked against the floor here,
                                ' so any positive or negative number is used as typed.
                                If SELLEZOFix3CBForm.TextBox42.Text <> "" Then
                                    SELLEZOFix3CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(SELLEZOFix3CBForm.TextBox42.Text)))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If
                        SELLEZOFix3CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(displacement) / 1000)
                        SELLEZOFix3CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(V1) / 1000)
                    ' Same as the SELLEZOFix3CBForm case, writing to SELLEZOFlex3CBForm.
                    Case "SELLEZOFlex3CBForm"
                        ' The target form's own fields are not read before these writes, so its
                        ' earlier contents in these boxes are simply replaced.
                        SELLEZOFlex3CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        SELLEZOFlex3CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(dataline) / 1000)
                        SELLEZOFlex3CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(FMM))
                        SELLEZOFlex3CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(dataline1) / 1000)
                        If ComboBox2.SelectedIndex = 0 Then
                            Dim L0, Bb, Db, Hc As Double
                            If TextBox14.Text = "1" Then L0 = Val(SELLEZOFlex3CBForm.TextBox1.Text)
                            If TextBox14.Text = "2" Then L0 = Val(SELLEZOFlex3CBForm.TextBox2.Text)
                            If TextBox14.Text = "3" Then L0 = Val(SELLEZOFlex3CBForm.TextBox3.Text)

                            ' Bb comes from the target form, while Db and Hc come from this
                            ' dialog. A change to either window affects the next OK.
                            Bb = Val(SELLEZOFlex3CBForm.TextBox10.Text)
                            Db = Val(TextBox7.Text * 1000) / 1000
                            Hc = Val(TextBox5.Text)
                            Dim t, t2 As Double
                            ' Example where the floor wins: L0 = 60, Bb = 30 give (60 − 15)/2 =
                            ' 22.5 and 1.8. With Db = 24 and Hc = 1.0, t = 1.8 + 3.6 = 5.4, below
                            ' 7.2, so 7.2 is written.
                            t = 0.08 * ((L0 - Bb / 2) / 2) + 0.15 * Db * Hc
                            t2 = 0.3 * Db * Hc
                            If t < t2 Then
                                SELLEZOFlex3CBForm.TextBox42.Text = t2.ToString(CultureInfo.InvariantCulture)
                            Else
                                SELLEZOFlex3CBForm.TextBox42.Text = t.ToString(CultureInfo.InvariantCulture)
                            End If
                            If ComboBox1.SelectedIndex = 0 Then
                                ' With the 7.2 hinge length, FMM = "0.003" and yieldValue 0.001
                                ' give 0.002 × 7.2 = 0.0144, shown as "0.01440".
                                SELLEZOFlex3CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(SELLEZOFlex3CBForm.TextBox42.Text)))
                            Else
                                SELLEZOFlex3CBForm.TextBox47.Text = ""
                            End If
                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            SELLEZOFlex3CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If SELLEZOFlex3CBForm.TextBox42.Text <> "" Then
                                    SELLEZOFlex3CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(SELLEZOFlex3CBForm.TextBox42.Text)))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If
                        SELLEZOFlex3CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(displacement) / 1000)
                        SELLEZOFlex3CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(V1) / 1000)
                    ' Same as the SELLEZOFix3CBForm case, writing to BCFix3CBForm.
                    Case "BCFix3CBForm"
                        ' With a file whose ultimate line is missing, TextBox45 and TextBox46 here
                        ' show zero, just as in Dialog38.
                        BCFix3CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        BCFix3CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(dataline) / 1000)
                        BCFix3CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(FMM))
                        BCFix3CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(dataline1) / 1000)
                        If ComboBox2.SelectedIndex = 0 Then
                            Dim L0, Bb, Db, Hc As Double
                            If TextBox14.Text = "1" Then L0 = Val(BCFix3CBForm.TextBox1.Text)
                            If TextBox14.Text = "2" Then L0 = Val(BCFix3CBForm.TextBox2.Text)
                            If TextBox14.Text = "3" Then L0 = Val(BCFix3CBForm.TextBox3.Text)

                            ' An empty TextBox10 makes Bb 0, so the length term is L0/2.
                            Bb = Val(BCFix3CBForm.TextBox10.Text)
                            Db = Val(TextBox7.Text * 1000) / 1000
                            Hc = Val(TextBox5.Text)
                            Dim t, t2 As Double
                            ' Example: L0 = 144, Bb = 0 give 72 and 5.76. With Db = 24 and Hc =
                            ' 1.0, t = 5.76 + 3.6 = 9.36, above 7.2, so 9.36 is written.
                            t = 0.08 * ((L0 - Bb / 2) / 2) + 0.15 * Db * Hc
                            t2 = 0.3 * Db * Hc
                            If t < t2 Then
                                BCFix3CBForm.TextBox42.Text = t2.ToString(CultureInfo.InvariantCulture)
                            Else
                                BCFix3CBForm.TextBox42.Text = t.ToString(CultureInfo.InvariantCulture)
                            End If
                            If ComboBox1.SelectedIndex = 0 Then
                                ' With the 9.36 hinge length, FMM = "0.002" and yieldValue 0.0005
                                ' give 0.0015 × 9.36 = 0.01404, shown as "0.01404".
                                BCFix3CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(BCFix3CBForm.TextBox42.Text)))
                            Else
                                BCFix3CBForm.TextBox47.Text = ""
                            End If
                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            BCFix3CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If BCFix3CBForm.TextBox42.Text <> "" Then
                                    BCFix3CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(BCFix3CBForm.TextBox42.Text)))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If
                        BCFix3CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(displacement) / 1000)
                        BCFix3CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(V1) / 1000)
                    ' Same as the SELLEZOFix3CBForm case, writing to BCFlex3CBForm.
                    Case "BCFlex3CBForm"
                        ' The four writes happen even when Dialog38 showed the "Solution not
                        ' found." or yield warnings; the values are zeros in that case.
                        BCFlex3CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        BCFlex3CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(dataline) / 1000)
                        BCFlex3CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(FMM))
                        BCFlex3CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(dataline1) / 1000)
                        If ComboBox2.SelectedIndex = 0 Then
                            Dim L0, Bb, Db, Hc As Double
                            If TextBox14.Text = "1" Then L0 = Val(BCFlex3CBForm.TextBox1.Text)
                            If TextBox14.Text = "2" Then L0 = Val(BCFlex3CBForm.TextBox2.Text)
                            ' Only spans "1" to "3" are looked up, so a TextBox14 left from a
                            ' larger structure leaves L0 at 0.
                            If TextBox14.Text = "3" Then L0 = Val(BCFlex3CBForm.TextBox3.Text)

                            Bb = Val(BCFlex3CBForm.TextBox10.Text)
                            Db = Val(TextBox7.Text * 1000) / 1000
                            Hc = Val(TextBox5.Text)
                            Dim t, t2 As Double
                            ' Example: L0 = 0 with Bb = 30 gives (0 − 15)/2 = −7.5 and −0.6. With
                            ' Db = 24 and Hc = 1.0, t = 3.0, below 7.2, so 7.2 is written.
                            t = 0.08 * ((L0 - Bb / 2) / 2) + 0.15 * Db * Hc
                            t2 = 0.3 * Db * Hc
                            If t < t2 Then
                                BCFlex3CBForm.TextBox42.Text = t2.ToString(CultureInfo.InvariantCulture)
                            Else
                                BCFlex3CBForm.TextBox42.Text = t.ToString(CultureInfo.InvariantCulture)
                            End If
                            If ComboBox1.SelectedIndex = 0 Then
                                ' With the 7.2 hinge length and FMM empty, Val gives 0, so the
                                ' rotation is −yieldValue × 7.2. With yieldValue 0.001 that is
                                ' "-0.00720".
                                BCFlex3CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(BCFlex3CBForm.TextBox42.Text)))
                            Else
                                BCFlex3CBForm.TextBox47.Text = ""
                            End If
                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            BCFlex3CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If BCFlex3CBForm.TextBox42.Text <> "" Then
                                    BCFlex3CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(BCFlex3CBForm.TextBox42.Text)))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If
                        BCFlex3CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(displacement) / 1000)
                        BCFlex3CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(V1) / 1000)
                    ' Two-span form: only "1" or "2" set L0; any other text leaves it at 0.
                    Case "SELLEZOFix2CBForm"
                        ' The two-span forms follow the same steps, with only two span boxes.
                        SELLEZOFix2CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        SELLEZOFix2CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(dataline) / 1000)
                        SELLEZOFix2CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(FMM))
                        SELLEZOFix2CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(dataline1) / 1000)
                        If ComboBox2.SelectedIndex = 0 Then
                            Dim L0, Bb, Db, Hc As Double
                            If TextBox14.Text = "1" Then L0 = Val(SELLEZOFix2CBForm.TextBox1.Text)
                            ' Span 2 comes from TextBox2, and no L5 or L6 box is read for these
                            ' forms.
                            If TextBox14.Text = "2" Then L0 = Val(SELLEZOFix2CBForm.TextBox2.Text)

                            Bb = Val(SELLEZOFix2CBForm.TextBox10.Text)
                            Db = Val(TextBox7.Text * 1000) / 1000
                            Hc = Val(TextBox5.Text)
                            Dim t, t2 As Double
                            ' Example: L0 = 180, Bb = 48 give (180 − 24)/2 = 78 and 6.24. With Db
                            ' = 60 and Hc = 1.0, t = 6.24 + 9 = 15.24, below the floor of 18, so
                            ' 18 is written.
                            t = 0.08 * ((L0 - Bb / 2) / 2) + 0.15 * Db * Hc
                            t2 = 0.3 * Db * Hc
                            If t < t2 Then
                                SELLEZOFix2CBForm.TextBox42.Text = t2.ToString(CultureInfo.InvariantCulture)
                            Else
                                SELLEZOFix2CBForm.TextBox42.Text = t.ToString(CultureInfo.InvariantCulture)
                            End If
                            If ComboBox1.SelectedIndex = 0 Then
                                ' With the 18 hinge length, FMM = "0.003" and yieldValue 0.0005
                                ' give 0.0025 × 18 = 0.045, shown as "0.04500".
                                SELLEZOFix2CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(SELLEZOFix2CBForm.TextBox42.Text)))
                            Else
                                SELLEZOFix2CBForm.TextBox47.Text = ""
                            End If
                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            SELLEZOFix2CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If SELLEZOFix2CBForm.TextBox42.Text <> "" Then
                                    SELLEZOFix2CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(SELLEZOFix2CBForm.TextBox42.Text)))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If
                        SELLEZOFix2CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(displacement) / 1000)
                        SELLEZOFix2CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(V1) / 1000)
                    ' Same as the SELLEZOFix2CBForm case, writing to SELLEZOFlex2CBForm.
                    Case "SELLEZOFlex2CBForm"
                        ' These boxes are filled whether ComboBox2 has a selection or not.
                        SELLEZOFlex2CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        SELLEZOFlex2CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(dataline) / 1000)
                        SELLEZOFlex2CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(FMM))
                        SELLEZOFlex2CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(dataline1) / 1000)
                        If ComboBox2.SelectedIndex = 0 Then
                            Dim L0, Bb, Db, Hc As Double
                            If TextBox14.Text = "1" Then L0 = Val(SELLEZOFlex2CBForm.TextBox1.Text)
                            If TextBox14.Text = "2" Then L0 = Val(SELLEZOFlex2CBForm.TextBox2.Text)
                            ' Bb is read here immediately after the span lookup, but it still
                            ' comes from the target form's TextBox10, as in the other cases.
                            Bb = Val(SELLEZOFlex2CBForm.TextBox10.Text)
                            Db = Val(TextBox7.Text * 1000) / 1000
                            Hc = Val(TextBox5.Text)

                            Dim t, t2 As Double
                            ' Example: L0 = 400, Bb = 48 give (400 − 24)/2 = 188 and 15.04. With
                            ' Db = 60 and Hc = 1.0, t = 15.04 + 9 = 24.04, above 18, so 24.04 is
                            ' written.
                            t = 0.08 * ((L0 - Bb / 2) / 2) + 0.15 * Db * Hc
                            t2 = 0.3 * Db * Hc

                            If t < t2 Then
                                SELLEZOFlex2CBForm.TextBox42.Text = t2.ToString(CultureInfo.InvariantCulture)
                            Else
                                SELLEZOFlex2CBForm.TextBox42.Text = t.ToString(CultureInfo.InvariantCulture)
                            End If
                            If ComboBox1.SelectedIndex = 0 Then
                                ' With the 24.04 hinge length, FMM = "0.003" and yieldValue 0.0005
                                ' give 0.0025 × 24.04 = 0.0601, shown as "0.06010".
                                SELLEZOFlex2CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(SELLEZOFlex2CBForm.TextBox42.Text)))
                            Else
                                SELLEZOFlex2CBForm.TextBox47.Text = ""
                            End If
                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            SELLEZOFlex2CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If SELLEZOFlex2CBForm.TextBox42.Text <> "" Then
                                    SELLEZOFlex2CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(SELLEZOFlex2CBForm.TextBox42.Text)))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If

                            End If
                        End If
                        SELLEZOFlex2CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(displacement) / 1000)
                        SELLEZOFlex2CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(V1) / 1000)
                    ' Same as the SELLEZOFix2CBForm case, writing to BCFix2CBForm.
                    Case "BCFix2CBForm"
                        ' The same yield, ultimate and stiffness values go to whichever single
                        ' form f names.
                        BCFix2CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        BCFix2CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(dataline) / 1000)
                        BCFix2CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(FMM))
                        BCFix2CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(dataline1) / 1000)
                        If ComboBox2.SelectedIndex = 0 Then
                            Dim L0, Bb, Db, Hc As Double
                            If TextBox14.Text = "1" Then L0 = Val(BCFix2CBForm.TextBox1.Text)
                            If TextBox14.Text = "2" Then L0 = Val(BCFix2CBForm.TextBox2.Text)

                            Bb = Val(BCFix2CBForm.TextBox10.Text)
                            Db = Val(TextBox7.Text * 1000) / 1000
                            Hc = Val(TextBox5.Text)
                            Dim t, t2 As Double
                            ' Example where the floor wins: L0 = 120, Bb = 60 give (120 − 30)/2 =
                            ' 45 and 3.6. With Db = 40 and Hc = 1.0, t = 3.6 + 6 = 9.6, below the
                            ' floor of 12, so 12 is written.
                            t = 0.08 * ((L0 - Bb / 2) / 2) + 0.15 * Db * Hc
                            t2 = 0.3 * Db * Hc
                            If t < t2 Then
                                BCFix2CBForm.TextBox42.Text = t2.ToString(CultureInfo.InvariantCulture)
                            Else
                                BCFix2CBForm.TextBox42.Text = t.ToString(CultureInfo.InvariantCulture)
                            End If
                            If ComboBox1.SelectedIndex = 0 Then
                                ' With the 12 hinge length, FMM = "0.004" and yieldValue 0.001
                                ' give 0.003 × 12 = 0.036, shown as "0.03600".
                                BCFix2CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(BCFix2CBForm.TextBox42.Text)))
                            Else
                                BCFix2CBForm.TextBox47.Text = ""
                            End If
                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            BCFix2CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If BCFix2CBForm.TextBox42.Text <> "" Then
                                    BCFix2CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(BCFix2CBForm.TextBox42.Text)))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If
                        BCFix2CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(displacement) / 1000)
                        BCFix2CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(V1) / 1000)
                    ' Same as the SELLEZOFix2CBForm case, writing to BCFlex2CBForm.
                    Case "BCFlex2CBForm"
                        ' These writes come before any input that can throw in this case, such as
                        ' the TextBox7 conversion.
                        BCFlex2CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        BCFlex2CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(dataline) / 1000)
                        BCFlex2CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(FMM))
                        BCFlex2CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(dataline1) / 1000)
                        If ComboBox2.SelectedIndex = 0 Then
                            Dim L0, Bb, Db, Hc As Double
                            If TextBox14.Text = "1" Then L0 = Val(BCFlex2CBForm.TextBox1.Text)
                            If TextBox14.Text = "2" Then L0 = Val(BCFlex2CBForm.TextBox2.Text)
                            Bb = Val(BCFlex2CBForm.TextBox10.Text)
                            Db = Val(TextBox7.Text * 1000) / 1000
                            Hc = Val(TextBox5.Text)

                            Dim t, t2 As Double
                            ' Example: L0 = 300, Bb = 60 give (300 − 30)/2 = 135 and 10.8. With Db
                            ' = 40 and Hc = 1.0, t = 10.8 + 6 = 16.8, above 12, so 16.8 is
                            ' written.
                            t = 0.08 * ((L0 - Bb / 2) / 2) + 0.15 * Db * Hc
                            t2 = 0.3 * Db * Hc

                            If t < t2 Then
                                BCFlex2CBForm.TextBox42.Text = t2.ToString(CultureInfo.InvariantCulture)
                            Else
                                BCFlex2CBForm.TextBox42.Text = t.ToString(CultureInfo.InvariantCulture)
                            End If
                            If ComboBox1.SelectedIndex = 0 Then
                                ' With the 16.8 hinge length, FMM = "0.004" and yieldValue 0.001
                                ' give 0.003 × 16.8 = 0.0504, shown as "0.05040".
                                BCFlex2CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(BCFlex2CBForm.TextBox42.Text)))
                            Else
                                BCFlex2CBForm.TextBox47.Text = ""
                            End If
                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            BCFlex2CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If BCFlex2CBForm.TextBox42.Text <> "" Then
                                    BCFlex2CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(BCFlex2CBForm.TextBox42.Text)))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If
                        BCFlex2CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(displacement) / 1000)
                        BCFlex2CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(V1) / 1000)
                    ' Single-column form: only "1" sets L0, and the hinge length term differs from
                    ' the multi-span cases.
                    Case "SELLEZOFix1CBForm"
                        ' The one-column forms receive the same four result values as every other
                        ' target.
                        SELLEZOFix1CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        SELLEZOFix1CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(dataline) / 1000)
                        SELLEZOFix1CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(FMM))
                        SELLEZOFix1CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(dataline1) / 1000)
                        If ComboBox2.SelectedIndex = 0 Then
                            Dim L0, Bb, Db, Hc As Double
                            ' Only "1" sets L0. "2" or empty text leaves it at 0, so the length
                            ' term is then just Val(EsTextBox).
                            If TextBox14.Text = "1" Then L0 = Val(SELLEZOFix1CBForm.TextBox1.Text)

                            Bb = Val(SELLEZOFix1CBForm.TextBox10.Text)

                            Db = Val(TextBox7.Text * 1000) / 1000
                            Hc = Val(TextBox5.Text)

                            Dim t, t2 As Double
                            ' Here the length term is L0 plus EsTextBox, neither halved nor
                            ' reduced by Bb. Example: L0 = 240, EsTextBox = 24, Db = 68, Hc =
                            ' 1.27. Then 0.08 × 264 = 21.12 and t = 21.12 + 12.954 = 34.074. That
                            ' exceeds the floor of 25.908, so 34.074 is written.
                            t = 0.08 * (L0 + Val(SELLEZOFix1CBForm.EsTextBox.Text)) + 0.15 * Db * Hc
                            ' The floor is the same 0.3·Db·Hc as in the multi-span cases. With Db
                            ' = 68 and Hc = 1.27 it is 25.908.
                            t2 = 0.3 * Db * Hc
                            If t < t2 Then
                                SELLEZOFix1CBForm.TextBox42.Text = t2.ToString(CultureInfo.InvariantCulture)
                            Else
                                SELLEZOFix1CBForm.TextBox42.Text = t.ToString(CultureInfo.InvariantCulture)
                            End If
                            If ComboBox1.SelectedIndex = 0 Then
                                ' With the 34.074 hinge length, FMM = "0.004" and yieldValue
                                ' 0.000625 give 0.003375 × 34.074 = 0.11499975, shown as
                                ' "0.11500".
                                SELLEZOFix1CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(SELLEZOFix1CBForm.TextBox42.Text)))
                            Else
                                SELLEZOFix1CBForm.TextBox47.Text = ""
                            End If
                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            SELLEZOFix1CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If SELLEZOFix1CBForm.TextBox42.Text <> "" Then
                                    SELLEZOFix1CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(SELLEZOFix1CBForm.TextBox42.Text)))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If
                        SELLEZOFix1CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(displacement) / 1000)
                        SELLEZOFix1CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(V1) / 1000)
                    ' Same as the SELLEZOFix1CBForm case, writing to SELLEZOFlex1CBForm, with the length
                    ' term also L0 plus EsTextBox.
                    Case "SELLEZOFlex1CBForm"
                        ' The one-column Flex form fills the same four boxes before its
                        ' hinge-length step.
                        SELLEZOFlex1CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        SELLEZOFlex1CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(dataline) / 1000)
                        SELLEZOFlex1CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(FMM))
                        SELLEZOFlex1CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(dataline1) / 1000)
                        If ComboBox2.SelectedIndex = 0 Then
                            Dim L0, Bb, Db, Hc As Double
                            If TextBox14.Text = "1" Then L0 = Val(SELLEZOFlex1CBForm.TextBox1.Text)

                            Bb = Val(SELLEZOFlex1CBForm.TextBox10.Text)

                            Db = Val(TextBox7.Text * 1000) / 1000
                            Hc = Val(TextBox5.Text)

                            Dim t, t2 As Double
                            ' When EsTextBox is empty, Val gives 0, and this reduces to the BC
                            ' one-column formula 0.08·L0 + 0.15·Db·Hc. Example: L0 = 240 and
                            ' EsTextBox = "36" give 0.08 × 276 = 22.08, and with Db = 68 and Hc =
                            ' 1.27, t = 35.034.
                            t = 0.08 * (L0 + Val(SELLEZOFlex1CBForm.EsTextBox.Text)) + 0.15 * Db * Hc
                            t2 = 0.3 * Db * Hc

                            If t < t2 Then
                                SELLEZOFlex1CBForm.TextBox42.Text = t2.ToString(CultureInfo.InvariantCulture)
                            Else
                                SELLEZOFlex1CBForm.TextBox42.Text = t.ToString(CultureInfo.InvariantCulture)
                            End If
                            If ComboBox1.SelectedIndex = 0 Then
                                ' With the 35.034 hinge length, FMM = "0.004" and yieldValue
                                ' 0.000625 give 0.003375 × 35.034 = 0.11823975, shown as
                                ' "0.11824".
                                SELLEZOFlex1CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(SELLEZOFlex1CBForm.TextBox42.Text)))
                            Else
                                SELLEZOFlex1CBForm.TextBox47.Text = ""
                            End If
                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            SELLEZOFlex1CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If SELLEZOFlex1CBForm.TextBox42.Text <> "" Then
                                    SELLEZOFlex1CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(SELLEZOFlex1CBForm.TextBox42.Text)))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If
                        SELLEZOFlex1CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(displacement) / 1000)
                        SELLEZOFlex1CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(V1) / 1000)
                    ' Single-column form: only "1" sets L0.
                    Case "BCFix1CBForm"
                        ' The BC one-column forms fill the same four boxes, and only their length
                        ' term differs.
                        BCFix1CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        BCFix1CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(dataline) / 1000)
                        BCFix1CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(FMM))
                        BCFix1CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(dataline1) / 1000)
                        If ComboBox2.SelectedIndex = 0 Then
                            Dim L0, Bb, Db, Hc As Double
                            ' With TextBox14 not equal to "1", L0 is 0, so t = 0.15·Db·Hc, which
                            ' is always half the floor or less, and the floor is written.
                            If TextBox14.Text = "1" Then L0 = Val(BCFix1CBForm.TextBox1.Text)
                            Bb = Val(BCFix1CBForm.TextBox10.Text)

                            Db = Val(TextBox7.Text * 1000) / 1000
                            Hc = Val(TextBox5.Text)
                            Dim t, t2 As Double
                            ' Here the length term is L0 alone. Example: L0 = 240, Db = 68, Hc =
                            ' 1.27. Then 0.08 × 240 = 19.2 and t = 19.2 + 12.954 = 32.154, above
                            ' the floor of 25.908.
                            t = 0.08 * (L0) + 0.15 * Db * Hc
                            t2 = 0.3 * Db * Hc
                            If t < t2 Then
                                BCFix1CBForm.TextBox42.Text = t2.ToString(CultureInfo.InvariantCulture)
                            Else
                                BCFix1CBForm.TextBox42.Text = t.ToString(CultureInfo.InvariantCulture)
                            End If
                            If ComboBox1.SelectedIndex = 0 Then
                                ' With the 32.154 hinge length, FMM = "0.004" and yieldValue
                                ' 0.000625 give 0.003375 × 32.154 = 0.10851975, shown as
                                ' "0.10852".
                                BCFix1CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(BCFix1CBForm.TextBox42.Text)))
                            Else
                                BCFix1CBForm.TextBox47.Text = ""
                            End If
                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            BCFix1CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If BCFix1CBForm.TextBox42.Text <> "" Then
                                    BCFix1CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(BCFix1CBForm.TextBox42.Text)))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If
                        BCFix1CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(displacement) / 1000)
                        BCFix1CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(V1) / 1000)
                    ' Same as the BCFix1CBForm case, writing to BCFlex1CBForm, with the length
                    ' term also L0 alone.
                    Case "BCFlex1CBForm"
                        ' This is the last target case; an f that matches none of the cases leaves
                        ' every form unchanged.
                        BCFlex1CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        BCFlex1CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(dataline) / 1000)
                        BCFlex1CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(FMM))
                        BCFlex1CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(dataline1) / 1000)
                        If ComboBox2.SelectedIndex = 0 Then
                            Dim L0, Bb, Db, Hc As Double
                            If TextBox14.Text = "1" Then L0 = Val(BCFlex1CBForm.TextBox1.Text)
                            Bb = Val(BCFlex1CBForm.TextBox10.Text)

                            Db = Val(TextBox7.Text * 1000) / 1000
                            Hc = Val(TextBox5.Text)

                            Dim t, t2 As Double
                            ' Example: L0 = 120 with Db = 40 and Hc = 1.0 gives 9.6 + 6 = 15.6,
                            ' above the floor of 12, so 15.6 is written.
                            t = 0.08 * (L0) + 0.15 * Db * Hc
                            t2 = 0.3 * Db * Hc

                            If t < t2 Then
                                BCFlex1CBForm.TextBox42.Text = t2.ToString(CultureInfo.InvariantCulture)
                            Else
                                BCFlex1CBForm.TextBox42.Text = t.ToString(CultureInfo.InvariantCulture)
                            End If
                            If ComboBox1.SelectedIndex = 0 Then
                                ' With the 15.6 hinge length, FMM = "0.003" and yieldValue 0.0005
                                ' give 0.0025 × 15.6 = 0.039, shown as "0.03900".
                                BCFlex1CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(BCFlex1CBForm.TextBox42.Text)))
                            Else
                                BCFlex1CBForm.TextBox47.Text = ""
                            End If
                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            BCFlex1CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If BCFlex1CBForm.TextBox42.Text <> "" Then
                                    BCFlex1CBForm.TextBox47.Text = String.Format("{0:0.00000}", ((Val(FMM) - yieldValue) * Val(BCFlex1CBForm.TextBox42.Text)))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If
                        BCFlex1CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(displacement) / 1000)
                        ' After this, the method ends with reRun already reset to 0, so the next
                        ' call starts again with a first pass.
                        BCFlex1CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(V1) / 1000)
                End Select
            End If
        End If


    End Sub
#End Region

End Class
