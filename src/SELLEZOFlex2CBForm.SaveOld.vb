' Writes the frame described on this form into the project database through OleDb, once every
' dead-load location has been checked against the cap-beam ends. saveOld reads the text boxes, the
' dead-load grid and the two inelastic grids. From them it derives joint coordinates, material
' constants, loads and load positions. It writes these with UPDATE statements keyed by the form
' caption PN, and only SOL01_Element is cleared and filled again. Each statement opens and closes
' the shared MyConn around its own ExecuteNonQuery, so the connection must be closed whenever
' saveOld starts.
Imports System.Data.OleDb
Partial Public Class SELLEZOFlex2CBForm
    Inherits Form

    Private Sub saveOld()

        Dim fjoint, fnum, dateP, mdate, progname, language, md, ttl, ErrorLogRTBString, ModelRTBString, titleRTBString, AxialSolverTextBoxString, DeadLoadTextBoxString1, inselement, selement, ntype, nval As String
        Dim InitialS, YieldS, UltimateS, InitialE, YieldE, HardeningRatio, InitialStrain, hingestart, nhinge, nhingeaxial As String
        Dim v, v2, v3, vn, gm, gc, gp, gmy, gg, em, np, nu, vn2, gm2, gc2, gp2, gmy2, gg2, em2, np2, nu2, factor, minscore, AxialSolver As String
        Dim DeadLoadX, Reflength, Reflength2, Reflength3, reftedima, reftedimb, reftedimc, L1, L2, L3, DeadLoadSX1, Element1, prop, Axial1, MinS1, MinS1P, Eper, Kper, Aper, Ixper, Iyper, Izper, Tper, Indiper As String
        Dim L, bf, tf, d, tw, bfr, tfr, bft, tft, Rat, Ratr, Ratt, Iref, Ared, Axr, Axt, Ix, Iy, Iz, It, Ite, area, areaw, Ex, EX2, G, rof As String
        Dim Beamper, bpg1, bpg2, bpg3, bpg4, bpg5, bpTM1, bpTM2, bpTM3, bpRM, bpRM2, bpeta, bpRW, bpd1, bpd2, bp10, bpN, bpv, bpLb, bpLy, bpLz, bpRay As String
        Dim Fy, Fu, Eh, E, fy2, fu2, eh2, e2, fyw, fyw2, Ew, Ew2, enum1, enum2, iwrite, kcol4, endler, o, o2, eperc, bl1, bl2, bl2tw, bdrestop, bdrest5, bdrest6 As String
        Dim minp, lambdap, gamap, alphap, gam, nt, cf, inselement1, c As String
        Dim SOL02DispLoadSectionCount, FirstElementCount, DeadLoadSectionCount, SecondElementCount, ThirdElementCount, Pmax, Pmin, m, hingesolve, HingeModel, LType, SingleFactor, i, j As Integer
        Dim BMagnitude1, BMagnitude2, FirstElementPara1 As Double 'for second element model 1 node force
        Dim DMagnitude1 As String
        Dim AEfd1 As String 'for first element model 1 node force
        Dim IELE As Integer
        Dim STYPE, SID As String
        Dim Xfd1, Xfd2, Fbfd, SlopeP As Single
        Dim Q, BX1, BX2, BY1, BY2, BZ1, BZ2 As Single 'for second element model 1 node force
        Dim PX As Single
        Dim XFPE1 As Single
        Dim DeadLoadXA As String
        Dim D100 As Single
        Dim block3bpointx, block3bpointy, block3bpointz As Double
        Dim yb As Single
        Dim FirstElementPara2 As Single
        Dim ElementType As String
        Dim ElementClass As String
        Dim OUTPUT As Integer
        Dim Q1, Q2 As Double
        Dim QQQ As String
        Dim DeadLoadSTo As String
        Dim ErrorLogRT As String
        Dim DeadLoadDataGridViewInt As Integer
        Dim beamlength, RotY, RotX, RotZ As Double
        Dim SX1, Mag1, Mag2, SYC1, SZC1, PressureF, IterF, C1, BDEpS4, EpsCol, SEpsCol, EpsBeam, Seps, DAX1, MaxD, CBPLOAD4, Pressure, NIPS As String
        Dim x, y, z, StyE, SSTTYY, ErrorLogfb, Ety, yespartial, Detyw, EBt, PointLoad1, LoadS, LoadFactor, SOL04Factor_STEP As String
        Dim Rhstr, Hhalf, Fy1ave, Fu1ave, Fy2ave, Fu2ave, Ea, MomS, LayerS, TyS, yFy, ySlope As Single
        Dim H, biefa, biefamat, XFPE1ST1 As Double
        Dim MatNum, JointIndex, JointNum As Integer
        Dim UpJoint, UpCoordinate, UpMaterial, UpElement, DelS1, UpSOL04_Joint, UpSOL04_Fact As String
        Dim UpJCmd, UpCCmd, UpMCmd, UpECmd, DelSCmd, UpSol04Jointcmd, UpSol04Factcmd As OleDbCommand

        '****************************************************************************************************************************

        PN = Me.Text

        ' Val reads the leading number with '.' as the decimal point whatever the culture, and
        ' gives 0 for empty or non-numeric text. Lfix and Lbay become the depths of joints 1 and 2
        ' below the cap beam; TextBox1 and TextBox2 are read again later for Hhalf.
        Dim Lfix As Double = Val(TextBox1.Text)  'height of first column

        Dim Lbay As Double = Val(TextBox2.Text) 'height of second column

        Dim LeftCantilever As Double = Val(TextBox5.Text)

        Dim BeamSpan As Double = Val(TextBox6.Text)

        Dim RightCantilever As Double = Val(TextBox7.Text)

        ' RowCount minus one leaves the grid's last row out of both the location check and the
        ' concentrated-load insert; for example, RowCount 5 covers rows 0 to 3.
        DeadLoadDataGridViewInt = DeadLoadDataGridView.RowCount - 1

        'check the locations of the dead loads
        For i = 0 To DeadLoadDataGridViewInt - 1

            ' Both bounds are checked: a location must lie between the left and right cap beam ends.
            Q1 = DeadLoadDataGridView.Rows(i).Cells(3).Value
            ' With LeftCantilever 5, BeamSpan 20 and RightCantilever 4, locations from -5 through
            ' 24 pass; -6 stops here and 25 stops at the next test.
            If Q1 < -LeftCantilever Then
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be less than " & -LeftCantilever & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                ' The failure goes into the form-level saveOldFail flag, and the return comes
                ' before any database statement has run, so a rejected location leaves every table
                ' as it was.
                saveOldFail = 1
                Exit Sub
            End If

            If Q1 > BeamSpan + RightCantilever Then
                Q2 = BeamSpan + RightCantilever
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be greater than " & Q2 & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                saveOldFail = 1
                Exit Sub
            End If

        Next i

        '****************************************************************************************************************************
        'this is model page 

        ModelRTBString = ModelRichTextBox.Text

        '*******************************************************************************************************************************

        'this is title page 

        titleRTBString = TitleRichTextBox.Text

        '********************************************************************************************************************************
        'this is Axial Solver page

        inselement = "6"

        selement = "1"

        MinS1 = "3"

        MinS1P = "0"

        Element1 = "0"

        Mag1 = "1"

        Mag2 = "15"

        DeadLoadSX1 = "7"

        SX1 = "2"

        SYC1 = "1"

        SZC1 = "1"

        PressureF = ".TRUE."

        IterF = "Yes"

        C1 = "1"

        BDEpS4 = "APPLY DEAD LOADS AT CAPBEAM"

        EpsCol = "1"

        ' SOL01_MAXELD is stored as the dead-load row count plus 3, which equals the number of
        ' SOL01_Element rows inserted below: one per dead-load row plus three uniform loads. For
        ' example, 4 rows give "7".
        SEpsCol = (DeadLoadDataGridViewInt + 3).ToString

        EpsBeam = "1"

        Seps = "INCREMEMTAL DISPLACEMENT CONTROL AT CAPBEAM"

        DAX1 = "0"

        MaxD = "50000"

        ' IWRITE is the same variable as the declared iwrite, since names are case-insensitive;
        ' the combo box text is stored unchanged.
        IWRITE = Me.ComboBox6.Text

        CBPLOAD4 = ".TRUE."

        Pressure = "Yes"

        NIPS = "0"

        ' store the model, title and solver settings into the project information

        UpJoint = "UPDATE Project_Info SET Model = ?, Title = ?, SOL01_MAXELD = ?, SOL04_IWRITE = ? Where Project_Name = ?"
        ' OleDb binds each ? by position and ignores the name, so the AddWithValue calls must
        ' follow the placeholder order: Model, Title, SOL01_MAXELD, SOL04_IWRITE, then PN for the
        ' WHERE clause.
        UpJCmd = New OleDbCommand(UpJoint, MyConn)
        UpJCmd.CommandType = CommandType.Text
        UpJCmd.Parameters.AddWithValue("?", ModelRTBString)
        UpJCmd.Parameters.AddWithValue("?", titleRTBString)
        UpJCmd.Parameters.AddWithValue("?", SEpsCol)
        UpJCmd.Parameters.AddWithValue("?", IWRITE)
        UpJCmd.Parameters.AddWithValue("?", PN)
        ' OleDbConnection.Open throws when the connection is already open, which is why every
        ' statement pairs its Open with a Close straight after execution.
        MyConn.Open()

        UpJCmd.ExecuteNonQuery()
        MyConn.Close()


        '***************************************************************************************************************************************
        'this is the joint coordinate page

        x = Nothing
        y = Nothing
        z = Nothing

        STYPE = "1"
        SID = "0"
        fjoint = Nothing
        fnum = Nothing
        ntype = Nothing
        nval = Nothing

        ' Joint IDs 1, 2, 5, 6, 7 and 8 are written, then joint 21 at Xs and Es; IDs 3 and 4 are
        ' never touched.
        For JointIndex = 1 To CInt(inselement) + 1

            ' Joints 1 and 2 are the column bases at x = 0 and x = BeamSpan, Lfix and Lbay below
            ' the cap-beam level z = 0. Joints 5 to 8 run along the cap beam; for example,
            ' LeftCantilever 5, BeamSpan 20 and RightCantilever 4 place them at x = -5, 0, 20 and
            ' 24.
            If JointIndex = 1 Then
                JointNum = 1
                x = 0
                y = 0
                z = -Lfix
            End If

            If JointIndex = 2 Then
                JointNum = 2
                x = BeamSpan
                y = 0
                z = -Lbay
            End If

            If JointIndex = 3 Then
                JointNum = 5
                x = -LeftCantilever
                y = 0
                z = 0
            End If

            If JointIndex = 4 Then
                JointNum = 6
                x = 0
                y = 0
                z = 0
            End If

            If JointIndex = 5 Then
                JointNum = 7
                x = BeamSpan
                y = 0
                z = 0
            End If

            If JointIndex = 6 Then
                JointNum = 8
                x = BeamSpan + RightCantilever
                y = 0
                z = 0
            End If

            If JointIndex = 7 Then
                JointNum = 21
                ' Joint 21 is the joint whose SOL04_Joint value receives the axial-solver entry at
                ' the end of this method.
                x = Val(XsTextBox.Text)
                y = 0
                z = Val(EsTextBox.Text)
            End If

            ' x, y and z are strings, so each value goes through text and CDbl before invariant
            ' formatting puts a '.' decimal point into the SQL text. Only Project_Name is a
            ' parameter. Because this is an UPDATE, a missing Coordinates row is not created and
            ' the statement simply affects no rows.
            UpCoordinate = "UPDATE Coordinates SET X = " & CDbl(x).ToString(System.Globalization.CultureInfo.InvariantCulture) & ", Y = " & CDbl(y).ToString(System.Globalization.CultureInfo.InvariantCulture) & " , Z = " & CDbl(z).ToString(System.Globalization.CultureInfo.InvariantCulture) & "  Where Project_Name = ? AND Joint_ID = " & JointNum & " "
            UpCCmd = New OleDbCommand(UpCoordinate, MyConn)
            UpCCmd.CommandType = CommandType.Text
            UpCCmd.Parameters.AddWithValue("?", PN)
            MyConn.Open()
            UpCCmd.ExecuteNonQuery()
            MyConn.Close()

        Next JointIndex


        '********************************************************************************************************************************


        '*********************************************************************************************************************************
        'this is material page

        'first material  is for columns

        ElementType = Nothing


        ElementType = "3D-BEAM"

        MatNum = 1


        ' Fy, Fu and E are stored exactly as typed, without numeric parsing.
        Fy = Me.TextBox37.Text
        Fu = Me.TextBox38.Text
        E = Me.TextBox41.Text
        G = "0"
        Area = "0"

        ' H and biefa both come from TextBox40, so biefamat is twice that entry. For example,
        ' "1.5" stores Value6 "3" and Value7 and Value8 "1.5".
        H = Val(Me.TextBox40.Text)
        biefa = Val(Me.TextBox40.Text)
        biefamat = H + biefa


        UpMaterial = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
        UpMCmd = New OleDbCommand(UpMaterial, MyConn)
        UpMCmd.CommandType = CommandType.Text
        With UpMCmd.Parameters
            .AddWithValue("?", Fy)
            .AddWithValue("?", Fu)
            .AddWithValue("?", E)
            .AddWithValue("?", G)
            .AddWithValue("?", Area)
            .AddWithValue("?", CStr(biefamat))
            .AddWithValue("?", CStr(H))
            .AddWithValue("?", CStr(biefa))
            .AddWithValue("?", PN)
            .AddWithValue("?", ElementType)
            .AddWithValue("?", CStr(MatNum))
        End With
        MyConn.Open()
        UpMCmd.ExecuteNonQuery()
        MyConn.Close()

        'this is the beam

        ElementType = "HINGE"

        Beamper = "0"

        bpRM = "0"


        StyE = Nothing

        SSTTYY = Nothing

        ErrorLogRT = Nothing

        nt = Nothing

        hingestart = Nothing

        nhinge = Nothing

        nhingeaxial = Nothing

        gm = Nothing

        gc = Nothing

        gp = Nothing

        gmy = Nothing

        ErrorLogfb = Nothing


        'second material is for beam

        'because second one does not have actual point to adjust
        Hhalf = ((Val(TextBox1.Text) - (Val(TextBox10.Text) / 2)) / 2)


        ' Row 0 of the inelastic grid feeds the first column's hinge materials. Hhalf above is
        ' half of the first column height less half of TextBox10; Lfix 10 and TextBox10 2 give (10
        ' - 1) / 2 = 4.5.
        Fy1ave = InelasticDataGridView.Rows(0).Cells(5).Value

        Fu1ave = InelasticDataGridView.Rows(0).Cells(6).Value


        Fy2ave = InelasticDataGridView.Rows(0).Cells(7).Value

        Fu2ave = InelasticDataGridView.Rows(0).Cells(8).Value

        Ea = InelasticDataGridView.Rows(0).Cells(4).Value

        Rhstr = 0.6667

        ' Worked example: Fy1ave 100, Ea 0.9 and Hhalf 4.5 give MomS = 100 × (0.9 - 0.81 / 9) =
        ' 81. With Fy2ave 120, LayerS = 18 and TyS = 99. With Fu1ave 0.02 and Fu2ave 0.05, SlopeP
        ' = (0.03 / 18) / (0.02 / 81) = 6.75.
        MomS = Fy1ave * (Ea - Ea * Ea / (2 * Hhalf))

        LayerS = (Fy2ave - Fy1ave) * Ea

        TyS = MomS + LayerS

        yFy = Fu1ave / MomS

        ' TyS - MomS is just LayerS, so equal Fy1ave and Fy2ave, or Ea 0, make the divisor 0.
        ' Single division then yields infinity or NaN instead of raising, and that text is what
        ' gets stored.
        ySlope = (Fu2ave - Fu1ave) / (TyS - MomS)

        SlopeP = ySlope / yFy


        ' StyE is Fu1ave / Fy1ave, for example 0.02 / 100 = 0.0002. Besides Value6 of the hinge
        ' materials, it is the starting Detyw for elastic materials 4 and 5.
        StyE = Fu1ave / Fy1ave
        SSTTYY = InelasticDataGridView.Rows(0).Cells(9).Value


        ' Each of the four exact texts in cell 12 sets the code written to Value8 (0 to 3) and the
        ' description written to Value37. Text that matches none leaves both as Nothing, and they
        ' are stored as empty strings.
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "No Interaction" Then
            ErrorLogRT = "0"
            ErrorLogfb = "Axial load - moment interaction curve is not considered"
        End If

        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            ErrorLogRT = "1"
            ErrorLogfb = "Axial load - moment interaction curve is considered"
        End If


        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            ErrorLogRT = "2"
            ErrorLogfb = "Plastic rotation capacity interaction curve is considered"
        End If


        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering both Interactions" Then
            ErrorLogRT = "3"
            ErrorLogfb = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If


        ' Cells 13 to 20 are copied unchanged into Value9 to Value16. The If(..., "") wrappers
        ' below turn any Nothing into an empty string.
        nt = InelasticDataGridView.Rows(0).Cells(13).Value 'for mechanical

        hingestart = InelasticDataGridView.Rows(0).Cells(14).Value

        nhinge = InelasticDataGridView.Rows(0).Cells(15).Value

        nhingeaxial = InelasticDataGridView.Rows(0).Cells(16).Value

        gm = InelasticDataGridView.Rows(0).Cells(17).Value

        gc = InelasticDataGridView.Rows(0).Cells(18).Value

        gp = InelasticDataGridView.Rows(0).Cells(19).Value

        gmy = InelasticDataGridView.Rows(0).Cells(20).Value


        ''UPDATE Material for the interia without ab region
        For MatNum = 2 To 3

            ' Materials 2 and 3 get the same values. Value1 to Value3 carry MomS, Fu1ave and
            ' SlopeP, and Value37 carries the interaction description.
            UpMaterial = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            UpMCmd = New OleDbCommand(UpMaterial, MyConn)
            UpMCmd.CommandType = CommandType.Text
            With UpMCmd.Parameters
                .AddWithValue("?", CStr(MomS))
                .AddWithValue("?", CStr(Fu1ave))
                .AddWithValue("?", CStr(SlopeP))
                .AddWithValue("?", Beamper)
                .AddWithValue("?", bpRM)
                .AddWithValue("?", StyE)
                .AddWithValue("?", If(SSTTYY, ""))
                .AddWithValue("?", If(ErrorLogRT, ""))
                .AddWithValue("?", If(nt, ""))
                .AddWithValue("?", If(hingestart, ""))
                .AddWithValue("?", If(nhinge, ""))
                .AddWithValue("?", If(nhingeaxial, ""))
                .AddWithValue("?", If(gm, ""))
                .AddWithValue("?", If(gc, ""))
                .AddWithValue("?", If(gp, ""))
                .AddWithValue("?", If(gmy, ""))
                .AddWithValue("?", If(ErrorLogfb, ""))
                .AddWithValue("?", PN)
                .AddWithValue("?", ElementType)
                .AddWithValue("?", CStr(MatNum))
            End With
            MyConn.Open()
            UpMCmd.ExecuteNonQuery()
            MyConn.Close()

        Next MatNum

        ''UPDATE Material for the elastic with ab region

        ElementType = "IA_BILN"

        Ety = Nothing

        ' yespartial keeps "1" for both elastic blocks and is written as Value3.
        yespartial = "1"

        Detyw = Nothing

        EBt = Nothing


        ' Every elastic material stores Value1 "0", Value2 "0", Value5 "0" and Value8 "-1". Value9
        ' to Value12 are written empty because nt, hingestart, nhinge and nhingeaxial are cleared
        ' just below.
        ErrorLogRT = "0"

        Ety = "0"

        ' Detyw starts from the first column's StyE, so this block has to come after the row-0
        ' hinge calculation.
        Detyw = StyE

        EBt = "0"

        Beamper = "0"

        bpRM = "0"


        SSTTYY = "-1"

        nt = Nothing

        hingestart = Nothing

        nhinge = Nothing

        nhingeaxial = Nothing

        ErrorLogfb = "Elastic Material Property"


        For MatNum = 4 To 7

            ' Materials 4 and 5 take StyE, 6 takes cell 11 and 7 takes cell 10. Cell 11 reaches
            ' only material 6, because material 7 reassigns Detyw before its own update.
            If MatNum = 6 Then
                Detyw = InelasticDataGridView.Rows(0).Cells(11).Value
            End If

            If MatNum = 7 Then
                Detyw = InelasticDataGridView.Rows(0).Cells(10).Value
            End If

            UpMaterial = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            UpMCmd = New OleDbCommand(UpMaterial, MyConn)
            UpMCmd.CommandType = CommandType.Text
            With UpMCmd.Parameters
                .AddWithValue("?", ErrorLogRT)
                .AddWithValue("?", Ety)
                .AddWithValue("?", yespartial)
                .AddWithValue("?", If(Detyw, ""))
                .AddWithValue("?", EBt)
                .AddWithValue("?", Beamper)
                .AddWithValue("?", bpRM)
                .AddWithValue("?", SSTTYY)
                .AddWithValue("?", If(nt, ""))
                .AddWithValue("?", If(hingestart, ""))
                .AddWithValue("?", If(nhinge, ""))
                .AddWithValue("?", If(nhingeaxial, ""))
                .AddWithValue("?", ErrorLogfb)
                .AddWithValue("?", PN)
                .AddWithValue("?", ElementType)
                .AddWithValue("?", CStr(MatNum))
            End With
            MyConn.Open()
            UpMCmd.ExecuteNonQuery()
            MyConn.Close()

        Next MatNum

        'third is for the second element

        ElementType = "HINGE"

        ' Hhalf is the larger one refers to Lbay
        Hhalf = ((Val(TextBox2.Text) - (Val(TextBox10.Text) / 2)) / 2)
        ' Row 1 feeds the second column. Its Hhalf uses Lbay, so Lbay 12 with TextBox10 2 gives
        ' (12 - 1) / 2 = 5.5, and the same formulas as for row 0 follow.
        Fy1ave = InelasticDataGridView.Rows(1).Cells(5).Value

        Fu1ave = InelasticDataGridView.Rows(1).Cells(6).Value


        Fy2ave = InelasticDataGridView.Rows(1).Cells(7).Value

        Fu2ave = InelasticDataGridView.Rows(1).Cells(8).Value

        Ea = InelasticDataGridView.Rows(1).Cells(4).Value

        Rhstr = 0.6667

        MomS = Fy1ave * (Ea - Ea * Ea / (2 * Hhalf))

        LayerS = (Fy2ave - Fy1ave) * Ea

        TyS = MomS + LayerS

        yFy = Fu1ave / MomS

        ySlope = (Fu2ave - Fu1ave) / (TyS - MomS)

        SlopeP = ySlope / yFy


        StyE = Fu1ave / Fy1ave
        SSTTYY = InelasticDataGridView.Rows(1).Cells(9).Value


        ' If none of the four texts match here, ErrorLogRT and ErrorLogfb keep "0" and "Elastic
        ' Material Property" from the elastic block above, rather than the empty strings the first
        ' column would get.
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "No Interaction" Then
            ErrorLogRT = "0"
            ErrorLogfb = "Axial load - moment interaction curve is not considered"
        End If


        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            ErrorLogRT = "1"
            ErrorLogfb = "Axial load - moment interaction curve is considered"
        End If


        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            ErrorLogRT = "2"
            ErrorLogfb = "Plastic rotation capacity interaction curve is considered"
        End If


        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering both Interactions" Then
            ErrorLogRT = "3"
            ErrorLogfb = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If


        nt = InelasticDataGridView.Rows(1).Cells(13).Value 'for mechanical

        hingestart = InelasticDataGridView.Rows(1).Cells(14).Value

        nhinge = InelasticDataGridView.Rows(1).Cells(15).Value

        nhingeaxial = InelasticDataGridView.Rows(1).Cells(16).Value


        gm = InelasticDataGridView.Rows(1).Cells(17).Value

        gc = InelasticDataGridView.Rows(1).Cells(18).Value

        gp = InelasticDataGridView.Rows(1).Cells(19).Value

        gmy = InelasticDataGridView.Rows(1).Cells(20).Value


        ' Materials 8 and 9 take the same column layout as 2 and 3, filled from the second
        ' column's values.
        For MatNum = 8 To 9
            UpMaterial = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            UpMCmd = New OleDbCommand(UpMaterial, MyConn)
            UpMCmd.CommandType = CommandType.Text
            With UpMCmd.Parameters
                .AddWithValue("?", CStr(MomS))
                .AddWithValue("?", CStr(Fu1ave))
                .AddWithValue("?", CStr(SlopeP))
                .AddWithValue("?", Beamper)
                .AddWithValue("?", bpRM)
                .AddWithValue("?", StyE)
                .AddWithValue("?", If(SSTTYY, ""))
                .AddWithValue("?", If(ErrorLogRT, ""))
                .AddWithValue("?", If(nt, ""))
                .AddWithValue("?", If(hingestart, ""))
                .AddWithValue("?", If(nhinge, ""))
                .AddWithValue("?", If(nhingeaxial, ""))
                .AddWithValue("?", If(gm, ""))
                .AddWithValue("?", If(gc, ""))
                .AddWithValue("?", If(gp, ""))
                .AddWithValue("?", If(gmy, ""))
                .AddWithValue("?", If(ErrorLogfb, ""))
                .AddWithValue("?", PN)
                .AddWithValue("?", ElementType)
                .AddWithValue("?", CStr(MatNum))
            End With
            MyConn.Open()
            UpMCmd.ExecuteNonQuery()
            MyConn.Close()

        Next MatNum

        'UPDATE Material for the elastic with ab region
        ElementType = "IA_BILN"

        ErrorLogRT = "0"

        Ety = "0"

        ' Detyw now restarts from the second column's StyE, which depends on the row-1 hinge
        ' calculation having run just above.
        Detyw = StyE

        EBt = "0"

        Beamper = "0"

        bpRM = "0"

        SSTTYY = "-1"


        nt = Nothing

        hingestart = Nothing

        nhinge = Nothing

        nhingeaxial = Nothing

        ErrorLogfb = "Elastic Material Property"

        ' The pattern for materials 10 to 13 mirrors 4 to 7: 10 and 11 take StyE, 12 takes row 1
        ' cell 11 and 13 takes row 1 cell 10.
        For MatNum = 10 To 13

            If MatNum = 12 Then
                Detyw = InelasticDataGridView.Rows(1).Cells(11).Value
            End If

            If MatNum = 13 Then
                Detyw = InelasticDataGridView.Rows(1).Cells(10).Value
            End If

            UpMaterial = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            UpMCmd = New OleDbCommand(UpMaterial, MyConn)
            UpMCmd.CommandType = CommandType.Text
            With UpMCmd.Parameters
                .AddWithValue("?", ErrorLogRT)
                .AddWithValue("?", Ety)
                .AddWithValue("?", yespartial)
                .AddWithValue("?", If(Detyw, ""))
                .AddWithValue("?", EBt)
                .AddWithValue("?", Beamper)
                .AddWithValue("?", bpRM)
                .AddWithValue("?", SSTTYY)
                .AddWithValue("?", If(nt, ""))
                .AddWithValue("?", If(hingestart, ""))
                .AddWithValue("?", If(nhinge, ""))
                .AddWithValue("?", If(nhingeaxial, ""))
                .AddWithValue("?", ErrorLogfb)
                .AddWithValue("?", PN)
                .AddWithValue("?", ElementType)
                .AddWithValue("?", CStr(MatNum))
            End With
            MyConn.Open()
            UpMCmd.ExecuteNonQuery()
            MyConn.Close()

        Next MatNum

        ' UPDATE Material the plastic hinge for chord material
        ' for chord material
        ElementType = "POINT"

        MatNum = 14

        ' i selects the grid row while MatNum advances by hand, so row 0 updates material 14 and
        ' row 1 updates material 15. Only Value1, Value3 and Value5 change, from cells 88, 89 and
        ' 90.
        For i = 0 To 1

            'remember here that 0 is the first record
            block3bpointx = InelasticDataGridView1.Rows(i).Cells(88).Value

            block3bpointy = InelasticDataGridView1.Rows(i).Cells(89).Value

            block3bpointz = InelasticDataGridView1.Rows(i).Cells(90).Value


            UpMaterial = "UPDATE Material SET Value1 = ?, Value3 = ?, Value5 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            UpMCmd = New OleDbCommand(UpMaterial, MyConn)
            UpMCmd.CommandType = CommandType.Text
            With UpMCmd.Parameters
                .AddWithValue("?", CStr(block3bpointx))
                .AddWithValue("?", CStr(block3bpointy))
                .AddWithValue("?", CStr(block3bpointz))
                .AddWithValue("?", PN)
                .AddWithValue("?", ElementType)
                .AddWithValue("?", CStr(MatNum))
            End With
            MyConn.Open()
            UpMCmd.ExecuteNonQuery()
            MyConn.Close()

            MatNum = MatNum + 1

        Next i


        '********************************************************************************************************************************
        '*********************************************************************************************************************************
        'this is Element Page

        'IDtyx is for is element
        Dim IDtyx As Double
        ' IDtyx is half of TextBox10, the same half that is subtracted from the column heights in
        ' Hhalf. For example, "2" stores "1" as Value12 of IE3DBEAM elements 1 and 2.
        IDtyx = (Val(TextBox10.Text) / 2)


        ElementType = "IE3DBEAM"


        For IELE = 1 To 2

            UpElement = "UPDATE Element SET Value12 = ? Where Project_Name = ? AND Element_Type = ? AND ELE_Num = ?"
            UpECmd = New OleDbCommand(UpElement, MyConn)
            UpECmd.CommandType = CommandType.Text
            UpECmd.Parameters.AddWithValue("?", CStr(IDtyx))
            UpECmd.Parameters.AddWithValue("?", PN)
            UpECmd.Parameters.AddWithValue("?", ElementType)
            UpECmd.Parameters.AddWithValue("?", CStr(IELE))
            MyConn.Open()
            UpECmd.ExecuteNonQuery()

            MyConn.Close()

        Next IELE

        '********************************************************************************************************************************

        '*********************************************************************************************************************************
        'this is the point load at capbeam part


        PointLoad1 = Nothing

        DeadLoadX = Nothing

        ' Joints 5 to 8 are the cap-beam joints placed above. Each entry is negated before it is
        ' stored, so TextBox78 "50" puts "-50" on joint 5, formatted with the current culture.
        For i = 5 To 8

            If i = 5 Then
                XFPE1ST1 = -Val(Me.TextBox78.Text)

                PointLoad1 = XFPE1ST1.ToString

                DeadLoadX = "5"

            End If


            If i = 6 Then

                XFPE1ST1 = -Val(Me.TextBox69.Text)

                PointLoad1 = XFPE1ST1.ToString

                DeadLoadX = "6"
            End If

            If i = 7 Then

                XFPE1ST1 = -Val(Me.TextBox70.Text)

                PointLoad1 = XFPE1ST1.ToString

                DeadLoadX = "7"
            End If

            If i = 8 Then

                XFPE1ST1 = -Val(Me.TextBox79.Text)

                PointLoad1 = XFPE1ST1.ToString

                DeadLoadX = "8"

            End If

            ' store the point load into joint

            UpJoint = "UPDATE SOL01_Joint SET SOL01_Joint.VALUE = ? Where Project_Name = ? AND Joint_ID = ?"
            UpJCmd = New OleDbCommand(UpJoint, MyConn)
            UpJCmd.CommandType = CommandType.Text
            UpJCmd.Parameters.AddWithValue("?", PointLoad1)
            UpJCmd.Parameters.AddWithValue("?", PN)
            UpJCmd.Parameters.AddWithValue("?", DeadLoadX)
            MyConn.Open()
            UpJCmd.ExecuteNonQuery()
            MyConn.Close()


        Next i


        '*********************************************************************************************************************************

        'Now deal with the Def_load
        '********************************************************************************************************************************

        'delete the same project information for SOL01_Element 

        DelS1 = "Delete * from SOL01_Element Where Project_Name = ?"
        ' Clearing the project's rows first makes the inserts below replace the previous save
        ' instead of adding to it; every other table is updated in place.
        DelSCmd = New OleDbCommand(DelS1, MyConn)
        DelSCmd.Parameters.AddWithValue("?", PN)
        MyConn.Open()
        DelSCmd.ExecuteNonQuery()

        MyConn.Close()

        Element1 = Nothing

        ' The single quotes are part of the stored text, as they are in the 'FZ' argument of the
        ' inserts.
        LoadS = "'CONC'" 'need ' ' 
        DeadLoadX = Nothing
        DeadLoadXA = Nothing

        Axial1 = "Force in laocal element's Z direction"

        'this DaTa insert part is for insert data into the fixity table and point load table

        Dim ConAXTA As New AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter

        ' this is def_load
        For i = 0 To DeadLoadDataGridViewInt - 1

            ' QQQ keeps the location as text; Val parses it for the range tests, and the
            ' left-cantilever formula adds it to a Double, which converts it numerically.
            QQQ = DeadLoadDataGridView.Rows(i).Cells(3).Value.ToString

            'first element

            If Val(QQQ) < 0 Then
                Element1 = "3"
                ' Cell 2 is stored with its sign reversed, so a magnitude of 30 is stored as
                ' "-30".
                DeadLoadX = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString
                ' On the left cantilever the position is measured from its free end; for example,
                ' location -2 with LeftCantilever 5 gives (5 - 2) / 5 = 0.6, stored as "0.6000".
                DeadLoadXA = String.Format("{0:0.0000}", Val((LeftCantilever + QQQ) / LeftCantilever))

            End If


            'second element

            If Val(QQQ) >= 0 And Val(QQQ) <= BeamSpan Then
                Element1 = "4"
                DeadLoadX = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString
                ' On the span the position is the fraction of BeamSpan; for example, location 8
                ' with BeamSpan 20 gives "0.4000".
                DeadLoadXA = String.Format("{0:0.0000}", Val(QQQ) / BeamSpan)

            End If


            'third element

            If Val(QQQ) > BeamSpan And Val(QQQ) <= BeamSpan + RightCantilever Then
                Element1 = "5"
                DeadLoadX = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString
                ' On the right cantilever the position is measured from the right column joint;
                ' for example, location 22 with BeamSpan 20 and RightCantilever 4 gives (22 - 20)
                ' / 4 = "0.5000".
                DeadLoadXA = String.Format("{0:0.0000}", (Val(QQQ) - BeamSpan) / RightCantilever)

            End If


            ' A location that passes the check matches one branch, including exactly 0, BeamSpan
            ' or BeamSpan + RightCantilever, so each row is inserted with its own element and
            ' values.
            ConAXTA.Insert(PN, "1", Element1, "0", "0", LoadS, "Concentrated Load", "'FZ'", Axial1, DeadLoadX, DeadLoadXA, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)


        Next i


        LoadS = "'UNIF'" 'need ' '

        ' Elements 3, 4 and 5 are the same left-cantilever, span and right-cantilever elements
        ' that the concentrated loads use. They receive the negated uniform loads from TextBox73,
        ' 74 and 75, and these three rows make up the +3 in SOL01_MAXELD.
        For i = 3 To 5

            Select Case i
                Case 3
                    XFPE1ST1 = -Val(TextBox73.Text)
                    DeadLoadX = XFPE1ST1.ToString
                Case 4
                    XFPE1ST1 = -Val(TextBox74.Text)
                    DeadLoadX = XFPE1ST1.ToString
                Case 5
                    XFPE1ST1 = -Val(TextBox75.Text)
                    DeadLoadX = XFPE1ST1.ToString
            End Select

            ' The position argument stays Nothing because a uniform load covers the whole element;
            ' i is passed directly as the element number.
            ConAXTA.Insert(PN, "1", i, "0", "0", LoadS, "Uniform Load", "'FZ'", Axial1, DeadLoadX, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next i

        '**************************************************************************************************************************************

        'this is axial page

        DMagnitude1 = "21"
        ' The axial-solver entry is stored as typed, both as joint 21's value and inside the step
        ' text below.
        AxialSolver = TextBox11.Text

        UpSOL04_Joint = "UPDATE SOL04_Joint SET SOL04_VALUE = ? Where Project_Name = ? AND SOL04_Joint_ID = ?"
        UpSol04Jointcmd = New OleDbCommand(UpSOL04_Joint, MyConn)
        UpSol04Jointcmd.CommandType = CommandType.Text
        UpSol04Jointcmd.Parameters.AddWithValue("?", AxialSolver)
        UpSol04Jointcmd.Parameters.AddWithValue("?", PN)
        UpSol04Jointcmd.Parameters.AddWithValue("?", DMagnitude1)
        MyConn.Open()
        UpSol04Jointcmd.ExecuteNonQuery()
        MyConn.Close()


        ' used for output basically
        SOL04Factor_STEP = "DISP. FROM  0  TO  " & AxialSolver

        LoadFactor = ComboBox5.Text

        ' The WHERE clause names only the project, so every SOL04_Factor row of the project gets
        ' the same step text and ComboBox5 value.
        UpSOL04_Fact = "UPDATE SOL04_Factor SET SOL04Factor_STEP = ?, SOL04Factor_N = ? Where Project_Name = ?"
        UpSol04Factcmd = New OleDbCommand(UpSOL04_Fact, MyConn)
        UpSol04Factcmd.CommandType = CommandType.Text
        UpSol04Factcmd.Parameters.AddWithValue("?", SOL04Factor_STEP)
        UpSol04Factcmd.Parameters.AddWithValue("?", LoadFactor)
        UpSol04Factcmd.Parameters.AddWithValue("?", PN)
        MyConn.Open()
        UpSol04Factcmd.ExecuteNonQuery()
        MyConn.Close()

        '**************************************************************************************************************************************

    End Sub

End Class
