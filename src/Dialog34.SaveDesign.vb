' Reads fourteen numeric fields and seven text fields of the dialog, runs FillByColNum on the
' Inelastic table with the dialog caption and TextBox15 as arguments, then writes the captured
' values back so the boxes keep what was typed, with the numbers reformatted. It then calls
' savedata and calculateB, in that order, and copies B0, B1, B2 and B3 into TextBox52 to TextBox55
' of one other form. The form is picked by matching f against twenty-four case labels, arranged as
' six numbered groups of four. Non-zero values are sent in exponent form and zeros are assigned as
' they are. When f matches no label, nothing is copied out.
Partial Public Class Dialog34
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The steps run in a fixed order: capture every box, run the fill, restore the boxes, save and
    ''' calculate, then copy out. If the capture moved after the fill, typed values could be lost to
    ''' whatever the fill does to the boxes. If the copy-out moved before calculateB, it would send
    ''' B0 to B3 as they stood before that call.
    ''' </summary>
    Private Sub SaveDesign()
        ' One As clause covers the whole comma list, so every name in it is a String rather than
        ' an Object.
        Dim A1, A3, A4, A5, A6, A7, A8, A9, A10, A11, A12, A13, A14, _
        A As String
        ' By the same rule each of these is a Double. B21 to B34 hold the fourteen numeric boxes
        ' between the read and the write-back.
        Dim B21, B22, B23, B24, B25, B26, B27, B28, B29, B30, B31, B32, B33, _
        B34, Q1, Q2, Q3, Q4, Q5, Q6, Q7, Q8, Q9, Q10, Q11, Q12, Q13, Q14 As Double

        ' Val reads the longest leading number and stops at the first character it cannot use. So
        ' "12abc" gives 12, empty or non-numeric text gives 0, and "1,5" gives 1 because only a
        ' period counts as a decimal point. Bad input never throws here; it quietly becomes a
        ' number.
        B21 = Val(TextBox1.Text) : B22 = Val(TextBox2.Text) : B23 = Val(TextBox3.Text) : B24 = Val(TextBox4.Text) : B25 = Val(TextBox5.Text) : B26 = Val(TextBox6.Text) : B27 = Val(TextBox7.Text)
        ' This finishes the read with TextBox8 to TextBox14. TextBox n always lands in B(20+n), so
        ' TextBox10 goes into B30 and TextBox14 into B34.
        B28 = Val(TextBox8.Text) : B29 = Val(TextBox9.Text) : B30 = Val(TextBox10.Text) : B31 = Val(TextBox11.Text) : B32 = Val(TextBox12.Text) : B33 = Val(TextBox13.Text) : B34 = Val(TextBox14.Text)

        ' The seven f-boxes are captured as raw text with no parsing, so they come back exactly as
        ' typed, empty strings included.
        A3 = f8TextBox.Text : A4 = f9TextBox.Text : A5 = f10TextBox.Text : A6 = f11TextBox.Text : A7 = f12TextBox.Text : A8 = f13TextBox.Text : A9 = f14TextBox.Text
        ' The dialog caption and the TextBox15 text are the two string arguments of the fill
        ' below, passed in that order.
        A = Me.Text : A1 = TextBox15.Text
        ' The fill sits between the capture and the write-back, so whatever it does to these
        ' boxes, they end up holding the captured values. No Try block surrounds it, so an
        ' exception from the query ends SaveDesign before savedata, calculateB or the copy-out can
        ' run.
        Me.InelasticTableAdapter.FillByColNum(Me.AccessDatabase1DataSet.Inelastic, A, A1)

        ' TextBox1 is written back as a plain conversion of the number, for example "12" or "0.5".
        ' The other thirteen use "0.000000E+00". All fourteen are written with the invariant
        ' culture, so the decimal separator is always "." and Val reads them back whole.
        TextBox1.Text = B21.ToString(System.Globalization.CultureInfo.InvariantCulture) : TextBox2.Text = String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0:0.000000E+00}", B22) : TextBox3.Text = String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0:0.000000E+00}", B23) : TextBox4.Text = String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0:0.000000E+00}", B24) : TextBox5.Text = String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0:0.000000E+00}", B25) : TextBox6.Text = String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0:0.000000E+00}", B26) : TextBox7.Text = String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0:0.000000E+00}", B27)
        ' Example: typed "  1234.5" is read by Val as 1234.5 and written back as "1.234500E+03".
        ' Typed "abc" is read as 0 and comes back as "0.000000E+00", so the user's text is
        ' replaced, not kept. Any digits past the sixth decimal of the mantissa are rounded away
        ' in the box text, and anything that later reads these boxes sees the rounded value.
        TextBox8.Text = String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0:0.000000E+00}", B28) : TextBox9.Text = String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0:0.000000E+00}", B29) : TextBox10.Text = String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0:0.000000E+00}", B30) : TextBox11.Text = String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0:0.000000E+00}", B31) : TextBox12.Text = String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0:0.000000E+00}", B32) : TextBox13.Text = String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0:0.000000E+00}", B33) : TextBox14.Text = String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0:0.000000E+00}", B34)

        ' The f-boxes are restored verbatim after the fill. Unlike the numeric boxes, they are not
        ' reformatted.
        f8TextBox.Text = A3 : f9TextBox.Text = A4 : f10TextBox.Text = A5 : f11TextBox.Text = A6 : f12TextBox.Text = A7 : f13TextBox.Text = A8 : f14TextBox.Text = A9

        ' savedata runs only after every box has been rewritten, so it sees the normalised text.
        ' calculateB follows it, and the Select below reads B0 to B3 only after both calls have
        ' returned.
        savedata() : calculateB()

        ' A branch runs only when f equals its label. VB Select Case takes the first matching
        ' label and never falls through, so at most one form is updated, and an unmatched f leaves
        ' every form untouched.
        Select Case f
            ' Writing through the form's type name uses the VB default instance of that form, not
            ' a separately created New instance. If no default instance exists yet, referencing it
            ' creates one, so the values can land on a form that is not yet shown.
            Case "SELLEZOFix6CBForm"
                ' Non-zero values get one digit before the point, six after, and a signed exponent
                ' of at least two digits. So 0.00012345 becomes "1.234500E-04" and 123456.789
                ' becomes "1.234568E+05".
                If B0 <> 0 Then
                    ' Unlike the write-back to TextBox1 to TextBox14, this String.Format passes no
                    ' culture, so the decimal separator follows the current culture. Under a comma
                    ' culture, 0.00012345 shows as "1,234500E-04".
                    SELLEZOFix6CBForm.TextBox52.Text = String.Format("{0:0.000000E+00}", B0)
                Else
                    ' A zero value is assigned directly and converted implicitly, so the box shows
                    ' the plain conversion of zero instead of "0.000000E+00".
                    SELLEZOFix6CBForm.TextBox52.Text = B0
                End If
                ' TextBox53 takes B1, TextBox54 takes B2 and TextBox55 takes B3. This pairing is
                ' the same in all twenty-four branches, so changing it means editing every branch.
                If B1 <> 0 Then
                    SELLEZOFix6CBForm.TextBox53.Text = String.Format("{0:0.000000E+00}", B1)
                Else
                    SELLEZOFix6CBForm.TextBox53.Text = B1
                End If
                If B2 <> 0 Then
                    SELLEZOFix6CBForm.TextBox54.Text = String.Format("{0:0.000000E+00}", B2)
                Else
                    SELLEZOFix6CBForm.TextBox54.Text = B2
                End If
                If B3 <> 0 Then
                    SELLEZOFix6CBForm.TextBox55.Text = String.Format("{0:0.000000E+00}", B3)
                Else
                    SELLEZOFix6CBForm.TextBox55.Text = B3
                End If
            ' These are the same four writes as the branch above, aimed at another form. Branches
            ' differ only in the target form, never in the format or the zero test.
            Case "SELLEZOFlex6CBForm"
                If B0 <> 0 Then
                    SELLEZOFlex6CBForm.TextBox52.Text = String.Format("{0:0.000000E+00}", B0)
                Else
                    SELLEZOFlex6CBForm.TextBox52.Text = B0
                End If
                If B1 <> 0 Then
                    SELLEZOFlex6CBForm.TextBox53.Text = String.Format("{0:0.000000E+00}", B1)
                Else
                    SELLEZOFlex6CBForm.TextBox53.Text = B1
                End If
                If B2 <> 0 Then
                    SELLEZOFlex6CBForm.TextBox54.Text = String.Format("{0:0.000000E+00}", B2)
                Else
                    SELLEZOFlex6CBForm.TextBox54.Text = B2
                End If
                If B3 <> 0 Then
                    SELLEZOFlex6CBForm.TextBox55.Text = String.Format("{0:0.000000E+00}", B3)
                Else
                    SELLEZOFlex6CBForm.TextBox55.Text = B3
                End If
            ' BC forms receive the same four values in the same four boxes. Nothing in these
            ' branches depends on whether the label says Fix or Flex.
            Case "BCFix6CBForm"
                If B0 <> 0 Then
                    BCFix6CBForm.TextBox52.Text = String.Format("{0:0.000000E+00}", B0)
                Else
                    BCFix6CBForm.TextBox52.Text = B0
                End If
                If B1 <> 0 Then
                    BCFix6CBForm.TextBox53.Text = String.Format("{0:0.000000E+00}", B1)
                Else
                    BCFix6CBForm.TextBox53.Text = B1
                End If
                If B2 <> 0 Then
                    BCFix6CBForm.TextBox54.Text = String.Format("{0:0.000000E+00}", B2)
                Else
                    BCFix6CBForm.TextBox54.Text = B2
                End If
                If B3 <> 0 Then
                    BCFix6CBForm.TextBox55.Text = String.Format("{0:0.000000E+00}", B3)
                Else
                    BCFix6CBForm.TextBox55.Text = B3
                End If
            Case "BCFlex6CBForm"
                If B0 <> 0 Then
                    BCFlex6CBForm.TextBox52.Text = String.Format("{0:0.000000E+00}", B0)
                Else
                    BCFlex6CBForm.TextBox52.Text = B0
                End If
                If B1 <> 0 Then
                    BCFlex6CBForm.TextBox53.Text = String.Format("{0:0.000000E+00}", B1)
                Else
                    BCFlex6CBForm.TextBox53.Text = B1
                End If
                If B2 <> 0 Then
                    BCFlex6CBForm.TextBox54.Text = String.Format("{0:0.000000E+00}", B2)
                Else
                    BCFlex6CBForm.TextBox54.Text = B2
                End If
                If B3 <> 0 Then
                    BCFlex6CBForm.TextBox55.Text = String.Format("{0:0.000000E+00}", B3)
                Else
                    BCFlex6CBForm.TextBox55.Text = B3
                End If
            ' From here down, only the digit in the form name changes between groups. The zero
            ' test and the format are copied unchanged, so a change to either must be repeated in
            ' all ninety-six If blocks.
            Case "SELLEZOFix5CBForm"
                If B0 <> 0 Then
                    SELLEZOFix5CBForm.TextBox52.Text = String.Format("{0:0.000000E+00}", B0)
                Else
                    SELLEZOFix5CBForm.TextBox52.Text = B0
                End If
                If B1 <> 0 Then
                    SELLEZOFix5CBForm.TextBox53.Text = String.Format("{0:0.000000E+00}", B1)
                Else
                    SELLEZOFix5CBForm.TextBox53.Text = B1
                End If
                If B2 <> 0 Then
                    SELLEZOFix5CBForm.TextBox54.Text = String.Format("{0:0.000000E+00}", B2)
                Else
                    SELLEZOFix5CBForm.TextBox54.Text = B2
                End If
                If B3 <> 0 Then
                    SELLEZOFix5CBForm.TextBox55.Text = String.Format("{0:0.000000E+00}", B3)
                Else
                    SELLEZOFix5CBForm.TextBox55.Text = B3
                End If

            Case "SELLEZOFlex5CBForm"
                ' If B0 to B3 are Doubles, NaN compares unequal to 0 and takes the format branch,
                ' where it shows as the culture's NaN symbol. Infinities likewise show as the
                ' culture's infinity symbols.
                If B0 <> 0 Then
                    SELLEZOFlex5CBForm.TextBox52.Text = String.Format("{0:0.000000E+00}", B0)
                Else
                    SELLEZOFlex5CBForm.TextBox52.Text = B0
                End If
                If B1 <> 0 Then
                    SELLEZOFlex5CBForm.TextBox53.Text = String.Format("{0:0.000000E+00}", B1)
                Else
                    SELLEZOFlex5CBForm.TextBox53.Text = B1
                End If
                If B2 <> 0 Then
                    SELLEZOFlex5CBForm.TextBox54.Text = String.Format("{0:0.000000E+00}", B2)
                Else
                    SELLEZOFlex5CBForm.TextBox54.Text = B2
                End If
                If B3 <> 0 Then
                    SELLEZOFlex5CBForm.TextBox55.Text = String.Format("{0:0.000000E+00}", B3)
                Else
                    SELLEZOFlex5CBForm.TextBox55.Text = B3
                End If
            Case "BCFix5CBForm"
                ' If these values are Doubles, negative zero compares equal to 0, so it takes the
                ' plain-assignment branch rather than the exponent format.
                If B0 <> 0 Then
                    BCFix5CBForm.TextBox52.Text = String.Format("{0:0.000000E+00}", B0)
                Else
                    BCFix5CBForm.TextBox52.Text = B0
                End If
                If B1 <> 0 Then
                    BCFix5CBForm.TextBox53.Text = String.Format("{0:0.000000E+00}", B1)
                Else
                    BCFix5CBForm.TextBox53.Text = B1
                End If
                If B2 <> 0 Then
                    BCFix5CBForm.TextBox54.Text = String.Format("{0:0.000000E+00}", B2)
                Else
                    BCFix5CBForm.TextBox54.Text = B2
                End If
                If B3 <> 0 Then
                    BCFix5CBForm.TextBox55.Text = String.Format("{0:0.000000E+00}", B3)
                Else
                    BCFix5CBForm.TextBox55.Text = B3
                End If

            Case "BCFlex5CBForm"
                If B0 <> 0 Then
                    BCFlex5CBForm.TextBox52.Text = String.Format("{0:0.000000E+00}", B0)
                Else
                    BCFlex5CBForm.TextBox52.Text = B0
                End If
                If B1 <> 0 Then
                    BCFlex5CBForm.TextBox53.Text = String.Format("{0:0.000000E+00}", B1)
                Else
                    BCFlex5CBForm.TextBox53.Text = B1
                End If
                If B2 <> 0 Then
                    BCFlex5CBForm.TextBox54.Text = String.Format("{0:0.000000E+00}", B2)
                Else
                    BCFlex5CBForm.TextBox54.Text = B2
                End If
                If B3 <> 0 Then
                    BCFlex5CBForm.TextBox55.Text = String.Format("{0:0.000000E+00}", B3)
                Else
                    BCFlex5CBForm.TextBox55.Text = B3
                End If

            ' This starts the 4 group, which has the same order as the groups above: SELLEZOFix,
            ' SELLEZOFlex, BCFix, BCFlex.
            Case "SELLEZOFix4CBForm"
                ' A negative value keeps its sign in front of the mantissa, so -0.5 becomes
                ' "-5.000000E-01".
                If B0 <> 0 Then
                    SELLEZOFix4CBForm.TextBox52.Text = String.Format("{0:0.000000E+00}", B0)
                Else
                    SELLEZOFix4CBForm.TextBox52.Text = B0
                End If
                If B1 <> 0 Then
                    SELLEZOFix4CBForm.TextBox53.Text = String.Format("{0:0.000000E+00}", B1)
                Else
                    SELLEZOFix4CBForm.TextBox53.Text = B1
                End If
                If B2 <> 0 Then
                    SELLEZOFix4CBForm.TextBox54.Text = String.Format("{0:0.000000E+00}", B2)
                Else
                    SELLEZOFix4CBForm.TextBox54.Text = B2
                End If
                If B3 <> 0 Then
                    SELLEZOFix4CBForm.TextBox55.Text = String.Format("{0:0.000000E+00}", B3)
                Else
                    SELLEZOFix4CBForm.TextBox55.Text = B3
                End If

            Case "SELLEZOFlex4CBForm"
                ' The exponent keeps at least two digits but grows when needed, so 1E+150 becomes
                ' "1.000000E+150" and 2.5E-7 becomes "2.500000E-07".
                If B0 <> 0 Then
                    SELLEZOFlex4CBForm.TextBox52.Text = String.Format("{0:0.000000E+00}", B0)
                Else
                    SELLEZOFlex4CBForm.TextBox52.Text = B0
                End If
                If B1 <> 0 Then
                    SELLEZOFlex4CBForm.TextBox53.Text = String.Format("{0:0.000000E+00}", B1)
                Else
                    SELLEZOFlex4CBForm.TextBox53.Text = B1
                End If
                If B2 <> 0 Then
                    SELLEZOFlex4CBForm.TextBox54.Text = String.Format("{0:0.000000E+00}", B2)
                Else
                    SELLEZOFlex4CBForm.TextBox54.Text = B2
                End If
                If B3 <> 0 Then
                    SELLEZOFlex4CBForm.TextBox55.Text = String.Format("{0:0.000000E+00}", B3)
                Else
                    SELLEZOFlex4CBForm.TextBox55.Text = B3
                End If
            Case "BCFix4CBForm"
                ' Rounding can carry into the exponent: 9.9999999 rounds to "1.000000E+01", not
                ' "10.000000E+00".
                If B0 <> 0 Then
                    BCFix4CBForm.TextBox52.Text = String.Format("{0:0.000000E+00}", B0)
                Else
                    BCFix4CBForm.TextBox52.Text = B0
                End If
                If B1 <> 0 Then
                    BCFix4CBForm.TextBox53.Text = String.Format("{0:0.000000E+00}", B1)
                Else
                    BCFix4CBForm.TextBox53.Text = B1
                End If
                If B2 <> 0 Then
                    BCFix4CBForm.TextBox54.Text = String.Format("{0:0.000000E+00}", B2)
                Else
                    BCFix4CBForm.TextBox54.Text = B2
                End If
                If B3 <> 0 Then
                    BCFix4CBForm.TextBox55.Text = String.Format("{0:0.000000E+00}", B3)
                Else
                    BCFix4CBForm.TextBox55.Text = B3
                End If
            Case "BCFlex4CBForm"
                If B0 <> 0 Then
                    BCFlex4CBForm.TextBox52.Text = String.Format("{0:0.000000E+00}", B0)
                Else
                    BCFlex4CBForm.TextBox52.Text = B0
                End If
                If B1 <> 0 Then
                    BCFlex4CBForm.TextBox53.Text = String.Format("{0:0.000000E+00}", B1)
                Else
                    BCFlex4CBForm.TextBox53.Text = B1
                End If
                If B2 <> 0 Then
                    BCFlex4CBForm.TextBox54.Text = String.Format("{0:0.000000E+00}", B2)
                Else
                    BCFlex4CBForm.TextBox54.Text = B2
                End If
                If B3 <> 0 Then
                    BCFlex4CBForm.TextBox55.Text = String.Format("{0:0.000000E+00}", B3)
                Else
                    BCFlex4CBForm.TextBox55.Text = B3
                End If
            Case "SELLEZOFix3CBForm"
                ' The 3 group: the target form is reached through its default instance, exactly as
                ' in the groups above.
                If B0 <> 0 Then
                    SELLEZOFix3CBForm.TextBox52.Text = String.Format("{0:0.000000E+00}", B0)
                Else
                    SELLEZOFix3CBForm.TextBox52.Text = B0
                End If
                If B1 <> 0 Then
                    SELLEZOFix3CBForm.TextBox53.Text = String.Format("{0:0.000000E+00}", B1)
                Else
                    SELLEZOFix3CBForm.TextBox53.Text = B1
                End If
                If B2 <> 0 Then
                    SELLEZOFix3CBForm.TextBox54.Text = String.Format("{0:0.000000E+00}", B2)
                Else
                    SELLEZOFix3CBForm.TextBox54.Text = B2
                End If
                If B3 <> 0 Then
                    SELLEZOFix3CBForm.TextBox55.Text = String.Format("{0:0.000000E+00}", B3)
                Else
                    SELLEZOFix3CBForm.TextBox55.Text = B3
                End If
            Case "SELLEZOFlex3CBForm"
                If B0 <> 0 Then
                    SELLEZOFlex3CBForm.TextBox52.Text = String.Format("{0:0.000000E+00}", B0)
                Else
                    SELLEZOFlex3CBForm.TextBox52.Text = B0
                End If
                If B1 <> 0 Then
                    SELLEZOFlex3CBForm.TextBox53.Text = String.Format("{0:0.000000E+00}", B1)
                Else
                    SELLEZOFlex3CBForm.TextBox53.Text = B1
                End If
                If B2 <> 0 Then
                    SELLEZOFlex3CBForm.TextBox54.Text = String.Format("{0:0.000000E+00}", B2)
                Else
                    SELLEZOFlex3CBForm.TextBox54.Text = B2
                End If
                If B3 <> 0 Then
                    SELLEZOFlex3CBForm.TextBox55.Text = String.Format("{0:0.000000E+00}", B3)
                Else
                    SELLEZOFlex3CBForm.TextBox55.Text = B3
                End If
            Case "BCFix3CBForm"
                ' The value of B0 is used here without any change, so the text shown is whatever
                ' calculateB left in it after savedata ran.
                If B0 <> 0 Then
                    BCFix3CBForm.TextBox52.Text = String.Format("{0:0.000000E+00}", B0)
                Else
                    BCFix3CBForm.TextBox52.Text = B0
                End If
                If B1 <> 0 Then
                    BCFix3CBForm.TextBox53.Text = String.Format("{0:0.000000E+00}", B1)
                Else
                    BCFix3CBForm.TextBox53.Text = B1
                End If
                If B2 <> 0 Then
                    BCFix3CBForm.TextBox54.Text = String.Format("{0:0.000000E+00}", B2)
                Else
                    BCFix3CBForm.TextBox54.Text = B2
                End If
                If B3 <> 0 Then
                    BCFix3CBForm.TextBox55.Text = String.Format("{0:0.000000E+00}", B3)
                Else
                    BCFix3CBForm.TextBox55.Text = B3
                End If
            Case "BCFlex3CBForm"
                If B0 <> 0 Then
                    BCFlex3CBForm.TextBox52.Text = String.Format("{0:0.000000E+00}", B0)
                Else
                    BCFlex3CBForm.TextBox52.Text = B0
                End If
                If B1 <> 0 Then
                    BCFlex3CBForm.TextBox53.Text = String.Format("{0:0.000000E+00}", B1)
                Else
                    BCFlex3CBForm.TextBox53.Text = B1
                End If
                If B2 <> 0 Then
                    BCFlex3CBForm.TextBox54.Text = String.Format("{0:0.000000E+00}", B2)
                Else
                    BCFlex3CBForm.TextBox54.Text = B2
                End If
                If B3 <> 0 Then
                    BCFlex3CBForm.TextBox55.Text = String.Format("{0:0.000000E+00}", B3)
                Else
                    BCFlex3CBForm.TextBox55.Text = B3
                End If

            Case "SELLEZOFix2CBForm"
                ' The 2 group repeats the same four If blocks; each box is written once per call.
                If B0 <> 0 Then
                    SELLEZOFix2CBForm.TextBox52.Text = String.Format("{0:0.000000E+00}", B0)
                Else
                    SELLEZOFix2CBForm.TextBox52.Text = B0
                End If
                If B1 <> 0 Then
                    SELLEZOFix2CBForm.TextBox53.Text = String.Format("{0:0.000000E+00}", B1)
                Else
                    SELLEZOFix2CBForm.TextBox53.Text = B1
                End If
                If B2 <> 0 Then
                    SELLEZOFix2CBForm.TextBox54.Text = String.Format("{0:0.000000E+00}", B2)
                Else
                    SELLEZOFix2CBForm.TextBox54.Text = B2
                End If
                If B3 <> 0 Then
                    SELLEZOFix2CBForm.TextBox55.Text = String.Format("{0:0.000000E+00}", B3)
                Else
                    SELLEZOFix2CBForm.TextBox55.Text = B3
                End If

            Case "SELLEZOFlex2CBForm"
                If B0 <> 0 Then
                    SELLEZOFlex2CBForm.TextBox52.Text = String.Format("{0:0.000000E+00}", B0)
                Else
                    SELLEZOFlex2CBForm.TextBox52.Text = B0
                End If
                If B1 <> 0 Then
                    SELLEZOFlex2CBForm.TextBox53.Text = String.Format("{0:0.000000E+00}", B1)
                Else
                    SELLEZOFlex2CBForm.TextBox53.Text = B1
                End If
                If B2 <> 0 Then
                    SELLEZOFlex2CBForm.TextBox54.Text = String.Format("{0:0.000000E+00}", B2)
                Else
                    SELLEZOFlex2CBForm.TextBox54.Text = B2
                End If
                If B3 <> 0 Then
                    SELLEZOFlex2CBForm.TextBox55.Text = String.Format("{0:0.000000E+00}", B3)
                Else
                    SELLEZOFlex2CBForm.TextBox55.Text = B3
                End If
            Case "BCFix2CBForm"
                ' Every write replaces the box's whole text. Earlier content of TextBox52 to
                ' TextBox55 on the target form is not read or merged.
                If B0 <> 0 Then
                    BCFix2CBForm.TextBox52.Text = String.Format("{0:0.000000E+00}", B0)
                Else
                    BCFix2CBForm.TextBox52.Text = B0
                End If
                If B1 <> 0 Then
                    BCFix2CBForm.TextBox53.Text = String.Format("{0:0.000000E+00}", B1)
                Else
                    BCFix2CBForm.TextBox53.Text = B1
                End If
                If B2 <> 0 Then
                    BCFix2CBForm.TextBox54.Text = String.Format("{0:0.000000E+00}", B2)
                Else
                    BCFix2CBForm.TextBox54.Text = B2
                End If
                If B3 <> 0 Then
                    BCFix2CBForm.TextBox55.Text = String.Format("{0:0.000000E+00}", B3)
                Else
                    BCFix2CBForm.TextBox55.Text = B3
                End If
            Case "BCFlex2CBForm"
                If B0 <> 0 Then
                    BCFlex2CBForm.TextBox52.Text = String.Format("{0:0.000000E+00}", B0)
                Else
                    BCFlex2CBForm.TextBox52.Text = B0
                End If
                If B1 <> 0 Then
                    BCFlex2CBForm.TextBox53.Text = String.Format("{0:0.000000E+00}", B1)
                Else
                    BCFlex2CBForm.TextBox53.Text = B1
                End If
                If B2 <> 0 Then
                    BCFlex2CBForm.TextBox54.Text = String.Format("{0:0.000000E+00}", B2)
                Else
                    BCFlex2CBForm.TextBox54.Text = B2
                End If
                If B3 <> 0 Then
                    BCFlex2CBForm.TextBox55.Text = String.Format("{0:0.000000E+00}", B3)
                Else
                    BCFlex2CBForm.TextBox55.Text = B3
                End If

            Case "SELLEZOFix1CBForm"
                ' The 1 group is the last set of labels, and there is no Case Else after it, so an
                ' f outside these twenty-four names takes no branch at all.
                If B0 <> 0 Then
                    SELLEZOFix1CBForm.TextBox52.Text = String.Format("{0:0.000000E+00}", B0)
                Else
                    SELLEZOFix1CBForm.TextBox52.Text = B0
                End If
                If B1 <> 0 Then
                    SELLEZOFix1CBForm.TextBox53.Text = String.Format("{0:0.000000E+00}", B1)
                Else
                    SELLEZOFix1CBForm.TextBox53.Text = B1
                End If
                If B2 <> 0 Then
                    SELLEZOFix1CBForm.TextBox54.Text = String.Format("{0:0.000000E+00}", B2)
                Else
                    SELLEZOFix1CBForm.TextBox54.Text = B2
                End If
                If B3 <> 0 Then
                    SELLEZOFix1CBForm.TextBox55.Text = String.Format("{0:0.000000E+00}", B3)
                Else
                    SELLEZOFix1CBForm.TextBox55.Text = B3
                End If
            Case "SELLEZOFlex1CBForm"
                If B0 <> 0 Then
                    SELLEZOFlex1CBForm.TextBox52.Text = String.Format("{0:0.000000E+00}", B0)
                Else
                    SELLEZOFlex1CBForm.TextBox52.Text = B0
                End If
                If B1 <> 0 Then
                    SELLEZOFlex1CBForm.TextBox53.Text = String.Format("{0:0.000000E+00}", B1)
                Else
                    SELLEZOFlex1CBForm.TextBox53.Text = B1
                End If
                If B2 <> 0 Then
                    SELLEZOFlex1CBForm.TextBox54.Text = String.Format("{0:0.000000E+00}", B2)
                Else
                    SELLEZOFlex1CBForm.TextBox54.Text = B2
                End If
                If B3 <> 0 Then
                    SELLEZOFlex1CBForm.TextBox55.Text = String.Format("{0:0.000000E+00}", B3)
                Else
                    SELLEZOFlex1CBForm.TextBox55.Text = B3
                End If
            ' For BCFix1CBForm, as for every other target, B0 to B3 are read as they stand at this
            ' point, after savedata and calculateB.
            Case "BCFix1CBForm"
                If B0 <> 0 Then
                    BCFix1CBForm.TextBox52.Text = String.Format("{0:0.000000E+00}", B0)
                Else
                    BCFix1CBForm.TextBox52.Text = B0
                End If
                If B1 <> 0 Then
                    BCFix1CBForm.TextBox53.Text = String.Format("{0:0.000000E+00}", B1)
                Else
                    BCFix1CBForm.TextBox53.Text = B1
                End If
                If B2 <> 0 Then
                    BCFix1CBForm.TextBox54.Text = String.Format("{0:0.000000E+00}", B2)
                Else
                    BCFix1CBForm.TextBox54.Text = B2
                End If
                If B3 <> 0 Then
                    BCFix1CBForm.TextBox55.Text = String.Format("{0:0.000000E+00}", B3)
                Else
                    BCFix1CBForm.TextBox55.Text = B3
                End If

            Case "BCFlex1CBForm"
                If B0 <> 0 Then
                    BCFlex1CBForm.TextBox52.Text = String.Format("{0:0.000000E+00}", B0)
                Else
                    BCFlex1CBForm.TextBox52.Text = B0
                End If
                If B1 <> 0 Then
                    BCFlex1CBForm.TextBox53.Text = String.Format("{0:0.000000E+00}", B1)
                Else
                    BCFlex1CBForm.TextBox53.Text = B1
                End If
                If B2 <> 0 Then
                    BCFlex1CBForm.TextBox54.Text = String.Format("{0:0.000000E+00}", B2)
                Else
                    BCFlex1CBForm.TextBox54.Text = B2
                End If
                If B3 <> 0 Then
                    BCFlex1CBForm.TextBox55.Text = String.Format("{0:0.000000E+00}", B3)
                Else
                    ' This is the last write of the final branch. After End Select, the method
                    ' returns without showing, closing or refreshing any form.
                    BCFlex1CBForm.TextBox55.Text = B3
                End If
        End Select
    End Sub


End Class
