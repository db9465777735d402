' Builds a complete new analysis model from the form's inputs and writes it, keyed by the form
' caption, into a series of tables through typed table adapters. saveNew first checks every
' dead-load location against the extent of the top line of joints. If a location is out of range,
' it stops with saveNewFail set to 1 before any write. Otherwise it writes, in this order: project
' settings, 12 joints, one cosine row, three restraint rows, 31 materials, 11 elements, joint and
' element loads, output options, and a displacement-control step at joint 11. Base joints 1 to 5
' sit directly below top joints 12 to 16, and the top line runs from joint 11 to joint 17. Joint,
' material and element numbers written in separate sections refer to each other, so their
' numbering schemes must change together.
Partial Public Class BCFix5CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every value is read from controls at call time, and the only outputs are the inserts and, on
    ''' a rejected location, saveNewFail. Val returns 0 for blank or non-numeric text, so an empty
    ''' box becomes a zero length or spacing rather than an error.
    ''' </summary>
    Private Sub saveNew()
        ' Every row written below carries pn as its first value, so saving twice under the same
        ' caption writes a second set of rows with the same key.
        pn = Me.Text
        ' L1 to L5 place base joints 1 to 5 at Z = -L1 to -L5, and each also feeds the hinge
        ' length for inelastic grid rows 0 to 4.
        Dim L1 As Double = Val(TextBox1.Text)
        Dim L2 As Double = Val(TextBox2.Text)
        Dim L3 As Double = Val(TextBox3.Text)
        Dim L4 As Double = Val(TextBox4.Text)
        Dim L5 As Double = Val(L5TextBox.Text)

        ' X1 is the distance from joint 12 back to joint 11, and X2 to X6 are the successive
        ' spacings from joint 12 to joint 17, so each top joint's X is a running sum. Example: X2
        ' = 10 and X3 = 12 put joint 14 at X = 22.
        Dim X1 As Double = Val(TextBox5.Text)
        Dim X2 As Double = Val(TextBox6.Text)
        Dim X3 As Double = Val(TextBox7.Text)
        Dim X4 As Double = Val(TextBox8.Text)
        Dim X5 As Double = Val(TextBox9.Text)
        Dim X6 As Double = Val(S6TextBox.Text)

        ' Grid rows 0 to TJ - 1 are read, so the last grid row is never read. The same bound
        ' drives the concentrated-load loop and the P3 count below.
        Dim TJ As Integer = DeadLoadDataGridView.RowCount - 1

        Dim Ri, RMax As Double
        ' This check runs before any insert, so a rejected location leaves the database untouched.
        ' X1 is left out of the upper limit because location 0 is joint 12, which makes the limit
        ' the X of joint 17. Negative locations down to -X1 (joint 11) land on the left overhang
        ' (member 6).
        For RA = 0 To TJ - 1
            ' Cell 3 holds the load location, and its Object value is converted implicitly to
            ' Double.
            Ri = DeadLoadDataGridView.Rows(RA).Cells(3).Value
            ' Example: with X2 to X6 = 10, 12, 12, 10, 8 the limit is 52. A location of exactly 52
            ' passes and is later placed at the end of member 11.
            If Ri > X2 + X3 + X4 + X5 + X6 Then
                RMax = X2 + X3 + X4 + X5 + X6
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be greater than " & RMax & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                ' This routine only ever sets saveNewFail to 1; nothing here clears it back to 0
                ' on a successful save.
                saveNewFail = 1
                Exit Sub
            End If
            If Ri < -X1 Then
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be less than " & -X1 & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                saveNewFail = 1
                Exit Sub
            End If
        Next

        'To save info in the 'Project_info table'
        Dim MF, TT, TU, M1, M2, NS, NP, IC, LC, NC As String
        Dim MT, FR, CH, [IN] As String
        Dim P2, P3, FA, SW, FT, AT As String
        Dim NSF, MOT, GR, TL, MB, NTB, JJ, NPPO As String
        Dim NF As String

        ' Only NSF, TL and GR come from the user; the rest are fixed settings. NS 12, FR 3, MT 31
        ' and NF 11 equal the counts of joints, restraint rows, materials and elements written
        ' below.
        NSF = ModelRichTextBox.Text
        TL = TitleRichTextBox.Text
        ' NS is also the upper bound of the coordinate loop; the string converts to 12, matching
        ' the twelve joint cases.
        NS = "12"
        CH = "1"
        FR = "3"
        NP = "0"
        NC = "0"
        NTB = "1"
        MT = "31"
        NF = "11"
        [IN] = "2"
        JJ = "1"
        LC = "1"
        M1 = ".TRUE."
        M2 = "Yes"
        TU = "1"
        FA = "APPLY DEAD LOADS AT CAPBEAM"
        P2 = "1"
        ' P3 equals the number of element-load rows written later: TJ concentrated loads plus six
        ' uniform loads on members 6 to 11. With 4 dead-load rows it is 10.
        P3 = (TJ + 6).ToString
        MF = "1"
        SW = "INCREMEMTAL DISPLACEMENT CONTROL AT CAPBEAM"
        IC = "0"
        MOT = "50000"
        GR = ComboBox6.Text
        AT = ".TRUE."
        FT = "Yes"
        TT = "0"

        ' Each Insert on a typed table adapter runs its command at once, and nothing here groups
        ' the writes. A failure part-way through therefore leaves the rows already written in
        ' place.
        Dim P_Info As New AccessDatabase1DataSetTableAdapters.Project_InfoTableAdapter
        Call P_Info.Insert(pn, NSF, TL, NS, CH, FR, NP, NC, NTB, MT, NF, [IN], JJ, LC, M1, M2, TU, FA, P2, P3, MF, SW, IC, MOT, GR, AT, FT, TT)

        'To save info in the 'Coordinates' table
        Dim X, Y, Z, CC, RC, AC, RMK As String
        Dim NJ As Integer
        Dim NT As Integer

        ' CC, RC and the Nothing fields are the same for all twelve joints; only NJ, X and Z vary.
        ' X, Y and Z are strings, so the Double sums below are converted to text on assignment.
        X = Nothing : Y = Nothing : Z = Nothing : CC = "1" : RC = "0" : AC = Nothing : MB = Nothing
        NPPO = Nothing : RMK = Nothing
        ' Loop steps 1 to 5 give base joints 1 to 5 below the top line, and steps 6 to 12 give top
        ' joints 11 to 17 at Z = 0. Example: step 8 is joint 13 at X = X2, directly above joint 2.
        For NT = 1 To NS
            If NT = 1 Then
                NJ = 1
                X = 0
                Y = 0
                Z = -L1
            End If
            If NT = 2 Then
                NJ = 2
                X = X2
                Y = 0
                Z = -L2
            End If
            If NT = 3 Then
                NJ = 3
                X = X2 + X3
                Y = 0
                Z = -L3
            End If
            If NT = 4 Then
                NJ = 4
                X = X2 + X3 + X4
                Y = 0
                Z = -L4
            End If
            If NT = 5 Then
                NJ = 5
                X = X2 + X3 + X4 + X5
                Y = 0
                Z = -L5
            End If
            If NT = 6 Then
                ' Joints 11 and 17 are the two top joints with no base joint beneath them; joint
                ' 11 lies X1 to the left of joint 12.
                NJ = 11
                X = -X1
                Y = 0
                Z = 0
            End If
            If NT = 7 Then
                NJ = 12
                X = 0
                Y = 0
                Z = 0
            End If
            If NT = 8 Then
                NJ = 13
                X = X2
                Y = 0
                Z = 0
            End If
            If NT = 9 Then
                NJ = 14
                X = X2 + X3
                Y = 0
                Z = 0
            End If
            If NT = 10 Then
                NJ = 15
                X = X2 + X3 + X4
                Y = 0
                Z = 0
            End If
            If NT = 11 Then
                NJ = 16
                X = X2 + X3 + X4 + X5
                Y = 0
                Z = 0
            End If
            If NT = 12 Then
                NJ = 17
                X = X2 + X3 + X4 + X5 + X6
                Y = 0
                Z = 0
            End If
            ' A new adapter is created on each pass; the twelve rows differ only in NJ, X and Z.
            Dim Coord As New AccessDatabase1DataSetTableAdapters.CoordinatesTableAdapter
            Call Coord.Insert(pn, NJ, X, Y, Z, CC, RC, AC, MB, NPPO, RMK)
        Next

        'To save info in the 'Cosines' table
        Dim CS As New AccessDatabase1DataSetTableAdapters.CosinesTableAdapter
        ' One fixed row is written for the whole model, whatever the input.
        Call CS.Insert(pn, "1", "0", "0", "0", "1", "0")

        'To save info in the 'Restraints' table
        Dim Rs As New AccessDatabase1DataSetTableAdapters.RestraintsTableAdapter
        ' Restraints are written only for joints 1, 11 and 12, with fixed codes that no input
        ' changes.
        Call Rs.Insert(pn, "1", "1", "1", "1", "1", "1", "1", "4", "1")
        Call Rs.Insert(pn, "11", "1", "1", "0", "1", "0", "1", "0", "0")
        Call Rs.Insert(pn, "12", "0", "1", "0", "1", "0", "1", "5", "1")

        'To save info in the 'Material' table
        Dim EL1, EL2, E4, E5, E6, E7, E8, E9, E10, G1, G3, G4, GT, SR, EP As String
        Dim DEN, OP8, OP9, OP10, OP11, OP12, OP15, OP16, OP17 As String
        Dim Rx As Double
        Dim [ON], ONN As Integer
        Dim ST1 As String
        Dim EI, FI, EID, MUL, ABR, BR As Single
        Dim GID, AD, IT As Double
        Dim NLS As Integer
        Dim OTP, ODS, DSC As String

        ' Material 1 is the single 3D-BEAM material. E6, E7 and E8 are passed as raw text, while
        ' GID and AD both read TextBox40, so IT is twice that value; TextBox40 = 3 gives IT = 6.
        E6 = TextBox37.Text
        E7 = TextBox38.Text
        E8 = TextBox41.Text
        E9 = "0"
        GT = "0"
        GID = Val(TextBox40.Text)
        AD = Val(TextBox40.Text)
        IT = GID + AD
        Dim I_Data05 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        Call I_Data05.Insert(pn, "3D-BEAM", "1", E6, E7, E8, E9, GT, IT, GID, AD, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        ' These defaults are what the first HINGE insert uses for E5, ST1 and any field the row 0
        ' code below leaves unset, including EL2 when the interaction text matches none of the
        ' four cases.
        E5 = "0" : ST1 = "0"
        EL1 = Nothing : OP8 = Nothing : OP9 = Nothing : OP10 = Nothing : OP11 = Nothing : OP12 = Nothing : G1 = Nothing
        OP15 = Nothing : OP16 = Nothing : OP17 = Nothing : G4 = Nothing : EL2 = Nothing

        '*************************************************
        'Calculating plastic hinge data for materials 2-31.
        Dim AI1 As Single = (Val(TextBox1.Text) - Val(TextBox10.Text) / 2) / 2
        ' Grid row r supplies the hinge data for member r + 1; cells 4 to 8 feed the curve values.
        ' CSng turns a Nothing cell into 0.
        Dim SI1 As Single = CSng(InelasticDataGridView.Rows(0).Cells(5).Value)
        Dim SI2 As Single = CSng(InelasticDataGridView.Rows(0).Cells(6).Value)
        Dim SM1 As Single = CSng(InelasticDataGridView.Rows(0).Cells(7).Value)
        Dim SM2 As Single = CSng(InelasticDataGridView.Rows(0).Cells(8).Value)
        Dim SIT As Single = CSng(InelasticDataGridView.Rows(0).Cells(4).Value)

        Dim AS1 As Single = 0.6667
        ' MUL scales SI1 by SIT reduced by SIT squared over 2 times AI1. Because BR - MUL equals
        ' ABR, FI is (SM2 - SI2) / ABR. Example: SI1 = 1000, SIT = 2, AI1 = 9 give MUL of about
        ' 1777.8; with SI2 = 500, EI is about 0.2812.
        MUL = SI1 * (SIT - SIT * SIT / (2 * AI1))
        ABR = (SM1 - SI1) * SIT
        BR = MUL + ABR
        ' All of these are Single, so a zero MUL, ABR, AI1 or SI1 produces Infinity or NaN, which
        ' is stored as it is rather than raising an error. ABR is zero whenever SM1 equals SI1.
        EI = SI2 / MUL
        FI = (SM2 - SI2) / (BR - MUL)
        EID = FI / EI
        ' EL1 is reused below as EP for the first two IA_BILN materials of the same row.
        EL1 = SI2 / SI1
        OP8 = InelasticDataGridView.Rows(0).Cells(9).Value
        ' The four checks compare exact text. When cell 12 matches none of them, OP9 and EL2 keep
        ' their previous values: Nothing for row 0, and "0" with "Elastic Material Property" for
        ' later rows. A cell whose Value is Nothing makes ToString throw after earlier rows have
        ' already been written.
        If (InelasticDataGridView.Rows(0).Cells(12).Value.ToString) = "No Interaction" Then
            OP9 = "0"
            EL2 = "Axial load - moment interaction curve is not considered"
        End If
        If (InelasticDataGridView.Rows(0).Cells(12).Value.ToString) = "Considering only Nominal Moment-Axial Load Interaction" Then
            OP9 = "1"
            EL2 = "Axial load - moment interaction curve is considered"
        End If
        If (InelasticDataGridView.Rows(0).Cells(12).Value.ToString) = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            OP9 = "2"
            EL2 = "Plastic rotation capacity interaction curve is considered"
        End If
        If (InelasticDataGridView.Rows(0).Cells(12).Value.ToString) = "Considering both Interactions" Then
            OP9 = "3"
            EL2 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If
        ' OP15 to G4 appear only in HINGE inserts; the IA_BILN inserts pass Nothing in those
        ' positions, so this row's values are not carried into them.
        OP10 = InelasticDataGridView.Rows(0).Cells(13).Value
        OP11 = InelasticDataGridView.Rows(0).Cells(14).Value
        OP12 = InelasticDataGridView.Rows(0).Cells(15).Value
        G1 = InelasticDataGridView.Rows(0).Cells(16).Value
        OP15 = InelasticDataGridView.Rows(0).Cells(17).Value
        OP16 = InelasticDataGridView.Rows(0).Cells(18).Value
        OP17 = InelasticDataGridView.Rows(0).Cells(19).Value
        G4 = InelasticDataGridView.Rows(0).Cells(20).Value
        Dim I_Data06 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Each grid row yields two HINGE materials with identical data. For row r they are
        ' numbered 6r + 2 and 6r + 3, so row 0 gives 2 and 3.
        For [ON] = 2 To 3
            Call I_Data06.Insert(pn, "HINGE", [ON], MUL, SI2, EID, E5, ST1, EL1, OP8, OP9, OP10, OP11, OP12, G1, OP15, OP16, OP17, G4, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, EL2, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' These resets give the four IA_BILN materials their fixed codes and clear the hinge-only
        ' fields. Each later row section repeats the reset because its hinge code overwrites OP8,
        ' OP9, EL2 and OP10 to G1 again. SR stays "1" for every IA_BILN insert.
        E4 = Nothing : SR = "1" : EP = Nothing : E10 = Nothing
        OP9 = "0"
        E4 = "0"
        ' EP starts as EL1 for the first two IA_BILN materials. The loop then switches it to cell
        ' 11 for the third and to cell 10 for the fourth, since EP is not reset between passes.
        EP = EL1
        E10 = "0"
        E5 = "0"
        ST1 = "0"
        OP8 = "-1"
        OP10 = Nothing : OP11 = Nothing : OP12 = Nothing : G1 = Nothing
        EL2 = "Elastic Material Property"
        Dim I_Data07 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Row r's IA_BILN materials are 6r + 4 to 6r + 7, so with its hinge pair each row owns six
        ' consecutive numbers, and the five rows fill materials 2 to 31, matching MT.
        For [ON] = 4 To 7
            If [ON] = 6 Then
                EP = InelasticDataGridView.Rows(0).Cells(11).Value
            End If
            If [ON] = 7 Then
                EP = InelasticDataGridView.Rows(0).Cells(10).Value
            End If
            Call I_Data07.Insert(pn, "IA_BILN", [ON], OP9, E4, SR, EP, E10, E5, ST1, OP8, OP10, OP11, OP12, G1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, EL2, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' The next four sections repeat the row 0 work with the length box and grid row advanced:
        ' TextBox2 with row 1 gives materials 8 to 13, TextBox3 with row 2 gives 14 to 19,
        ' TextBox4 with row 3 gives 20 to 25, and L5TextBox with row 4 gives 26 to 31. Any change
        ' to the formula or codes must be made in all five copies.
        AI1 = (Val(TextBox2.Text) - Val(TextBox10.Text) / 2) / 2
        SI1 = CSng(InelasticDataGridView.Rows(1).Cells(5).Value)
        SI2 = CSng(InelasticDataGridView.Rows(1).Cells(6).Value)
        SM1 = CSng(InelasticDataGridView.Rows(1).Cells(7).Value)
        SM2 = CSng(InelasticDataGridView.Rows(1).Cells(8).Value)
        SIT = CSng(InelasticDataGridView.Rows(1).Cells(4).Value)

        AS1 = 0.6667
        MUL = SI1 * (SIT - SIT * SIT / (2 * AI1))
        ABR = (SM1 - SI1) * SIT
        BR = MUL + ABR
        EI = SI2 / MUL
        FI = (SM2 - SI2) / (BR - MUL)
        EID = FI / EI
        EL1 = SI2 / SI1
        OP8 = InelasticDataGridView.Rows(1).Cells(9).Value
        If (InelasticDataGridView.Rows(1).Cells(12).Value.ToString) = "No Interaction" Then
            OP9 = "0"
            EL2 = "Axial load - moment interaction curve is not considered"
        End If
        If (InelasticDataGridView.Rows(1).Cells(12).Value.ToString) = "Considering only Nominal Moment-Axial Load Interaction" Then
            OP9 = "1"
            EL2 = "Axial load - moment interaction curve is considered"
        End If
        If (InelasticDataGridView.Rows(1).Cells(12).Value.ToString) = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            OP9 = "2"
            EL2 = "Plastic rotation capacity interaction curve is considered"
        End If
        If (InelasticDataGridView.Rows(1).Cells(12).Value.ToString) = "Considering both Interactions" Then
            OP9 = "3"
            EL2 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If
        ' For rows 0 to 4 the cell value is assigned without ToString, so an empty cell stores
        ' Nothing here.
        OP10 = InelasticDataGridView.Rows(1).Cells(13).Value
        OP11 = InelasticDataGridView.Rows(1).Cells(14).Value
        OP12 = InelasticDataGridView.Rows(1).Cells(15).Value
        G1 = InelasticDataGridView.Rows(1).Cells(16).Value
        OP15 = InelasticDataGridView.Rows(1).Cells(17).Value
        OP16 = InelasticDataGridView.Rows(1).Cells(18).Value
        OP17 = InelasticDataGridView.Rows(1).Cells(19).Value
        G4 = InelasticDataGridView.Rows(1).Cells(20).Value
        Dim I_Data08 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        For [ON] = 8 To 9
            Call I_Data08.Insert(pn, "HINGE", [ON], MUL, SI2, EID, E5, ST1, EL1, OP8, OP9, OP10, OP11, OP12, G1, OP15, OP16, OP17, G4, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, EL2, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next
        OP9 = "0"
        E4 = "0"
        EP = EL1
        E10 = "0"
        E5 = "0"
        ST1 = "0"
        OP8 = "-1"
        OP10 = Nothing : OP11 = Nothing : OP12 = Nothing : G1 = Nothing
        EL2 = "Elastic Material Property"
        Dim I_Data09 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        For [ON] = 10 To 13
            If [ON] = 12 Then
                EP = InelasticDataGridView.Rows(1).Cells(11).Value
            End If
            If [ON] = 13 Then
                EP = InelasticDataGridView.Rows(1).Cells(10).Value
            End If
            Call I_Data09.Insert(pn, "IA_BILN", [ON], OP9, E4, SR, EP, E10, E5, ST1, OP8, OP10, OP11, OP12, G1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, EL2, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' Row 2 with length L3: HINGE materials 14 and 15, IA_BILN materials 16 to 19.
        AI1 = (Val(TextBox3.Text) - Val(TextBox10.Text) / 2) / 2
        SI1 = CSng(InelasticDataGridView.Rows(2).Cells(5).Value)
        SI2 = CSng(InelasticDataGridView.Rows(2).Cells(6).Value)
        SM1 = CSng(InelasticDataGridView.Rows(2).Cells(7).Value)
        SM2 = CSng(InelasticDataGridView.Rows(2).Cells(8).Value)
        SIT = CSng(InelasticDataGridView.Rows(2).Cells(4).Value)

        AS1 = 0.6667
        MUL = SI1 * (SIT - SIT * SIT / (2 * AI1))
        ABR = (SM1 - SI1) * SIT
        BR = MUL + ABR
        EI = SI2 / MUL
        FI = (SM2 - SI2) / (BR - MUL)
        EID = FI / EI
        EL1 = SI2 / SI1
        OP8 = InelasticDataGridView.Rows(2).Cells(9).Value
        If (InelasticDataGridView.Rows(2).Cells(12).Value.ToString) = "No Interaction" Then
            OP9 = "0"
            EL2 = "Axial load - moment interaction curve is not considered"
        End If
        If (InelasticDataGridView.Rows(2).Cells(12).Value.ToString) = "Considering only Nominal Moment-Axial Load Interaction" Then
            OP9 = "1"
            EL2 = "Axial load - moment interaction curve is considered"
        End If
        If (InelasticDataGridView.Rows(2).Cells(12).Value.ToString) = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            OP9 = "2"
            EL2 = "Plastic rotation capacity interaction curve is considered"
        End If
        If (InelasticDataGridView.Rows(2).Cells(12).Value.ToString) = "Considering both Interactions" Then
            OP9 = "3"
            EL2 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If
        OP10 = InelasticDataGridView.Rows(2).Cells(13).Value
        OP11 = InelasticDataGridView.Rows(2).Cells(14).Value
        OP12 = InelasticDataGridView.Rows(2).Cells(15).Value
        G1 = InelasticDataGridView.Rows(2).Cells(16).Value
        OP15 = InelasticDataGridView.Rows(2).Cells(17).Value
        OP16 = InelasticDataGridView.Rows(2).Cells(18).Value
        OP17 = InelasticDataGridView.Rows(2).Cells(19).Value
        G4 = InelasticDataGridView.Rows(2).Cells(20).Value
        Dim I_Data10 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        For [ON] = 14 To 15
            Call I_Data10.Insert(pn, "HINGE", [ON], MUL, SI2, EID, E5, ST1, EL1, OP8, OP9, OP10, OP11, OP12, G1, OP15, OP16, OP17, G4, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, EL2, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next
        OP9 = "0"
        E4 = "0"
        EP = EL1
        E10 = "0"
        E5 = "0"
        ST1 = "0"
        OP8 = "-1"
        OP10 = Nothing : OP11 = Nothing : OP12 = Nothing : G1 = Nothing
        EL2 = "Elastic Material Property"
        Dim I_Data11 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        For [ON] = 16 To 19
            If [ON] = 18 Then
                EP = InelasticDataGridView.Rows(2).Cells(11).Value
            End If
            If [ON] = 19 Then
                EP = InelasticDataGridView.Rows(2).Cells(10).Value
            End If
            Call I_Data11.Insert(pn, "IA_BILN", [ON], OP9, E4, SR, EP, E10, E5, ST1, OP8, OP10, OP11, OP12, G1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, EL2, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' Row 3 with length L4: HINGE materials 20 and 21, IA_BILN materials 22 to 25.
        AI1 = (Val(TextBox4.Text) - Val(TextBox10.Text) / 2) / 2
        SI1 = CSng(InelasticDataGridView.Rows(3).Cells(5).Value)
        SI2 = CSng(InelasticDataGridView.Rows(3).Cells(6).Value)
        SM1 = CSng(InelasticDataGridView.Rows(3).Cells(7).Value)
        SM2 = CSng(InelasticDataGridView.Rows(3).Cells(8).Value)
        SIT = CSng(InelasticDataGridView.Rows(3).Cells(4).Value)

        AS1 = 0.6667
        MUL = SI1 * (SIT - SIT * SIT / (2 * AI1))
        ABR = (SM1 - SI1) * SIT
        BR = MUL + ABR
        EI = SI2 / MUL
        FI = (SM2 - SI2) / (BR - MUL)
        EID = FI / EI
        EL1 = SI2 / SI1
        OP8 = InelasticDataGridView.Rows(3).Cells(9).Value
        If (InelasticDataGridView.Rows(3).Cells(12).Value.ToString) = "No Interaction" Then
            OP9 = "0"
            EL2 = "Axial load - moment interaction curve is not considered"
        End If
        If (InelasticDataGridView.Rows(3).Cells(12).Value.ToString) = "Considering only Nominal Moment-Axial Load Interaction" Then
            OP9 = "1"
            EL2 = "Axial load - moment interaction curve is considered"
        End If
        If (InelasticDataGridView.Rows(3).Cells(12).Value.ToString) = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            OP9 = "2"
            EL2 = "Plastic rotation capacity interaction curve is considered"
        End If
        If (InelasticDataGridView.Rows(3).Cells(12).Value.ToString) = "Considering both Interactions" Then
            OP9 = "3"
            EL2 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If
        OP10 = InelasticDataGridView.Rows(3).Cells(13).Value
        OP11 = InelasticDataGridView.Rows(3).Cells(14).Value
        OP12 = InelasticDataGridView.Rows(3).Cells(15).Value
        G1 = InelasticDataGridView.Rows(3).Cells(16).Value
        OP15 = InelasticDataGridView.Rows(3).Cells(17).Value
        OP16 = InelasticDataGridView.Rows(3).Cells(18).Value
        OP17 = InelasticDataGridView.Rows(3).Cells(19).Value
        G4 = InelasticDataGridView.Rows(3).Cells(20).Value
        Dim I_Data12 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        For [ON] = 20 To 21
            Call I_Data12.Insert(pn, "HINGE", [ON], MUL, SI2, EID, E5, ST1, EL1, OP8, OP9, OP10, OP11, OP12, G1, OP15, OP16, OP17, G4, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, EL2, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next
        OP9 = "0"
        E4 = "0"
        EP = EL1
        E10 = "0"
        E5 = "0"
        ST1 = "0"
        OP8 = "-1"
        OP10 = Nothing : OP11 = Nothing : OP12 = Nothing : G1 = Nothing
        EL2 = "Elastic Material Property"
        Dim I_Data13 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        For [ON] = 22 To 25
            If [ON] = 24 Then
                EP = InelasticDataGridView.Rows(3).Cells(11).Value
            End If
            If [ON] = 25 Then
                EP = InelasticDataGridView.Rows(3).Cells(10).Value
            End If
            Call I_Data13.Insert(pn, "IA_BILN", [ON], OP9, E4, SR, EP, E10, E5, ST1, OP8, OP10, OP11, OP12, G1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, EL2, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' Row 4 with length L5: HINGE materials 26 and 27, IA_BILN materials 28 to 31.
        AI1 = (Val(L5TextBox.Text) - Val(TextBox10.Text) / 2) / 2
        SI1 = CSng(InelasticDataGridView.Rows(4).Cells(5).Value)
        SI2 = CSng(InelasticDataGridView.Rows(4).Cells(6).Value)
        SM1 = CSng(InelasticDataGridView.Rows(4).Cells(7).Value)
        SM2 = CSng(InelasticDataGridView.Rows(4).Cells(8).Value)
        SIT = CSng(InelasticDataGridView.Rows(4).Cells(4).Value)

        AS1 = 0.6667
        MUL = SI1 * (SIT - SIT * SIT / (2 * AI1))
        ABR = (SM1 - SI1) * SIT
        BR = MUL + ABR
        EI = SI2 / MUL
        FI = (SM2 - SI2) / (BR - MUL)
        EID = FI / EI
        EL1 = SI2 / SI1
        OP8 = InelasticDataGridView.Rows(4).Cells(9).Value
        If (InelasticDataGridView.Rows(4).Cells(12).Value.ToString) = "No Interaction" Then
            OP9 = "0"
            EL2 = "Axial load - moment interaction curve is not considered"
        End If
        If (InelasticDataGridView.Rows(4).Cells(12).Value.ToString) = "Considering only Nominal Moment-Axial Load Interaction" Then
            OP9 = "1"
            EL2 = "Axial load - moment interaction curve is considered"
        End If
        If (InelasticDataGridView.Rows(4).Cells(12).Value.ToString) = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            OP9 = "2"
            EL2 = "Plastic rotation capacity interaction curve is considered"
        End If
        If (InelasticDataGridView.Rows(4).Cells(12).Value.ToString) = "Considering both Interactions" Then
            OP9 = "3"
            EL2 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If
        OP10 = InelasticDataGridView.Rows(4).Cells(13).Value
        OP11 = InelasticDataGridView.Rows(4).Cells(14).Value
        OP12 = InelasticDataGridView.Rows(4).Cells(15).Value
        G1 = InelasticDataGridView.Rows(4).Cells(16).Value
        OP15 = InelasticDataGridView.Rows(4).Cells(17).Value
        OP16 = InelasticDataGridView.Rows(4).Cells(18).Value
        OP17 = InelasticDataGridView.Rows(4).Cells(19).Value
        G4 = InelasticDataGridView.Rows(4).Cells(20).Value
        Dim I_Data14 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        For [ON] = 26 To 27
            Call I_Data14.Insert(pn, "HINGE", [ON], MUL, SI2, EID, E5, ST1, EL1, OP8, OP9, OP10, OP11, OP12, G1, OP15, OP16, OP17, G4, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, EL2, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next
        OP9 = "0"
        E4 = "0"
        EP = EL1
        E10 = "0"
        E5 = "0"
        ST1 = "0"
        OP8 = "-1"
        OP10 = Nothing : OP11 = Nothing : OP12 = Nothing : G1 = Nothing
        EL2 = "Elastic Material Property"
        Dim I_Data15 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        For [ON] = 28 To 31
            If [ON] = 30 Then
                EP = InelasticDataGridView.Rows(4).Cells(11).Value
            End If
            If [ON] = 31 Then
                EP = InelasticDataGridView.Rows(4).Cells(10).Value
            End If
            Call I_Data15.Insert(pn, "IA_BILN", [ON], OP9, E4, SR, EP, E10, E5, ST1, OP8, OP10, OP11, OP12, G1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, EL2, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next
        'End of material savings.
        '***********************************************

        Dim pMS, B1, B2, B3, B4, B5, B6, B7, B8, B9, IA5, TYP As String
        Dim A1, JJ2, LC1, MC1, CC3, MR, NCB2, NCB3, IM, TL1, JLP, LT, LV As String
        Dim ELL As Double
        'To save info in the 'Element' table
        FA = Nothing : B1 = Nothing : B3 = Nothing : B4 = Nothing : B5 = Nothing : B6 = Nothing : B7 = Nothing : B8 = Nothing : IA5 = Nothing
        LC1 = "0" : MC1 = "1" : CC3 = "0" : MR = "0"

        ' Members 1 to 5 all get the same ELL, half of TextBox10, which is the value subtracted
        ' before halving in AI1.
        ELL = Val(TextBox10.Text) / 2
        NCB2 = "0"
        JLP = "0"
        ' B1 to B7 start at row 0's material numbers 2 to 7, and B8 and IA5 start at joints 1 and
        ' 12. Stepping by 6 and 1 keeps member m on materials 6m - 4 to 6m + 1 and joints m and m
        ' + 11. Example: member 3 gets materials 14 to 19 and joints 3 and 14.
        B1 = 2
        B3 = 3
        B4 = 4
        B5 = 5
        B6 = 6
        B7 = 7
        B8 = 1
        IA5 = 12
        Dim I_Data16 As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        For MN = 1 To 5
            FA = "Member " & MN
            Call I_Data16.Insert(pn, MN, "IE3DBEAM", FA, B1, B3, B4, B5, B6, B7, B8, IA5, LC1, MC1, CC3, MR, ELL, NCB2, JLP, Nothing)
            ' B1 to B8 and IA5 are strings; adding a number to one performs numeric addition under
            ' loose typing, so "2" becomes "8".
            B1 = B1 + 6
            B3 = B3 + 6
            B4 = B4 + 6
            B5 = B5 + 6
            B6 = B6 + 6
            B7 = B7 + 6
            B8 = B8 + 1
            IA5 = IA5 + 1
        Next

        ' Members 6 to 11 run along the top line, from joints 11 to 12 through joints 16 to 17. B8
        ' and IA5 restart at 11 and 12, and ELL is zero for these members.
        TYP = "1"

        JJ2 = "000000"
        ELL = "0"
        B8 = 11
        IA5 = 12
        Dim I_Data17 As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        For MN = 6 To 11
            FA = "Member " & MN
            Call I_Data17.Insert(pn, MN, "3D-BEAM", FA, TYP, B8, IA5, LC1, MC1, CC3, MR, ELL, NCB2, JJ2, JLP, Nothing, Nothing, Nothing, Nothing, Nothing)
            B8 = B8 + 1
            IA5 = IA5 + 1
        Next

        IM = "1"
        NCB3 = "0"
        TL1 = "0"
        ' Joint loads act in FZ on joints 11 to 17, and each entry is negated, so a typed 150 is
        ' stored as "-150".
        pMS = "'FZ'"
        B9 = Nothing

        NPPO = "Force in JCS Z direction"
        Dim I_Data18 As New AccessDatabase1DataSetTableAdapters.SOL01_JointTableAdapter
        Dim IS2 As String = Nothing
        ' The Select maps CN 6 to 12 onto joints 11 to 17. Every CN in the loop has a case, so IS2
        ' and B9 are always set before the insert.
        For CN = 6 To 12
            Select Case CN
                Case 6
                    Rx = -Val(TextBox78.Text)
                    B9 = Rx.ToString
                    IS2 = "11"
                Case 7
                    Rx = -Val(TextBox69.Text)
                    B9 = Rx.ToString
                    IS2 = "12"
                Case 8
                    Rx = -Val(TextBox70.Text)
                    B9 = Rx.ToString
                    IS2 = "13"
                Case 9
                    Rx = -Val(TextBox71.Text)
                    B9 = Rx.ToString
                    IS2 = "14"
                Case 10
                    Rx = -Val(TextBox72.Text)
                    B9 = Rx.ToString
                    IS2 = "15"
                Case 11
                    Rx = -Val(C5TextBox.Text)
                    B9 = Rx.ToString
                    IS2 = "16"
                Case 12
                    Rx = -Val(TextBox79.Text)
                    B9 = Rx.ToString
                    IS2 = "17"
            End Select
            Call I_Data18.Insert(pn, IM, IS2, NCB3, TL1, pMS, B9, NPPO)
        Next

        B2 = "1"
        IC = Nothing
        A1 = "0"
        G3 = "0"
        LT = "'CONC'"
        B8 = "'FZ'"
        LV = Nothing
        G1 = Nothing
        NPPO = "Force in local element's Z direction"
        Dim I_Data19 As New AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        ' Each dead-load row becomes one concentrated load on a top member. The location chooses
        ' the member, G1 is the fraction of that member's length with four decimals, and the
        ' magnitude from cell 2 is negated.
        For RA = 0 To TJ - 1
            ' IC, LV and G1 are not cleared between rows. Every location that passed the earlier
            ' check falls into exactly one of the ranges below, so each row sets them afresh.
            TT = DeadLoadDataGridView.Rows(RA).Cells(3).Value.ToString

            ' A location exactly on a joint (0, X2, X2 + X3 and so on) is placed at the start of
            ' the member to its right, and the full length at the end of member 11.
            If Val(TT) < 0 Then
                IC = "6"
                LV = (-DeadLoadDataGridView.Rows(RA).Cells(2).Value).ToString
                G1 = String.Format("{0:0.0000}", Val((X1 + TT) / X1))
            End If

            If Val(TT) >= 0 And Val(TT) < X2 Then
                IC = "7"
                LV = (-DeadLoadDataGridView.Rows(RA).Cells(2).Value).ToString
                G1 = String.Format("{0:0.0000}", Val(TT) / X2)
            End If

            ' Example: X2 = 10, X3 = 12 and TT = 15 fall on member 8, with G1 = (15 - 10) / 12 =
            ' 0.4167.
            If Val(TT) >= X2 And Val(TT) < X2 + X3 Then
                IC = "8"
                LV = (-DeadLoadDataGridView.Rows(RA).Cells(2).Value).ToString
                G1 = String.Format("{0:0.0000}", (Val(TT) - X2) / X3)
            End If

            If Val(TT) >= X2 + X3 And Val(TT) < X2 + X3 + X4 Then
                IC = "9"
                LV = (-DeadLoadDataGridView.Rows(RA).Cells(2).Value).ToString
                G1 = String.Format("{0:0.0000}", (Val(TT) - X2 - X3) / X4)
            End If

            If Val(TT) >= X2 + X3 + X4 And Val(TT) < X2 + X3 + X4 + X5 Then
                IC = "10"
                LV = (-DeadLoadDataGridView.Rows(RA).Cells(2).Value).ToString
                G1 = String.Format("{0:0.0000}", (Val(TT) - X2 - X3 - X4) / X5)
            End If

            ' Only this range includes its upper end, so a location exactly at the total length
            ' gives G1 = 1.0000 on member 11.
            If Val(TT) >= X2 + X3 + X4 + X5 And Val(TT) <= X2 + X3 + X4 + X5 + X6 Then
                IC = "11"
                LV = (-DeadLoadDataGridView.Rows(RA).Cells(2).Value).ToString
                G1 = String.Format("{0:0.0000}", (Val(TT) - X2 - X3 - X4 - X5) / X6)
            End If
            ' B2, A1, G3, LT and the FZ direction are the same for every concentrated load; IC
            ' carries the member number as text.
            Call I_Data19.Insert(pn, B2, IC, A1, G3, LT, "Concentrated Load", B8, NPPO, LV, G1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' One uniform load is written per top member, 6 to 11, read from TextBox73 to TextBox77
        ' and W6TextBox and negated like the other loads.
        LT = "'UNIF'"
        For TN = 6 To 11
            Select Case TN
                Case 6
                    Rx = -Val(TextBox73.Text)
                    LV = Rx.ToString
                Case 7
                    Rx = -Val(TextBox74.Text)
                    LV = Rx.ToString
                Case 8
                    Rx = -Val(TextBox75.Text)
                    LV = Rx.ToString
                Case 9
                    Rx = -Val(TextBox76.Text)
                    LV = Rx.ToString
                Case 10
                    Rx = -Val(TextBox77.Text)
                    LV = Rx.ToString
                Case 11
                    Rx = -Val(W6TextBox.Text)
                    LV = Rx.ToString
            End Select
            Call I_Data19.Insert(pn, B2, TN, A1, G3, LT, "Uniform Load", B8, NPPO, LV, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' Twelve output rows are written, with NLS running from 11 to 22. The first requests joint
        ' 11's X translation, and the other eleven request element data for elements 1 to 11
        ' through ONN = TN - 1.
        OTP = Nothing : ODS = Nothing
        ONN = 0
        NLS = 11
        OP8 = "0"
        OP11 = "0"
        OP12 = "0"
        For TN = 1 To 12
            If TN = 1 Then
                OTP = "'JOINT FX'"
                ODS = ("JCS X Translation of a specific Joint")
                ONN = 11
            Else
                OTP = "'ELE     '"
                ODS = "Element Data"
                ONN = TN - 1
            End If
            Dim I_DataNor As New AccessDatabase1DataSetTableAdapters.SOL04_OutputOptTableAdapter
            Call I_DataNor.Insert(pn, OTP, ODS, ONN, NLS, OP8, OP11, OP12, Nothing, "No")
            NLS = NLS + 1
        Next

        's4 NewData
        SR = "1" : E4 = "11" : E5 = "0" : ST1 = "0"
        OP8 = "'FX'" : E10 = TextBox11.Text : OP9 = "Force in JCS X direction"
        Dim S4_Joint As New AccessDatabase1DataSetTableAdapters.SOL04_JointTableAdapter
        Call S4_Joint.Insert(pn, SR, E4, E5, ST1, OP8, OP9, E10)
        DSC = ("DISP. FROM 0 TO " & E10)
        G1 = "1"
        EP = "0"
        DEN = "0"
        ' G3 takes ComboBox5's text unchanged, as GR took ComboBox6's for the project row.
        G3 = ComboBox5.Text
        Dim S4_Factor As New AccessDatabase1DataSetTableAdapters.SOL04_FactorTableAdapter
        Call S4_Factor.Insert(pn, DSC, G1, EP, DEN, G3)
    End Sub
End Class
