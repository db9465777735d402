Imports System.Globalization
Partial Public Class Dialog36
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads PMCurve\tempControlPoints.out, picks the yield ("1.00"), ultimate ("3.00"/"3.50") and
    ''' maximum (above 4) lines, runs a second analysis pass, then fills Dialog38 and, on OK, the
    ''' column form named by f. If the file does not exist, nothing is changed and no message is
    ''' shown.
    ''' </summary>
    Private Sub readTemp1()
        'this subroutine open tempControlPoints.out file, read values from the file
        Dim strvar As String
        ' pathString holds only the folder. The file name is appended separately for the existence
        ' check and for the reader, so a change to the file name has to be made in both places.
        Dim pathString As String
        ' strTol, strPhi and strEcu are overwritten by each line that gets past the space check.
        ' After the loop they hold the fields of the last such line, whatever its code. The values
        ' kept for each state are the copies made inside the code checks.
        Dim strTol, strPhi, strEcu, strPmax, strPmaxDisp As String
        ' strfypPlus4 receives the fifth field of the last line whose code is above 4. Divided by
        ' 1000, it later becomes TextBox46 on Dialog38 and on the calling form.
        Dim strfypPlus2, strfypPlus4 As String
        ' strds1 is the sixth field of the "1.00" line, and strou2 is the sixth field of the last
        ' line above 4. strou2 reaches TextBox45 unscaled and is also the starting point of the
        ' first-pass limit in tv.
        Dim strds1, strec2, strou2 As String
        ' Every captured field starts empty so that, when the file has no line for a state, Val
        ' later turns it into 0. The zero checks on Dialog38's text boxes rely on this.
        strTol = ""
        strPhi = ""
        strEcu = ""
        ' strvar is the divisor in yieldValue. While it is empty, Val returns 0 and yieldValue
        ' takes its zero branch, so no division is attempted.
        strvar = ""
        strec2 = ""
        strfypPlus4 = ""

        strds1 = ""
        strfypPlus2 = ""
        strou2 = ""
        ' strPmax and strPmaxDisp start empty, so when the file has no matching line none of the
        ' Label58 or Label1 failure texts is chosen by this call.
        strPmax = ""
        strPmaxDisp = ""
        ' The folder is taken relative to the application's own directory, not the current working
        ' directory.
        pathString = My.Application.Info.DirectoryPath & "\PMCurve"
        ' The check is only on existence; a file that exists but is empty still reaches the
        ' calculations, where every captured value is 0.
        Dim fInfo1 As New System.IO.FileInfo(pathString & "\tempControlPoints.out")
        ' When the file is missing, reRun is neither reset nor used, rerunFORTRAN1 is not called
        ' and savedata does not run, so reRun keeps whatever value it had before the call.
        If fInfo1.Exists Then

            ' The reader is opened on the same path that FileInfo checked. If the file disappears
            ' or is locked in between, the constructor throws before the Try, and readTemp1 ends
            ' with that exception. Without a byte-order mark, the StreamReader reads the file as
            ' UTF-8.
            Dim fs1 As New System.IO.StreamReader(pathString & "\tempControlPoints.out")
            ' mnp1, fypd, fyp, pmaxd and phid come from this dialog's text boxes, not from the
            ' file. Both passes therefore compute the same numbers, provided those boxes are not
            ' edited between the passes.
            Dim mnp1, fyp, fypd, phid, pmaxd As Double
            ' phiu holds the third field, the state code. It is compared as exact text with
            ' "1.00", "3.00" and "3.50", and numerically through Val with 4.
            Dim phiu, pm1 As String
            ' ff is the 1-based position of the next space found by InStr, or 0 when none remains.
            ' Each cut uses it both to end one field and to start the remainder.
            Dim dd, ff As Integer
            ' strdummy holds the trimmed whole line and str1 the part still to be split. Each cut
            ' removes one field from the left of str1.
            Dim strdummy, str1 As String
            ' These six serve the SELLEZOFix6CBForm case; every later Case has its own set below.
            ' As procedure locals they are all 0 at the start of each call, which is why an
            ' unmatched TextBox14 leaves the depth at 0.
            Dim Dc, Ds, Fy, Bw, Vc, VsMax As Double
            Dim Dcf, Dsf, Fyf As Double
            Dim BcT6, DsT6, FyT6, BwT6, VcT6, VsMaxT6 As Double
            Dim BcfT6, DsfT6, FyfT6 As Double
            Dim Dcfive, Dsfive, Fyfive, Bwfive, Vcfive, VsMaxFive As Double
            Dim DcfiveF, DsfiveF, FyfiveF, BwfiveF, VcfiveF, VsMaxFiveF As Double
            Dim BcfiveT5, DsfiveT5, FyfiveT5, BwfiveT5, VcfiveT5, VsMaxFiveT5 As Double
            Dim BcffiveT5, DsffiveT5, FyffiveT5, BwffiveT5, VcffiveT5, VsMaxffiveT5 As Double
            Dim Dcfour, Dsfour, Fyfour, Bwfour, Vcfour, VsMaxFour As Double
            Dim DcfourF, DsfourF, FyfourF, BwfourF, VcfourF, VsMaxfourF As Double
            Dim BcfourT4, DsfourT4, FyfourT4, BwfourT4, VcfourT4, VsMaxFourT4 As Double
            Dim BcffourT4, DsffourT4, FyffourT4, BwffourT4, VcffourT4, VsMaxffourT4 As Double
            Dim Dcthree, Dsthree, Fythree, Bwthree, Vcthree, VsMaxthree As Double
            Dim DcfiveF3, DsfiveF3, FyfiveF3, BwfiveF3, VcfiveF3, VsMaxFiveF3 As Double
            Dim BcthreeT3, DsthreeT3, FythreeT3, BwthreeT3, VcthreeT3, VsMaxthreeT3 As Double
            Dim BcfthreeT3, DsfthreeT3, FyfthreeT3, BwfthreeT3, VcfthreeT3, VsMaxfthreeT3 As Double
            Dim Dctwo, Dstwo, Fytwo, Bwtwo, Vctwo, VsMaxtwo As Double
            Dim DctwoF2, DstwoF2, FytwoF2, BwtwoF2, VctwoF2, VsMaxtwoF2 As Double
            Dim BctwoT2, DstwoT2, FytwoT2, BwtwoT2, VctwoT2, VsMaxtwoT2 As Double
            Dim BcftwoT2, DsftwoT2, FyftwoT2, BwftwoT2, VcftwoT2, VsMaxftwoT2 As Double
            Dim Dof, Dso, Fyo, Bwo, Vco, VsMaxo As Double
            Dim DofF, DsoF, FyoF, BwoF, VcoF, VsMaxoF As Double
            Dim BcoT1, DsoT1, FyoT1, BwoT1, VcoT1, VsMaxoT1 As Double
            Dim BcfoT1, DsfoT1, FyfoT1, BwfoT1, VcfoT1, VsMaxfoT1 As Double
            pm1 = ""
            phiu = ""
            str1 = ""
            ff = 0
            ' Lines are read one at a time until EndOfStream, so a file with no lines at all skips
            ' the loop and leaves every field empty.
            Try
            ' There is no Catch. An exception raised while a line is parsed leaves the loop,
            ' closes the reader in the Finally, and then leaves readTemp1 entirely. No
            ' calculation, second pass or dialog happens on that call.
            Do While Not fs1.EndOfStream
                ' always read one line
                dd = 0
                ' The whole line is trimmed first so that leading spaces do not produce an empty
                ' first field.
                strdummy = fs1.ReadLine.Trim
                ' Only a space counts as a separator. A line whose fields are separated by tabs
                ' alone contains no space, so ff is 0 and the line is skipped.
                ff = InStr(strdummy, " ", CompareMethod.Text)
                ' Continue Do skips a line without a space, such as a single word or number, and
                ' leaves every captured field as it was.
                If ff = 0 Then Continue Do
                ' Left with length ff includes the separating space, which Trim then removes. For
                ' example, "5 X 1.00 ..." gives pm1 = "5".
                pm1 = Strings.Left(strdummy, ff).Trim
                ' The second field is dropped here and at the next two lines; the third field
                ' becomes phiu, then the fourth, fifth and sixth fields fill strTol, strPhi and
                ' strEcu.
                str1 = Strings.Right(strdummy, Len(strdummy) - ff).Trim
                ' This search finds the end of the second field. For a line with only two fields,
                ' such as "A B", ff is 0 here, so the next Right keeps "B" whole. The following
                ' InStr also returns 0, which leads to the ArgumentException described below.
                ff = InStr(str1, " ", CompareMethod.Text)
                ' Each cut trims the remainder, so runs of several spaces between fields are taken
                ' as one separator. Without the Trim, the next InStr would find a leading space
                ' and return an empty field.
                str1 = Strings.Right(str1, Len(str1) - ff).Trim
                ' From here on, each Left takes ff - 1 characters and stops before the space. The
                ' first cut kept the space and then trimmed it.
                ff = InStr(str1, " ", CompareMethod.Text)
                ' A blank line, or one with no space, is skipped above. Any other line must hold at
                ' least seven space-separated fields. With fewer, InStr returns 0, Strings.Left is
                ' called with a length of -1 and raises an ArgumentException, and the read stops
                ' there.
                phiu = Strings.Left(str1, ff - 1).Trim
                str1 = Strings.Right(str1, Len(str1) - ff).Trim
                ff = InStr(str1, " ", CompareMethod.Text)
                ' strTol is cut in the same way as phiu. Its value is replaced by each later line
                ' that gets this far.
                strTol = Strings.Left(str1, ff - 1).Trim
                str1 = Strings.Right(str1, Len(str1) - ff).Trim
                ff = InStr(str1, " ", CompareMethod.Text)
                ' For example, the line "5 X 1.00 0.02 2000000 1.28E-04 0" yields phiu "1.00",
                ' strTol "0.02", strPhi "2000000" and strEcu "1.28E-04". The trailing "0" is never
                ' read, but its leading space is what allows the sixth field to be cut.
                strPhi = Strings.Left(str1, ff - 1).Trim
                str1 = Strings.Right(str1, Len(str1) - ff).Trim
                ff = InStr(str1, " ", CompareMethod.Text)
                ' strEcu ends at the next space, so anything after the sixth field is ignored,
                ' however many fields follow.
                strEcu = Strings.Left(str1, ff - 1).Trim
                ' The code is matched as exact text, so "1.0" or "1" in the file does not count as
                ' this state. If the file has several "1.00" lines, the last one wins because each
                ' match overwrites the earlier values.
                If phiu = "1.00" Then
                    ' On a "1.00" line, the fifth field becomes strvar, the divisor of yieldValue,
                    ' and the sixth field becomes strds1, its multiplier.
                    strvar = strPhi
                    strds1 = strEcu
                End If
                ' "3.00" and "3.50" feed the same variables, so whichever of them comes later in
                ' the file wins. strPmax records which code it was, and that code selects the
                ' failure text shown further down.
                If (phiu = "3.00" Or phiu = "3.50") Then
                    ' strec2 from this line is the numerator of yieldValue. Divided by 1000, it is
                    ' also the value shown in TextBox44.
                    strec2 = strPhi
                    strfypPlus2 = strEcu
                    ' strPmax stores the exact code text. The later Label58 checks work because
                    ' they compare against the same "3.00" and "3.50" literals used here.
                    strPmax = phiu
                End If
                ' Unlike the two checks above, this one compares numerically, so "4.00" itself is
                ' excluded and any code above 4 counts. The last such line in the file sets
                ' strPmaxDisp, the ultimate curvature and its moment.
                If (Val(phiu) > 4.0) Then
                    ' Val reads leading numeric text, so a code such as "4.5x" counts as 4.5. A
                    ' code that Val cannot read at all gives 0 and is not counted.
                    strfypPlus4 = strPhi
                    strou2 = strEcu
                    ' strPmaxDisp keeps the code as text. A code such as "5.0" passes the numeric
                    ' test above but matches none of the exact Label1 strings below.
                    strPmaxDisp = phiu    'maximum rotation 
                End If
            Loop
            Finally
            ' The reader is closed before the results are computed and before the second pass is
            ' started, so the file is not held open while rerunFORTRAN1 runs.
            fs1.Close()
            End Try

            ' This is the concrete modulus 57000 * sqrt(f'c) with f'c in psi; TextBox4 is
            ' multiplied by 1000 first. For example, TextBox4 = 4 gives 57000 * sqrt(4000), about
            ' 3.605E+06. Text that is not numeric raises an InvalidCastException here instead of
            ' becoming 0 as Val would.
            mnp1 = 57000 * Math.Sqrt(TextBox4.Text * 1000)
            ' This is the total bar area, pi * d^2 / 4 times the count for each of three groups;
            ' the third group is counted twice. For example, TextBox6 = 1 with TextBox7 = 4,
            ' TextBox8 = 0.5 with TextBox9 = 2, and TextBox10 = 0.5 with TextBox11 = 2 give pi *
            ' (1 + 0.125 + 0.25), about 4.32.
            fypd = 3.141592653589793 * (TextBox6.Text * TextBox6.Text / 4 * TextBox7.Text + TextBox8.Text * TextBox8.Text / 4 * TextBox9.Text + TextBox10.Text * TextBox10.Text / 4 * TextBox11.Text * 2)
            ' Concrete modulus times net concrete area, plus TextBox26 * 1000 times bar area. For
            ' example, a 20 by 20 section with fypd = 4.32 and TextBox26 = 29000 gives about
            ' 3.605E+06 * 395.68 + 2.9E+07 * 4.32, or about 1.552E+09.
            fyp = mnp1 * (TextBox1.Text * TextBox2.Text - fypd) + TextBox26.Text * 1000 * fypd 'fyp value from the GUI Ny
            ' This is the polar moment of inertia of a b by h rectangle, b*h*(b^2 + h^2)/12. For
            ' example, 20 by 20 gives 400 * 800 / 12, about 26667.
            pmaxd = TextBox1.Text * TextBox2.Text * (TextBox1.Text * TextBox1.Text + TextBox2.Text * TextBox2.Text) / 12
            ' For example, TextBox5 = 1500 with pmaxd = 26667 gives about 4.0E+10; it is divided
            ' by 1000 before it is sent to the calling form.
            phid = TextBox5.Text * 1000 * pmaxd 'phi value from the GUI My
            ' If neither "3.00" nor "3.50" was read, Label58 and Label9 keep whatever text they
            ' already had. Dialog38 is a default instance, so that text can remain from an earlier
            ' run.
            If strPmax = "3.00" Then
                ' The failure texts here describe the "3.00" and "3.50" codes; Label9 is cleared
                ' so that no second line from an earlier message stays visible.
                Dialog38.Label58.Text = "Concrete extreme fiber strain reaches 0.004."
                Dialog38.Label9.Text = ""
            End If
            If strPmax = "3.50" Then
                Dialog38.Label58.Text = "Tension rebar's strain reaches 0.015."
                Dialog38.Label9.Text = ""
            End If

            ' Only the codes listed here change Label1; any other code above 4 leaves its previous
            ' text. "10.00" deliberately clears the label.
            If strPmaxDisp = "5.00" Then Dialog38.Label1.Text = "Concrete extreme fiber strain reaches its ultimate compression strain."
            ' These label assignments, like those for Label58 and Label9 above, run before the
            ' reRun check. The first pass therefore already changes Dialog38 although it exits
            ' without showing it, and the second pass overwrites these labels only when it reads a
            ' matching code.
            If strPmaxDisp = "6.00" Then Dialog38.Label1.Text = "Buckling of longitudinal rebars."
            If strPmaxDisp = "7.00" Then Dialog38.Label1.Text = "Longitudinal steel's strain reaches 0.09."
            If strPmaxDisp = "10.00" Then Dialog38.Label1.Text = ""
            If strPmaxDisp = "11.00" Then Dialog38.Label1.Text = "Longitudinal rebar lap splice failure."
            ' The checks are separate Ifs on one variable with distinct literals, so at most one
            ' of them matches for a given strPmaxDisp.
            If strPmaxDisp = "12.00" Then Dialog38.Label1.Text = "Longitudinal rebar low cycle fatigue."
            ' The file is read twice. With reRun at 0, the routine stores a new limit in tv and
            ' calls rerunFORTRAN1, then leaves before anything is shown or sent. Results only
            ' reach Dialog38 and the calling form when reRun is nonzero.
            If reRun = 0 Then
                ' varDummy exists only on the first pass. It holds the proposed limit before that
                ' limit is compared with the current Value1TextBox value.
                Dim varDummy As Double
                ' The new limit is 1.3 times the ultimate curvature just read, capped by the value
                ' in Value1TextBox. For example, strou2 = "2.0E-03" gives 2.6E-03; if
                ' Value1TextBox holds 5.0E-03, tv becomes "2.600000E-03".
                varDummy = (Val(strou2) * 1.3)
                ' Val turns empty or non-numeric text in Value1TextBox into 0, so unless varDummy
                ' is negative the Else branch runs. If no line above 4 was read, strou2 is empty
                ' and varDummy is 0, so any positive value in the box gives tv = "0.000000E+00".
                If varDummy < Val(Value1TextBox.Text) Then
                    ' The cap is written in the same six-decimal exponent format as the result
                    ' boxes.
                    tv = String.Format("{0:0.000000E+00}", Val(strou2) * 1.3)
                Else
                    ' In this branch tv takes the box's text exactly as typed, without the
                    ' exponent formatting applied in the other branch.
                    tv = Value1TextBox.Text
                End If
                ' rerunFORTRAN1 is called while reRun is still 0. Nothing in readTemp1 sets reRun
                ' to a nonzero value, so the second pass depends on reRun being changed elsewhere
                ' before readTemp1 runs again.
                rerunFORTRAN1()
                ' Exit Sub leaves before savedata and before the reset of reRun, so the first pass
                ' saves nothing and sends nothing to the calling form.
                Exit Sub
            Else
                ' Value1TextBox gets tempV1 back before savedata runs, so the saved data holds
                ' tempV1's value and not the limit used for the second pass.
                Value1TextBox.Text = tempV1
                ' savedata runs before Dialog38 is shown, so it runs whether the user later
                ' presses OK or cancels.
                Call savedata()
            End If
            ' This resets the flag so the next call starts again with the first pass. Only the
            ' nonzero path reaches this line.
            reRun = 0

            'give values to ShearDialog
            Dim yieldValue As Double = If(Val(strvar) = 0, 0, Val(strec2) / Val(strvar) * Val(strds1))
            ' The If operator evaluates only the chosen branch, so a zero strvar gives 0 instead
            ' of the Infinity or NaN a Double division would produce. For example, strvar
            ' "2000000", strec2 "2500000" and strds1 "1.28E-04" give 2500000 / 2000000 * 1.28E-04
            ' = 1.6E-04, shown as "1.600000E-04".
            Dialog38.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
            ' The moment at the "3.00"/"3.50" line is divided by 1000, the same scale used for the
            ' maximum moment below.
            Dialog38.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(strec2) / 1000)
            ' The zero test compares the formatted text, so only an exact "0.000000E+00" triggers
            ' it, as a missing "1.00" line does. This runs after the failure texts
            ' above, so it replaces whatever Label58 and Label9 were given.
            If Dialog38.TextBox43.Text = "0.000000E+00" Or Dialog38.TextBox44.Text = "0.000000E+00" Then
                Dialog38.Label58.Text = "Possibly program stopped prior to the occurrence of yield or ultimate"
                ' This second line pairs with Label58; both are set together so the message reads
                ' as one sentence across the two labels.
                Dialog38.Label9.Text = "curvature. Adjust maximum curvature analyzed, and rerun the program."
            End If
            ' The ultimate curvature is taken unscaled from the sixth field of the last line with
            ' a code above 4.
            Dialog38.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(strou2))
            ' For example, a fifth field of "2500000" is shown as "2.500000E+03".
            Dialog38.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(strfypPlus4) / 1000)
            ' This runs after the Label1 texts chosen from strPmaxDisp, so a zero ultimate
            ' curvature or moment replaces any failure mode already set there.
            If Dialog38.TextBox45.Text = "0.000000E+00" Or Dialog38.TextBox46.Text = "0.000000E+00" Then
                ' This text is set whatever strPmaxDisp held. For example, a "7.00" line whose
                ' sixth field is "0" makes TextBox45 "0.000000E+00", so "Solution not found."
                ' replaces the steel-strain text.
                Dialog38.Label1.Text = "Solution not found."
            End If
            ' Dialog38 takes this dialog's caption, so the result window shows which run it
            ' belongs to.
            Dialog38.Text = Me.Text
            ' ShowDialog blocks until Dialog38 closes. The values sent below are recomputed from
            ' the parsed strings, not read back from Dialog38's text boxes, so edits made there
            ' are not passed on.
            Dialog38.ShowDialog()

            ' Cancel or closing Dialog38 any other way sends nothing back; the values stay only in
            ' Dialog38.
            If Dialog38.DialogResult = DialogResult.OK Then 'send these values to the crews that open this dialog
                ' f names the form that opened this dialog. A name with no matching Case sends
                ' nothing, even after OK.
                Select Case f
                    ' Each Case writes to the default instance of the named form. The values
                    ' written are the same yieldValue and scaled strings already placed on
                    ' Dialog38.
                    Case "SELLEZOFix6CBForm"
                        ' TextBox43 to TextBox46 are written before ComboBox2 is checked. These
                        ' four therefore arrive on OK even when ComboBox2 has neither index 0 nor
                        ' index 1.
                        SELLEZOFix6CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        SELLEZOFix6CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(strec2) / 1000)
                        SELLEZOFix6CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(strou2))
                        SELLEZOFix6CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(strfypPlus4) / 1000)

                        ' Index 0 computes the shear capacity here. The depth read depends on
                        ' TextBox14; a TextBox14 value outside "1" to "6" leaves Dc at 0, because
                        ' the local Double starts at 0 on every call.
                        If ComboBox2.SelectedIndex = 0 Then
                            ' TextBox14 is compared as exact text, so " 1" or "01" selects no box
                            ' and Dc stays 0. With Dc = 0, Ds = 2, Fy = 60 and Bw = 1, Vc is 0.08
                            ' * (-0.5) + 9 = 8.96, so VsMax (18) is written.
                            If TextBox14.Text = "1" Then
                                Dc = Val(SELLEZOFix6CBForm.TextBox1.Text)
                            End If
                            If TextBox14.Text = "2" Then
                                Dc = Val(SELLEZOFix6CBForm.TextBox2.Text)
                            End If

                            If TextBox14.Text = "3" Then
                                Dc = Val(SELLEZOFix6CBForm.TextBox3.Text)
                            End If
                            If TextBox14.Text = "4" Then
                                Dc = Val(SELLEZOFix6CBForm.TextBox4.Text)
                            End If
                            If TextBox14.Text = "5" Then
                                ' For "5" and "6" the depth is read from L5TextBox and L6TextBox
                                ' instead of a numbered TextBox on the calling form.
                                Dc = Val(SELLEZOFix6CBForm.L5TextBox.Text)
                            End If
                            If TextBox14.Text = "6" Then
                                Dc = Val(SELLEZOFix6CBForm.L6TextBox.Text)
                            End If
                            ' Ds comes from the calling form's TextBox10 whatever TextBox14 holds.
                            ' Val makes an empty or non-numeric box 0, which removes the Ds term
                            ' from Vc.
                            Ds = Val(SELLEZOFix6CBForm.TextBox10.Text)
                            ' Multiplying the text by 1000 converts it to Double; Val and the
                            ' division by 1000 then give back the same number. For example, "60"
                            ' becomes 60000 and then 60. Non-numeric text raises an
                            ' InvalidCastException here rather than yielding 0.
                            Fy = Val(TextBox22.Text * 1000) / 1000
                            ' Bw comes from this dialog's TextBox6, the same text squared in fypd
                            ' above, so that box has already been read as a number before this
                            ' line. For example, "1" gives Bw = 1 and VsMax = 0.3 * Fy.
                            Bw = Val(TextBox6.Text)

                            ' For example, Dc = 30, Ds = 2, Fy = 60 and Bw = 1 give Vc = 0.08 *
                            ' 14.5 + 9 = 10.16.
                            Vc = 0.08 * ((Dc - Ds / 2) / 2) + 0.15 * Fy * Bw
                            ' For the same inputs, VsMax = 0.3 * 60 * 1 = 18.
                            VsMax = 0.3 * Fy * Bw
                            ' The larger of the two is kept. Since VsMax - 0.15*Fy*Bw =
                            ' 0.15*Fy*Bw, Vc wins only when 0.08 * ((Dc - Ds/2)/2) exceeds 0.15 *
                            ' Fy * Bw. In the example above, 18 is written.
                            If Vc < VsMax Then
                                ' The Double is turned into text in the invariant culture, without a
                                ' format string, for example "18".
                                SELLEZOFix6CBForm.TextBox42.Text = VsMax.ToString(CultureInfo.InvariantCulture)
                            Else
                                ' The Else branch also covers a tie. For example, with TextBox6
                                ' set to "0", VsMax is 0 and Vc is 0.04 * (Dc - Ds/2), so any
                                ' positive depth term is written here.
                                SELLEZOFix6CBForm.TextBox42.Text = Vc.ToString(CultureInfo.InvariantCulture)
                            End If

                            ' ComboBox1 is read from this dialog. Any index other than 0,
                            ' including -1 when nothing is selected, empties TextBox47.
                            If ComboBox1.SelectedIndex = 0 Then
                                ' The plastic rotation is (ultimate curvature - yield curvature)
                                ' times TextBox42. TextBox42 is read back through Val, which
                                ' accepts only a period as the decimal separator. For example,
                                ' (2.0E-03 - 1.6E-04) * 18 = 0.03312 gives "0.03312".
                                SELLEZOFix6CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(SELLEZOFix6CBForm.TextBox42.Text))
                            Else
                                ' For index 1 on ComboBox1, the rotation box is emptied so no
                                ' figure from an earlier run stays visible.
                                SELLEZOFix6CBForm.TextBox47.Text = ""
                            End If

                        End If
                        ' Index 1 does not compute a shear capacity; it keeps the TextBox42 typed on
                        ' the calling form and empties TextBox47 first.
                        If ComboBox2.SelectedIndex = 1 Then
                            ' Index 1 first empties TextBox47, so a rotation from an earlier run
                            ' does not survive unless it is recomputed just below.
                            SELLEZOFix6CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                ' TextBox42 here is whatever was typed on the calling form, and
                                ' only emptiness is tested. Text that Val cannot read, such as
                                ' "abc", counts as 0, so TextBox47 becomes "0.00000" instead of
                                ' the message being shown.
                                If SELLEZOFix6CBForm.TextBox42.Text <> "" Then
                                    SELLEZOFix6CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(SELLEZOFix6CBForm.TextBox42.Text))
                                Else
                                    ' The message box only informs. TextBox47 stays empty, and the
                                    ' rest of the case, including TextBox48 and TextBox49, still
                                    ' runs after the box is closed.
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        ' fyp and phid are divided by 1000 before being sent. For example, fyp of
                        ' about 1.552E+09 becomes about 1.552000E+06, and phid of 4.0E+10 becomes
                        ' "4.000000E+07".
                        SELLEZOFix6CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(fyp) / 1000)
                        SELLEZOFix6CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(phid) / 1000)

                    ' The same steps as the "SELLEZOFix6CBForm" case are applied to the flexible
                    ' six-bar form; TextBox14 accepts "1" to "6".
                    Case "SELLEZOFlex6CBForm"
                        SELLEZOFlex6CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        SELLEZOFlex6CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(strec2) / 1000)
                        SELLEZOFlex6CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(strou2))
                        SELLEZOFlex6CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(strfypPlus4) / 1000)

                        ' A TextBox14 value outside "1" to "6" leaves Dcf at 0, so only Dsf, Fyf
                        ' and Bw shape Vc.
                        If ComboBox2.SelectedIndex = 0 Then
                            ' Dcf is chosen by the same exact-text match on TextBox14. For
                            ' example, "3" reads this form's TextBox3.
                            If TextBox14.Text = "1" Then
                                Dcf = Val(SELLEZOFlex6CBForm.TextBox1.Text)
                            End If
                            If TextBox14.Text = "2" Then
                                Dcf = Val(SELLEZOFlex6CBForm.TextBox2.Text)
                            End If

                            If TextBox14.Text = "3" Then
                                Dcf = Val(SELLEZOFlex6CBForm.TextBox3.Text)
                            End If
                            If TextBox14.Text = "4" Then
                                Dcf = Val(SELLEZOFlex6CBForm.TextBox4.Text)
                            End If
                            If TextBox14.Text = "5" Then
                                Dcf = Val(SELLEZOFlex6CBForm.L5TextBox.Text)
                            End If
                            If TextBox14.Text = "6" Then
                                Dcf = Val(SELLEZOFlex6CBForm.L6TextBox.Text)
                            End If
                            ' Dsf and Fyf are set only in this case. Exactly one Case runs per
                            ' call, so no value from the SELLEZOFix6CBForm case reaches this one.
                            Dsf = Val(SELLEZOFlex6CBForm.TextBox10.Text)
                            Fyf = Val(TextBox22.Text * 1000) / 1000
                            ' Bw is the variable also used by the SELLEZOFix6CBForm case, but
                            ' because only one Case runs, its value here comes from TextBox6 at
                            ' this line.
                            Bw = Val(TextBox6.Text)

                            ' For example, Dcf = 30, Dsf = 2, Fyf = 60 and Bw = 1 give Vc = 10.16
                            ' against VsMax = 18, so 18 is written.
                            Vc = 0.08 * ((Dcf - Dsf / 2) / 2) + 0.15 * Fyf * Bw
                            VsMax = 0.3 * Fyf * Bw
                            If Vc < VsMax Then
                                SELLEZOFlex6CBForm.TextBox42.Text = VsMax.ToString(CultureInfo.InvariantCulture)
                            Else
                                SELLEZOFlex6CBForm.TextBox42.Text = Vc.ToString(CultureInfo.InvariantCulture)
                            End If

                            ' This uses the same curvature difference as the other cases, times
                            ' this form's TextBox42.
                            If ComboBox1.SelectedIndex = 0 Then
                                ' For example, strou2 "2.0E-03", yieldValue 1.6E-04 and TextBox42
                                ' "10.5" give 1.84E-03 * 10.5 = 0.01932, shown as "0.01932".
                                SELLEZOFlex6CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(SELLEZOFlex6CBForm.TextBox42.Text))
                            Else
                                SELLEZOFlex6CBForm.TextBox47.Text = ""
                            End If

                        End If
                        ' When ComboBox2 has index 0, the block above has just filled TextBox42
                        ' and this block is skipped. A single index cannot satisfy both tests, so
                        ' at most one of the two blocks runs.
                        If ComboBox2.SelectedIndex = 1 Then
                            SELLEZOFlex6CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If SELLEZOFlex6CBForm.TextBox42.Text <> "" Then
                                    SELLEZOFlex6CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(SELLEZOFlex6CBForm.TextBox42.Text))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        ' fyp and phid do not depend on the file, so on OK these two boxes receive
                        ' the same numbers whatever the analysis found.
                        SELLEZOFlex6CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(fyp) / 1000)
                        SELLEZOFlex6CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(phid) / 1000)


                    ' For the BC fixed six-bar form, TextBox14 accepts "1" to "6". Any other value
                    ' leaves BcT6 at 0.
                    Case "BCFix6CBForm"
                        BCFix6CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        BCFix6CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(strec2) / 1000)
                        BCFix6CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(strou2))
                        BCFix6CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(strfypPlus4) / 1000)

                        ' For the BC forms the depth variable is named with Bc, and it is chosen
                        ' by TextBox14 in the same way as the SELLEZO cases.
                        If ComboBox2.SelectedIndex = 0 Then
                            If TextBox14.Text = "1" Then
                                BcT6 = Val(BCFix6CBForm.TextBox1.Text)
                            End If
                            If TextBox14.Text = "2" Then
                                BcT6 = Val(BCFix6CBForm.TextBox2.Text)
                            End If

                            If TextBox14.Text = "3" Then
                                BcT6 = Val(BCFix6CBForm.TextBox3.Text)
                            End If
                            If TextBox14.Text = "4" Then
                                BcT6 = Val(BCFix6CBForm.TextBox4.Text)
                            End If
                            If TextBox14.Text = "5" Then
                                BcT6 = Val(BCFix6CBForm.L5TextBox.Text)
                            End If
                            If TextBox14.Text = "6" Then
                                BcT6 = Val(BCFix6CBForm.L6TextBox.Text)
                            End If
                            ' DsT6 is read from BCFix6CBForm's own TextBox10 and not from the form
                            ' of any other case.
                            DsT6 = Val(BCFix6CBForm.TextBox10.Text)
                            FyT6 = Val(TextBox22.Text * 1000) / 1000
                            BwT6 = Val(TextBox6.Text)
                            ' The same rule as the SELLEZO forms applies, with BcT6 in place of Dc.
                            VcT6 = 0.08 * ((BcT6 - DsT6 / 2) / 2) + 0.15 * FyT6 * BwT6
                            ' For example, TextBox14 "4" with BCFix6CBForm.TextBox4 "40",
                            ' TextBox10 "2", FyT6 = 60 and BwT6 = 0.2 gives VcT6 = 0.08 * 19.5 +
                            ' 1.8 = 3.36 against VsMaxT6 = 3.6, so "3.6" is written.
                            VsMaxT6 = 0.3 * FyT6 * BwT6
                            ' The larger of VcT6 and VsMaxT6 is written, so with FyT6 = 60 and
                            ' BwT6 = 1 the result is never below 18.
                            If VcT6 < VsMaxT6 Then
                                BCFix6CBForm.TextBox42.Text = VsMaxT6.ToString(CultureInfo.InvariantCulture)
                            Else
                                ' VcT6 wins once the depth term outgrows 0.15 * FyT6 * BwT6. For
                                ' example, a depth of 200 with DsT6 = 2, FyT6 = 60 and BwT6 = 0.2
                                ' gives about 7.96 + 1.8 = 9.76, which is written against 3.6.
                                BCFix6CBForm.TextBox42.Text = VcT6.ToString(CultureInfo.InvariantCulture)
                            End If

                            If ComboBox1.SelectedIndex = 0 Then
                                ' The "0.00000" format rounds to five decimals. For example,
                                ' TextBox42 "3.6" with a curvature difference of 1.84E-03 gives
                                ' 0.006624, shown as "0.00662".
                                BCFix6CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(BCFix6CBForm.TextBox42.Text))
                            Else
                                BCFix6CBForm.TextBox47.Text = ""
                            End If

                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            BCFix6CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If BCFix6CBForm.TextBox42.Text <> "" Then
                                    BCFix6CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(BCFix6CBForm.TextBox42.Text))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        BCFix6CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(fyp) / 1000)
                        BCFix6CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(phid) / 1000)

                    ' For the BC flexible six-bar form, TextBox14 accepts "1" to "6".
                    Case "BCFlex6CBForm"
                        BCFlex6CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        BCFlex6CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(strec2) / 1000)
                        BCFlex6CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(strou2))
                        BCFlex6CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(strfypPlus4) / 1000)

                        ' For this form, as in the other six-bar cases, "5" and "6" read L5TextBox
                        ' and L6TextBox.
                        If ComboBox2.SelectedIndex = 0 Then
                            If TextBox14.Text = "1" Then
                                BcfT6 = Val(BCFlex6CBForm.TextBox1.Text)
                            End If
                            If TextBox14.Text = "2" Then
                                BcfT6 = Val(BCFlex6CBForm.TextBox2.Text)
                            End If

                            If TextBox14.Text = "3" Then
                                BcfT6 = Val(BCFlex6CBForm.TextBox3.Text)
                            End If
                            If TextBox14.Text = "4" Then
                                BcfT6 = Val(BCFlex6CBForm.TextBox4.Text)
                            End If
                            If TextBox14.Text = "5" Then
                                BcfT6 = Val(BCFlex6CBForm.L5TextBox.Text)
                                VcT6 = 0.08 * ((BcfT6 - DsfT6 / 2) / 2) + 0.15 * FyfT6 * BwT6
                            End If
                            If TextBox14.Text = "6" Then
                                BcfT6 = Val(BCFlex6CBForm.L6TextBox.Text)
                                VcT6 = 0.08 * ((BcfT6 - DsfT6 / 2) / 2) + 0.15 * FyfT6 * BwT6
                            End If
                            DsfT6 = Val(BCFlex6CBForm.TextBox10.Text)
                            FyfT6 = Val(TextBox22.Text * 1000) / 1000
                            ' BwT6 is the variable also used by the BCFix6CBForm case; only one
                            ' Case runs, so its value here comes from TextBox6.
                            BwT6 = Val(TextBox6.Text)
                            ' For example, BcfT6 = 30, DsfT6 = 2, FyfT6 = 60 and BwT6 = 1 give
                            ' 0.08 * 14.5 + 9 = 10.16 against VsMaxT6 = 18, so "18" is written.
                            VcT6 = 0.08 * ((BcfT6 - DsfT6 / 2) / 2) + 0.15 * FyfT6 * BwT6
                            ' VsMaxT6 depends only on FyfT6 and BwT6, never on the depth chosen by
                            ' TextBox14.
                            VsMaxT6 = 0.3 * FyfT6 * BwT6
                            If VcT6 < VsMaxT6 Then
                                BCFlex6CBForm.TextBox42.Text = VsMaxT6.ToString(CultureInfo.InvariantCulture)
                            Else
                                BCFlex6CBForm.TextBox42.Text = VcT6.ToString(CultureInfo.InvariantCulture)
                            End If

                            If ComboBox1.SelectedIndex = 0 Then
                                BCFlex6CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(BCFlex6CBForm.TextBox42.Text))
                            Else
                                BCFlex6CBForm.TextBox47.Text = ""
                            End If

                        End If
                        ' When nothing is selected in ComboBox2, its index is -1, so neither this
                        ' block nor the one above runs, and TextBox42 and TextBox47 on this form
                        ' keep their earlier text.
                        If ComboBox2.SelectedIndex = 1 Then
                            BCFlex6CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If BCFlex6CBForm.TextBox42.Text <> "" Then
                                    BCFlex6CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(BCFlex6CBForm.TextBox42.Text))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        BCFlex6CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(fyp) / 1000)
                        BCFlex6CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(phid) / 1000)

                    ' Five-bar forms have no L6TextBox, so TextBox14 accepts "1" to "5"; "6"
                    ' leaves Dcfive at 0.
                    Case "SELLEZOFix5CBForm"
                        SELLEZOFix5CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        SELLEZOFix5CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(strec2) / 1000)
                        SELLEZOFix5CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(strou2))
                        SELLEZOFix5CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(strfypPlus4) / 1000)

                        If ComboBox2.SelectedIndex = 0 Then
                            If TextBox14.Text = "1" Then
                                Dcfive = Val(SELLEZOFix5CBForm.TextBox1.Text)
                            End If
                            If TextBox14.Text = "2" Then
                                Dcfive = Val(SELLEZOFix5CBForm.TextBox2.Text)
                            End If

                            If TextBox14.Text = "3" Then
                                Dcfive = Val(SELLEZOFix5CBForm.TextBox3.Text)
                            End If
                            If TextBox14.Text = "4" Then
                                Dcfive = Val(SELLEZOFix5CBForm.TextBox4.Text)
                            End If
                            If TextBox14.Text = "5" Then
                                Dcfive = Val(SELLEZOFix5CBForm.L5TextBox.Text)
                            End If
                            ' Dsfive is read from this five-bar form's own TextBox10 whatever
                            ' TextBox14 holds.
                            Dsfive = Val(SELLEZOFix5CBForm.TextBox10.Text)
                            Fyfive = Val(TextBox22.Text * 1000) / 1000
                            Bwfive = Val(TextBox6.Text)

                            ' For example, Dcfive = 25, Dsfive = 1, Fyfive = 60 and Bwfive = 0.5
                            ' give 0.08 * 12.25 + 4.5 = 5.48, against VsMaxFive = 9, so 9 is
                            ' written.
                            Vcfive = 0.08 * ((Dcfive - Dsfive / 2) / 2) + 0.15 * Fyfive * Bwfive
                            VsMaxFive = 0.3 * Fyfive * Bwfive
                            If Vcfive < VsMaxFive Then
                                ' With FyFive = 60 and Bwfive = 0.5, VsMaxFive is 9. Vcfive
                                ' exceeds it only when 0.04 * (Dcfive - Dsfive/2) is above 4.5;
                                ' with Dsfive = 1 that means Dcfive above 113.
                                SELLEZOFix5CBForm.TextBox42.Text = VsMaxFive.ToString(CultureInfo.InvariantCulture)
                            Else
                                SELLEZOFix5CBForm.TextBox42.Text = Vcfive.ToString(CultureInfo.InvariantCulture)
                            End If

                            If ComboBox1.SelectedIndex = 0 Then
                                ' For example, TextBox42 "9", strou2 "2.0E-03" and yieldValue
                                ' 1.6E-04 give 1.84E-03 * 9 = 0.01656, shown as "0.01656".
                                SELLEZOFix5CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(SELLEZOFix5CBForm.TextBox42.Text))
                            Else
                                SELLEZOFix5CBForm.TextBox47.Text = ""
                            End If

                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            SELLEZOFix5CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If SELLEZOFix5CBForm.TextBox42.Text <> "" Then
                                    SELLEZOFix5CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(SELLEZOFix5CBForm.TextBox42.Text))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        SELLEZOFix5CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(fyp) / 1000)
                        SELLEZOFix5CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(phid) / 1000)


                    ' For the SELLEZO flexible five-bar form, TextBox14 accepts "1" to "5".
                    Case "SELLEZOFlex5CBForm"
                        SELLEZOFlex5CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        SELLEZOFlex5CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(strec2) / 1000)
                        SELLEZOFlex5CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(strou2))
                        SELLEZOFlex5CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(strfypPlus4) / 1000)

                        If ComboBox2.SelectedIndex = 0 Then
                            If TextBox14.Text = "1" Then
                                DcfiveF = Val(SELLEZOFlex5CBForm.TextBox1.Text)
                            End If
                            If TextBox14.Text = "2" Then
                                DcfiveF = Val(SELLEZOFlex5CBForm.TextBox2.Text)
                            End If

                            If TextBox14.Text = "3" Then
                                DcfiveF = Val(SELLEZOFlex5CBForm.TextBox3.Text)
                            End If
                            If TextBox14.Text = "4" Then
                                DcfiveF = Val(SELLEZOFlex5CBForm.TextBox4.Text)
                            End If
                            If TextBox14.Text = "5" Then
                                DcfiveF = Val(SELLEZOFlex5CBForm.L5TextBox.Text)
                            End If
                            ' DsfiveF is read from SELLEZOFlex5CBForm.TextBox10 whatever TextBox14
                            ' holds.
                            DsfiveF = Val(SELLEZOFlex5CBForm.TextBox10.Text)
                            FyfiveF = Val(TextBox22.Text * 1000) / 1000
                            BwfiveF = Val(TextBox6.Text)

                            ' For example, DcfiveF = 120, DsfiveF = 2, FyfiveF = 60 and BwfiveF =
                            ' 0.5 give 0.08 * 59.5 + 4.5, about 9.26. That exceeds VsMaxFiveF = 9,
                            ' so the Else branch writes VcfiveF.
                            VcfiveF = 0.08 * ((DcfiveF - DsfiveF / 2) / 2) + 0.15 * FyfiveF * BwfiveF
                            VsMaxFiveF = 0.3 * FyfiveF * BwfiveF
                            If VcfiveF < VsMaxFiveF Then
                                SELLEZOFlex5CBForm.TextBox42.Text = VsMaxFiveF.ToString(CultureInfo.InvariantCulture)
                            Else
                                SELLEZOFlex5CBForm.TextBox42.Text = VcfiveF.ToString(CultureInfo.InvariantCulture)
                            End If

                            If ComboBox1.SelectedIndex = 0 Then
                                SELLEZOFlex5CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(SELLEZOFlex5CBForm.TextBox42.Text))
                            Else
                                SELLEZOFlex5CBForm.TextBox47.Text = ""
                            End If

                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            SELLEZOFlex5CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If SELLEZOFlex5CBForm.TextBox42.Text <> "" Then
                                    SELLEZOFlex5CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(SELLEZOFlex5CBForm.TextBox42.Text))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        SELLEZOFlex5CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(fyp) / 1000)
                        SELLEZOFlex5CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(phid) / 1000)

                    ' For the BC fixed five-bar form, TextBox14 accepts "1" to "5". Any other
                    ' value leaves BcfiveT5 at 0.
                    Case "BCFix5CBForm"
                        BCFix5CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        BCFix5CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(strec2) / 1000)
                        BCFix5CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(strou2))
                        BCFix5CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(strfypPlus4) / 1000)

                        If ComboBox2.SelectedIndex = 0 Then
                            If TextBox14.Text = "1" Then
                                BcfiveT5 = Val(BCFix5CBForm.TextBox1.Text)
                            End If
                            If TextBox14.Text = "2" Then
                                BcfiveT5 = Val(BCFix5CBForm.TextBox2.Text)
                            End If

                            If TextBox14.Text = "3" Then
                                BcfiveT5 = Val(BCFix5CBForm.TextBox3.Text)
                            End If
                            If TextBox14.Text = "4" Then
                                BcfiveT5 = Val(BCFix5CBForm.TextBox4.Text)
                            End If
                            If TextBox14.Text = "5" Then
                                BcfiveT5 = Val(BCFix5CBForm.L5TextBox.Text)
                            End If
                            DsfiveT5 = Val(BCFix5CBForm.TextBox10.Text)
                            FyfiveT5 = Val(TextBox22.Text * 1000) / 1000
                            BwfiveT5 = Val(TextBox6.Text)

                            ' With TextBox6 set to "0", BwfiveT5 and VsMaxFiveT5 are 0 and
                            ' VcfiveT5 reduces to 0.08 * ((BcfiveT5 - DsfiveT5/2)/2). For example,
                            ' 30 and 2 give 1.16, which the Else branch writes.
                            VcfiveT5 = 0.08 * ((BcfiveT5 - DsfiveT5 / 2) / 2) + 0.15 * FyfiveT5 * BwfiveT5
                            VsMaxFiveT5 = 0.3 * FyfiveT5 * BwfiveT5
                            If VcfiveT5 < VsMaxFiveT5 Then
                                BCFix5CBForm.TextBox42.Text = VsMaxFiveT5.ToString(CultureInfo.InvariantCulture)
                            Else
                                BCFix5CBForm.TextBox42.Text = VcfiveT5.ToString(CultureInfo.InvariantCulture)
                            End If

                            If ComboBox1.SelectedIndex = 0 Then
                                BCFix5CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(BCFix5CBForm.TextBox42.Text))
                            Else
                                BCFix5CBForm.TextBox47.Text = ""
                            End If

                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            BCFix5CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If BCFix5CBForm.TextBox42.Text <> "" Then
                                    BCFix5CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(BCFix5CBForm.TextBox42.Text))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        BCFix5CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(fyp) / 1000)
                        BCFix5CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(phid) / 1000)


                    ' For the BC flexible five-bar form, TextBox14 accepts "1" to "5".
                    Case "BCFlex5CBForm"
                        BCFlex5CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        BCFlex5CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(strec2) / 1000)
                        BCFlex5CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(strou2))
                        BCFlex5CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(strfypPlus4) / 1000)

                        If ComboBox2.SelectedIndex = 0 Then
                            If TextBox14.Text = "1" Then
                                BcffiveT5 = Val(BCFlex5CBForm.TextBox1.Text)
                            End If
                            If TextBox14.Text = "2" Then
                                BcffiveT5 = Val(BCFlex5CBForm.TextBox2.Text)
                            End If

                            If TextBox14.Text = "3" Then
                                BcffiveT5 = Val(BCFlex5CBForm.TextBox3.Text)
                            End If
                            If TextBox14.Text = "4" Then
                                BcffiveT5 = Val(BCFlex5CBForm.TextBox4.Text)
                            End If
                            If TextBox14.Text = "5" Then
                                BcffiveT5 = Val(BCFlex5CBForm.L5TextBox.Text)
                            End If
                            ' Because 0.08 * ((D - Ds/2)/2) = 0.04 * D - 0.02 * Ds, each unit of
                            ' DsffiveT5 lowers VcffiveT5 by 0.02. For example, raising it from 2
                            ' to 4 takes 0.04 off.
                            DsffiveT5 = Val(BCFlex5CBForm.TextBox10.Text)
                            FyffiveT5 = Val(TextBox22.Text * 1000) / 1000
                            BwffiveT5 = Val(TextBox6.Text)

                            VcffiveT5 = 0.08 * ((BcffiveT5 - DsffiveT5 / 2) / 2) + 0.15 * FyffiveT5 * BwffiveT5
                            VsMaxffiveT5 = 0.3 * FyffiveT5 * BwffiveT5
                            If VcffiveT5 < VsMaxffiveT5 Then
                                BCFlex5CBForm.TextBox42.Text = VsMaxffiveT5.ToString(CultureInfo.InvariantCulture)
                            Else
                                BCFlex5CBForm.TextBox42.Text = VcffiveT5.ToString(CultureInfo.InvariantCulture)
                            End If

                            If ComboBox1.SelectedIndex = 0 Then
                                BCFlex5CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(BCFlex5CBForm.TextBox42.Text))
                            Else
                                BCFlex5CBForm.TextBox47.Text = ""
                            End If

                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            BCFlex5CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If BCFlex5CBForm.TextBox42.Text <> "" Then
                                    BCFlex5CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(BCFlex5CBForm.TextBox42.Text))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        BCFlex5CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(fyp) / 1000)
                        BCFlex5CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(phid) / 1000)

                    ' Four-bar forms read only TextBox1 to TextBox4, so TextBox14 accepts "1" to
                    ' "4"; "5" or "6" leaves Dcfour at 0.
                    Case "SELLEZOFix4CBForm"
                        SELLEZOFix4CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        SELLEZOFix4CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(strec2) / 1000)
                        SELLEZOFix4CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(strou2))
                        SELLEZOFix4CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(strfypPlus4) / 1000)

                        If ComboBox2.SelectedIndex = 0 Then
                            If TextBox14.Text = "1" Then
                                Dcfour = Val(SELLEZOFix4CBForm.TextBox1.Text)
                            End If
                            If TextBox14.Text = "2" Then
                                Dcfour = Val(SELLEZOFix4CBForm.TextBox2.Text)
                            End If

                            If TextBox14.Text = "3" Then
                                Dcfour = Val(SELLEZOFix4CBForm.TextBox3.Text)
                            End If
                            If TextBox14.Text = "4" Then
                                Dcfour = Val(SELLEZOFix4CBForm.TextBox4.Text)
                            End If

                            ' Dsfour is read from SELLEZOFix4CBForm.TextBox10 whatever TextBox14
                            ' holds.
                            Dsfour = Val(SELLEZOFix4CBForm.TextBox10.Text)
                            Fyfour = Val(TextBox22.Text * 1000) / 1000
                            Bwfour = Val(TextBox6.Text)

                            ' With Dcfour at 0, Vcfour reduces to 0.08 * (-Dsfour/4) + 0.15 *
                            ' Fyfour * Bwfour, which is always below VsMaxFour when Fyfour and
                            ' Bwfour are positive.
                            Vcfour = 0.08 * ((Dcfour - Dsfour / 2) / 2) + 0.15 * Fyfour * Bwfour
                            VsMaxFour = 0.3 * Fyfour * Bwfour
                            If Vcfour < VsMaxFour Then
                                ' With Fyfour = 60, Bwfour = 1 and Dsfour = 2, Vcfour reaches
                                ' VsMaxFour (18) only from about Dcfour = 226 upward. Below that
                                ' depth, VsMaxFour is written.
                                SELLEZOFix4CBForm.TextBox42.Text = VsMaxFour.ToString(CultureInfo.InvariantCulture)
                            Else
                                SELLEZOFix4CBForm.TextBox42.Text = Vcfour.ToString(CultureInfo.InvariantCulture)
                            End If

                            If ComboBox1.SelectedIndex = 0 Then
                                SELLEZOFix4CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(SELLEZOFix4CBForm.TextBox42.Text))
                            Else
                                SELLEZOFix4CBForm.TextBox47.Text = ""
                            End If

                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            SELLEZOFix4CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If SELLEZOFix4CBForm.TextBox42.Text <> "" Then
                                    SELLEZOFix4CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(SELLEZOFix4CBForm.TextBox42.Text))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        SELLEZOFix4CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(fyp) / 1000)
                        SELLEZOFix4CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(phid) / 1000)


                    ' For the SELLEZO flexible four-bar form, TextBox14 accepts "1" to "4".
                    Case "SELLEZOFlex4CBForm"
                        SELLEZOFlex4CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        SELLEZOFlex4CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(strec2) / 1000)
                        SELLEZOFlex4CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(strou2))
                        SELLEZOFlex4CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(strfypPlus4) / 1000)

                        If ComboBox2.SelectedIndex = 0 Then
                            If TextBox14.Text = "1" Then
                                DcfourF = Val(SELLEZOFlex4CBForm.TextBox1.Text)
                            End If
                            If TextBox14.Text = "2" Then
                                DcfourF = Val(SELLEZOFlex4CBForm.TextBox2.Text)
                            End If

                            If TextBox14.Text = "3" Then
                                DcfourF = Val(SELLEZOFlex4CBForm.TextBox3.Text)
                            End If
                            If TextBox14.Text = "4" Then
                                DcfourF = Val(SELLEZOFlex4CBForm.TextBox4.Text)
                            End If

                            DsfourF = Val(SELLEZOFlex4CBForm.TextBox10.Text)
                            FyfourF = Val(TextBox22.Text * 1000) / 1000
                            BwfourF = Val(TextBox6.Text)

                            ' VcfourF grows by 0.04 for each unit of DcfourF. For example, raising
                            ' DcfourF from 30 to 40 adds 0.4 to VcfourF while VsMaxfourF stays the
                            ' same.
                            VcfourF = 0.08 * ((DcfourF - DsfourF / 2) / 2) + 0.15 * FyfourF * BwfourF
                            VsMaxfourF = 0.3 * FyfourF * BwfourF
                            If VcfourF < VsMaxfourF Then
                                SELLEZOFlex4CBForm.TextBox42.Text = VsMaxfourF.ToString(CultureInfo.InvariantCulture)
                            Else
                                SELLEZOFlex4CBForm.TextBox42.Text = VcfourF.ToString(CultureInfo.InvariantCulture)
                            End If

                            If ComboBox1.SelectedIndex = 0 Then
                                SELLEZOFlex4CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(SELLEZOFlex4CBForm.TextBox42.Text))
                            Else
                                SELLEZOFlex4CBForm.TextBox47.Text = ""
                            End If

                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            SELLEZOFlex4CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If SELLEZOFlex4CBForm.TextBox42.Text <> "" Then
                                    SELLEZOFlex4CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(SELLEZOFlex4CBForm.TextBox42.Text))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        SELLEZOFlex4CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(fyp) / 1000)
                        SELLEZOFlex4CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(phid) / 1000)

                    ' For the BC fixed four-bar form, TextBox14 accepts "1" to "4".
                    Case "BCFix4CBForm"
                        BCFix4CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        BCFix4CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(strec2) / 1000)
                        BCFix4CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(strou2))
                        BCFix4CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(strfypPlus4) / 1000)

                        If ComboBox2.SelectedIndex = 0 Then
                            If TextBox14.Text = "1" Then
                                BcfourT4 = Val(BCFix4CBForm.TextBox1.Text)
                            End If
                            If TextBox14.Text = "2" Then
                                BcfourT4 = Val(BCFix4CBForm.TextBox2.Text)
                            End If

                            If TextBox14.Text = "3" Then
                                BcfourT4 = Val(BCFix4CBForm.TextBox3.Text)
                            End If
                            If TextBox14.Text = "4" Then
                                BcfourT4 = Val(BCFix4CBForm.TextBox4.Text)
                            End If

                            DsfourT4 = Val(BCFix4CBForm.TextBox10.Text)
                            FyfourT4 = Val(TextBox22.Text * 1000) / 1000
                            BwfourT4 = Val(TextBox6.Text)

                            ' For example, BcfourT4 = 30, DsfourT4 = 2, FyfourT4 = 40 and BwfourT4
                            ' = 0.5 give 1.2 - 0.04 + 3 = 4.16 against VsMaxFourT4 = 6, so "6" is
                            ' written.
                            VcfourT4 = 0.08 * ((BcfourT4 - DsfourT4 / 2) / 2) + 0.15 * FyfourT4 * BwfourT4
                            VsMaxFourT4 = 0.3 * FyfourT4 * BwfourT4
                            If VcfourT4 < VsMaxFourT4 Then
                                BCFix4CBForm.TextBox42.Text = VsMaxFourT4.ToString(CultureInfo.InvariantCulture)
                            Else
                                BCFix4CBForm.TextBox42.Text = VcfourT4.ToString(CultureInfo.InvariantCulture)
                            End If

                            If ComboBox1.SelectedIndex = 0 Then
                                BCFix4CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(BCFix4CBForm.TextBox42.Text))
                            Else
                                BCFix4CBForm.TextBox47.Text = ""
                            End If

                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            BCFix4CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If BCFix4CBForm.TextBox42.Text <> "" Then
                                    BCFix4CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(BCFix4CBForm.TextBox42.Text))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        BCFix4CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(fyp) / 1000)
                        BCFix4CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(phid) / 1000)

                    ' For the BC flexible four-bar form, TextBox14 accepts "1" to "4".
                    Case "BCFlex4CBForm"
                        BCFlex4CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        BCFlex4CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(strec2) / 1000)
                        BCFlex4CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(strou2))
                        BCFlex4CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(strfypPlus4) / 1000)

                        If ComboBox2.SelectedIndex = 0 Then
                            If TextBox14.Text = "1" Then
                                BcffourT4 = Val(BCFlex4CBForm.TextBox1.Text)
                            End If
                            If TextBox14.Text = "2" Then
                                BcffourT4 = Val(BCFlex4CBForm.TextBox2.Text)
                            End If

                            If TextBox14.Text = "3" Then
                                BcffourT4 = Val(BCFlex4CBForm.TextBox3.Text)
                            End If
                            If TextBox14.Text = "4" Then
                                BcffourT4 = Val(BCFlex4CBForm.TextBox4.Text)
                            End If

                            DsffourT4 = Val(BCFlex4CBForm.TextBox10.Text)
                            FyffourT4 = Val(TextBox22.Text * 1000) / 1000
                            ' BwffourT4 reads this dialog's TextBox6 and not a box on
                            ' BCFlex4CBForm. The same width therefore enters the shear value
                            ' whichever form is targeted.
                            BwffourT4 = Val(TextBox6.Text)

                            VcffourT4 = 0.08 * ((BcffourT4 - DsffourT4 / 2) / 2) + 0.15 * FyffourT4 * BwffourT4
                            VsMaxffourT4 = 0.3 * FyffourT4 * BwffourT4
                            If VcffourT4 < VsMaxffourT4 Then
                                BCFlex4CBForm.TextBox42.Text = VsMaxffourT4.ToString(CultureInfo.InvariantCulture)
                            Else
                                BCFlex4CBForm.TextBox42.Text = VcffourT4.ToString(CultureInfo.InvariantCulture)
                            End If

                            If ComboBox1.SelectedIndex = 0 Then
                                BCFlex4CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(BCFlex4CBForm.TextBox42.Text))
                            Else
                                BCFlex4CBForm.TextBox47.Text = ""
                            End If

                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            BCFlex4CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If BCFlex4CBForm.TextBox42.Text <> "" Then
                                    BCFlex4CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(BCFlex4CBForm.TextBox42.Text))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        BCFlex4CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(fyp) / 1000)
                        BCFlex4CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(phid) / 1000)

                    ' Three-bar forms read only TextBox1 to TextBox3, so TextBox14 accepts "1" to
                    ' "3".
                    Case "SELLEZOFix3CBForm"
                        SELLEZOFix3CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        SELLEZOFix3CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(strec2) / 1000)
                        SELLEZOFix3CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(strou2))
                        SELLEZOFix3CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(strfypPlus4) / 1000)

                        If ComboBox2.SelectedIndex = 0 Then
                            If TextBox14.Text = "1" Then
                                Dcthree = Val(SELLEZOFix3CBForm.TextBox1.Text)
                            End If
                            If TextBox14.Text = "2" Then
                                Dcthree = Val(SELLEZOFix3CBForm.TextBox2.Text)
                            End If

                            If TextBox14.Text = "3" Then
                                Dcthree = Val(SELLEZOFix3CBForm.TextBox3.Text)
                            End If

                            ' Dsthree is read from SELLEZOFix3CBForm.TextBox10 whatever TextBox14
                            ' holds.
                            Dsthree = Val(SELLEZOFix3CBForm.TextBox10.Text)
                            Fythree = Val(TextBox22.Text * 1000) / 1000
                            Bwthree = Val(TextBox6.Text)

                            ' For example, Dcthree = 20, Dsthree = 2, Fythree = 60 and Bwthree =
                            ' 0.5 give 0.08 * 9.5 + 4.5 = 5.26, against VsMaxthree = 9, so 9 is
                            ' written.
                            Vcthree = 0.08 * ((Dcthree - Dsthree / 2) / 2) + 0.15 * Fythree * Bwthree
                            VsMaxthree = 0.3 * Fythree * Bwthree
                            If Vcthree < VsMaxthree Then
                                SELLEZOFix3CBForm.TextBox42.Text = VsMaxthree.ToString(CultureInfo.InvariantCulture)
                            Else
                                SELLEZOFix3CBForm.TextBox42.Text = Vcthree.ToString(CultureInfo.InvariantCulture)
                            End If

                            If ComboBox1.SelectedIndex = 0 Then
                                ' If strou2 is below yieldValue the rotation is negative. For
                                ' example, strou2 "1.0E-04", yieldValue 1.6E-04 and TextBox42 "9"
                                ' give -6.0E-05 * 9 = -0.00054, shown as "-0.00054".
                                SELLEZOFix3CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(SELLEZOFix3CBForm.TextBox42.Text))
                            Else
                                SELLEZOFix3CBForm.TextBox47.Text = ""
                            End If

                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            SELLEZOFix3CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If SELLEZOFix3CBForm.TextBox42.Text <> "" Then
                                    SELLEZOFix3CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(SELLEZOFix3CBForm.TextBox42.Text))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        SELLEZOFix3CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(fyp) / 1000)
                        SELLEZOFix3CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(phid) / 1000)

                    ' For the SELLEZO flexible three-bar form, TextBox14 accepts "1" to "3".
                    Case "SELLEZOFlex3CBForm"
                        SELLEZOFlex3CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        SELLEZOFlex3CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(strec2) / 1000)
                        SELLEZOFlex3CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(strou2))
                        SELLEZOFlex3CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(strfypPlus4) / 1000)

                        If ComboBox2.SelectedIndex = 0 Then
                            If TextBox14.Text = "1" Then
                                ' The variables named DcfiveF3, DsfiveF3, FyfiveF3 and BwfiveF3
                                ' serve this three-bar case; "1" to "3" select TextBox1 to
                                ' TextBox3 of SELLEZOFlex3CBForm.
                                DcfiveF3 = Val(SELLEZOFlex3CBForm.TextBox1.Text)
                            End If
                            If TextBox14.Text = "2" Then
                                DcfiveF3 = Val(SELLEZOFlex3CBForm.TextBox2.Text)
                            End If

                            If TextBox14.Text = "3" Then
                                DcfiveF3 = Val(SELLEZOFlex3CBForm.TextBox3.Text)
                            End If

                            DsfiveF3 = Val(SELLEZOFlex3CBForm.TextBox10.Text)
                            FyfiveF3 = Val(TextBox22.Text * 1000) / 1000
                            BwfiveF3 = Val(TextBox6.Text)

                            VcfiveF3 = 0.08 * ((DcfiveF3 - DsfiveF3 / 2) / 2) + 0.15 * FyfiveF3 * BwfiveF3
                            VsMaxFiveF3 = 0.3 * FyfiveF3 * BwfiveF3
                            If VcfiveF3 < VsMaxFiveF3 Then
                                SELLEZOFlex3CBForm.TextBox42.Text = VsMaxFiveF3.ToString(CultureInfo.InvariantCulture)
                            Else
                                SELLEZOFlex3CBForm.TextBox42.Text = VcfiveF3.ToString(CultureInfo.InvariantCulture)
                            End If

                            If ComboBox1.SelectedIndex = 0 Then
                                ' An empty strou2 reads as 0 through Val, so the rotation becomes
                                ' -yieldValue times TextBox42. For example, -1.6E-04 * 9 gives
                                ' "-0.00144".
                                SELLEZOFlex3CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(SELLEZOFlex3CBForm.TextBox42.Text))
                            Else
                                SELLEZOFlex3CBForm.TextBox47.Text = ""
                            End If

                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            SELLEZOFlex3CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If SELLEZOFlex3CBForm.TextBox42.Text <> "" Then
                                    SELLEZOFlex3CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(SELLEZOFlex3CBForm.TextBox42.Text))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        SELLEZOFlex3CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(fyp) / 1000)
                        SELLEZOFlex3CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(phid) / 1000)

                    ' For the BC fixed three-bar form, TextBox14 accepts "1" to "3".
                    Case "BCFix3CBForm"
                        BCFix3CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        BCFix3CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(strec2) / 1000)
                        BCFix3CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(strou2))
                        BCFix3CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(strfypPlus4) / 1000)

                        If ComboBox2.SelectedIndex = 0 Then
                            If TextBox14.Text = "1" Then
                                BcthreeT3 = Val(BCFix3CBForm.TextBox1.Text)
                            End If
                            If TextBox14.Text = "2" Then
                                BcthreeT3 = Val(BCFix3CBForm.TextBox2.Text)
                            End If

                            If TextBox14.Text = "3" Then
                                BcthreeT3 = Val(BCFix3CBForm.TextBox3.Text)
                            End If

                            DsthreeT3 = Val(BCFix3CBForm.TextBox10.Text)
                            FythreeT3 = Val(TextBox22.Text * 1000) / 1000
                            BwthreeT3 = Val(TextBox6.Text)

                            ' For example, BcthreeT3 = 20, DsthreeT3 = 2, FythreeT3 = 40 and
                            ' BwthreeT3 = 0.25 give 0.8 - 0.04 + 1.5 = 2.26 against VsMaxthreeT3 =
                            ' 3, so "3" is written.
                            VcthreeT3 = 0.08 * ((BcthreeT3 - DsthreeT3 / 2) / 2) + 0.15 * FythreeT3 * BwthreeT3
                            VsMaxthreeT3 = 0.3 * FythreeT3 * BwthreeT3
                            If VcthreeT3 < VsMaxthreeT3 Then
                                BCFix3CBForm.TextBox42.Text = VsMaxthreeT3.ToString(CultureInfo.InvariantCulture)
                            Else
                                BCFix3CBForm.TextBox42.Text = VcthreeT3.ToString(CultureInfo.InvariantCulture)
                            End If

                            If ComboBox1.SelectedIndex = 0 Then
                                BCFix3CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(BCFix3CBForm.TextBox42.Text))
                            Else
                                BCFix3CBForm.TextBox47.Text = ""
                            End If

                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            BCFix3CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If BCFix3CBForm.TextBox42.Text <> "" Then
                                    BCFix3CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(BCFix3CBForm.TextBox42.Text))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        BCFix3CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(fyp) / 1000)
                        BCFix3CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(phid) / 1000)

                    ' For the BC flexible three-bar form, TextBox14 accepts "1" to "3".
                    Case "BCFlex3CBForm"
                        BCFlex3CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        BCFlex3CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(strec2) / 1000)
                        BCFlex3CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(strou2))
                        BCFlex3CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(strfypPlus4) / 1000)

                        If ComboBox2.SelectedIndex = 0 Then
                            If TextBox14.Text = "1" Then
                                BcfthreeT3 = Val(BCFlex3CBForm.TextBox1.Text)
                            End If
                            If TextBox14.Text = "2" Then
                                BcfthreeT3 = Val(BCFlex3CBForm.TextBox2.Text)
                            End If

                            If TextBox14.Text = "3" Then
                                BcfthreeT3 = Val(BCFlex3CBForm.TextBox3.Text)
                            End If

                            DsfthreeT3 = Val(BCFlex3CBForm.TextBox10.Text)
                            FyfthreeT3 = Val(TextBox22.Text * 1000) / 1000
                            BwfthreeT3 = Val(TextBox6.Text)

                            ' The same 0.04 * depth - 0.02 * Ds + 0.15 * Fy * Bw form applies here
                            ' with the BCFlex3CBForm values.
                            VcfthreeT3 = 0.08 * ((BcfthreeT3 - DsfthreeT3 / 2) / 2) + 0.15 * FyfthreeT3 * BwfthreeT3
                            VsMaxfthreeT3 = 0.3 * FyfthreeT3 * BwfthreeT3
                            If VcfthreeT3 < VsMaxfthreeT3 Then
                                BCFlex3CBForm.TextBox42.Text = VsMaxfthreeT3.ToString(CultureInfo.InvariantCulture)
                            Else
                                BCFlex3CBForm.TextBox42.Text = VcfthreeT3.ToString(CultureInfo.InvariantCulture)
                            End If

                            If ComboBox1.SelectedIndex = 0 Then
                                BCFlex3CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(BCFlex3CBForm.TextBox42.Text))
                            Else
                                BCFlex3CBForm.TextBox47.Text = ""
                            End If

                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            BCFlex3CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If BCFlex3CBForm.TextBox42.Text <> "" Then
                                    BCFlex3CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(BCFlex3CBForm.TextBox42.Text))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        BCFlex3CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(fyp) / 1000)
                        BCFlex3CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(phid) / 1000)

                    ' Two-bar forms read only TextBox1 and TextBox2, so TextBox14 accepts "1" or
                    ' "2".
                    Case "SELLEZOFix2CBForm"
                        SELLEZOFix2CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        SELLEZOFix2CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(strec2) / 1000)
                        SELLEZOFix2CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(strou2))
                        SELLEZOFix2CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(strfypPlus4) / 1000)

                        If ComboBox2.SelectedIndex = 0 Then
                            If TextBox14.Text = "1" Then
                                Dctwo = Val(SELLEZOFix2CBForm.TextBox1.Text)
                            End If
                            If TextBox14.Text = "2" Then
                                Dctwo = Val(SELLEZOFix2CBForm.TextBox2.Text)
                            End If

                            ' Dstwo is read from SELLEZOFix2CBForm.TextBox10 whatever TextBox14
                            ' holds.
                            Dstwo = Val(SELLEZOFix2CBForm.TextBox10.Text)
                            Fytwo = Val(TextBox22.Text * 1000) / 1000
                            Bwtwo = Val(TextBox6.Text)

                            ' For example, Dctwo = 18, Dstwo = 2, Fytwo = 60 and Bwtwo = 0.5 give
                            ' 0.08 * 8.5 + 4.5 = 5.18, against 9, so 9 is written.
                            Vctwo = 0.08 * ((Dctwo - Dstwo / 2) / 2) + 0.15 * Fytwo * Bwtwo
                            VsMaxtwo = 0.3 * Fytwo * Bwtwo
                            If Vctwo < VsMaxtwo Then
                                SELLEZOFix2CBForm.TextBox42.Text = VsMaxtwo.ToString(CultureInfo.InvariantCulture)
                            Else
                                SELLEZOFix2CBForm.TextBox42.Text = Vctwo.ToString(CultureInfo.InvariantCulture)
                            End If

                            If ComboBox1.SelectedIndex = 0 Then
                                SELLEZOFix2CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(SELLEZOFix2CBForm.TextBox42.Text))
                            Else
                                SELLEZOFix2CBForm.TextBox47.Text = ""
                            End If

                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            SELLEZOFix2CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If SELLEZOFix2CBForm.TextBox42.Text <> "" Then
                                    SELLEZOFix2CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(SELLEZOFix2CBForm.TextBox42.Text))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        SELLEZOFix2CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(fyp) / 1000)
                        SELLEZOFix2CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(phid) / 1000)

                    ' For the SELLEZO flexible two-bar form, TextBox14 accepts "1" or "2".
                    Case "SELLEZOFlex2CBForm"
                        SELLEZOFlex2CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        SELLEZOFlex2CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(strec2) / 1000)
                        SELLEZOFlex2CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(strou2))
                        SELLEZOFlex2CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(strfypPlus4) / 1000)

                        If ComboBox2.SelectedIndex = 0 Then
                            If TextBox14.Text = "1" Then
                                DctwoF2 = Val(SELLEZOFlex2CBForm.TextBox1.Text)
                            End If
                            If TextBox14.Text = "2" Then
                                DctwoF2 = Val(SELLEZOFlex2CBForm.TextBox2.Text)
                            End If

                            ' DstwoF2 is read from SELLEZOFlex2CBForm.TextBox10; with an empty
                            ' box, Val makes it 0 and VctwoF2 becomes 0.04 * DctwoF2 + 0.15 *
                            ' FytwoF2 * BwtwoF2.
                            DstwoF2 = Val(SELLEZOFlex2CBForm.TextBox10.Text)
                            FytwoF2 = Val(TextBox22.Text * 1000) / 1000
                            BwtwoF2 = Val(TextBox6.Text)

                            VctwoF2 = 0.08 * ((DctwoF2 - DstwoF2 / 2) / 2) + 0.15 * FytwoF2 * BwtwoF2
                            VsMaxtwoF2 = 0.3 * FytwoF2 * BwtwoF2
                            If VctwoF2 < VsMaxtwoF2 Then
                                SELLEZOFlex2CBForm.TextBox42.Text = VsMaxtwoF2.ToString(CultureInfo.InvariantCulture)
                            Else
                                SELLEZOFlex2CBForm.TextBox42.Text = VctwoF2.ToString(CultureInfo.InvariantCulture)
                            End If

                            If ComboBox1.SelectedIndex = 0 Then
                                SELLEZOFlex2CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(SELLEZOFlex2CBForm.TextBox42.Text))
                            Else
                                SELLEZOFlex2CBForm.TextBox47.Text = ""
                            End If

                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            SELLEZOFlex2CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If SELLEZOFlex2CBForm.TextBox42.Text <> "" Then
                                    SELLEZOFlex2CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(SELLEZOFlex2CBForm.TextBox42.Text))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        SELLEZOFlex2CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(fyp) / 1000)
                        SELLEZOFlex2CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(phid) / 1000)

                    ' For the BC fixed two-bar form, TextBox14 accepts "1" or "2".
                    Case "BCFix2CBForm"
                        BCFix2CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        BCFix2CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(strec2) / 1000)
                        BCFix2CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(strou2))
                        BCFix2CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(strfypPlus4) / 1000)

                        If ComboBox2.SelectedIndex = 0 Then
                            If TextBox14.Text = "1" Then
                                BctwoT2 = Val(BCFix2CBForm.TextBox1.Text)
                            End If
                            If TextBox14.Text = "2" Then
                                BctwoT2 = Val(BCFix2CBForm.TextBox2.Text)
                            End If

                            DstwoT2 = Val(BCFix2CBForm.TextBox10.Text)
                            FytwoT2 = Val(TextBox22.Text * 1000) / 1000
                            BwtwoT2 = Val(TextBox6.Text)

                            ' For example, BctwoT2 = 18, DstwoT2 = 2, FytwoT2 = 60 and BwtwoT2 =
                            ' 0.5 give 0.72 - 0.04 + 4.5 = 5.18 against VsMaxtwoT2 = 9, so "9" is
                            ' written.
                            VctwoT2 = 0.08 * ((BctwoT2 - DstwoT2 / 2) / 2) + 0.15 * FytwoT2 * BwtwoT2
                            VsMaxtwoT2 = 0.3 * FytwoT2 * BwtwoT2
                            If VctwoT2 < VsMaxtwoT2 Then
                                BCFix2CBForm.TextBox42.Text = VsMaxtwoT2.ToString(CultureInfo.InvariantCulture)
                            Else
                                BCFix2CBForm.TextBox42.Text = VctwoT2.ToString(CultureInfo.InvariantCulture)
                            End If

                            If ComboBox1.SelectedIndex = 0 Then
                                BCFix2CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(BCFix2CBForm.TextBox42.Text))
                            Else
                                BCFix2CBForm.TextBox47.Text = ""
                            End If

                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            BCFix2CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If BCFix2CBForm.TextBox42.Text <> "" Then
                                    BCFix2CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(BCFix2CBForm.TextBox42.Text))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        BCFix2CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(fyp) / 1000)
                        BCFix2CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(phid) / 1000)

                    ' For the BC flexible two-bar form, TextBox14 accepts "1" or "2".
                    Case "BCFlex2CBForm"
                        BCFlex2CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        BCFlex2CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(strec2) / 1000)
                        BCFlex2CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(strou2))
                        BCFlex2CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(strfypPlus4) / 1000)

                        If ComboBox2.SelectedIndex = 0 Then
                            If TextBox14.Text = "1" Then
                                BcftwoT2 = Val(BCFlex2CBForm.TextBox1.Text)
                            End If
                            If TextBox14.Text = "2" Then
                                BcftwoT2 = Val(BCFlex2CBForm.TextBox2.Text)
                            End If

                            DsftwoT2 = Val(BCFlex2CBForm.TextBox10.Text)
                            FyftwoT2 = Val(TextBox22.Text * 1000) / 1000
                            BwftwoT2 = Val(TextBox6.Text)

                            ' TextBox14 values "3" and above select no box here, so BcftwoT2 stays
                            ' 0 and VcftwoT2 is -0.02 * DsftwoT2 + 0.15 * FyftwoT2 * BwftwoT2.
                            VcftwoT2 = 0.08 * ((BcftwoT2 - DsftwoT2 / 2) / 2) + 0.15 * FyftwoT2 * BwftwoT2
                            VsMaxftwoT2 = 0.3 * FyftwoT2 * BwftwoT2
                            If VcftwoT2 < VsMaxftwoT2 Then
                                BCFlex2CBForm.TextBox42.Text = VsMaxftwoT2.ToString(CultureInfo.InvariantCulture)
                            Else
                                BCFlex2CBForm.TextBox42.Text = VcftwoT2.ToString(CultureInfo.InvariantCulture)
                            End If

                            If ComboBox1.SelectedIndex = 0 Then
                                BCFlex2CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(BCFlex2CBForm.TextBox42.Text))
                            Else
                                BCFlex2CBForm.TextBox47.Text = ""
                            End If

                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            BCFlex2CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If BCFlex2CBForm.TextBox42.Text <> "" Then
                                    BCFlex2CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(BCFlex2CBForm.TextBox42.Text))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        BCFlex2CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(fyp) / 1000)
                        BCFlex2CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(phid) / 1000)

                    ' One-bar forms read only TextBox1, so any TextBox14 value other than "1"
                    ' leaves Dof at 0.
                    Case "SELLEZOFix1CBForm"
                        SELLEZOFix1CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        SELLEZOFix1CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(strec2) / 1000)
                        SELLEZOFix1CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(strou2))
                        SELLEZOFix1CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(strfypPlus4) / 1000)

                        If ComboBox2.SelectedIndex = 0 Then
                            ' The depth box is read only when TextBox14 is exactly "1"; the
                            ' EsTextBox term in Vco below is added whatever TextBox14 holds.
                            If TextBox14.Text = "1" Then
                                Dof = Val(SELLEZOFix1CBForm.TextBox1.Text)
                            End If
                            Dso = Val(SELLEZOFix1CBForm.TextBox10.Text)
                            Fyo = Val(TextBox22.Text * 1000) / 1000
                            Bwo = Val(TextBox6.Text)

                            ' Unlike the multi-bar forms, the depth term here is Dof plus the
                            ' value in EsTextBox, with no halving. For example, Dof = 20,
                            ' EsTextBox = 2, Fyo = 60 and Bwo = 0.5 give 0.08 * 22 + 4.5 = 6.26,
                            ' against 9.
                            Vco = 0.08 * (Dof + Val(SELLEZOFix1CBForm.EsTextBox.Text)) + 0.15 * Fyo * Bwo
                            ' With Fyo = 60 and Bwo = 0.5, VsMaxo is 9. Vco exceeds it only when
                            ' 0.08 * (Dof + EsTextBox) is above 4.5, that is when the sum is above
                            ' 56.25.
                            VsMaxo = 0.3 * Fyo * Bwo
                            If Vco < VsMaxo Then
                                SELLEZOFix1CBForm.TextBox42.Text = VsMaxo.ToString(CultureInfo.InvariantCulture)
                            Else
                                SELLEZOFix1CBForm.TextBox42.Text = Vco.ToString(CultureInfo.InvariantCulture)
                            End If

                            If ComboBox1.SelectedIndex = 0 Then
                                SELLEZOFix1CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(SELLEZOFix1CBForm.TextBox42.Text))
                            Else
                                SELLEZOFix1CBForm.TextBox47.Text = ""
                            End If

                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            SELLEZOFix1CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If SELLEZOFix1CBForm.TextBox42.Text <> "" Then
                                    SELLEZOFix1CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(SELLEZOFix1CBForm.TextBox42.Text))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        SELLEZOFix1CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(fyp) / 1000)
                        SELLEZOFix1CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(phid) / 1000)

                    ' For the SELLEZO flexible one-bar form, TextBox14 must be "1".
                    Case "SELLEZOFlex1CBForm"
                        SELLEZOFlex1CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        SELLEZOFlex1CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(strec2) / 1000)
                        SELLEZOFlex1CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(strou2))
                        SELLEZOFlex1CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(strfypPlus4) / 1000)

                        If ComboBox2.SelectedIndex = 0 Then
                            If TextBox14.Text = "1" Then
                                DofF = Val(SELLEZOFlex1CBForm.TextBox1.Text)
                            End If
                            DsoF = Val(SELLEZOFlex1CBForm.TextBox10.Text)
                            FyoF = Val(TextBox22.Text * 1000) / 1000
                            BwoF = Val(TextBox6.Text)

                            ' The same one-bar rule applies, with DofF plus EsTextBox as the depth
                            ' term.
                            VcoF = 0.08 * (DofF + Val(SELLEZOFlex1CBForm.EsTextBox.Text)) + 0.15 * FyoF * BwoF
                            VsMaxoF = 0.3 * FyoF * BwoF
                            If VcoF < VsMaxoF Then
                                SELLEZOFlex1CBForm.TextBox42.Text = VsMaxoF.ToString(CultureInfo.InvariantCulture)
                            Else
                                SELLEZOFlex1CBForm.TextBox42.Text = VcoF.ToString(CultureInfo.InvariantCulture)
                            End If

                            If ComboBox1.SelectedIndex = 0 Then
                                SELLEZOFlex1CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(SELLEZOFlex1CBForm.TextBox42.Text))
                            Else
                                SELLEZOFlex1CBForm.TextBox47.Text = ""
                            End If

                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            SELLEZOFlex1CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If SELLEZOFlex1CBForm.TextBox42.Text <> "" Then
                                    SELLEZOFlex1CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(SELLEZOFlex1CBForm.TextBox42.Text))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        SELLEZOFlex1CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(fyp) / 1000)
                        SELLEZOFlex1CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(phid) / 1000)

                    ' For the BC fixed one-bar form, TextBox14 must be "1".
                    Case "BCFix1CBForm"
                        BCFix1CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        BCFix1CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(strec2) / 1000)
                        BCFix1CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(strou2))
                        BCFix1CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(strfypPlus4) / 1000)

                        If ComboBox2.SelectedIndex = 0 Then
                            If TextBox14.Text = "1" Then
                                BcoT1 = Val(BCFix1CBForm.TextBox1.Text)
                            End If
                            DsoT1 = Val(BCFix1CBForm.TextBox10.Text)
                            FyoT1 = Val(TextBox22.Text * 1000) / 1000
                            BwoT1 = Val(TextBox6.Text)

                            ' For the BC one-bar forms the depth term is BcoT1 alone. For example,
                            ' BcoT1 = 20, FyoT1 = 60 and BwoT1 = 0.5 give 1.6 + 4.5 = 6.1, against
                            ' 9.
                            VcoT1 = 0.08 * BcoT1 + 0.15 * FyoT1 * BwoT1
                            ' VcoT1 exceeds VsMaxoT1 only when 0.08 * BcoT1 is above 0.15 * FyoT1
                            ' * BwoT1. With FyoT1 = 60 and BwoT1 = 0.5, that means BcoT1 above
                            ' 56.25.
                            VsMaxoT1 = 0.3 * FyoT1 * BwoT1
                            If VcoT1 < VsMaxoT1 Then
                                BCFix1CBForm.TextBox42.Text = VsMaxoT1.ToString(CultureInfo.InvariantCulture)
                            Else
                                BCFix1CBForm.TextBox42.Text = VcoT1.ToString(CultureInfo.InvariantCulture)
                            End If

                            If ComboBox1.SelectedIndex = 0 Then
                                BCFix1CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(BCFix1CBForm.TextBox42.Text))
                            Else
                                BCFix1CBForm.TextBox47.Text = ""
                            End If

                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            BCFix1CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If BCFix1CBForm.TextBox42.Text <> "" Then
                                    BCFix1CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(BCFix1CBForm.TextBox42.Text))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        BCFix1CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(fyp) / 1000)
                        BCFix1CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(phid) / 1000)

                    ' For the BC flexible one-bar form, TextBox14 must be "1".
                    Case "BCFlex1CBForm"
                        ' This is the last Case. A value of f that matches none of the names
                        ' leaves every calling form unchanged, even after OK.
                        BCFlex1CBForm.TextBox43.Text = String.Format("{0:0.000000E+00}", yieldValue)
                        BCFlex1CBForm.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(strec2) / 1000)
                        BCFlex1CBForm.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(strou2))
                        BCFlex1CBForm.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(strfypPlus4) / 1000)

                        If ComboBox2.SelectedIndex = 0 Then
                            If TextBox14.Text = "1" Then
                                BcfoT1 = Val(BCFlex1CBForm.TextBox1.Text)
                            End If
                            DsfoT1 = Val(BCFlex1CBForm.TextBox10.Text)
                            FyfoT1 = Val(TextBox22.Text * 1000) / 1000
                            BwfoT1 = Val(TextBox6.Text)

                            ' The same single-term rule as BCFix1CBForm applies, with BcfoT1.
                            VcfoT1 = 0.08 * BcfoT1 + 0.15 * FyfoT1 * BwfoT1
                            VsMaxfoT1 = 0.3 * FyfoT1 * BwfoT1
                            If VcfoT1 < VsMaxfoT1 Then
                                BCFlex1CBForm.TextBox42.Text = VsMaxfoT1.ToString(CultureInfo.InvariantCulture)
                            Else
                                BCFlex1CBForm.TextBox42.Text = VcfoT1.ToString(CultureInfo.InvariantCulture)
                            End If

                            If ComboBox1.SelectedIndex = 0 Then
                                ' The rotation uses this form's TextBox42, just written above, so
                                ' on this path the text is never empty when Val reads it.
                                BCFlex1CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(BCFlex1CBForm.TextBox42.Text))
                            Else
                                BCFlex1CBForm.TextBox47.Text = ""
                            End If

                        End If
                        If ComboBox2.SelectedIndex = 1 Then
                            BCFlex1CBForm.TextBox47.Text = ""
                            If ComboBox1.SelectedIndex = 0 Then
                                If BCFlex1CBForm.TextBox42.Text <> "" Then
                                    BCFlex1CBForm.TextBox47.Text = String.Format("{0:0.00000}", (Val(strou2) - yieldValue) * Val(BCFlex1CBForm.TextBox42.Text))
                                Else
                                    MsgBox("                            Please either change Plastic Rotation Capacity Option to 'From analysis result' or give 'Lp' value then you can get the Plastic Rotation Capacity value!                               ", MsgBoxStyle.Information)
                                End If
                            End If
                        End If

                        ' These two lines run for every case regardless of ComboBox2, so the
                        ' scaled fyp and phid always reach the calling form on OK.
                        BCFlex1CBForm.TextBox48.Text = String.Format("{0:0.000000E+00}", Val(fyp) / 1000)
                        BCFlex1CBForm.TextBox49.Text = String.Format("{0:0.000000E+00}", Val(phid) / 1000)

                End Select
            End If
        End If


    End Sub

End Class
