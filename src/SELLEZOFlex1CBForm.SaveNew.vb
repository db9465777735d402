Partial Public Class SELLEZOFlex1CBForm
    Inherits System.Windows.Forms.Form

    '****************************************************************************************************************
    '  This portion of the code is for SAVING INPUT DATA for a model to new Access database table.
    '*****************************************************************************************************************


    Private Sub saveNew()
        'Get current model name
        pn = Me.Text

        'Specify variables for project_info table
        Dim model As String 'model
        Dim title As String 'title
        Dim J_UB As String 'Joint Upper Bound
        Dim CD_UB As String
        Dim MT_UB As String
        Dim RT_UB As String
        Dim ET_UB As String
        Dim EM_NUM As String
        Dim EL_NUM As String
        Dim DLOUT As String 'Dead Load Phase Output Repetition
        Dim ILOUT As String 'Inelastic Load Phase Output Repetition
        Dim NLOAD As String
        Dim ITMAX As String
        Dim SOL2 As String
        Dim PR As String
        Dim DLPHA As String
        Dim DL_title As String
        Dim ILEQ As String
        Dim ITC As String
        Dim ITMAX_FEM02 As String
        Dim Disp_title As String
        Dim NUM_REPEAT As String
        Dim ILMAX As String
        Dim FMETHOD As String
        Dim BSW As String
        Dim Pr_Analysis As String
        Dim NEW_CRITERIA As String

        'Specify variables for coordinates table
        Dim JT_StartRng As Integer 'Joint counter
        Dim MB_BeamNum As Integer 'Node number
        Dim DOF_JT As String
        Dim JT_DOF As String
        Dim JT_STLoad As String
        Dim JT_NdCoSys As String 'Coordinate System
        Dim JT_Load As String
        Dim JT_DofName As String
        Dim JT_Frce As String
        Dim HING_DEAD_JT As String
        Dim HING_DEAD_DF As String

        'Specify variables for material table
        Dim MatProp1 As String
        Dim MatProp2 As String
        Dim MatProp3 As String
        Dim MatProp4 As String
        Dim MatProp5 As String
        Dim Sec1 As Double
        Dim Sec2 As Double
        Dim SecSum As Double
        Dim jointB As String
        Dim jointC As String
        Dim jointD As String
        Dim jointE As String
        Dim jointF As String
        Dim jointH As String
        Dim jointO As String
        Dim jointJ As String
        Dim NEGKODE As String
        Dim Hinge_ As String
        Dim HingeP1 As String
        Dim HingeP2 As String
        Dim HingeP3 As String
        Dim HingeP4 As String
        Dim HingeP5 As String
        Dim HingeP6 As String
        Dim HingeP7 As String
        Dim HingeP8 As String
        Dim BeamLen As Single
        Dim EI_Val As Single
        Dim Moment_curv As Single
        Dim EI_Post As Single
        Dim Moment_ult As Single
        Dim HING1 As Single
        Dim NY1 As Single
        Dim POS_KAPPA As Single
        Dim NY_ As Single
        Dim BETD As Single
        Dim DNYLD As Single
        Dim ENDREL_K As Single
        Dim KYFLAG As Single
        Dim i As Integer

        'Specify variables for element table
        Dim MemNum As Integer
        Dim MemberName As String
        Dim Nd1 As String
        Dim Nd2 As String
        Dim Nd3 As String
        Dim Nd4 As String
        Dim Nd5 As String
        Dim Nd6 As String
        Dim EM_Ref As String
        Dim EL_Ref As String
        Dim Shear_flex_1 As String
        Dim Shear_flex_2 As String
        Dim Torsion As String
        Dim Special_MPC As String
        Dim BeamHalf As Double
        Dim ESYS As String 'Element coordinate system number
        Dim ENDREL As String
        Dim SetUp As String
        Dim three_D_ELasticBeam As String

        'Specify variables for 01_03a table
        Dim JNUMj As String
        Dim JNTR As String
        Dim NZST_ As String
        Dim NZNO_ As String
        Dim NZ As String
        Dim JTF_JFn As String
        Dim JT_Desc As String

        'Specify variables for 01_03b table
        Dim JNUMe As String 'Element Number Used for Element Loads
        Dim FNAMEINS As String
        Dim NZSTe As String
        Dim NZNOe As String
        Dim ELFORMe As String 'Element Load Formulation Key
        Dim NZe As String
        Dim FAXI As String
        Dim PRESI As String
        Dim Prnt_Outputs As String
        Dim RiText As String

        'Specify variables for output options table
        Dim SOUT As String
        Dim SOUT_Desc As String
        Dim NSPOL_ As Integer
        Dim KFIX_ As Integer
        Dim IPSPN_ As String
        Dim NZLN_ As String
        Dim SCD_ As String

        'Specify variables for 04_01 table
        Dim SOUT_RSP1 As String
        Dim FORM_RSP1 As String
        Dim USER_RSP1 As String
        Dim SF_RSP1 As String
        Dim FNAME As String
        Dim DESCRI_RSP1 As String
        Dim N1TE As String

        'Specify variables for 04_02 table
        Dim PLOT_RPn As String 'Description for the plot
        Dim Incre_DX As String
        Dim NJST_TE As String
        Dim JTP_JF As String
        Dim ELBDPe As String

        Dim idx As Integer
        Dim NRows As Integer
        Dim Ri As Double
        Dim MaxRi As Double
        Dim Es As Double

        'DEAD_LOAD Definition
        Dim DL_NRSI As Double = Val(TextBox1.Text)
        Dim DL_LL As Double = Val(TextBox5.Text)
        'Note: DL_ML needs to be greater than all Ri values in DeadLoadDataGridView in Column 3
        Dim DL_ML As Double = Val(TextBox6.Text)
        Dim Xs As Double = Val(XsTextBox.Text)
        Es = Val(EsTextBox.Text)
        ' The last grid row is left out of the count, so only rows 0 to RowCount - 2 are
        ' checked and saved. With an empty grid NRows is -1, every dead-load loop is skipped
        ' and ITC becomes "1".
        NRows = DeadLoadDataGridView.RowCount - 1

        ' This check must finish before the first Insert below. Each Insert writes its row as
        ' it runs, so its two exits are the only points where nothing for pn has been stored.
        ' An Ri equal to DL_ML passes.
        For idx = 0 To NRows - 1
            Ri = CDbl(DeadLoadDataGridView.Rows(idx).Cells(3).Value)
            If Ri < -DL_LL Then
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be less than " & -DL_LL & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                saveNewFail = 1
                Exit Sub
            End If
            If Ri > DL_ML Then
                MaxRi = DL_ML
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be greater than " & MaxRi & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)

                ' Within saveNew only the two location checks assign saveNewFail; a completed
                ' save leaves it unchanged.
                saveNewFail = 1 'Value of 1 indicates the save failed and value of 0 indicates success
                Exit Sub 'Cancel the saving

            End If
        Next

        'Assign variables from the project_info table
        model = ModelRichTextBox.Text
        title = TitleRichTextBox.Text
        ' This is the joint-loop bound below, so it must equal the number of Case branches
        ' there.
        J_UB = "5"
        CD_UB = "1"
        MT_UB = "3"
        RT_UB = "0"
        ET_UB = "1"
        EM_NUM = "1"
        EL_NUM = "8"
        DLOUT = "4"
        ILOUT = "2"
        NLOAD = "1"
        ITMAX = "1"
        SOL2 = ".TRUE."
        PR = "Yes"
        DLPHA = "1"
        DL_title = "APPLY DEAD LOADS AT CAPBEAM"
        ILEQ = "1"
        ' Example: 3 dead-load rows give "5".
        ITC = (NRows + 2).ToString 'number of dead load rows + 2 (i.e. beginning and end load position)
        ITMAX_FEM02 = "1"
        Disp_title = "INCREMEMTAL DISPLACEMENT CONTROL AT CAPBEAM"
        NUM_REPEAT = "0"
        ILMAX = "50000"
        FMETHOD = ComboBox6.Text
        BSW = ".TRUE."
        Pr_Analysis = "Yes"
        NEW_CRITERIA = "0"

        'Update project_info table
        Dim PI_Adapter As New AccessDatabase1DataSetTableAdapters.Project_InfoTableAdapter
        ' This is the first row written for pn. EM_NUM must stay a whole number, because it
        ' goes through CInt.
        PI_Adapter.Insert(pn, model, title, J_UB, CD_UB, MT_UB, RT_UB, ET_UB, CInt(EM_NUM), EL_NUM, DLOUT, ILOUT, NLOAD, ITMAX, SOL2, PR, DLPHA, DL_title, ILEQ, ITC, ITMAX_FEM02, Disp_title, NUM_REPEAT, ILMAX, FMETHOD, BSW, Pr_Analysis, NEW_CRITERIA)

        'Assign variables from the coordinates table
        DOF_JT = Nothing
        JT_DOF = Nothing
        JT_STLoad = Nothing
        JT_NdCoSys = "1"
        JT_Load = "0"
        JT_DofName = Nothing
        JT_Frce = Nothing
        HING_DEAD_JT = Nothing
        HING_DEAD_DF = Nothing

        ' The loop bound comes from J_UB, which is also stored in project_info. Every value
        ' from 1 to J_UB needs a Case, or the previous joint's node number and values are
        ' written again. Node 1 recurs in the restraints. Nodes 5 and 21 recur in the
        ' restraints and the constraint, and node 21 also recurs in the output rows, so these
        ' numbers must be kept in step.
        For JT_StartRng = 1 To CInt(J_UB)
            Select Case JT_StartRng 'Specify node number and coordinates of each joint
                Case 1
                    MB_BeamNum = 1
                    DOF_JT = CStr(0)
                    JT_DOF = CStr(0)
                    JT_STLoad = CStr(-DL_NRSI)
                Case 2
                    MB_BeamNum = 5
                    DOF_JT = CStr(-DL_LL)
                    JT_DOF = CStr(0)
                    JT_STLoad = CStr(0)
                Case 3
                    MB_BeamNum = 6
                    DOF_JT = CStr(0)
                    JT_DOF = CStr(0)
                    JT_STLoad = CStr(0)
                Case 4
                    MB_BeamNum = 7
                    DOF_JT = CStr(DL_ML)
                    JT_DOF = CStr(0)
                    JT_STLoad = CStr(0)
                Case 5
                    MB_BeamNum = 21
                    DOF_JT = CStr(Xs)
                    JT_DOF = CStr(0)
                    JT_STLoad = CStr(Es)

            End Select

            'Update coordinate table
            Dim Coord_Adapter As New AccessDatabase1DataSetTableAdapters.CoordinatesTableAdapter
            ' CShort requires every node number to fit in an Int16, at most 32767.
            Coord_Adapter.Insert(pn, CShort(MB_BeamNum), DOF_JT, JT_DOF, JT_STLoad, JT_NdCoSys, JT_Load, JT_DofName, JT_Frce, HING_DEAD_JT, HING_DEAD_DF)
        Next

        'Update cosines table
        Dim Cos_Adapter As New AccessDatabase1DataSetTableAdapters.CosinesTableAdapter
        Cos_Adapter.Insert(pn, "1", "0", "0", "0", "1", "0")

        'Update restraints table
        Dim Rest_Adapter As New AccessDatabase1DataSetTableAdapters.RestraintsTableAdapter
        ' These restraint rows cover joints 1, 5 and 21 from the coordinate loop.
        ' Joint 1 is free in X, Z and RY, where the foundation springs hold it.
        Rest_Adapter.Insert(pn, CShort("1"), "0", "1", "0", "1", "0", "1", "0", "0")
        Rest_Adapter.Insert(pn, CShort("5"), "0", "1", "0", "1", "0", "1", "2", "1")
        Rest_Adapter.Insert(pn, CShort("21"), "1", "1", "0", "1", "0", "1", "0", "0")

        'Update constraints table
        Dim Cons_Adapter As New AccessDatabase1DataSetTableAdapters.ConstraintsTableAdapter
        Cons_Adapter.Insert(pn, "0", "21", "5", "2", "1")

        'Assign variables from material table
        MatProp1 = TextBox37.Text
        MatProp2 = TextBox38.Text
        MatProp3 = TextBox41.Text
        MatProp4 = "0"
        MatProp5 = "0"
        Sec1 = Val(TextBox40.Text)
        Sec2 = Val(TextBox40.Text)
        SecSum = Sec1 + Sec2

        'Update material table (elastic beam)
        Dim Mat_Adapter1 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        Mat_Adapter1.Insert(pn, "3D-BEAM", "1", MatProp1, MatProp2, MatProp3, MatProp4, MatProp5, CStr(SecSum), CStr(Sec1), CStr(Sec2), Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        'Assign variables for hinge material
        jointE = "0"
        jointF = "0"
        jointO = Nothing
        jointD = Nothing
        NEGKODE = Nothing
        HingeP1 = Nothing
        HingeP2 = Nothing
        HingeP3 = Nothing
        HingeP4 = Nothing
        HingeP5 = Nothing
        HingeP6 = Nothing
        HingeP7 = Nothing
        HingeP8 = Nothing
        jointJ = Nothing

        ' TextBox1 is the same input read as DL_NRSI, and EsTextBox the one read as Es. For
        ' example, 10 + 2 gives 12.
        BeamLen = CSng(Val(TextBox1.Text) + Val(EsTextBox.Text))
        ' Row 0 of the inelastic grid must exist. An empty (Nothing) cell converts to 0
        ' through CSng and feeds the divisions below.
        EI_Val = CSng(InelasticDataGridView.Rows(0).Cells(5).Value)
        Moment_curv = CSng(InelasticDataGridView.Rows(0).Cells(6).Value)
        EI_Post = CSng(InelasticDataGridView.Rows(0).Cells(7).Value)
        Moment_ult = CSng(InelasticDataGridView.Rows(0).Cells(8).Value)
        HING1 = CSng(InelasticDataGridView.Rows(0).Cells(4).Value)

        'Calculate values
        NY1 = 0.6667
        ' Example: EI_Val = 1000, HING1 = 2, BeamLen = 10 gives 1000 * (2 - 4 / 20) = 1800. A
        ' BeamLen of 0 with a nonzero HING1 makes this infinite.
        POS_KAPPA = EI_Val * (HING1 - HING1 * HING1 / (2 * BeamLen))
        ' Continuing the example with EI_Post = 100: NY_ = -1800 and BETD = 0. With
        ' Moment_curv = 900, DNYLD = 0.5. With Moment_ult = 1000, ENDREL_K = 100 / -1800,
        ' about -0.0556, and KYFLAG is about -0.111.
        NY_ = (EI_Post - EI_Val) * HING1
        BETD = POS_KAPPA + NY_
        ' A Moment_curv of 0 makes DNYLD 0, and KYFLAG then divides by zero.
        DNYLD = Moment_curv / POS_KAPPA
        ' BETD - POS_KAPPA is just NY_, so this divides by (EI_Post - EI_Val) * HING1. When
        ' EI_Post equals EI_Val, or HING1 is 0, Single division raises no error: the infinite
        ' or NaN result is written out as text.
        ENDREL_K = (Moment_ult - Moment_curv) / (BETD - POS_KAPPA)
        KYFLAG = ENDREL_K / DNYLD

        ' Example: 900 / 1000 gives "0.9". This value is reused as Hinge_ for materials 4 and
        ' 5.
        jointO = CStr(Moment_curv / EI_Val)

        'define jointD based on Cell 9 in material DataGridView
        jointD = CStr(InelasticDataGridView.Rows(0).Cells(9).Value)

        ' These comparisons are exact and case-sensitive. Text matching none of the four
        ' leaves NEGKODE and jointJ as Nothing, as cleared above. ToString on an empty cell
        ' throws.
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "No Interaction" Then
            NEGKODE = "0"
            jointJ = "Axial load - moment interaction curve is not considered"
        End If

        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            NEGKODE = "1"
            jointJ = "Axial load - moment interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            NEGKODE = "2"
            jointJ = "Plastic rotation capacity interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering both Interactions" Then
            NEGKODE = "3"
            jointJ = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        ' Cells 13 to 20 must each hold a value, because ToString on a Nothing value throws.
        HingeP1 = InelasticDataGridView.Rows(0).Cells(13).Value.ToString
        HingeP2 = InelasticDataGridView.Rows(0).Cells(14).Value.ToString
        HingeP3 = InelasticDataGridView.Rows(0).Cells(15).Value.ToString
        HingeP4 = InelasticDataGridView.Rows(0).Cells(16).Value.ToString
        HingeP5 = InelasticDataGridView.Rows(0).Cells(17).Value.ToString
        HingeP6 = InelasticDataGridView.Rows(0).Cells(18).Value.ToString
        HingeP7 = InelasticDataGridView.Rows(0).Cells(19).Value.ToString
        HingeP8 = InelasticDataGridView.Rows(0).Cells(20).Value.ToString

        'Update material table
        Dim Mat_Adapter2 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Materials 2 and 3 receive identical hinge rows; only the material number differs.
        For i = 2 To 3
            Mat_Adapter2.Insert(pn, "HINGE", CStr(i), CStr(POS_KAPPA), CStr(Moment_curv), CStr(KYFLAG), jointE, jointF, jointO, jointD, NEGKODE, HingeP1, HingeP2, HingeP3, HingeP4, HingeP5, HingeP6, HingeP7, HingeP8, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, jointJ, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        'Assign variables for inelastic material
        jointB = Nothing
        jointC = "1"
        Hinge_ = Nothing
        jointH = Nothing
        ' NEGKODE is reset to "0" for the IA_BILN rows whatever interaction was chosen above.
        ' HingeP5 to HingeP8 keep their hinge values but are not passed to this Insert.
        NEGKODE = "0"
        jointB = "0"
        Hinge_ = jointO
        jointH = "0"
        jointE = "0"
        jointF = "0"
        jointD = "-1"
        HingeP1 = Nothing
        HingeP2 = Nothing
        HingeP3 = Nothing
        HingeP4 = Nothing
        jointJ = "Elastic Material Property"

        'Update material table
        Dim Mat_Adapter3 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Hinge_ holds jointO (Moment_curv / EI_Val) for materials 4 and 5, cell 11 for
        ' material 6 and cell 10 for material 7. Hinge_ is never restored, so these overrides
        ' depend on the loop counting upward.
        For i = 4 To 7
            If i = 6 Then
                Hinge_ = CStr(InelasticDataGridView.Rows(0).Cells(11).Value)
            End If
            If i = 7 Then
                Hinge_ = CStr(InelasticDataGridView.Rows(0).Cells(10).Value)
            End If
            Mat_Adapter3.Insert(pn, "IA_BILN", CStr(i), NEGKODE, jointB, jointC, Hinge_, jointH, jointE, jointF, jointD, HingeP1, HingeP2, HingeP3, HingeP4, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, jointJ, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next
        ' Foundation springs: one POINT material per column holding kx, kz and kry (cells 88 to 90
        ' of the Foundation Springs grid) in Value1, Value3 and Value5.
        Dim material_TableAdapterPoint As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        For springNo As Integer = 0 To 0
            Dim springs As DataGridViewCellCollection = InelasticDataGridView1.Rows(springNo).Cells
            material_TableAdapterPoint.Insert(pn, "POINT", CStr(8 + springNo), springs(88).Value & "", Nothing, springs(89).Value & "", Nothing, springs(90).Value & "", _
            Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        'Assign variables from element table
        MemberName = Nothing 'resets all variables to no value at beginning of code (or blank)
        Nd1 = Nothing
        Nd2 = Nothing
        Nd3 = Nothing
        Nd4 = Nothing
        Nd5 = Nothing
        Nd6 = Nothing
        EM_Ref = Nothing
        EL_Ref = Nothing
        Shear_flex_1 = "0"
        Shear_flex_2 = "1"
        Torsion = "0"
        Special_MPC = "0"
        ' Example: 24 gives "12". Only member 1 uses this value; members 2 and 3 write 0.
        BeamHalf = Val(TextBox10.Text) / 2
        ESYS = "0"
        ENDREL = "0"
        Nd1 = CStr(2)
        Nd2 = CStr(3)
        Nd3 = CStr(4)
        Nd4 = CStr(5)
        Nd5 = CStr(6)
        Nd6 = CStr(7)
        EM_Ref = CStr(1)
        EL_Ref = CStr(6)

        'Update element table (structural elements)
        Dim Elem_Adapter1 As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        ' This loop runs once. The +6 and +1 steps after the Insert change nothing that is
        ' stored. A second member would get node values 8 to 13 and references 2 and 7.
        For MemNum = 1 To 1
            MemberName = "Member " & MemNum
            Elem_Adapter1.Insert(pn, CStr(MemNum), "IE3DBEAM", MemberName, Nd1, Nd2, Nd3, Nd4, Nd5, Nd6, EM_Ref, EL_Ref, Shear_flex_1, Shear_flex_2, Torsion, Special_MPC, CStr(BeamHalf), ESYS, ENDREL, Nothing)
            Nd1 = CStr(CDbl(Nd1) + 6)
            Nd2 = CStr(CDbl(Nd2) + 6)
            Nd3 = CStr(CDbl(Nd3) + 6)
            Nd4 = CStr(CDbl(Nd4) + 6)
            Nd5 = CStr(CDbl(Nd5) + 6)
            Nd6 = CStr(CDbl(Nd6) + 6)
            EM_Ref = CStr(CDbl(EM_Ref) + 1)
            EL_Ref = CStr(CDbl(EL_Ref) + 1)
        Next

        'Assign variables for element table (user)
        SetUp = "1"
        three_D_ELasticBeam = "000000"
        BeamHalf = 0
        ' Members 2 and 3 receive EM_Ref 5 and 6, and EL_Ref 6 and 7.
        EM_Ref = CStr(5)
        EL_Ref = CStr(6)

        'Update element table (user set up elements)
        Dim Elem_Adapter2 As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        For MemNum = 2 To 3
            MemberName = "Member " & MemNum
            Elem_Adapter2.Insert(pn, CStr(MemNum), "3D-BEAM", MemberName, SetUp, EM_Ref, EL_Ref, Shear_flex_1, Shear_flex_2, Torsion, Special_MPC, CStr(BeamHalf), ESYS, three_D_ELasticBeam, ENDREL, Nothing, Nothing, Nothing, Nothing, Nothing)
            EM_Ref = CStr(CDbl(EM_Ref) + 1)
            EL_Ref = CStr(CDbl(EL_Ref) + 1)
        Next
        ' One POINT element per column base, written as the 3D-BEAM members are: its spring material,
        ' and the base joint at both its ends.
        Dim springJoints As String() = {"1"}
        Dim element_TableAdapterPoint As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        For springNo As Integer = 0 To 0
            element_TableAdapterPoint.Insert(pn, CStr(4 + springNo), "POINT", "Member " & (4 + springNo), CStr(8 + springNo), springJoints(springNo), springJoints(springNo), _
            Shear_flex_1, Shear_flex_2, Torsion, Special_MPC, CStr(BeamHalf), ESYS, three_D_ELasticBeam, ENDREL, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        'Assign variables from 01_03(a) table
        JNUMj = "1"
        NZST_ = "0"
        NZNO_ = "0"
        ' The single quotes are part of the stored text.
        NZ = "'FZ'" 'Z force
        JTF_JFn = Nothing
        JT_Desc = "Force in JCS Z direction"
        Dim SOL01J_Adapter As New AccessDatabase1DataSetTableAdapters.SOL01_JointTableAdapter
        JNTR = Nothing

        ' Loads for joints 5, 6 and 7 come from TextBox78, TextBox69 and TextBox79 with the
        ' sign flipped, so 12 is stored as "-12".
        For idx = 5 To 7
            Select Case idx - 5 'Counts from 5 to 7, but selects from 0 to 2 since 5 is subtracted from value

                Case 0
                    JTF_JFn = (-Val(TextBox78.Text)).ToString
                    JNTR = "5"
                Case 1
                    JTF_JFn = (-Val(TextBox69.Text)).ToString
                    JNTR = "6"
                Case 2
                    JTF_JFn = (-Val(TextBox79.Text)).ToString
                    JNTR = "7"
            End Select

            'Update 01_03(a)
            SOL01J_Adapter.Insert(pn, JNUMj, JNTR, NZST_, NZNO_, NZ, JTF_JFn, JT_Desc)
        Next

        'Assign variables from 01_03(b) table
        JNUMe = "1" 'Element number
        FNAMEINS = Nothing
        NZSTe = "0"
        NZNOe = "0"
        ELFORMe = "'CONC'" 'Concentrated load
        NZe = "'FZ'" 'Z force
        FAXI = Nothing
        PRESI = Nothing
        Prnt_Outputs = "Force in laocal element's Z direction"
        Dim SOL01E_Adapter As New AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter

        'First Loop Adds Concentrated Load Update
        'Second Loop Adds Uniform Load Update

        For idx = 0 To NRows - 1

            RiText = DeadLoadDataGridView.Rows(idx).Cells(3).Value.ToString

            If Val(RiText) < 0 Then
                FNAMEINS = "2"
                FAXI = (-DeadLoadDataGridView.Rows(idx).Cells(2).Value).ToString
                ' A negative Ri is scaled against DL_LL. DL_LL = 10 and Ri = -4 give (10 - 4)
                ' / 10 = "0.6000". DL_LL must not be 0 on this path.
                PRESI = String.Format("{0:0.0000}", Val((DL_LL + CDbl(RiText)) / DL_LL))

            End If
            If Val(RiText) >= 0 And Val(RiText) <= DL_ML Then
                FNAMEINS = "3"
                FAXI = (-DeadLoadDataGridView.Rows(idx).Cells(2).Value).ToString
                ' Ri = 6 with DL_ML = 20 gives "0.3000". The bounds keep this fraction
                ' between 0 and 1 when DL_ML is positive.
                PRESI = String.Format("{0:0.0000}", Val(RiText) / DL_ML)

            End If

            'Update 01_03(b)
            SOL01E_Adapter.Insert(pn, CInt(JNUMe), CInt(FNAMEINS), CInt(NZSTe), CInt(NZNOe), ELFORMe, "Concentrated Load", NZe, Prnt_Outputs, FAXI, PRESI, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Next

        ELFORMe = "'UNIF'" 'Uniform Load

        ' Uniform loads go on elements 2 and 3 from TextBox73 and TextBox74. idx itself is
        ' written in the position used for FNAMEINS in the loop above.
        For idx = 2 To 3
            Select Case idx - 2
                Case 0
                    FAXI = (-Val(TextBox73.Text)).ToString
                Case 1
                    FAXI = (-Val(TextBox74.Text)).ToString
            End Select

            'Update 01_03(b)
            SOL01E_Adapter.Insert(pn, CInt(JNUMe), idx, CInt(NZSTe), CInt(NZNOe), ELFORMe, "Uniform Load", NZe, Prnt_Outputs, FAXI, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Next

        'Assign variables for output options table
        SOUT = Nothing
        SOUT_Desc = Nothing
        NSPOL_ = 0
        ' KFIX_ numbers the four output rows 11 to 14. NSPOL_ is 21 for the joint row, then 1,
        ' 2 and 3 for the element rows.
        KFIX_ = 11
        IPSPN_ = "0"
        NZLN_ = "0"
        SCD_ = "0"

        For idx = 1 To 4
            If idx = 1 Then
                SOUT = "'JOINT FX'" 'Joint output
                SOUT_Desc = "JCS X Translation of a specific Joint"
                NSPOL_ = 21 'Joint number
            Else
                ' Between the quotes this text is padded to eight characters, the same width
                ' as 'JOINT FX'.
                SOUT = "'ELE     '" 'Element output
                SOUT_Desc = "Element Data"
                NSPOL_ = idx - 1
            End If

            'Update output options table
            Dim Out_Adapter As New AccessDatabase1DataSetTableAdapters.SOL04_OutputOptTableAdapter
            Out_Adapter.Insert(pn, SOUT, SOUT_Desc, CStr(NSPOL_), CStr(KFIX_), IPSPN_, NZLN_, SCD_, Nothing, "No")

            'Increase by 1 for next printed output
            KFIX_ = KFIX_ + 1
        Next

        'Assign variables from 04_01 table
        SOUT_RSP1 = "1"
        FORM_RSP1 = "21"
        USER_RSP1 = "0"
        SF_RSP1 = "0"
        FNAME = "'FX'"
        N1TE = TextBox11.Text
        DESCRI_RSP1 = "Force in JCS X direction"

        'Update 04_01 table
        Dim SOL04J_Adapter As New AccessDatabase1DataSetTableAdapters.SOL04_JointTableAdapter
        SOL04J_Adapter.Insert(pn, SOUT_RSP1, FORM_RSP1, USER_RSP1, SF_RSP1, FNAME, DESCRI_RSP1, N1TE)

        'Assign variables for 04_02 table
        PLOT_RPn = "DISP. FROM 0 TO " & N1TE
        Incre_DX = "1"
        NJST_TE = "0"
        JTP_JF = "0"
        ELBDPe = ComboBox5.Text

        'Update 04_02 table
        Dim Factor_Adapter As New AccessDatabase1DataSetTableAdapters.SOL04_FactorTableAdapter
        Factor_Adapter.Insert(pn, PLOT_RPn, Incre_DX, NJST_TE, JTP_JF, ELBDPe)

    End Sub

End Class
