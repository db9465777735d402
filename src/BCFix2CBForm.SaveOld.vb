' Writes a two-column frame model from the form into an OleDb database, keyed by the project name
' taken from the form caption. saveOld first checks every dead-load location against the span
' lengths and stops before any write if one is out of range. It then updates project info, joint
' coordinates, the cap beam material, hinge and bilinear materials for each column, element values
' and joint loads in a fixed order. It finishes by rebuilding the project's load rows and writing
' the displacement-control settings. Every command opens and closes the shared connection, and its
' "?" placeholders are filled by AddTextParameters in the order the values are listed.
Imports System.Data.OleDb

Partial Public Class BCFix2CBForm
    Inherits Form

    ''' <summary>
    ''' Saves the form's model under the project named by the form caption. It checks every dead
    ''' load location before writing anything, then runs a fixed series of updates. It sets
    ''' saveOldFail to 1 and returns with no database change when a location is out of range.
    ''' </summary>
    Private Sub saveOld()
        Dim SJoint As Integer
        ' pn is the project key used in every WHERE clause and every inserted load row, so the
        ' form caption must hold the project name before this runs.
        pn = Me.Text

        Dim vqa21, vqa22, vqa23, vqa24, vqa127, vqa128, vqa129, vqa35, Frcange As String
        Dim bx112 As Single
        Dim R1 As OleDbCommand
        Dim SSEle1 As OleDbCommand
        Dim UpdateDeadload11 As OleDbCommand
        Dim UpdateDeadload20 As OleDbCommand
        Dim SCapBeam1 As OleDbCommand
        Dim SSEle As String
        Dim SOL1 As AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        Dim ti As Integer
        Dim bx55, bx55s, bx4e1 As String
        Dim bx1022 As Single
        Dim tEleType, tn11516 As String
        Dim SStrMDimeter As Single
        Dim SEleNum As Integer
        Dim CapBeam_I As String
        Dim SSTii1, SSTiri1 As Single
        Dim RiVD, tc11517, RiUnits, tiList1, tiList2, tiList3, tiList4, KTeta, tn1108 As String
        Dim CapBeam_Emo, CapBeam_Emo1, CapBeam_WpB As Double
        Dim Ti1 As Integer
        Dim OOO1, OOO2, Ili, tii1, Ali As String
        ' Val reads only a leading number with a period as decimal separator and gives 0 for text
        ' that does not start with one, so blank boxes become zero lengths.
        Dim ColH1 As Double = Val(TextBox1.Text)
        Dim ColH2 As Double = Val(TextBox2.Text)
        Dim bx1s1 As Single
        Dim tfake553 As String
        Dim SStrLnID1 As Integer
        Dim tMaxEld, SFactorN, tc1, ts1, tn1106, tp33, tn1105, tic1, tv33, tn1107 As String
        Dim bx1033 As Single
        Dim bx152 As String
        Dim bx1j11, SStrRiJNumI, bx1021, bx1031 As Single
        ' ta1, ta2 and ta3 are the left overhang, the span between the columns and the right
        ' overhang along X. They set the joint coordinates, the allowed load range and the element
        ' ratios.
        Dim ta1 As Double = Val(TextBox5.Text)
        Dim ta2 As Double = Val(TextBox6.Text)
        Dim ta3 As Double = Val(TextBox7.Text)
        ' Both dead-load loops run from row 0 to ti - 1, which is RowCount - 2, so the grid's last
        ' row is never checked or saved. A grid with one row gives ti = 0, and neither loop runs.
        ti = DeadLoadDataGridView.RowCount - 1

        Dim epsln, tii2, te33, Sx1, Sx1comment, SxTT12, Stepone, SolJoint, SolDisp, tic2, tStep2Title, tic7, SsD2, tn11, SStep, SsD3, tn1112, SStrAxialD, Sdelta1, SsD3Unused, OOO3, OOO4, SProjInfo, UpdateDeadload, SFactorSql, SCapBeam As String
        Dim SSTicrp1, SSTicri1 As Single
        Dim SStrLocY, SStrAxialDisp, DoldX As String
        Dim tc11554 As Double
        Dim DoldY, CapBeam_E, DoldZ As String
        Dim ta5, tdd As Double
        Dim SCoord As OleDbCommand
        Dim [iN] As Integer
        Dim SCoordSql As String
        Dim SDeadload As OleDbCommand
        Dim SSTr As String
        Dim SDeadLoad1 As OleDbCommand
        Dim SStrLenMD As String
        Dim SDeadload3 As OleDbCommand
        Dim SSTr3 As String
        Dim SDeadLoad4 As OleDbCommand
        Dim SStrLenMD4 As String
        Dim SDeadload2 As OleDbCommand
        Dim bx17mo As String
        Dim UpdateDeadload1 As OleDbCommand
        Dim UpdateDeadloadJoint, SDeadl1 As String
        Dim SxTT1 As Double
        Dim CapBeam_Bet, CapBeam_V4, CapBeam_V5, bx553 As String

        Ti1 = 0

        ' Validation finishes before the Try block and before any database call, so a rejected
        ' location leaves the database untouched.
        Do While (Ti1 <= ti - 1)
            ta5 = DeadLoadDataGridView.Rows(Ti1).Cells(3).Value
            ' Negative locations down to -ta1 are accepted and are placed on the left overhang
            ' further down. For example, ta2 = 20 and ta3 = 15 reject anything above 35.
            If ta5 > ta2 + ta3 Then

                tdd = ta2 + ta3
                Call MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be greater than " & tdd & ".  Please change the value and try again!                               ", MsgBoxStyle.Information, Nothing)

                saveOldFail = 1

                Exit Sub
            End If
            ' When ta1 is 0, any negative location fails here, so the negative branch in the load
            ' mapping below only runs with a positive ta1.
            If ta5 < -ta1 Then
                Call MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be less than " & -ta1 & ".  Please change the value and try again!                               ", MsgBoxStyle.Information, Nothing)
                saveOldFail = 1
                Exit Sub
            End If
            Ti1 = Ti1 + 1
        Loop

        tn11 = ModelRichTextBox.Text
        tn1112 = TitleRichTextBox.Text

        ' tn1105 sets the number of passes through the coordinate loop below.
        tn1105 = "6"
        tn1106 = "1"
        tn1107 = "3"
        tc1 = "0"
        ts1 = "0"
        te33 = "1"
        tv33 = "13"
        tp33 = "5"
        tii1 = "2"
        Ali = "1"
        Ili = "1"
        OOO1 = ".TRUE."
        OOO2 = "Yes"
        epsln = "1"
        Stepone = "APPLY DEAD LOADS AT CAPBEAM"
        tic1 = "1"
        ' MAXELD equals the number of load rows inserted later: ti concentrated loads plus three
        ' uniform loads. For example, 4 grid rows give ti = 3 and "6".
        tMaxEld = (ti + 3).ToString()
        tii2 = "1"
        tStep2Title = "INCREMEMTAL DISPLACEMENT CONTROL AT CAPBEAM"
        tic2 = "0"
        KTeta = "50000"
        tn1108 = ComboBox6.Text
        OOO3 = ".TRUE."
        OOO4 = "Yes"
        tic7 = "0"

        SProjInfo = "UPDATE Project_Info SET Model = ?, Title = ?, SOL01_MAXELD = ?, SOL04_IWRITE = ? Where Project_Name = ?"
        R1 = New OleDbCommand(SProjInfo, myConn)
        R1.CommandType = CommandType.Text
        AddTextParameters(R1, tn11, tn1112, tMaxEld, tn1108, pn)
        ' Only the validation loop lies outside this block. Each command runs on its own with no
        ' transaction, so an exception part way through leaves the earlier updates in place, and
        ' saveOldFail is not set.
        Try
        myConn.Open()
        R1.ExecuteNonQuery()
        myConn.Close()

        DoldX = Nothing
        DoldY = Nothing
        DoldZ = Nothing
        RiVD = "1"
        RiUnits = "0"
        tiList1 = Nothing
        tiList2 = Nothing
        tiList3 = Nothing
        tiList4 = Nothing

        ' The six passes write joints 1, 2, 5, 6, 7 and 8, and joints 3 and 4 are not updated
        ' here. With ColH1 = 12, ta1 = 10, ta2 = 20 and ta3 = 15, joint 1 sits at Z = -12, and
        ' joints 5 to 8 sit at Z = 0 with X = -10, 0, 20 and 35.
        For [iN] = 1 To CInt(tn1105)
            If [iN] = 1 Then
                SJoint = 1
                DoldX = CStr(0)
                DoldY = CStr(0)
                DoldZ = CStr(-ColH1)
            End If
            If [iN] = 2 Then
                SJoint = 2
                DoldX = CStr(ta2)
                DoldY = CStr(0)
                DoldZ = CStr(-ColH2)
            End If
            If [iN] = 3 Then
                SJoint = 5
                DoldX = CStr(-ta1)
                DoldY = CStr(0)
                DoldZ = CStr(0)
            End If
            If [iN] = 4 Then
                SJoint = 6
                DoldX = CStr(0)
                DoldY = CStr(0)
                DoldZ = CStr(0)
            End If
            If [iN] = 5 Then
                SJoint = 7
                DoldX = CStr(ta2)
                DoldY = CStr(0)
                DoldZ = CStr(0)
            End If
            If [iN] = 6 Then
                SJoint = 8
                DoldX = CStr(ta2 + ta3)
                DoldY = CStr(0)
                DoldZ = CStr(0)
            End If

            ' The coordinates are written into the SQL text in invariant culture so the decimal
            ' separator is always a period. Only the project name is a bound parameter.
            SCoordSql = "UPDATE Coordinates SET X = " & CDbl(DoldX).ToString(System.Globalization.CultureInfo.InvariantCulture) & ", Y = " & CDbl(DoldY).ToString(System.Globalization.CultureInfo.InvariantCulture) & " , Z = " & CDbl(DoldZ).ToString(System.Globalization.CultureInfo.InvariantCulture) & "  Where Project_Name = ? AND Joint_ID = " & SJoint & " "
            SCoord = New OleDbCommand(SCoordSql, myConn)
            SCoord.CommandType = CommandType.Text
            AddTextParameters(SCoord, pn)
            myConn.Open()
            SCoord.ExecuteNonQuery()
            myConn.Close()
        Next

        ' Cap beam elastic material
        tfake553 = Nothing
        tfake553 = "3D-BEAM"
        SStrLnID1 = 1
        CapBeam_E = TextBox37.Text
        CapBeam_I = TextBox38.Text
        CapBeam_Bet = TextBox41.Text
        CapBeam_V4 = "0"
        CapBeam_V5 = "0"
        CapBeam_Emo = Val(TextBox40.Text)
        CapBeam_Emo1 = Val(TextBox40.Text)
        ' Both terms read TextBox40, so Value6 is twice that entry. For example, 2.5 gives Value6
        ' = "5", and Value7 and Value8 each get "2.5".
        CapBeam_WpB = CapBeam_Emo + CapBeam_Emo1

        SCapBeam = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
        SCapBeam1 = New OleDbCommand(SCapBeam, myConn)
        SCapBeam1.CommandType = CommandType.Text
        ' The values fill Value1 to Value8, then project, type and MAT_Num, in the order of the
        ' placeholders in SCapBeam.
        AddTextParameters(SCapBeam1, CapBeam_E, CapBeam_I, CapBeam_Bet, CapBeam_V4, CapBeam_V5, CStr(CapBeam_WpB), CStr(CapBeam_Emo), CStr(CapBeam_Emo1), pn, tfake553, CStr(SStrLnID1))
        myConn.Open()
        SCapBeam1.ExecuteNonQuery()
        myConn.Close()

        tfake553 = "HINGE"
        SsD3 = "0"
        Frcange = "0"
        bx553 = Nothing
        bx152 = Nothing
        bx55 = Nothing
        vqa21 = Nothing
        vqa22 = Nothing
        vqa23 = Nothing
        vqa24 = Nothing
        vqa127 = Nothing
        vqa128 = Nothing
        vqa129 = Nothing
        vqa35 = Nothing
        bx55s = Nothing

        ' The first column's height from TextBox1 is used here. For example, TextBox1 = 20 and
        ' TextBox10 = 4 give (20 - 2) / 2 = 9.
        SStrMDimeter = (Val(TextBox1.Text) - Val(TextBox10.Text) / 2) / 2

        SSTii1 = InelasticDataGridView.Rows(0).Cells(5).Value
        SSTicrp1 = InelasticDataGridView.Rows(0).Cells(6).Value
        SSTiri1 = InelasticDataGridView.Rows(0).Cells(7).Value
        SSTicri1 = InelasticDataGridView.Rows(0).Cells(8).Value

        bx1s1 = InelasticDataGridView.Rows(0).Cells(4).Value

        bx112 = 0.6667

        ' This traces row 0 of the inelastic grid. With cell4 = 3, cell5 = 0.001 and SStrMDimeter
        ' = 9, the result is 0.001 * (3 - 9 / 18) = 0.0025.
        SStrRiJNumI = SSTii1 * (bx1s1 - bx1s1 * bx1s1 / (2 * SStrMDimeter))

        bx1031 = (SSTiri1 - SSTii1) * bx1s1
        bx1021 = SStrRiJNumI + bx1031
        bx1022 = SSTicrp1 / SStrRiJNumI

        ' The divisor equals bx1031. With cell6 = 1000, cell7 = 0.01 and cell8 = 1200, bx1031 =
        ' 0.027, bx1022 = 400000, bx1033 ≈ 7407.4 and bx1j11 ≈ 0.0185. A zero divisor in Single
        ' arithmetic yields Infinity or NaN rather than an exception.
        bx1033 = (SSTicri1 - SSTicrp1) / (bx1021 - SStrRiJNumI)

        bx1j11 = bx1033 / bx1022

        'Interaction
        bx553 = SSTicrp1 / SSTii1
        bx152 = InelasticDataGridView.Rows(0).Cells(9).Value
        ' The four checks compare exact text. If cell 12 matches none of them, bx55 and bx55s keep
        ' their earlier values, which are Nothing here and are written as empty strings.
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString() = "No Interaction" Then
            bx55 = "0"
            bx55s = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString() = "Considering only Nominal Moment-Axial Load Interaction" Then
            bx55 = "1"
            bx55s = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString() = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            bx55 = "2"
            bx55s = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString() = "Considering both Interactions" Then
            bx55 = "3"
            bx55s = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If
        vqa21 = InelasticDataGridView.Rows(0).Cells(13).Value
        vqa22 = InelasticDataGridView.Rows(0).Cells(14).Value
        vqa23 = InelasticDataGridView.Rows(0).Cells(15).Value
        vqa24 = InelasticDataGridView.Rows(0).Cells(16).Value
        vqa127 = InelasticDataGridView.Rows(0).Cells(17).Value
        vqa128 = InelasticDataGridView.Rows(0).Cells(18).Value
        vqa129 = InelasticDataGridView.Rows(0).Cells(19).Value
        vqa35 = InelasticDataGridView.Rows(0).Cells(20).Value

        ' MAT_Num 2 and 3 receive identical values from row 0.
        SStrLnID1 = 2
        Do While (SStrLnID1 < 4)
            SSTr = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            SDeadload = New OleDbCommand(SSTr, myConn)
            SDeadload.CommandType = CommandType.Text
            ' Twenty values map one to one onto the seventeen Value columns and the three WHERE
            ' keys. Adding or removing a column means changing both the SQL and this list in step.
            AddTextParameters(SDeadload, CStr(SStrRiJNumI), CStr(SSTicrp1), CStr(bx1j11), SsD3, Frcange, bx553, bx152, bx55, vqa21, vqa22, vqa23, vqa24, vqa127, vqa128, vqa129, vqa35, bx55s, pn, tfake553, CStr(SStrLnID1))
            myConn.Open()
            SDeadload.ExecuteNonQuery()
            myConn.Close()

            SStrLnID1 = SStrLnID1 + 1
        Loop

        ' Update values
        tfake553 = "IA_BILN"
        SsD2 = Nothing
        bx4e1 = "1"
        SStrAxialD = Nothing
        Sdelta1 = Nothing
        bx55 = "0"
        SsD2 = "0"
        SStrAxialD = bx553
        Sdelta1 = "0"
        SsD3 = "0"
        Frcange = "0"
        bx152 = "-1"
        vqa21 = Nothing
        vqa22 = Nothing
        vqa23 = Nothing
        vqa24 = Nothing

        bx55s = "Elastic Material Property"
        SStrLnID1 = 4

        Do While (SStrLnID1 < 8)
            If SStrLnID1 = 6 Then
                ' MAT_Num 4 and 5 use the row 0 quotient, while 6 and 7 take cells 11 and 10 of
                ' row 0 instead.
                SStrAxialD = InelasticDataGridView.Rows(0).Cells(11).Value
            End If
            If SStrLnID1 = 7 Then
                SStrAxialD = InelasticDataGridView.Rows(0).Cells(10).Value
            End If
            SStrLenMD = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"

            SDeadLoad1 = New OleDbCommand(SStrLenMD, myConn)
            SDeadLoad1.CommandType = CommandType.Text
            AddTextParameters(SDeadLoad1, bx55, SsD2, bx4e1, SStrAxialD, Sdelta1, SsD3, Frcange, bx152, vqa21, vqa22, vqa23, vqa24, bx55s, pn, tfake553, CStr(SStrLnID1))

            myConn.Open()
            SDeadLoad1.ExecuteNonQuery()
            myConn.Close()
            SStrLnID1 = SStrLnID1 + 1
        Loop

        tfake553 = "HINGE"
        ' This repeats the hinge calculation for the second column, using its height from TextBox2
        ' and row 1 of the inelastic grid, and writes MAT_Num 8 and 9.
        SStrMDimeter = (Val(TextBox2.Text) - Val(TextBox10.Text) / 2) / 2

        SSTii1 = InelasticDataGridView.Rows(1).Cells(5).Value
        SSTicrp1 = InelasticDataGridView.Rows(1).Cells(6).Value
        SSTiri1 = InelasticDataGridView.Rows(1).Cells(7).Value
        SSTicri1 = InelasticDataGridView.Rows(1).Cells(8).Value

        bx1s1 = InelasticDataGridView.Rows(1).Cells(4).Value

        bx112 = 0.6667

        SStrRiJNumI = SSTii1 * (bx1s1 - bx1s1 * bx1s1 / (2 * SStrMDimeter))

        bx1031 = (SSTiri1 - SSTii1) * bx1s1
        bx1021 = SStrRiJNumI + bx1031
        bx1022 = SSTicrp1 / SStrRiJNumI

        bx1033 = (SSTicri1 - SSTicrp1) / (bx1021 - SStrRiJNumI)

        bx1j11 = bx1033 / bx1022

        'Interaction
        bx553 = SSTicrp1 / SSTii1
        bx152 = InelasticDataGridView.Rows(1).Cells(9).Value
        ' If row 1's text matches none of these, bx55 stays "0" and bx55s stays "Elastic Material
        ' Property" from the block just above, rather than being empty.
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString() = "No Interaction" Then
            bx55 = "0"
            bx55s = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString() = "Considering only Nominal Moment-Axial Load Interaction" Then
            bx55 = "1"
            bx55s = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString() = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            bx55 = "2"
            bx55s = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString() = "Considering both Interactions" Then
            bx55 = "3"
            bx55s = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If
        vqa21 = InelasticDataGridView.Rows(1).Cells(13).Value
        vqa22 = InelasticDataGridView.Rows(1).Cells(14).Value
        vqa23 = InelasticDataGridView.Rows(1).Cells(15).Value
        vqa24 = InelasticDataGridView.Rows(1).Cells(16).Value
        vqa127 = InelasticDataGridView.Rows(1).Cells(17).Value
        vqa128 = InelasticDataGridView.Rows(1).Cells(18).Value
        vqa129 = InelasticDataGridView.Rows(1).Cells(19).Value
        vqa35 = InelasticDataGridView.Rows(1).Cells(20).Value

        SStrLnID1 = 8
        Do While (SStrLnID1 < 10)
            SSTr3 = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            SDeadload3 = New OleDbCommand(SSTr3, myConn)
            SDeadload3.CommandType = CommandType.Text
            AddTextParameters(SDeadload3, CStr(SStrRiJNumI), CStr(SSTicrp1), CStr(bx1j11), SsD3, Frcange, bx553, bx152, bx55, vqa21, vqa22, vqa23, vqa24, vqa127, vqa128, vqa129, vqa35, bx55s, pn, tfake553, CStr(SStrLnID1))
            myConn.Open()
            SDeadload3.ExecuteNonQuery()
            myConn.Close()

            SStrLnID1 = SStrLnID1 + 1
        Loop

        ' Update values
        tfake553 = "IA_BILN"
        bx55 = "0"
        SsD2 = "0"
        SStrAxialD = bx553
        Sdelta1 = "0"
        SsD3 = "0"
        Frcange = "0"
        bx152 = "-1"
        vqa21 = Nothing
        vqa22 = Nothing
        vqa23 = Nothing
        vqa24 = Nothing

        bx55s = "Elastic Material Property"
        SStrLnID1 = 10

        ' MAT_Num 12 and 13 take cells 11 and 10 of row 1, mirroring 6 and 7.
        Do While (SStrLnID1 < 14)
            If SStrLnID1 = 12 Then
                SStrAxialD = InelasticDataGridView.Rows(1).Cells(11).Value
            End If
            If SStrLnID1 = 13 Then
                SStrAxialD = InelasticDataGridView.Rows(1).Cells(10).Value
            End If
            SStrLenMD4 = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"

            SDeadLoad4 = New OleDbCommand(SStrLenMD4, myConn)
            SDeadLoad4.CommandType = CommandType.Text
            AddTextParameters(SDeadLoad4, bx55, SsD2, bx4e1, SStrAxialD, Sdelta1, SsD3, Frcange, bx152, vqa21, vqa22, vqa23, vqa24, bx55s, pn, tfake553, CStr(SStrLnID1))

            myConn.Open()
            SDeadLoad4.ExecuteNonQuery()
            myConn.Close()
            SStrLnID1 = SStrLnID1 + 1
        Loop

        ' Half of TextBox10 goes to Value12 of elements 1 and 2. For example, 4 gives "2".
        tc11554 = Val(TextBox10.Text) / 2

        tEleType = "IE3DBEAM"

        SEleNum = 1
        Do While (SEleNum < 3)
            bx17mo = "UPDATE Element SET Value12 = ? Where Project_Name = ? AND Element_Type = ? AND ELE_Num = ?"
            SDeadload2 = New OleDbCommand(bx17mo, myConn)
            SDeadload2.CommandType = CommandType.Text
            AddTextParameters(SDeadload2, CStr(tc11554), pn, tEleType, CStr(SEleNum))
            myConn.Open()
            SDeadload2.ExecuteNonQuery()
            myConn.Close()

            SEleNum = SEleNum + 1
        Loop

        SxTT12 = Nothing
        Sx1 = Nothing
        Ti1 = 5
        ' Joints 5 to 8 get the negated entries of TextBox78, 69, 70 and 79 in that order. For
        ' example, 100 is stored as "-100".
        Do While (Ti1 < 9)
            If Ti1 = 5 Then
                SxTT1 = -Val(TextBox78.Text)
                SxTT12 = SxTT1.ToString()
                Sx1 = "5"
            End If
            If Ti1 = 6 Then
                SxTT1 = -Val(TextBox69.Text)
                SxTT12 = SxTT1.ToString()
                Sx1 = "6"
            End If
            If Ti1 = 7 Then
                SxTT1 = -Val(TextBox70.Text)
                SxTT12 = SxTT1.ToString()
                Sx1 = "7"
            End If
            If Ti1 = 8 Then
                SxTT1 = -Val(TextBox79.Text)
                SxTT12 = SxTT1.ToString()
                Sx1 = "8"
            End If
            UpdateDeadloadJoint = "UPDATE SOL01_Joint SET SOL01_Joint.VALUE = ? Where Project_Name = ? AND Joint_ID = ?"
            UpdateDeadload1 = New OleDbCommand(UpdateDeadloadJoint, myConn)
            UpdateDeadload1.CommandType = CommandType.Text
            AddTextParameters(UpdateDeadload1, SxTT12, pn, Sx1)
            myConn.Open()
            UpdateDeadload1.ExecuteNonQuery()
            myConn.Close()

            Ti1 = Ti1 + 1
        Loop

        ' All existing load rows for the project are removed first, so saving again replaces the
        ' loads instead of adding duplicates.
        SSEle = "Delete * from SOL01_Element Where Project_Name = ?"
        SSEle1 = New OleDbCommand(SSEle, myConn)
        AddTextParameters(SSEle1, pn)
        myConn.Open()
        SSEle1.ExecuteNonQuery()
        myConn.Close()

        ' Concentrated loads
        tc11517 = Nothing
        tn11516 = "'CONC'"
        SStrLocY = Nothing
        SStrAxialDisp = Nothing

        Sx1comment = "Force in laocal element's Z direction"

        SOL1 = New AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter()
        Ti1 = 0

        ' This loop covers the same rows that passed validation, so each location falls inside one
        ' of the three ranges.
        Do While Ti1 <= ti - 1
            SDeadl1 = Me.DeadLoadDataGridView.Rows(Ti1).Cells(3).Value.ToString()
            ' Locations are mapped to elements. A negative location goes to element 3 with
            ' ratio (ta1 + loc) / ta1, so ta1 = 10 and loc = -4 give 0.6000. Between 0 and ta2
            ' goes to element 4 with loc / ta2, so 5 / 20 gives 0.2500. Between ta2 and ta2 +
            ' ta3 goes to element 5 with (loc - ta2) / ta3. A location of exactly 0 or exactly
            ' ta2 goes to element 4, and exactly ta2 + ta3 goes to element 5.
            If Val(SDeadl1) < 0 Then
                tc11517 = "3"
                ' The magnitude in cell 2 is stored with its sign flipped. For example, 12 becomes
                ' "-12".
                SStrLocY = (-DeadLoadDataGridView.Rows(Ti1).Cells(2).Value).ToString()
                SStrAxialDisp = String.Format("{0:0.0000}", Val((ta1 + CDbl(SDeadl1)) / ta1))
            End If

            If Val(SDeadl1) >= 0 And Val(SDeadl1) <= ta2 Then
                tc11517 = "4"
                SStrLocY = (-DeadLoadDataGridView.Rows(Ti1).Cells(2).Value).ToString()
                SStrAxialDisp = String.Format("{0:0.0000}", Val(SDeadl1) / ta2)
            End If
            If Val(SDeadl1) > ta2 And Val(SDeadl1) <= ta2 + ta3 Then
                tc11517 = "5"
                SStrLocY = (-DeadLoadDataGridView.Rows(Ti1).Cells(2).Value).ToString()
                SStrAxialDisp = String.Format("{0:0.0000}", (Val(SDeadl1) - ta2) / ta3)
            End If

            ' Each dead-load row becomes one concentrated load. It carries the chosen element, the
            ' negated magnitude and the four-decimal position ratio.
            SOL1.Insert(pn, "1", tc11517, "0", "0", tn11516, "Concentrated Load", "'FZ'", Sx1comment, SStrLocY, SStrAxialDisp, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
            Ti1 = Ti1 + 1
        Loop

        ' Uniform loads
        tn11516 = "'UNIF'"

        ' Ti1 serves as the element number here, giving one uniform load on each of elements 3, 4
        ' and 5. The loads are TextBox73 to 75, negated.
        Ti1 = 3
        Do While Ti1 < 6
            Select Case Ti1
                Case 3
                    SStrLocY = (-Val(TextBox73.Text)).ToString()
                Case 4
                    SStrLocY = (-Val(TextBox74.Text)).ToString()
                Case 5
                    SStrLocY = (-Val(TextBox75.Text)).ToString()
            End Select

            SOL1.Insert(pn, "1", Ti1, "0", "0", tn11516, "Uniform Load", "'FZ'", Sx1comment, SStrLocY, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

            Ti1 = Ti1 + 1
        Loop

        ' TextBox11's text goes unchanged to joint 5 in SOL04_Joint, and the same text is reused
        ' in the step caption below.
        SolJoint = "5"
        SolDisp = TextBox11.Text

        UpdateDeadload = "UPDATE SOL04_Joint SET SOL04_VALUE = ? Where Project_Name = ? AND SOL04_Joint_ID = ?"
        UpdateDeadload11 = New OleDbCommand(UpdateDeadload, myConn)
        UpdateDeadload11.CommandType = CommandType.Text
        AddTextParameters(UpdateDeadload11, SolDisp, pn, SolJoint)

        myConn.Open()
        UpdateDeadload11.ExecuteNonQuery()
        myConn.Close()

        '**** SOL04_Factor ****

        SStep = "DISP. FROM  0  TO  " & SolDisp
        SFactorN = ComboBox5.Text 'maximum displacement chosen from the drop down list

        SFactorSql = "UPDATE SOL04_Factor SET SOL04Factor_STEP = ?, SOL04Factor_N = ? Where Project_Name = ?"
        UpdateDeadload20 = New OleDbCommand(SFactorSql, myConn)
        UpdateDeadload20.CommandType = CommandType.Text
        AddTextParameters(UpdateDeadload20, SStep, SFactorN, pn)

        myConn.Open()
        UpdateDeadload20.ExecuteNonQuery()
        myConn.Close()
        Finally
            ' This closes the connection even when a command throws. Calling Close on a connection
            ' that is already closed does nothing.
            myConn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' OleDb ignores parameter names and binds "?" placeholders by position, so callers list the
    ''' values in placeholder order. Each Nothing is bound as an empty string.
    ''' </summary>
    Private Shared Sub AddTextParameters(ByVal command As OleDbCommand, ByVal ParamArray values() As String)
        For Each value As String In values
            command.Parameters.AddWithValue("?", If(value, ""))
        Next
    End Sub
End Class
