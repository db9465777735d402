' Builds a new structural model from this form's inputs and writes it to the project database
' through typed table adapters, one Insert per row. The model is six vertical members standing
' under a horizontal chain of seven members. saveNew first checks every dead-load location against
' the extent of that chain, and on the first bad one it shows a message, sets saveNewFail and
' returns early. Otherwise it writes, in order: the project header, joint coordinates, cosines,
' restraints and a constraint, beam, hinge, elastic and spring materials, the three groups of
' elements, joint and element loads, output requests, and the displacement-control joint with its
' load-factor row. Material and joint numbers written in one section are the numbers that later
' sections cite, so any renumbering has to be carried through every section that uses them.
Partial Public Class SELLEZOFlex6CBForm
    Inherits System.Windows.Forms.Form

    Private Sub saveNew()

        '*************************************************************************************************************************
        'Saving inputs 
        '*************************************************************************************************************************
        pN = Me.Text
        '*************************************************************************************************************************
        'adding beam span values from wizard form
        '*************************************************************************************************************************

        Dim EI1 As Double = Val(TextBox1.Text)
        Dim EI2 As Double = Val(TextBox2.Text)
        Dim EI3 As Double = Val(TextBox3.Text)
        Dim EI4 As Double = Val(TextBox4.Text)
        Dim EI5 As Double = Val(L5TextBox.Text)
        Dim EI6 As Double = Val(L6TextBox.Text)

        '*************************************************************************************************************************
        'Dim as strings or singles to prepare for database input from the form , at the end all will be converted to strings
        '*************************************************************************************************************************
        Dim sol01Vers, sol01UserDir, sol01ID, sol04Vers As String
        Dim iSimu, sol04CalNormalIssue, sol04CombinationTol, sol04CalOption As String
        '************************************************************************************************
        'Change from here for input values
        '************************************************************************************************

        Dim S1 As Double = Val(TextBox5.Text)
        Dim S2 As Double = Val(TextBox6.Text)
        Dim S3 As Double = Val(TextBox7.Text)
        Dim S4 As Double = Val(TextBox8.Text)
        Dim S5 As Double = Val(TextBox9.Text)
        Dim S6 As Double = Val(S6TextBox.Text)
        Dim S7 As Double = Val(S7TextBox.Text)

        Dim sz As String

        Dim j As Integer

        ' n is RowCount less one, so every loop over j = 0 To n - 1 reads grid rows 0 to n - 1 and
        ' leaves the last row out. With RowCount 5, rows 0 to 3 are used; with RowCount 0 or 1 no
        ' dead-load row is read at all.
        Dim n As Integer = DeadLoadDataGridView.RowCount - 1
        Dim n1 As String

        Dim Load_L As Double
        Dim Load_L_lim As Double

        Dim subTitle1, subTitle3, SystemType, subTitle4, solutionType, LoadSteps As String

        Dim FzC1, FzC2, FzC3, FzC4, FzC5, FzC6, FzC7, FzC8, FzC9, FzC10, FzC11 As String

        ' Each location is compared with -S1, the X of joint 11, and with S2 + ... + S7, the X of
        ' joint 18. This runs before any Insert, so a rejected location leaves the database
        ' untouched. CDbl throws if a location cell is empty or not a number.
        For j = 0 To n - 1 'check valid data
            ' Cells(3) holds the location and Cells(2) the load magnitude; the concentrated-load
            ' loop reads the same rows in the same order, so both loops see the same set of loads.
            Load_L = CDbl(DeadLoadDataGridView.Rows(j).Cells(3).Value)
            ' Example with S1 = 2: a location of -2 passes, while -2.5 is rejected and the message
            ' shows the limit as -2.
            If Load_L < -S1 Then
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be less than " & -S1 & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                saveNewFail = 1
                ' Returning here reports only the first failing row; later rows are not checked
                ' until the next save.
                Exit Sub
            End If
            ' The test is strict, so with S2 to S7 summing to 60 a location of 60 passes and 60.01
            ' fails. This matches the last member's load range, which is the only one that
            ' includes its right end.
            If Load_L > S2 + S3 + S4 + S5 + S6 + S7 Then
                Load_L_lim = S2 + S3 + S4 + S5 + S6 + S7
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be greater than " & Load_L_lim & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                ' saveNewFail is set only by these two checks; this method never clears it.
                saveNewFail = 1
                Exit Sub
            End If

        Next

        'adding data to 'Project_Info' table 

        subTitle1 = ModelRichTextBox.Text
        SystemType = TitleRichTextBox.Text
        sol01Vers = "15"
        sol01UserDir = "1"
        iSimu = "3"
        sol04CalNormalIssue = "0"
        sol04CombinationTol = "1"
        sol04CalOption = "1"

        'data to be entered into 'Project_Info' table
        sol04Vers = "43"
        subTitle3 = "19"
        sol01ID = "2"
        solutionType = "1"
        LoadSteps = "1"
        FzC1 = ".TRUE."
        FzC2 = "Yes"
        FzC3 = "1"
        FzC4 = "APPLY DEAD LOADS AT CAPBEAM"
        subTitle4 = "1"
        ' sz is n + 7, which equals the number of element load rows this method writes: n
        ' concentrated loads plus 7 uniform loads on members 7 to 13. Example: RowCount 5 gives n
        ' = 4 and sz = "11". The count stays in step only while both load loops keep their sizes.
        sz = (n + 7).ToString
        n1 = "1"
        FzC5 = "INCREMEMTAL DISPLACEMENT CONTROL AT CAPBEAM"
        FzC6 = "0"
        FzC7 = "50000"
        FzC8 = ComboBox6.Text
        FzC9 = ".TRUE."
        FzC10 = "Yes"
        FzC11 = "0"

        Dim ProjInfoTableAdapter As New AccessDatabase1DataSetTableAdapters.Project_InfoTableAdapter
        ' sol04CalOption is the only value converted before the call, with CInt turning "1" into
        ' 1. Every other argument goes as a string.
        ProjInfoTableAdapter.Insert(pN, subTitle1, SystemType, sol01Vers, sol01UserDir, iSimu, sol04CalNormalIssue, sol04CombinationTol, CInt(sol04CalOption), sol04Vers, subTitle3, sol01ID, solutionType, LoadSteps, FzC1, FzC2, FzC3, FzC4, subTitle4, sz, n1, FzC5, FzC6, FzC7, FzC8, FzC9, FzC10, FzC11)

        'Coordinates table

        Dim XC, YC, ZC As String
        ' The brackets let Ctype, a Visual Basic keyword, serve as a variable name.
        Dim [Ctype] As Integer
        Dim CoorSet1, CoorSet2, CoorSet3, CoorSet4, CoorSet5, CoorSet6 As String
        Dim coordNo As Integer

        ' XC, YC and ZC are Strings, so the Double values assigned in the loop are converted to
        ' text implicitly in the current culture; 10.5 becomes "10.5" or "10,5" depending on the
        ' culture. CoorSet3 to CoorSet6 stay Nothing for every joint.
        XC = Nothing
        YC = Nothing
        ZC = Nothing
        CoorSet1 = "1"
        CoorSet2 = "0"
        CoorSet3 = Nothing
        CoorSet4 = Nothing
        CoorSet5 = Nothing
        CoorSet6 = Nothing

        ' sol01Vers ("15") is also the number of joints written here. The cases below give joint
        ' numbers 1 to 6, 11 to 18 and 21, so joints 7 to 10 are never written.
        For coordNo = 1 To CInt(sol01Vers)
            If coordNo = 1 Then
                [Ctype] = 1
                XC = 0
                YC = 0
                ZC = -EI1
            End If

            ' Joints 1 to 6 share their X with joints 12 to 17 in turn; joint 2 and joint 13 both
            ' sit at S2. Each lower joint therefore lies straight below a joint of the upper
            ' chain, at depth EI.
            If coordNo = 2 Then
                [Ctype] = 2
                XC = S2
                YC = 0
                ZC = -EI2
            End If

            If coordNo = 3 Then
                [Ctype] = 3
                XC = S2 + S3
                YC = 0
                ZC = -EI3
            End If

            If coordNo = 4 Then
                [Ctype] = 4
                XC = S2 + S3 + S4
                YC = 0
                ZC = -EI4
            End If

            If coordNo = 5 Then
                [Ctype] = 5
                XC = S2 + S3 + S4 + S5
                YC = 0
                ZC = -EI5
            End If

            If coordNo = 6 Then
                [Ctype] = 6
                XC = S2 + S3 + S4 + S5 + S6
                YC = 0
                ZC = -EI6
            End If

            ' Joint 11 is the only joint at negative X. It is the left end of member 7, which runs
            ' from there to joint 12 at X = 0.
            If coordNo = 7 Then
                [Ctype] = 11
                XC = -S1
                YC = 0
                ZC = 0
            End If

            If coordNo = 8 Then
                [Ctype] = 12
                XC = 0
                YC = 0
                ZC = 0
            End If

            If coordNo = 9 Then
                [Ctype] = 13
                XC = S2
                YC = 0
                ZC = 0
            End If

            If coordNo = 10 Then
                [Ctype] = 14
                XC = S2 + S3
                YC = 0
                ZC = 0
            End If

            If coordNo = 11 Then
                [Ctype] = 15
                XC = S2 + S3 + S4
                YC = 0
                ZC = 0
            End If

            If coordNo = 12 Then
                [Ctype] = 16
                XC = S2 + S3 + S4 + S5
                YC = 0
                ZC = 0
            End If

            If coordNo = 13 Then
                [Ctype] = 17
                XC = S2 + S3 + S4 + S5 + S6
                YC = 0
                ZC = 0
            End If

            If coordNo = 14 Then
                ' Joint 18 closes the upper chain at the full length S2 + ... + S7, the same upper
                ' bound the location check uses.
                [Ctype] = 18
                XC = S2 + S3 + S4 + S5 + S6 + S7
                YC = 0
                ZC = 0
            End If

            ' Joint 21 is the displacement control point at Xs and Es.
            If coordNo = 15 Then
                [Ctype] = 21
                ' Val gives 0 for blank text, so an empty Xs or Es places joint 21 at X = 0 or Z =
                ' 0 without any message.
                XC = Val(XsTextBox.Text)
                YC = 0
                ZC = Val(EsTextBox.Text)
            End If
            ' A new adapter is created on each pass. CShort narrows the joint number, and every
            ' number written here fits, the largest being 21.
            Dim CoordinatesTableAdapter As New AccessDatabase1DataSetTableAdapters.CoordinatesTableAdapter
            CoordinatesTableAdapter.Insert(pN, CShort([Ctype]), XC, YC, ZC, CoorSet1, CoorSet2, CoorSet3, CoorSet4, CoorSet5, CoorSet6)
        Next

        'adding data to 'Cosines' table

        Dim Cosines_Ang_X, Cosines_Ang_Y, Cosines_Ang_Z, Cosines_Ang_XP, Cosines_Ang_YP, Cosines_Ang_ZP As String

        ' A single Cosines row holds the fixed vectors (1, 0, 0) and (0, 1, 0); nothing in it
        ' depends on input.
        Cosines_Ang_X = "1"
        Cosines_Ang_Y = "0"
        Cosines_Ang_Z = "0"
        Cosines_Ang_XP = "0"
        Cosines_Ang_YP = "1"
        Cosines_Ang_ZP = "0"

        Dim CosinesTableAdapter As New AccessDatabase1DataSetTableAdapters.CosinesTableAdapter
        CosinesTableAdapter.Insert(pN, Cosines_Ang_X, Cosines_Ang_Y, Cosines_Ang_Z, Cosines_Ang_XP, Cosines_Ang_YP, Cosines_Ang_ZP)

        'Restraint table

        Dim C1, C2, C3, C4, C5, C6, C7, C8 As String

        ' Joints 1 to 6 are free in X, Z and RY, where the foundation springs hold them.
        C1 = "0"
        C2 = "1"
        C3 = "0"

        C4 = "1"
        C5 = "0"
        C6 = "1"
        ' C7 and C8 form the same pair that appears as "7" and "1" on the joint 11 row. 1 + 5 × 1
        ' reaches joint 6 and 11 + 7 × 1 reaches joint 18, which matches the joint ranges stated
        ' for these rows.
        C7 = "5"
        C8 = "1"

        Dim RestraintTableAdapter As New AccessDatabase1DataSetTableAdapters.RestraintsTableAdapter
        ' Joint 1 is written with C7 = "5" and C8 = "1", so joints 1 to 6 take its flags.
        RestraintTableAdapter.Insert(pN, CShort("1"), C1, C2, C3, C4, C5, C6, C7, C8)

        ' Joints 11 to 18 are held out of plane and follow joint 21, which carries the displacement
        ' control and is tied to them by the constraint below.
        RestraintTableAdapter.Insert(pN, CShort("11"), "0", "1", "0", "1", "0", "1", "7", "1")
        ' Joint 21's flags differ from those of joints 11 to 18 only in the first one, "1" instead
        ' of "0". Its last two values are "0" and "0".
        RestraintTableAdapter.Insert(pN, CShort("21"), "1", "1", "0", "1", "0", "1", "0", "0")
        Dim ConstraintTableAdapter As New AccessDatabase1DataSetTableAdapters.ConstraintsTableAdapter
        ' The constraint row names joint 21 and then joint 11, followed by the same "7" and "1"
        ' that the joint 11 restraint row carries.
        ConstraintTableAdapter.Insert(pN, "0", "21", "11", "7", "1")

        'Cross sectional Property Table

        Dim X1, X2, X3, X4, X9, X10 As String

        ' X1 = "1" is the material number that members 7 to 13 cite later through sol01ElTitle, so
        ' changing it means changing both.
        X1 = "1"

        X2 = TextBox41.Text
        X3 = "0"
        X4 = "0"
        X9 = TextBox37.Text
        X10 = TextBox38.Text

        Dim Area1, lzIz, lyIy As Double
        ' Val makes Area1 and lzIz 0 when TextBox40 is blank. CStr later writes all three values
        ' as text in the current culture.
        Area1 = Val(TextBox40.Text)
        lzIz = Val(TextBox40.Text)
        lyIy = Area1 + lzIz
        Dim MaterialTableAdapter As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Every slot after the eleventh argument is Nothing. The HINGE, IA_BILN and POINT rows
        ' further on call the same adapter method and put their own values in the leading slots.
        MaterialTableAdapter.Insert(pN, "3D-BEAM", X1, X9, X10, X2, X3, X4, CStr(lyIy), CStr(Area1), CStr(lzIz), Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        '*********************************************************************
        'Inelastic materials
        '*********************************************************************

        Dim sol04FzC1, sol04FzC2, sol04FzC3, sol04FzC6, sol04FzC11, sol04FzC12, sol04FzC13 As String
        Dim sol04FzC2number As String
        Dim sol04FzC16, sol04FzC17, sol04FzC18, sol04FzC19, sol04FzC20, sol04FzC21, sol04FzC22, sol04FzC23, sol04FzC24 As String
        ' I_body is reused by all twelve material loops; each loop sets it from its own range, so
        ' its value after a loop is never relied on.
        Dim I_body As Integer
        Dim sol04FzC26 As String

        '*********************************************************************
        'Dead Load
        '*********************************************************************
        sol04FzC1 = "0"
        ' sol04FzC1 and sol04FzC2 are "0" here, and every elastic block sets them to "0" again, so
        ' every hinge row writes "0" in those two slots.
        sol04FzC2 = "0"
        sol04FzC2number = Nothing
        sol04FzC6 = Nothing
        sol04FzC16 = Nothing
        sol04FzC17 = Nothing
        sol04FzC18 = Nothing
        sol04FzC19 = Nothing
        sol04FzC20 = Nothing
        sol04FzC21 = Nothing
        sol04FzC22 = Nothing
        sol04FzC23 = Nothing
        sol04FzC24 = Nothing
        sol04FzC26 = Nothing

        '*********************************************************************
        'Capbeam
        '*********************************************************************
        'Span 1

        Dim spanWidth As Single
        ' spanWidth is half of (the span value less half of TextBox10); for example, 20 and 4 give
        ' (20 - 2) / 2 = 9. It enters only My, and a spanWidth of 0 makes My non-finite rather
        ' than raising an error, because Single division does not throw.
        spanWidth = (Val(TextBox1.Text) - Val(TextBox10.Text) / 2) / 2

        ' Use E or Es , Fy, A & b as computer inputs, all other values as defaults
        ' later allow an optional input A' or as input
        ' When A' is nonzero it is used, rather than A, in the moment intercept calculation

        Dim sol04FzC10Fy, sol04FzC10Es, sol04FzC13A, sol04FzC14b, sol04FzC15bs, sol04FzC15Ratio As Single
        Dim sol04UseAprimeAs_Aorp As Single
        Dim My, Mb, Mf, kf, Leff As Single

        ' Rows 0 to 5 of InelasticDataGridView feed spans 1 to 6, so reading Rows(5) needs at
        ' least six rows or an ArgumentOutOfRangeException is raised. CSng throws
        ' InvalidCastException on a DBNull or non-numeric value. By then, the project, coordinate,
        ' restraint and beam-material rows have already been passed to their Insert calls.
        sol04FzC10Fy = CSng(InelasticDataGridView.Rows(0).Cells(5).Value)
        sol04FzC10Es = CSng(InelasticDataGridView.Rows(0).Cells(6).Value)
        sol04FzC13A = CSng(InelasticDataGridView.Rows(0).Cells(7).Value)
        sol04FzC14b = CSng(InelasticDataGridView.Rows(0).Cells(8).Value)
        Leff = CSng(InelasticDataGridView.Rows(0).Cells(4).Value)
        sol04UseAprimeAs_Aorp = 0.6667F

        ' Example: Fy = 100, Leff = 1.5 and spanWidth = 9 give My = 100 × (1.5 - 2.25 / 18) =
        ' 137.5. With A = 120, Mb = (120 - 100) × 1.5 = 30 and Mf = 167.5.
        My = (sol04FzC10Fy * (Leff - (Leff * Leff) / (2 * spanWidth)))
        Mb = (sol04FzC13A - sol04FzC10Fy) * Leff
        Mf = My + Mb
        ' kf = Es / My, so Es = 5000 with My = 137.5 gives about 36.36. A My of 0 gives an
        ' infinite kf.
        kf = sol04FzC10Es / My
        ' Mf - My equals Mb up to Single rounding, so an A equal to Fy makes the divisor 0 and the
        ' ratio non-finite. Continuing the example, b = 5600 gives (5600 - 5000) / 30 = 20, and
        ' the ratio is 20 / 36.36, about 0.55.
        sol04FzC15bs = (sol04FzC14b - sol04FzC10Es) / (Mf - My) ' kb above not used now, kb = bar E/(Mf-My)
        sol04FzC15Ratio = sol04FzC15bs / kf

        ' Es / Fy, for example 5000 / 100 = "50". This same text becomes sol04FzC11 for the first
        ' two elastic rows of the span, and Fy = 0 makes it non-finite.
        sol04FzC2number = CStr(sol04FzC10Es / sol04FzC10Fy)
        sol04FzC6 = CStr(InelasticDataGridView.Rows(0).Cells(9).Value)


        ' Each of the four tests compares the whole cell text exactly, case included. If the text
        ' matches none of them, sol04FzC16 and sol04FzC26 keep their earlier values: Nothing for
        ' span 1, and "0" with "Elastic Material Property" for spans 2 to 6, left by the preceding
        ' elastic block. Value.ToString throws NullReferenceException when the cell value is
        ' Nothing.
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "No Interaction" Then
            sol04FzC16 = "0"
            sol04FzC26 = "Axial load - moment interaction curve is not considered"
        End If

        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            sol04FzC16 = "1"
            sol04FzC26 = "Axial load - moment interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            sol04FzC16 = "2"
            sol04FzC26 = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering both Interactions" Then
            sol04FzC16 = "3"
            sol04FzC26 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        ' Cells 13 to 20 go in order into sol04FzC17 to sol04FzC24 and reach only the HINGE rows;
        ' the elastic block clears sol04FzC17 to sol04FzC20 afterwards.
        sol04FzC17 = InelasticDataGridView.Rows(0).Cells(13).Value.ToString
        sol04FzC18 = InelasticDataGridView.Rows(0).Cells(14).Value.ToString
        sol04FzC19 = InelasticDataGridView.Rows(0).Cells(15).Value.ToString
        sol04FzC20 = InelasticDataGridView.Rows(0).Cells(16).Value.ToString
        sol04FzC21 = InelasticDataGridView.Rows(0).Cells(17).Value.ToString
        sol04FzC22 = InelasticDataGridView.Rows(0).Cells(18).Value.ToString
        sol04FzC23 = InelasticDataGridView.Rows(0).Cells(19).Value.ToString
        sol04FzC24 = InelasticDataGridView.Rows(0).Cells(20).Value.ToString

        Dim MaterialTableAdapter1 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' The two HINGE rows, bodies 2 and 3, are identical apart from the body number. In
        ' general, span k uses hinge bodies 6k - 4 and 6k - 3.
        For I_body = 2 To 3
            MaterialTableAdapter1.Insert(pN, "HINGE", CStr(I_body), CStr(My), CStr(sol04FzC10Es), CStr(sol04FzC15Ratio), sol04FzC1, sol04FzC2, sol04FzC2number, sol04FzC6, sol04FzC16, sol04FzC17, sol04FzC18, sol04FzC19, sol04FzC20, sol04FzC21, sol04FzC22, sol04FzC23, sol04FzC24, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, sol04FzC26, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ''elastic
        sol04FzC3 = Nothing
        ' The elastic block resets every hinge variable it passes on, so the only hinge value that
        ' carries over is sol04FzC2number, which becomes sol04FzC11. sol04FzC13 is set to "1" only
        ' here; the elastic blocks of spans 2 to 6 reuse it unchanged, so this assignment reaches
        ' all 24 IA_BILN rows.
        sol04FzC13 = "1"
        sol04FzC11 = Nothing
        sol04FzC12 = Nothing
        sol04FzC16 = "0"
        sol04FzC3 = "0"
        sol04FzC11 = sol04FzC2number
        sol04FzC12 = "0"
        sol04FzC1 = "0"
        sol04FzC2 = "0"
        sol04FzC6 = "-1" ' when Y changed to N the program does not calculate E using 2 values.
        sol04FzC17 = Nothing
        sol04FzC18 = Nothing
        sol04FzC19 = Nothing
        sol04FzC20 = Nothing
        sol04FzC26 = "Elastic Material Property"

        Dim MaterialTableAdapter6 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Bodies 4 and 5 write Es / Fy as sol04FzC11, body 6 takes cell 11 and body 7 takes cell
        ' 10. In general, span k uses bodies 6k - 2 to 6k + 1, which are among the numbers member
        ' k cites later.
        For I_body = 4 To 7
            If I_body = 6 Then
                ' The cell's object value is converted to String implicitly and stays in
                ' sol04FzC11 until body 7 replaces it.
                sol04FzC11 = InelasticDataGridView.Rows(0).Cells(11).Value
            End If
            If I_body = 7 Then
                sol04FzC11 = InelasticDataGridView.Rows(0).Cells(10).Value
            End If
            MaterialTableAdapter6.Insert(pN, "IA_BILN", CStr(I_body), sol04FzC16, sol04FzC3, sol04FzC13, sol04FzC11, sol04FzC12, sol04FzC1, sol04FzC2, sol04FzC6, sol04FzC17, sol04FzC18, sol04FzC19, sol04FzC20, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, sol04FzC26, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next


        'Span 2

        spanWidth = (Val(TextBox2.Text) - Val(TextBox10.Text) / 2) / 2

        ' Span 2 repeats the span 1 steps with grid row 1 and TextBox2, giving hinge bodies 8 and
        ' 9 and elastic bodies 10 to 13. Cells 13 to 20 are assigned here as object values without
        ' ToString, so they pass through implicit conversion to String.
        sol04FzC10Fy = CSng(InelasticDataGridView.Rows(1).Cells(5).Value)
        sol04FzC10Es = CSng(InelasticDataGridView.Rows(1).Cells(6).Value)
        sol04FzC13A = CSng(InelasticDataGridView.Rows(1).Cells(7).Value)
        sol04FzC14b = CSng(InelasticDataGridView.Rows(1).Cells(8).Value)
        Leff = CSng(InelasticDataGridView.Rows(1).Cells(4).Value)
        sol04UseAprimeAs_Aorp = 0.6667F

        My = (sol04FzC10Fy * (Leff - (Leff * Leff) / (2 * spanWidth)))
        Mb = (sol04FzC13A - sol04FzC10Fy) * Leff
        Mf = My + Mb
        kf = sol04FzC10Es / My
        sol04FzC15bs = (sol04FzC14b - sol04FzC10Es) / (Mf - My)  ' kb above not used now, kb = bar E/(Mf-My)
        sol04FzC15Ratio = sol04FzC15bs / kf

        sol04FzC2number = CStr(sol04FzC10Es / sol04FzC10Fy)
        sol04FzC6 = CStr(InelasticDataGridView.Rows(1).Cells(9).Value)


        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "No Interaction" Then
            sol04FzC16 = "0"
            sol04FzC26 = "Axial load - moment interaction curve is not considered"
        End If

        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            sol04FzC16 = "1"
            sol04FzC26 = "Axial load - moment interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            sol04FzC16 = "2"
            sol04FzC26 = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering both Interactions" Then
            sol04FzC16 = "3"
            sol04FzC26 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        sol04FzC17 = InelasticDataGridView.Rows(1).Cells(13).Value
        sol04FzC18 = InelasticDataGridView.Rows(1).Cells(14).Value
        sol04FzC19 = InelasticDataGridView.Rows(1).Cells(15).Value
        sol04FzC20 = InelasticDataGridView.Rows(1).Cells(16).Value
        sol04FzC21 = InelasticDataGridView.Rows(1).Cells(17).Value
        sol04FzC22 = InelasticDataGridView.Rows(1).Cells(18).Value
        sol04FzC23 = InelasticDataGridView.Rows(1).Cells(19).Value
        sol04FzC24 = InelasticDataGridView.Rows(1).Cells(20).Value

        Dim MaterialTableAdapter2 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' These hinge bodies, 8 and 9, are the first two of the six materials 8 to 13 that member
        ' 2 cites.
        For I_body = 8 To 9
            MaterialTableAdapter2.Insert(pN, "HINGE", CStr(I_body), CStr(My), CStr(sol04FzC10Es), CStr(sol04FzC15Ratio), sol04FzC1, sol04FzC2, sol04FzC2number, sol04FzC6, sol04FzC16, sol04FzC17, sol04FzC18, sol04FzC19, sol04FzC20, sol04FzC21, sol04FzC22, sol04FzC23, sol04FzC24, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, sol04FzC26, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next


        ''elastic

        sol04FzC16 = "0"
        sol04FzC3 = "0"
        sol04FzC11 = sol04FzC2number
        sol04FzC12 = "0"
        sol04FzC1 = "0"
        sol04FzC2 = "0"
        sol04FzC6 = "-1"
        sol04FzC17 = Nothing
        sol04FzC18 = Nothing
        sol04FzC19 = Nothing
        sol04FzC20 = Nothing
        sol04FzC26 = "Elastic Material Property"
        Dim MaterialTableAdapter3 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Bodies 10 and 11 take row 1's Es / Fy text, body 12 takes its cell 11 and body 13 its
        ' cell 10, with sol04FzC13 still "1".
        For I_body = 10 To 13
            If I_body = 12 Then
                sol04FzC11 = InelasticDataGridView.Rows(1).Cells(11).Value
            End If
            If I_body = 13 Then
                sol04FzC11 = InelasticDataGridView.Rows(1).Cells(10).Value
            End If
            MaterialTableAdapter3.Insert(pN, "IA_BILN", CStr(I_body), sol04FzC16, sol04FzC3, sol04FzC13, sol04FzC11, sol04FzC12, sol04FzC1, sol04FzC2, sol04FzC6, sol04FzC17, sol04FzC18, sol04FzC19, sol04FzC20, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, sol04FzC26, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        'Span3

        spanWidth = (Val(TextBox3.Text) - Val(TextBox10.Text) / 2) / 2

        ' Span 3 uses grid row 2 and TextBox3 for spanWidth, giving hinge bodies 14 and 15 and
        ' elastic bodies 16 to 19, all cited by member 3.
        sol04FzC10Fy = CSng(InelasticDataGridView.Rows(2).Cells(5).Value)
        sol04FzC10Es = CSng(InelasticDataGridView.Rows(2).Cells(6).Value)
        sol04FzC13A = CSng(InelasticDataGridView.Rows(2).Cells(7).Value)
        sol04FzC14b = CSng(InelasticDataGridView.Rows(2).Cells(8).Value)
        Leff = CSng(InelasticDataGridView.Rows(2).Cells(4).Value)
        sol04UseAprimeAs_Aorp = 0.6667F

        ' If Leff equals 2 × spanWidth, the bracket Leff - Leff² / (2 × spanWidth) becomes 0, so
        ' My is 0, kf becomes infinite and the ratio becomes 0 or non-finite.
        My = (sol04FzC10Fy * (Leff - (Leff * Leff) / (2 * spanWidth)))
        Mb = (sol04FzC13A - sol04FzC10Fy) * Leff
        Mf = My + Mb
        kf = sol04FzC10Es / My
        sol04FzC15bs = (sol04FzC14b - sol04FzC10Es) / (Mf - My)  ' kb above not used now, kb = bar E/(Mf-My)
        sol04FzC15Ratio = sol04FzC15bs / kf
        sol04FzC2number = CStr(sol04FzC10Es / sol04FzC10Fy)
        sol04FzC6 = CStr(InelasticDataGridView.Rows(2).Cells(9).Value)


        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "No Interaction" Then
            sol04FzC16 = "0"
            sol04FzC26 = "Axial load - moment interaction curve is not considered"
        End If

        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            sol04FzC16 = "1"
            sol04FzC26 = "Axial load - moment interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            sol04FzC16 = "2"
            sol04FzC26 = "Plastic rotation capacity interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "Considering both Interactions" Then
            sol04FzC16 = "3"
            sol04FzC26 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        sol04FzC17 = InelasticDataGridView.Rows(2).Cells(13).Value
        sol04FzC18 = InelasticDataGridView.Rows(2).Cells(14).Value
        sol04FzC19 = InelasticDataGridView.Rows(2).Cells(15).Value
        sol04FzC20 = InelasticDataGridView.Rows(2).Cells(16).Value
        sol04FzC21 = InelasticDataGridView.Rows(2).Cells(17).Value
        sol04FzC22 = InelasticDataGridView.Rows(2).Cells(18).Value
        sol04FzC23 = InelasticDataGridView.Rows(2).Cells(19).Value
        sol04FzC24 = InelasticDataGridView.Rows(2).Cells(20).Value

        Dim MaterialTableAdapter4 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' The hinge rows reuse sol04FzC1 and sol04FzC2 as "0" from the span 2 elastic block.
        For I_body = 14 To 15
            MaterialTableAdapter4.Insert(pN, "HINGE", CStr(I_body), CStr(My), CStr(sol04FzC10Es), CStr(sol04FzC15Ratio), sol04FzC1, sol04FzC2, sol04FzC2number, sol04FzC6, sol04FzC16, sol04FzC17, sol04FzC18, sol04FzC19, sol04FzC20, sol04FzC21, sol04FzC22, sol04FzC23, sol04FzC24, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, sol04FzC26, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ''elastic

        sol04FzC16 = "0"
        sol04FzC3 = "0"
        sol04FzC11 = sol04FzC2number
        sol04FzC12 = "0"
        sol04FzC1 = "0"
        sol04FzC2 = "0"
        sol04FzC6 = "-1"
        sol04FzC17 = Nothing
        sol04FzC18 = Nothing
        sol04FzC19 = Nothing
        sol04FzC20 = Nothing
        sol04FzC26 = "Elastic Material Property"
        Dim MaterialTableAdapter4A As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Body 18 takes row 2's cell 11 and body 19 its cell 10; bodies 16 and 17 keep row 2's Es
        ' / Fy text.
        For I_body = 16 To 19
            If I_body = 18 Then
                sol04FzC11 = InelasticDataGridView.Rows(2).Cells(11).Value
            End If
            If I_body = 19 Then
                sol04FzC11 = InelasticDataGridView.Rows(2).Cells(10).Value
            End If
            MaterialTableAdapter4A.Insert(pN, "IA_BILN", CStr(I_body), sol04FzC16, sol04FzC3, sol04FzC13, sol04FzC11, sol04FzC12, sol04FzC1, sol04FzC2, sol04FzC6, sol04FzC17, sol04FzC18, sol04FzC19, sol04FzC20, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, sol04FzC26, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        'Span4

        spanWidth = (Val(TextBox4.Text) - Val(TextBox10.Text) / 2) / 2
        ' Span 4 uses grid row 3 and TextBox4 for spanWidth; its materials 20 to 25 are the ones
        ' member 4 cites.
        sol04FzC10Fy = CSng(InelasticDataGridView.Rows(3).Cells(5).Value)
        sol04FzC10Es = CSng(InelasticDataGridView.Rows(3).Cells(6).Value)
        sol04FzC13A = CSng(InelasticDataGridView.Rows(3).Cells(7).Value)
        sol04FzC14b = CSng(InelasticDataGridView.Rows(3).Cells(8).Value)
        Leff = CSng(InelasticDataGridView.Rows(3).Cells(4).Value)
        sol04UseAprimeAs_Aorp = 0.6667F

        ' A Leff larger than 2 × spanWidth makes the bracket negative, so a positive Fy gives a
        ' negative My; no check on the sign is made before the value is written.
        My = (sol04FzC10Fy * (Leff - (Leff * Leff) / (2 * spanWidth)))
        Mb = (sol04FzC13A - sol04FzC10Fy) * Leff
        Mf = My + Mb
        kf = sol04FzC10Es / My
        sol04FzC15bs = (sol04FzC14b - sol04FzC10Es) / (Mf - My)  ' kb above not used now, kb = bar E/(Mf-My)
        sol04FzC15Ratio = sol04FzC15bs / kf
        sol04FzC2number = CStr(sol04FzC10Es / sol04FzC10Fy)
        sol04FzC6 = CStr(InelasticDataGridView.Rows(3).Cells(9).Value)


        If InelasticDataGridView.Rows(3).Cells(12).Value.ToString = "No Interaction" Then
            sol04FzC16 = "0"
            sol04FzC26 = "Axial load - moment interaction curve is not considered"
        End If

        If InelasticDataGridView.Rows(3).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            sol04FzC16 = "1"
            sol04FzC26 = "Axial load - moment interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(3).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            sol04FzC16 = "2"
            sol04FzC26 = "Plastic rotation capacity interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(3).Cells(12).Value.ToString = "Considering both Interactions" Then
            sol04FzC16 = "3"
            sol04FzC26 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        sol04FzC17 = InelasticDataGridView.Rows(3).Cells(13).Value
        sol04FzC18 = InelasticDataGridView.Rows(3).Cells(14).Value
        sol04FzC19 = InelasticDataGridView.Rows(3).Cells(15).Value
        sol04FzC20 = InelasticDataGridView.Rows(3).Cells(16).Value
        sol04FzC21 = InelasticDataGridView.Rows(3).Cells(17).Value
        sol04FzC22 = InelasticDataGridView.Rows(3).Cells(18).Value
        sol04FzC23 = InelasticDataGridView.Rows(3).Cells(19).Value
        sol04FzC24 = InelasticDataGridView.Rows(3).Cells(20).Value

        Dim MaterialTableAdapter5 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Hinge bodies 20 and 21 take span 4's My, Es and ratio.
        For I_body = 20 To 21
            MaterialTableAdapter5.Insert(pN, "HINGE", CStr(I_body), CStr(My), CStr(sol04FzC10Es), CStr(sol04FzC15Ratio), sol04FzC1, sol04FzC2, sol04FzC2number, sol04FzC6, sol04FzC16, sol04FzC17, sol04FzC18, sol04FzC19, sol04FzC20, sol04FzC21, sol04FzC22, sol04FzC23, sol04FzC24, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, sol04FzC26, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next


        'elastic

        sol04FzC16 = "0"
        sol04FzC3 = "0"
        sol04FzC11 = sol04FzC2number
        sol04FzC12 = "0"
        sol04FzC1 = "0"
        sol04FzC2 = "0"
        sol04FzC6 = "-1"
        sol04FzC17 = Nothing
        sol04FzC18 = Nothing
        sol04FzC19 = Nothing
        sol04FzC20 = Nothing
        sol04FzC26 = "Elastic Material Property"
        Dim MaterialTableAdapter5A As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Body 24 takes row 3's cell 11 and body 25 its cell 10.
        For I_body = 22 To 25
            If I_body = 24 Then
                sol04FzC11 = InelasticDataGridView.Rows(3).Cells(11).Value
            End If
            If I_body = 25 Then
                sol04FzC11 = InelasticDataGridView.Rows(3).Cells(10).Value
            End If
            MaterialTableAdapter5A.Insert(pN, "IA_BILN", CStr(I_body), sol04FzC16, sol04FzC3, sol04FzC13, sol04FzC11, sol04FzC12, sol04FzC1, sol04FzC2, sol04FzC6, sol04FzC17, sol04FzC18, sol04FzC19, sol04FzC20, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, sol04FzC26, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        'Span5

        spanWidth = (Val(L5TextBox.Text) - Val(TextBox10.Text) / 2) / 2
        ' Span 5 uses grid row 4 and L5TextBox for spanWidth, giving materials 26 to 31 for member
        ' 5.
        sol04FzC10Fy = CSng(InelasticDataGridView.Rows(4).Cells(5).Value)
        sol04FzC10Es = CSng(InelasticDataGridView.Rows(4).Cells(6).Value)
        sol04FzC13A = CSng(InelasticDataGridView.Rows(4).Cells(7).Value)
        sol04FzC14b = CSng(InelasticDataGridView.Rows(4).Cells(8).Value)
        Leff = CSng(InelasticDataGridView.Rows(4).Cells(4).Value)
        sol04UseAprimeAs_Aorp = 0.6667F

        My = (sol04FzC10Fy * (Leff - (Leff * Leff) / (2 * spanWidth)))
        Mb = (sol04FzC13A - sol04FzC10Fy) * Leff
        Mf = My + Mb
        kf = sol04FzC10Es / My
        sol04FzC15bs = (sol04FzC14b - sol04FzC10Es) / (Mf - My)  ' kb above not used now, kb = bar E/(Mf-My)
        sol04FzC15Ratio = sol04FzC15bs / kf
        sol04FzC2number = CStr(sol04FzC10Es / sol04FzC10Fy)
        sol04FzC6 = CStr(InelasticDataGridView.Rows(4).Cells(9).Value)


        If InelasticDataGridView.Rows(4).Cells(12).Value.ToString = "No Interaction" Then
            sol04FzC16 = "0"
            sol04FzC26 = "Axial load - moment interaction curve is not considered"
        End If

        If InelasticDataGridView.Rows(4).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            sol04FzC16 = "1"
            sol04FzC26 = "Axial load - moment interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(4).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            sol04FzC16 = "2"
            sol04FzC26 = "Plastic rotation capacity interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(4).Cells(12).Value.ToString = "Considering both Interactions" Then
            sol04FzC16 = "3"
            sol04FzC26 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        sol04FzC17 = InelasticDataGridView.Rows(4).Cells(13).Value
        sol04FzC18 = InelasticDataGridView.Rows(4).Cells(14).Value
        sol04FzC19 = InelasticDataGridView.Rows(4).Cells(15).Value
        sol04FzC20 = InelasticDataGridView.Rows(4).Cells(16).Value
        sol04FzC21 = InelasticDataGridView.Rows(4).Cells(17).Value
        sol04FzC22 = InelasticDataGridView.Rows(4).Cells(18).Value
        sol04FzC23 = InelasticDataGridView.Rows(4).Cells(19).Value
        sol04FzC24 = InelasticDataGridView.Rows(4).Cells(20).Value

        Dim MaterialTableAdapter7 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Hinge bodies 26 and 27 take span 5's My, Es and ratio.
        For I_body = 26 To 27
            MaterialTableAdapter7.Insert(pN, "HINGE", CStr(I_body), CStr(My), CStr(sol04FzC10Es), CStr(sol04FzC15Ratio), sol04FzC1, sol04FzC2, sol04FzC2number, sol04FzC6, sol04FzC16, sol04FzC17, sol04FzC18, sol04FzC19, sol04FzC20, sol04FzC21, sol04FzC22, sol04FzC23, sol04FzC24, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, sol04FzC26, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next


        'elastic

        sol04FzC16 = "0"
        sol04FzC3 = "0"
        sol04FzC11 = sol04FzC2number
        sol04FzC12 = "0"
        sol04FzC1 = "0"
        sol04FzC2 = "0"
        sol04FzC6 = "-1"
        sol04FzC17 = Nothing
        sol04FzC18 = Nothing
        sol04FzC19 = Nothing
        sol04FzC20 = Nothing
        sol04FzC26 = "Elastic Material Property"
        Dim MaterialTableAdapter7A As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Body 30 takes row 4's cell 11 and body 31 its cell 10.
        For I_body = 28 To 31
            If I_body = 30 Then
                sol04FzC11 = InelasticDataGridView.Rows(4).Cells(11).Value
            End If
            If I_body = 31 Then
                sol04FzC11 = InelasticDataGridView.Rows(4).Cells(10).Value
            End If
            MaterialTableAdapter7A.Insert(pN, "IA_BILN", CStr(I_body), sol04FzC16, sol04FzC3, sol04FzC13, sol04FzC11, sol04FzC12, sol04FzC1, sol04FzC2, sol04FzC6, sol04FzC17, sol04FzC18, sol04FzC19, sol04FzC20, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, sol04FzC26, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next


        'span6

        spanWidth = (Val(L6TextBox.Text) - Val(TextBox10.Text) / 2) / 2
        ' Span 6 uses grid row 5 and L6TextBox for spanWidth, giving materials 32 to 37 for member
        ' 6; the spring materials that follow start at 38.
        sol04FzC10Fy = CSng(InelasticDataGridView.Rows(5).Cells(5).Value)
        sol04FzC10Es = CSng(InelasticDataGridView.Rows(5).Cells(6).Value)
        sol04FzC13A = CSng(InelasticDataGridView.Rows(5).Cells(7).Value)
        sol04FzC14b = CSng(InelasticDataGridView.Rows(5).Cells(8).Value)
        Leff = CSng(InelasticDataGridView.Rows(5).Cells(4).Value)
        sol04UseAprimeAs_Aorp = 0.6667F

        My = (sol04FzC10Fy * (Leff - (Leff * Leff) / (2 * spanWidth)))
        Mb = (sol04FzC13A - sol04FzC10Fy) * Leff
        Mf = My + Mb
        kf = sol04FzC10Es / My
        sol04FzC15bs = (sol04FzC14b - sol04FzC10Es) / (Mf - My)  ' kb above not used now, kb = bar E/(Mf-My)
        sol04FzC15Ratio = sol04FzC15bs / kf
        sol04FzC2number = CStr(sol04FzC10Es / sol04FzC10Fy)
        sol04FzC6 = CStr(InelasticDataGridView.Rows(5).Cells(9).Value)


        If InelasticDataGridView.Rows(5).Cells(12).Value.ToString = "No Interaction" Then
            sol04FzC16 = "0"
            sol04FzC26 = "Axial load - moment interaction curve is not considered"
        End If

        If InelasticDataGridView.Rows(5).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            sol04FzC16 = "1"
            sol04FzC26 = "Axial load - moment interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(5).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            sol04FzC16 = "2"
            sol04FzC26 = "Plastic rotation capacity interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(5).Cells(12).Value.ToString = "Considering both Interactions" Then
            sol04FzC16 = "3"
            sol04FzC26 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        sol04FzC17 = InelasticDataGridView.Rows(5).Cells(13).Value
        sol04FzC18 = InelasticDataGridView.Rows(5).Cells(14).Value
        sol04FzC19 = InelasticDataGridView.Rows(5).Cells(15).Value
        sol04FzC20 = InelasticDataGridView.Rows(5).Cells(16).Value
        sol04FzC21 = InelasticDataGridView.Rows(5).Cells(17).Value
        sol04FzC22 = InelasticDataGridView.Rows(5).Cells(18).Value
        sol04FzC23 = InelasticDataGridView.Rows(5).Cells(19).Value
        sol04FzC24 = InelasticDataGridView.Rows(5).Cells(20).Value

        Dim MaterialTableAdapter6A As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Hinge bodies 32 and 33 take span 6's My, Es and ratio.
        For I_body = 32 To 33
            MaterialTableAdapter6A.Insert(pN, "HINGE", CStr(I_body), CStr(My), CStr(sol04FzC10Es), CStr(sol04FzC15Ratio), sol04FzC1, sol04FzC2, sol04FzC2number, sol04FzC6, sol04FzC16, sol04FzC17, sol04FzC18, sol04FzC19, sol04FzC20, sol04FzC21, sol04FzC22, sol04FzC23, sol04FzC24, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, sol04FzC26, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next


        ''elastic

        sol04FzC16 = "0"
        sol04FzC3 = "0"
        sol04FzC11 = sol04FzC2number
        sol04FzC12 = "0"
        sol04FzC1 = "0"
        sol04FzC2 = "0"
        sol04FzC6 = "-1"
        sol04FzC17 = Nothing
        sol04FzC18 = Nothing
        sol04FzC19 = Nothing
        sol04FzC20 = Nothing
        sol04FzC26 = "Elastic Material Property"
        Dim MaterialTableAdapter7B As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Body 36 takes row 5's cell 11 and body 37 its cell 10. This is the last elastic row, so
        ' sol04FzC26 keeps "Elastic Material Property" afterwards.
        For I_body = 34 To 37
            If I_body = 36 Then
                sol04FzC11 = InelasticDataGridView.Rows(5).Cells(11).Value
            End If
            If I_body = 37 Then
                sol04FzC11 = InelasticDataGridView.Rows(5).Cells(10).Value
            End If
            MaterialTableAdapter7B.Insert(pN, "IA_BILN", CStr(I_body), sol04FzC16, sol04FzC3, sol04FzC13, sol04FzC11, sol04FzC12, sol04FzC1, sol04FzC2, sol04FzC6, sol04FzC17, sol04FzC18, sol04FzC19, sol04FzC20, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, sol04FzC26, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next
        ' Foundation springs: one POINT material per column holding kx, kz and kry (cells 88 to 90
        ' of the Foundation Springs grid) in Value1, Value3 and Value5.
        Dim material_TableAdapterPoint As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Spring materials 38 to 43 come from rows 0 to 5 of InelasticDataGridView1, so that grid
        ' needs six rows with at least 91 cells each.
        For springNo As Integer = 0 To 5
            Dim springs As DataGridViewCellCollection = InelasticDataGridView1.Rows(springNo).Cells
            ' pn and pN are the same field, because Visual Basic names ignore case. Appending ""
            ' turns a Nothing cell into an empty string, while the Nothing slots between the three
            ' values stay Nothing.
            material_TableAdapterPoint.Insert(pn, "POINT", CStr(38 + springNo), springs(88).Value & "", Nothing, springs(89).Value & "", Nothing, springs(90).Value & "", _
            Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next


        '*************************************************************************************************************************
        'Elements
        '********************************************************************

        Dim Eltype1, Eltype2, Eltype3, Eltype4, Eltype5, Eltype6, Eltype7 As String
        Dim Title234, ELPara1, ELPara2, ELPara3, ELPara4, ELPara5 As String
        Dim S66 As Double
        Dim sol01ElMat1, sol01ElMat2 As String
        Dim i As Integer

        ' ELPara1, ELPara3 to ELPara5, sol01ElMat1 and sol01ElMat2 keep the same values for all 19
        ' elements written: 6 lower members, 7 upper members and 6 springs.
        Title234 = Nothing
        Eltype1 = Nothing
        Eltype2 = Nothing
        Eltype3 = Nothing
        Eltype4 = Nothing
        Eltype5 = Nothing
        Eltype6 = Nothing
        Eltype7 = Nothing
        ELPara2 = Nothing

        ELPara1 = "0"
        ELPara3 = "1"
        ELPara4 = "0"
        ELPara5 = "0"
        ' S66 is half of TextBox10, the same half-value subtracted in every spanWidth. It is
        ' written only for members 1 to 6 and is reset to 0 before the upper members.
        S66 = Val(TextBox10.Text) / 2
        sol01ElMat1 = "0"
        sol01ElMat2 = "0"

        'EL_3D_BODY
        Eltype1 = CInt(2)
        Eltype2 = CInt(3)
        Eltype3 = CInt(4)
        Eltype4 = CInt(5)
        Eltype5 = CInt(6)
        Eltype6 = CInt(7)
        Eltype7 = CInt(1)
        ELPara2 = CInt(12)

        Dim ElementTableAdapter2 As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        For i = 1 To 6
            Title234 = "Member " & i

            ElementTableAdapter2.Insert(pN, CStr(i), "IE3DBEAM", Title234, Eltype1, Eltype2, Eltype3, Eltype4, Eltype5, Eltype6, Eltype7, ELPara2, ELPara1, ELPara3, ELPara4, ELPara5, CStr(S66), sol01ElMat1, sol01ElMat2, Nothing)

            ' After each Insert the material numbers move up by 6 and the joints by 1, so member 3
            ' gets materials 14 to 19 and joints 3 and 14. CDbl followed by CStr keeps them as
            ' whole-number text such as "14".
            Eltype1 = CStr(CDbl(Eltype1) + 6)
            Eltype2 = CStr(CDbl(Eltype2) + 6)
            Eltype3 = CStr(CDbl(Eltype3) + 6)
            Eltype4 = CStr(CDbl(Eltype4) + 6)
            Eltype5 = CStr(CDbl(Eltype5) + 6)
            Eltype6 = CStr(CDbl(Eltype6) + 6)
            Eltype7 = CStr(CDbl(Eltype7) + 1)
            ELPara2 = CStr(CDbl(ELPara2) + 1)
        Next

        ' Members 7 to 13 all use material sol01ElTitle = "1", the 3D-BEAM material, together with
        ' the fixed sol01ElPar08 text, and S66 is 0 for them.
        Dim sol01ElTitle, sol01ElPar08 As String
        sol01ElTitle = "1"
        sol01ElPar08 = "000000"
        S66 = CDbl("0")
        ' Member 7 starts at joints 11 and 12, and each pass moves both numbers up by 1, so member
        ' 13 runs from 17 to 18 and the seven members chain joints 11 to 18.
        Eltype7 = CInt(11)
        ELPara2 = CInt(12)

        Dim ElementTableAdapter3 As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        For i = 7 To 13

            Title234 = "Member " & i

            ElementTableAdapter3.Insert(pN, CStr(i), "3D-BEAM", Title234, sol01ElTitle, Eltype7, ELPara2, ELPara1, ELPara3, ELPara4, ELPara5, CStr(S66), sol01ElMat1, sol01ElPar08, sol01ElMat2, Nothing, Nothing, Nothing, Nothing, Nothing)

            Eltype7 = CStr(CDbl(Eltype7) + 1)
            ELPara2 = CStr(CDbl(ELPara2) + 1)
        Next
        ' One POINT element per column base, written as the 3D-BEAM members are: its spring material,
        ' and the base joint at both its ends.
        Dim springJoints As String() = {"1", "2", "3", "4", "5", "6"}
        Dim element_TableAdapterPoint As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        For springNo As Integer = 0 To 5
            element_TableAdapterPoint.Insert(pn, CStr(14 + springNo), "POINT", "Member " & (14 + springNo), CStr(38 + springNo), springJoints(springNo), springJoints(springNo), _
            ELPara1, ELPara3, ELPara4, ELPara5, CStr(S66), sol01ElMat1, sol01ElPar08, sol01ElMat2, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        '*************************************************************************************************************************
        'Carrying out boundary conditions 
        '*************************************************************************************************************************
        Dim joint01Active, joint01FzC2, joint01FzC3, joint01FzC4, joint01FzC5, joint01FzC6 As String
        ' joint01FzC7 holds each negated value for the joint loads, and later for the uniform
        ' loads; ToString writes it in the current culture.
        Dim joint01FzC7 As Double
        Dim joint_no As String


        joint01Active = "1"
        joint01FzC4 = "0"
        joint01FzC5 = "0"
        ' The single quotes inside "'FZ'" are part of the stored value, as they are in "'CONC'",
        ' "'UNIF'" and the output labels.
        joint01FzC2 = "'FZ'"
        joint01FzC3 = Nothing
        joint01FzC6 = "Force in JCS Z direction"


        Dim Joint01TableAdapter As New AccessDatabase1DataSetTableAdapters.SOL01_JointTableAdapter

        joint_no = Nothing
        ' j = 7 to 14 maps to joints j + 4, that is 11 to 18, with one text box each. The entered
        ' value is negated, so 50 is written as -50, pointing toward negative Z, the side where
        ' the lower joints lie.
        For j = 7 To 14
            Select Case j
                Case 7
                    joint01FzC7 = -Val(TextBox78.Text)
                    joint01FzC3 = joint01FzC7.ToString
                    joint_no = "11"
                Case 8
                    joint01FzC7 = -Val(TextBox69.Text)
                    joint01FzC3 = joint01FzC7.ToString
                    joint_no = "12"
                Case 9
                    joint01FzC7 = -Val(TextBox70.Text)
                    joint01FzC3 = joint01FzC7.ToString
                    joint_no = "13"
                Case 10
                    joint01FzC7 = -Val(TextBox71.Text)
                    joint01FzC3 = joint01FzC7.ToString
                    joint_no = "14"
                Case 11
                    joint01FzC7 = -Val(TextBox72.Text)
                    joint01FzC3 = joint01FzC7.ToString
                    joint_no = "15"
                Case 12
                    joint01FzC7 = -Val(C5TextBox.Text)
                    joint01FzC3 = joint01FzC7.ToString
                    joint_no = "16"

                Case 13
                    joint01FzC7 = -Val(C6TextBox.Text)
                    joint01FzC3 = joint01FzC7.ToString
                    joint_no = "17"
                Case 14
                    joint01FzC7 = -Val(TextBox79.Text)
                    joint01FzC3 = joint01FzC7.ToString
                    joint_no = "18"
            End Select


            ' Each pass writes one row for one upper joint, so eight joint-load rows are written
            ' whether or not a value was entered.
            Joint01TableAdapter.Insert(pN, joint01Active, joint_no, joint01FzC4, joint01FzC5, joint01FzC2, joint01FzC3, joint01FzC6)

        Next

        Dim Element01Active, Element01FzC1, Element01FzC2, Element01FzC3, Element01FzC4, Element01FzC5, Element01FzC6, Element01FzC7 As String
        Dim element_no As String
        Dim Element01FzC7str As String

        ' These values stay fixed for both the concentrated and the uniform element loads; only
        ' Element01FzC2, Element01FzC6 and Element01FzC7 change between rows.
        Element01Active = "1"
        element_no = Nothing
        Element01FzC4 = "0"
        Element01FzC5 = "0"
        Element01FzC2 = "'CONC'"
        Element01FzC1 = "'FZ'"
        Element01FzC6 = Nothing
        Element01FzC7 = Nothing
        Element01FzC3 = "Force in local element's Z direction"

        'Assign Concentrated Loads
        Dim Element01TableAdapter As New AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        ' Each dead-load row becomes one concentrated load on the upper member whose range holds
        ' its location, and its position is written as a fraction of that member's length.
        For j = 0 To n - 1

            Element01FzC7str = DeadLoadDataGridView.Rows(j).Cells(3).Value.ToString

            'check loads <0
            If Val(Element01FzC7str) < 0 Then
                ' Member 7 runs from -S1 to 0, so the fraction counts from its left end: with S1 =
                ' 2, a location of -0.5 gives (2 - 0.5) / 2 = "0.7500". The format always gives
                ' four decimals, using the current culture's separator.
                element_no = "7"
                Element01FzC6 = (-DeadLoadDataGridView.Rows(j).Cells(2).Value).ToString

                Element01FzC7 = String.Format("{0:0.0000}", Val((S1 + CDbl(Element01FzC7str)) / S1))
            End If

            'check loads >0 and <S2

            If Val(Element01FzC7str) >= 0 And Val(Element01FzC7str) < S2 Then
                ' The ranges include their left end and exclude their right end, so a location
                ' exactly at S2 goes to member 9 with fraction 0, not to member 8 with fraction 1.
                element_no = "8"
                Element01FzC6 = (-DeadLoadDataGridView.Rows(j).Cells(2).Value).ToString

                Element01FzC7 = String.Format("{0:0.0000}", Val(Element01FzC7str) / S2)
            End If

            'check loads > S2 and < S2 + S3
            If Val(Element01FzC7str) >= S2 And Val(Element01FzC7str) < S2 + S3 Then
                ' With S2 = 10 and S3 = 12, a location of 16 gives (16 - 10) / 12 = "0.5000" on
                ' member 9.
                element_no = "9"
                Element01FzC6 = (-DeadLoadDataGridView.Rows(j).Cells(2).Value).ToString
                Element01FzC7 = String.Format("{0:0.0000}", (Val(Element01FzC7str) - S2) / S3)

            End If

            'check loads > S2+S3 and < S2+S3+S4

            If Val(Element01FzC7str) >= S2 + S3 And Val(Element01FzC7str) < S2 + S3 + S4 Then
                element_no = "10"
                Element01FzC6 = (-DeadLoadDataGridView.Rows(j).Cells(2).Value).ToString
                Element01FzC7 = String.Format("{0:0.0000}", (Val(Element01FzC7str) - S2 - S3) / S4)

            End If

            'check loads > S2+S3+S4 and < S2+S3+S4+S5
            If Val(Element01FzC7str) >= S2 + S3 + S4 And Val(Element01FzC7str) < S2 + S3 + S4 + S5 Then
                element_no = "11"
                Element01FzC6 = (-DeadLoadDataGridView.Rows(j).Cells(2).Value).ToString
                Element01FzC7 = String.Format("{0:0.0000}", (Val(Element01FzC7str) - S2 - S3 - S4) / S5)
            End If

            'check loads > S2+S3+S4+S5 and < S2+S3+S4+S5+S6
            If Val(Element01FzC7str) >= S2 + S3 + S4 + S5 And Val(Element01FzC7str) < S2 + S3 + S4 + S5 + S6 Then
                element_no = "12"
                Element01FzC6 = (-DeadLoadDataGridView.Rows(j).Cells(2).Value).ToString
                Element01FzC7 = String.Format("{0:0.0000}", (Val(Element01FzC7str) - S2 - S3 - S4 - S5) / S6)
            End If

            'check loads > S2+S3+S4+S5+S6 and < S2+S3+S4+S5+S6+S7
            If Val(Element01FzC7str) >= S2 + S3 + S4 + S5 + S6 And Val(Element01FzC7str) <= S2 + S3 + S4 + S5 + S6 + S7 Then
                ' Only this last range includes its right end, so a location at S2 + ... + S7
                ' gives "1.0000" on member 13.
                element_no = "13"
                Element01FzC6 = (-DeadLoadDataGridView.Rows(j).Cells(2).Value).ToString
                Element01FzC7 = String.Format("{0:0.0000}", (Val(Element01FzC7str) - S2 - S3 - S4 - S5 - S6) / S7)
            End If

            ' Each range takes its left end, and the last one also S2 + ... + S7, so every
            ' location that passes the check matches one branch.
            Element01TableAdapter.Insert(pN, CInt(Element01Active), CInt(element_no), CInt(Element01FzC4), CInt(Element01FzC5), Element01FzC2, "Concentrated Load", Element01FzC1, Element01FzC3, Element01FzC6, Element01FzC7, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' Uniform Distributed Pressure
        Element01FzC2 = "'UNIF'"
        ' Members 7 to 13 each get one uniform load, negated like the other loads, and j itself is
        ' passed as the member number. The position slot is Nothing for these rows.
        For j = 7 To 13
            Select Case j
                Case 7
                    joint01FzC7 = -Val(TextBox73.Text)
                    Element01FzC6 = joint01FzC7.ToString
                Case 8
                    joint01FzC7 = -Val(TextBox74.Text)
                    Element01FzC6 = joint01FzC7.ToString
                Case 9
                    joint01FzC7 = -Val(TextBox75.Text)
                    Element01FzC6 = joint01FzC7.ToString
                Case 10
                    joint01FzC7 = -Val(TextBox76.Text)
                    Element01FzC6 = joint01FzC7.ToString
                Case 11
                    joint01FzC7 = -Val(TextBox77.Text)
                    Element01FzC6 = joint01FzC7.ToString
                Case 12
                    joint01FzC7 = -Val(W6TextBox.Text)
                    Element01FzC6 = joint01FzC7.ToString

                Case 13
                    joint01FzC7 = -Val(W7TextBox.Text)
                    Element01FzC6 = joint01FzC7.ToString

            End Select
            Element01TableAdapter.Insert(pN, CInt(Element01Active), j, CInt(Element01FzC4), CInt(Element01FzC5), Element01FzC2, "Uniform Load", Element01FzC1, Element01FzC3, Element01FzC6, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next


        ''SOL4 dold
        Dim idefar_outobj, idefar_outobj_title As String
        Dim idefar_outobj_no, I_body_no As Integer
        Dim idefar_opt1, idefar_opt2, idefar_opt3 As String

        idefar_outobj = Nothing
        idefar_outobj_title = Nothing
        I_body_no = 0
        ' Output numbers start at 11, and the joint named in the first output row is the
        ' displacement-control joint written further on.
        idefar_outobj_no = 11
        idefar_opt1 = "0"
        idefar_opt2 = "0"
        idefar_opt3 = "0"

        ' Row 1 asks for the X translation of joint 21. Rows 2 to 14 ask for element data of
        ' members 1 to 13 (j - 1). Together they take output numbers 11 to 24 from
        ' idefar_outobj_no.
        For j = 1 To 14
            If j = 1 Then
                idefar_outobj = "'JOINT FX'"
                idefar_outobj_title = "JCS X Translation of a specific Joint"
                I_body_no = 21
            Else
                idefar_outobj = "'ELE     '"
                idefar_outobj_title = "Element Data"
                I_body_no = j - 1
            End If
            Dim OutputCollection5TableAdapter As New AccessDatabase1DataSetTableAdapters.SOL04_OutputOptTableAdapter
            ' A new adapter is created for each row; all three options are "0" and the last value
            ' is "No" on every output row.
            OutputCollection5TableAdapter.Insert(pN, idefar_outobj, idefar_outobj_title, CStr(I_body_no), CStr(idefar_outobj_no), idefar_opt1, idefar_opt2, idefar_opt3, Nothing, "No")

            idefar_outobj_no = idefar_outobj_no + 1
        Next

        ''*********************************************************************************************************************
        ''Replaced Real Constant with Material
        ''*********************************************************************************************************************
        Dim sol04Active, sol04JointIsLabel, sol04JointFzC2, sol04JointFzC3, sol04JointFzC4, sol04JointFzC5, sol04JointFzC7 As String
        ' sol04JointFzC7 is the raw TextBox11 text, not passed through Val, so it is stored
        ' exactly as typed, blank included.
        sol04Active = "1"
        ' Displacement control acts on joint 21, tied to the cap joints, in JCS X; the first output
        ' row reports the X translation of the same joint.
        sol04JointIsLabel = "21"
        sol04JointFzC5 = "0"
        sol04JointFzC4 = "0"

        sol04JointFzC2 = "'FX'"
        sol04JointFzC7 = TextBox11.Text
        sol04JointFzC3 = "Force in JCS X direction"

        Dim Sol04JointTableAdapter As New AccessDatabase1DataSetTableAdapters.SOL04_JointTableAdapter


        Dim runTitle, loadStep1, loadStep5, sol04UseLoadFact_loc, sol04CalNormalIssue_loc As String

        ' This is the only SOL04 joint row, one controlled force in JCS X on joint 21.
        Sol04JointTableAdapter.Insert(pN, sol04Active, sol04JointIsLabel, sol04JointFzC4, sol04JointFzC5, sol04JointFzC2, sol04JointFzC3, sol04JointFzC7)

        'need to initialize some load factor numbers
        runTitle = "DISP. FROM 0 TO " & sol04JointFzC7

        ' runTitle joins the same raw text, so TextBox11 = "0.5" gives "DISP. FROM 0 TO 0.5", and
        ' an empty box leaves the title ending in "TO ".
        loadStep1 = "1"
        sol04UseLoadFact_loc = "0"
        sol04CalNormalIssue_loc = "0"

        ' loadStep5 is the ComboBox5 text as shown, and the load-factor row below is the last row
        ' this save writes.
        loadStep5 = ComboBox5.Text

        'inserting it to database of sol04 load factors
        Dim SOl4FactorTableAdapter As New AccessDatabase1DataSetTableAdapters.SOL04_FactorTableAdapter
        SOl4FactorTableAdapter.Insert(pN, runTitle, loadStep1, sol04UseLoadFact_loc, sol04CalNormalIssue_loc, loadStep5)
        '*************************************************************************************************************************

    End Sub

End Class
