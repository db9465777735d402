' Writes a new project into the Access database through typed table adapters. The project key is
' the form caption. First it checks every dead-load location and, if one is out of range, sets
' saveNewFail = 1 and returns before any row is written. Otherwise it inserts, in order: the
' Project_Info row, six joints, cosines, restraints, fifteen materials, seven elements, the dead
' loads, the output options and the pushover load and factor. ToolStripButton131_Click calls this
' only when Project_Info has no row for the caption. It then checks and resets saveNewFail before
' it writes the data file.
Partial Public Class BCFlex2CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every insert below passes its values by position, so the order of the arguments must match
    ''' the columns of the adapter's Insert signature. Nothing here deletes older rows, so this runs
    ''' only for a project that is not stored yet.
    ''' </summary>
    Private Sub saveNew()
        Dim COORD_No As Integer

        pn = Me.Text

        Dim m As Single

        ' These boxes are the ones ToolStripButton131_Click checks as L1, L2, S1, S2 and S3. Lx
        ' and Ly are the two column heights. Lz, F04 and T04 are the three capbeam spans, running
        ' from the left end through joint 6 at the origin to the right end.
        Dim Lx As Double = Val(TextBox1.Text)
        Dim Ly As Double = Val(TextBox2.Text)
        Dim Lz As Double = Val(TextBox5.Text)

        Dim F04 As Double = Val(TextBox6.Text)
        Dim T04 As Double = Val(TextBox7.Text)

        '============================================================================'

        'Begin the process of copy data from Windows.form to this program
        Dim F01 As Double

        ' RowCount minus one leaves out the grid's new-row placeholder. Each loop over the dead
        ' loads therefore covers only real rows, and an empty grid gives zero passes.
        Dim totalNumberOfRows As Integer = DeadLoadDataGridView.RowCount - 1
        Dim KountRow As Integer

        'Start checking the value of Ri of deadload data grid view
        ' In case the value of location Ri is greater than F04+T04
        For KountRow = 0 To totalNumberOfRows - 1
            ' A location Ri must lie from -S1 to S2+S3. With S1 = 10, S2 = 20 and S3 = 5, any Ri
            ' from -10 to 25 passes. This check comes before any insert, so a refused save leaves
            ' the database untouched.
            F01 = DeadLoadDataGridView.Rows(KountRow).Cells(3).Value
            If F01 < -Lz Then
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be less than " & -Lz & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                ' The flag tells the caller that nothing was saved. The caller clears it again, so
                ' the next click starts clean.
                saveNewFail = 1
                Exit Sub
            End If

            If F01 > F04 + T04 Then
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be greater than " & F04 + T04 & ".  Please change the value and try again!" & "                               ", MsgBoxStyle.Information)
                saveNewFail = 1
                Exit Sub
            End If ' Ri
        Next KountRow

        'End checking to "Dead Load" page

        '==================================================================='
        'Start saving to database

        Dim model, title, nload, ncord, nelem, nprop, nupdat, n1time As String
        Dim nincr, ncos, nprer, nintrt, noffse, npunch, ngener, nsolve As String
        Dim inputformat, nforce, nsteps, nrestr, nforc2, ndist, npostb, nprint As String
        Dim npunch2, ngener2, noutpt As String
        '------------------------------------------------------

        model = ModelRichTextBox.Text
        title = TitleRichTextBox.Text
        nload = "6"
        ncord = "1"
        nelem = "3"
        nprop = "0"
        nupdat = "0"
        n1time = "1"
        nincr = "15"
        ncos = "7"
        nprer = "2"
        nintrt = "1"
        noffse = "1"
        npunch = ".TRUE."
        ngener = "Yes"
        nsolve = "1"
        inputformat = "APPLY DEAD LOADS AT CAPBEAM"
        nforce = "1"
        ' nsteps counts one element load per real dead-load row plus the three uniform loads
        ' inserted further down. Two dead loads give "5".
        nsteps = (totalNumberOfRows + 3).ToString
        nrestr = "1"
        nforc2 = "INCREMEMTAL DISPLACEMENT CONTROL AT CAPBEAM"
        ndist = "0"
        npostb = "50000"
        nprint = ComboBox6.Text
        npunch2 = ".TRUE."
        ngener2 = "Yes"
        noutpt = "0"

        Dim Project_Info_TableAdapter1 As New AccessDatabase1DataSetTableAdapters.Project_InfoTableAdapter
        ' There is one Project_Info row per project name, which is what the caller's Count(*) test
        ' relies on to choose between a new save and an old save.
        Project_Info_TableAdapter1.Insert(pn, model, title, nload, ncord, nelem, nprop, _
        nupdat, n1time, nincr, ncos, nprer, nintrt, noffse, npunch, ngener, nsolve, _
        inputformat, nforce, nsteps, nrestr, nforc2, ndist, npostb, nprint, npunch2, ngener2, noutpt)

        '------------------------------------------------------
        'Insert data to Coordinates table:

        Dim COORD_x, COORD_y, COORD_z As String
        Dim COORD_Rx, COORD_Ry, COORD_Rz, COORD_Dx, COORD_Dy, COORD_Dz As String
        Dim i As Integer

        COORD_x = Nothing
        COORD_y = Nothing
        COORD_z = Nothing

        COORD_Rx = "1"
        COORD_Ry = "0"

        COORD_Rz = Nothing
        COORD_Dx = Nothing
        COORD_Dy = Nothing
        COORD_Dz = Nothing

        ' Each pass stores one joint, and i picks its number and place. Joints 1 and 2 are the
        ' column bases at depths L1 and L2, under x = 0 and x = S2. Joints 5 to 8 lie on the
        ' capbeam at z = 0, at x = -S1, 0, S2 and S2+S3. With S1 = 10, S2 = 20 and S3 = 5 these
        ' are -10, 0, 20 and 25. Numbers 3 and 4 are not inserted. Numbers assigned to these
        ' String variables are stored as their text.
        For i = 1 To CInt(nload)

            If i = 1 Then
                COORD_No = 1
                COORD_x = 0
                COORD_y = 0
                COORD_z = -Lx
            End If

            If i = 2 Then
                COORD_No = 2
                COORD_x = F04
                COORD_y = 0
                COORD_z = -Ly
            End If

            If i = 3 Then
                COORD_No = 5
                COORD_x = -Lz
                COORD_y = 0
                COORD_z = 0
            End If

            If i = 4 Then
                COORD_No = 6
                COORD_x = 0
                COORD_y = 0
                COORD_z = 0
            End If

            If i = 5 Then
                COORD_No = 7
                COORD_x = F04
                COORD_y = 0
                COORD_z = 0
            End If

            If i = 6 Then
                COORD_No = 8
                COORD_x = F04 + T04
                COORD_y = 0
                COORD_z = 0
            End If

            Dim COORD_TableAdapter1 As New AccessDatabase1DataSetTableAdapters.CoordinatesTableAdapter
            COORD_TableAdapter1.Insert(pn, COORD_No, COORD_x, COORD_y, COORD_z, COORD_Rx, COORD_Ry, _
            COORD_Rz, COORD_Dx, COORD_Dy, COORD_Dz)

        Next

        '------------------------------------------------------------------------
        'Insert to Cosines
        Dim COS_TableAdapter1 As New AccessDatabase1DataSetTableAdapters.CosinesTableAdapter
        ' A single direction-cosine row is stored for the whole project.
        COS_TableAdapter1.Insert(pn, "1", "0", "0", "0", "1", "0")
        '--------------------------------------------------------------------------
        'Insert to Restraints:

        Dim restr As New AccessDatabase1DataSetTableAdapters.RestraintsTableAdapter

        'Joints 1 and 2: free in X, Z and RY, where the foundation springs hold them
        restr.Insert(pn, "1", "0", "1", "0", "1", "0", "1", "1", "1")
        'Joint 5
        restr.Insert(pn, "5", "1", "1", "0", "1", "0", "1", "0", "0")
        'Joint 6
        restr.Insert(pn, "6", "0", "1", "0", "1", "0", "1", "2", "1")
        '--------------------------------------
        'Insert material

        Dim column6, column7, column8, column9, column10 As String
        Dim printValue1, printValue2, printSum As Double

        ' Material 1 is the elastic 3D-BEAM property taken from three boxes. Both print values
        ' read TextBox40, so printSum is twice that value: 0.5 gives 1.
        column6 = TextBox37.Text
        column7 = TextBox38.Text
        column8 = TextBox41.Text
        column9 = "0"
        column10 = "0"

        printValue1 = Val(TextBox40.Text)
        printValue2 = Val(TextBox40.Text)
        printSum = printValue1 + printValue2

        Dim material_TableAdapter1 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        material_TableAdapter1.Insert(pn, "3D-BEAM", "1", column6, column7, column8, column9, _
        column10, printSum, printValue1, printValue2, _
        Nothing, Nothing, Nothing, Nothing, Nothing, _
        Nothing, Nothing, Nothing, Nothing, Nothing, _
        Nothing, Nothing, Nothing, Nothing, Nothing, _
        Nothing, Nothing, Nothing, Nothing, Nothing, _
        Nothing, Nothing, Nothing, Nothing, Nothing, _
        Nothing, Nothing, Nothing, Nothing, Nothing, _
        Nothing, Nothing, Nothing, Nothing, Nothing)

        Dim flagA, flagB, stiffRatio, hingeParam, interactionCode, description As String
        Dim cell13, cell14, cell15, cell16, cell17, cell18, cell19, cell20 As String

        flagA = "0"
        flagB = "0"
        stiffRatio = Nothing
        hingeParam = Nothing
        interactionCode = Nothing
        cell13 = Nothing
        cell14 = Nothing
        cell15 = Nothing
        cell16 = Nothing
        cell17 = Nothing
        cell18 = Nothing
        cell19 = Nothing
        cell20 = Nothing
        description = Nothing

        Dim Ar, Ai, f1y, fbc, fvy, Lnonli As Single
        Dim MBpc, Mdiff, Mtotal, K1, K2, StepTemp As Single

        ' Ar is half of the column height less half of D. With L1 = 20 and D = 4 it gives (20 - 2)
        ' / 2 = 9.
        Ar = (Val(TextBox1.Text) - (Val(TextBox10.Text) / 2)) / 2

        ' Grid cells 4 to 8 hold Lp, Jn, Mn, Ju and Mu, in the order the validation names them.
        ' Row 0 is column 1.
        Ai = InelasticDataGridView.Rows(0).Cells(5).Value
        f1y = InelasticDataGridView.Rows(0).Cells(6).Value
        fbc = InelasticDataGridView.Rows(0).Cells(7).Value
        fvy = InelasticDataGridView.Rows(0).Cells(8).Value
        Lnonli = InelasticDataGridView.Rows(0).Cells(4).Value

        m = 0.6667F

        ' With Jn = 100, Lp = 2 and Ar = 9, MBpc = 100 × (2 - 4/18) = 177.78. With Ju = 500, Mdiff
        ' = (500 - 100) × 2 = 800, so Mtotal = 977.78.
        MBpc = Ai * (Lnonli - Lnonli * Lnonli / (2.0F * Ar))
        Mdiff = (fbc - Ai) * Lnonli
        Mtotal = MBpc + Mdiff

        ' K1 = Mn / MBpc, and K2 = (Mu - Mn) / Mdiff, because Mtotal - MBpc equals Mdiff. With Mn
        ' = 1000 and Mu = 1200, K1 = 5.625, K2 = 0.25 and StepTemp = 0.0444. If Ju equals Jn or Lp
        ' is 0, Single division gives infinity or NaN rather than an exception.
        K1 = f1y / MBpc
        K2 = (fvy - f1y) / (Mtotal - MBpc)
        StepTemp = K2 / K1

        ' stiffRatio is Mn / Jn, stored as text. hingeParam takes cell 9, the plastic rotation
        ' capacity.
        stiffRatio = f1y / Ai
        hingeParam = InelasticDataGridView.Rows(0).Cells(9).Value

        ' The interaction text in cell 12 maps to codes 0 to 3 with a matching description. If the
        ' text matches none of the four, the code and description stay Nothing for column 1.
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "No Interaction" Then
            interactionCode = "0"
            description = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            interactionCode = "1"
            description = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            interactionCode = "2"
            description = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering both Interactions" Then
            interactionCode = "3"
            description = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        ' Cells 13 to 16 hold A0 to A3 and cells 17 to 20 hold B0 to B3. They go into the HINGE
        ' rows whatever the interaction is.
        cell13 = InelasticDataGridView.Rows(0).Cells(13).Value.ToString
        cell14 = InelasticDataGridView.Rows(0).Cells(14).Value.ToString

        cell15 = InelasticDataGridView.Rows(0).Cells(15).Value.ToString
        cell16 = InelasticDataGridView.Rows(0).Cells(16).Value.ToString

        cell17 = InelasticDataGridView.Rows(0).Cells(17).Value.ToString
        cell18 = InelasticDataGridView.Rows(0).Cells(18).Value.ToString

        cell19 = InelasticDataGridView.Rows(0).Cells(19).Value.ToString
        cell20 = InelasticDataGridView.Rows(0).Cells(20).Value.ToString

        Dim material_TableAdapter2 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        Dim matNo As Integer

        ' Column 1 gets two HINGE rows with identical data, numbered 2 and 3.
        For matNo = 2 To 3
            material_TableAdapter2.Insert(pn, "HINGE", matNo, MBpc, f1y, StepTemp, _
            flagA, flagB, stiffRatio, hingeParam, interactionCode, cell13, cell14, cell15, _
            cell16, cell17, cell18, cell19, cell20, _
            Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, Nothing, _
            description, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        Dim kevent, ispacer, stiffness, initialValue As String

        kevent = Nothing
        ispacer = "1"

        stiffness = Nothing
        initialValue = Nothing

        ' These values are reset for the IA_BILN rows. cell13 to cell16 are cleared because the
        ' bilinear insert passes them in the same slots. cell17 to cell20 are not passed here.
        interactionCode = "0"
        kevent = "0"
        stiffness = stiffRatio
        initialValue = "0"
        flagA = "0"
        flagB = "0"
        hingeParam = "-1"

        cell13 = Nothing
        cell14 = Nothing
        cell15 = Nothing
        cell16 = Nothing
        description = "Elastic Material Property"

        Dim material_TableAdapter3 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter

        ' Materials 4 and 5 keep stiffRatio. Material 6 takes cell 11, the torsional stiffness GJ,
        ' and material 7 takes cell 10, the axial stiffness EA. The later assignment replaces the
        ' earlier one, so material 7 never carries GJ.
        For matNo = 4 To 7
            If matNo = 6 Then
                stiffness = InelasticDataGridView.Rows(0).Cells(11).Value
            End If

            If matNo = 7 Then
                stiffness = InelasticDataGridView.Rows(0).Cells(10).Value
            End If

            material_TableAdapter3.Insert(pn, "IA_BILN", matNo, interactionCode, kevent, ispacer, stiffness, _
            initialValue, flagA, flagB, hingeParam, cell13, cell14, cell15, cell16, _
            Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, _
            description, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' Column 2 repeats the same derivation with its own height L2 and grid row 1. Its
        ' materials are numbered 8 to 13, six above column 1's materials 2 to 7.
        Ar = (Val(TextBox2.Text) - (Val(TextBox10.Text) / 2)) / 2

        Ai = InelasticDataGridView.Rows(1).Cells(5).Value
        f1y = InelasticDataGridView.Rows(1).Cells(6).Value
        fbc = InelasticDataGridView.Rows(1).Cells(7).Value
        fvy = InelasticDataGridView.Rows(1).Cells(8).Value
        Lnonli = InelasticDataGridView.Rows(1).Cells(4).Value

        m = 0.6667F

        MBpc = Ai * (Lnonli - Lnonli * Lnonli / (2.0F * Ar))
        Mdiff = (fbc - Ai) * Lnonli
        Mtotal = MBpc + Mdiff

        K1 = f1y / MBpc
        K2 = (fvy - f1y) / (Mtotal - MBpc)
        StepTemp = K2 / K1

        stiffRatio = f1y / Ai
        hingeParam = InelasticDataGridView.Rows(1).Cells(9).Value

        ' For column 2, interactionCode and description already hold "0" and "Elastic Material
        ' Property" from the column 1 bilinear rows. An unmatched text keeps those values.
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "No Interaction" Then
            interactionCode = "0"
            description = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            interactionCode = "1"
            description = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            interactionCode = "2"
            description = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering both Interactions" Then
            interactionCode = "3"
            description = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        cell13 = InelasticDataGridView.Rows(1).Cells(13).Value
        cell14 = InelasticDataGridView.Rows(1).Cells(14).Value

        cell15 = InelasticDataGridView.Rows(1).Cells(15).Value
        cell16 = InelasticDataGridView.Rows(1).Cells(16).Value

        cell17 = InelasticDataGridView.Rows(1).Cells(17).Value
        cell18 = InelasticDataGridView.Rows(1).Cells(18).Value

        cell19 = InelasticDataGridView.Rows(1).Cells(19).Value
        cell20 = InelasticDataGridView.Rows(1).Cells(20).Value

        Dim material_TableAdapter4 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter

        For matNo = 8 To 9
            material_TableAdapter4.Insert(pn, "HINGE", matNo, MBpc, f1y, StepTemp, _
            flagA, flagB, stiffRatio, hingeParam, interactionCode, cell13, cell14, cell15, _
            cell16, cell17, cell18, cell19, cell20, _
            Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, Nothing, _
            description, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' This is the same reset as for column 1. It is needed because the column 2 hinge data has
        ' just overwritten the shared variables.
        interactionCode = "0"
        kevent = "0"
        stiffness = stiffRatio
        initialValue = "0"
        flagA = "0"
        flagB = "0"
        hingeParam = "-1"

        cell13 = Nothing
        cell14 = Nothing
        cell15 = Nothing
        cell16 = Nothing
        description = "Elastic Material Property"

        Dim material_TableAdapter5 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter

        For matNo = 10 To 13
            If matNo = 12 Then
                stiffness = InelasticDataGridView.Rows(1).Cells(11).Value
            End If

            If matNo = 13 Then
                stiffness = InelasticDataGridView.Rows(1).Cells(10).Value
            End If

            material_TableAdapter5.Insert(pn, "IA_BILN", matNo, interactionCode, kevent, ispacer, stiffness, _
            initialValue, flagA, flagB, hingeParam, cell13, cell14, cell15, cell16, _
            Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, _
            description, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next
        ' Foundation springs: one POINT material per column holding kx, kz and kry (cells 88 to 90
        ' of the Foundation Springs grid) in Value1, Value3 and Value5.
        Dim material_TableAdapterPoint As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' The spring materials are numbered 14 and 15, one per column. Each blank spring cell is
        ' stored as an empty string rather than Nothing, because of the & "".
        For springNo As Integer = 0 To 1
            Dim springs As DataGridViewCellCollection = InelasticDataGridView1.Rows(springNo).Cells
            material_TableAdapterPoint.Insert(pn, "POINT", CStr(14 + springNo), springs(88).Value & "", Nothing, springs(89).Value & "", Nothing, springs(90).Value & "", _
            Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next
        '=======================================================================================

        'Insert to Elements
        Dim MemberName, NODEI, NODEJ, FORPAX, FORGAP, FORFL2, FORVSH, IPROP, FORSUB As String
        Dim IREP, RMIN, PWY, PEX1, IDSOIL, NPL, NODEREF, locaz As String
        Dim OFFSET As Double
        Dim K As Integer

        MemberName = Nothing
        NODEI = Nothing
        NODEJ = Nothing
        FORPAX = Nothing
        FORGAP = Nothing
        FORFL2 = Nothing
        FORVSH = Nothing
        IPROP = Nothing
        FORSUB = Nothing

        IREP = "0"
        RMIN = "1"
        PWY = "0"
        PEX1 = "0"
        ' Members 1 and 2 get an offset of half of D. With D = 4 that is 2. The capbeam members
        ' get 0.
        OFFSET = Val(TextBox10.Text) / 2
        IDSOIL = "0"
        NPL = "0"

        ' For member 1, the six values from NODEI to FORVSH are 2 to 7, the numbers of column 1's
        ' HINGE and IA_BILN materials. Adding 6 gives 8 to 13 for member 2, which are column 2's
        ' numbers. Changing the material numbering means changing these starting values too.
        NODEI = 2
        NODEJ = 3
        FORPAX = 4
        FORGAP = 5
        FORFL2 = 6
        FORVSH = 7
        IPROP = 1
        FORSUB = 6

        Dim element_TableAdapter4 As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter

        For K = 1 To 2
            MemberName = "Member " & K
            element_TableAdapter4.Insert(pn, K, "IE3DBEAM", MemberName, NODEI, NODEJ, _
            FORPAX, FORGAP, FORFL2, FORVSH, IPROP, FORSUB, IREP, RMIN, PWY, PEX1, OFFSET, IDSOIL, NPL, Nothing)
            NODEI = NODEI + 6
            NODEJ = NODEJ + 6
            FORPAX = FORPAX + 6
            FORGAP = FORGAP + 6
            FORFL2 = FORFL2 + 6
            FORVSH = FORVSH + 6
            IPROP = IPROP + 1
            FORSUB = FORSUB + 1
        Next

        NODEREF = "1"

        locaz = "000000"

        OFFSET = "0"

        IPROP = 5
        FORSUB = 6

        Dim element_TableAdapter5 As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter

        ' Members 3 to 5 are the capbeam spans. The values passed in the IPROP and FORSUB slots
        ' run 5–6, 6–7 and 7–8, the joint pairs that the location rule below gives to elements 3,
        ' 4 and 5.
        For K = 3 To 5
            MemberName = "Member " & K
            element_TableAdapter5.Insert(pn, K, "3D-BEAM", MemberName, NODEREF, IPROP, FORSUB, _
            IREP, RMIN, PWY, PEX1, OFFSET, IDSOIL, locaz, NPL, Nothing, Nothing, Nothing, Nothing, Nothing)
            IPROP = IPROP + 1
            FORSUB = FORSUB + 1
        Next
        ' One POINT element per column base, written as the 3D-BEAM members are: its spring material,
        ' and the base joint at both its ends.
        Dim springJoints As String() = {"1", "2"}
        Dim element_TableAdapterPoint As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        For springNo As Integer = 0 To 1
            element_TableAdapterPoint.Insert(pn, CStr(6 + springNo), "POINT", "Member " & (6 + springNo), CStr(14 + springNo), springJoints(springNo), springJoints(springNo), _
            IREP, RMIN, PWY, PEX1, OFFSET, IDSOIL, locaz, NPL, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next
        '--------------------
        'Insert data to Sol01 Joint Load:
        Dim NPIDJL, FORCEX, FORCEY, forcez, forcez_J_value_txt, forcez_descr As String
        Dim forcez_value As Double
        Dim NODEJL As String

        NPIDJL = "1"
        FORCEX = "0"
        FORCEY = "0"
        forcez = "'FZ'"
        forcez_J_value_txt = Nothing
        forcez_descr = "Force in JCS Z direction"

        Dim SOL01_Joint_TableAdapter As New AccessDatabase1DataSetTableAdapters.SOL01_JointTableAdapter

        NODEJL = Nothing

        ' Each pass loads one capbeam joint from 5 to 8 with the negated box value. With TextBox69
        ' = 50, joint 6 gets -50. These four boxes are the same ones summed as column load in
        ' showSectionDialog.
        For KountRow = 5 To 8
            Select Case KountRow
                Case 5
                    forcez_value = -Val(TextBox78.Text)
                    forcez_J_value_txt = forcez_value.ToString
                    NODEJL = "5"
                Case 6
                    forcez_value = -Val(TextBox69.Text)
                    forcez_J_value_txt = forcez_value.ToString
                    NODEJL = "6"
                Case 7
                    forcez_value = -Val(TextBox70.Text)
                    forcez_J_value_txt = forcez_value.ToString
                    NODEJL = "7"
                Case 8
                    forcez_value = -Val(TextBox79.Text)
                    forcez_J_value_txt = forcez_value.ToString
                    NODEJL = "8"
            End Select

            SOL01_Joint_TableAdapter.Insert(pn, NPIDJL, NODEJL, FORCEX, FORCEY, forcez, _
            forcez_J_value_txt, forcez_descr)
        Next

        '------------------------------------------------------------------------
        'Insert data to Sol01 Element Load:
        Dim NPIDEL, ITYPE, LOCAX, LOCAY, TY, TZTXT As String
        Dim forcez_E_value, locationRatio, ELEMENT_DESCR, selectedLocation As String

        NPIDEL = "1"
        ITYPE = Nothing
        LOCAX = "0"
        LOCAY = "0"

        TY = "'CONC'"
        TZTXT = "'FZ'"

        forcez_E_value = Nothing
        locationRatio = Nothing

        ELEMENT_DESCR = "Force in laocal element's Z direction"

        Dim SOL01_Element_TableAdapter As New AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter

        ' Each real dead-load row becomes one concentrated load, stored as the negated Pi and the
        ' element it falls on. The Ri check above ensures that one of the three branches below
        ' matches.
        For KountRow = 0 To totalNumberOfRows - 1
            selectedLocation = DeadLoadDataGridView.Rows(KountRow).Cells(3).Value.ToString

            ' Locations are measured along X from joint 6, which is at the origin. A negative
            ' location falls on element 3 (joint 5 to 6), a location from 0 to F04 on element 4, and
            ' one above F04 up to F04+T04 on element 5.
            If Val(selectedLocation) < 0 Then
                ITYPE = "3"
                forcez_E_value = (-DeadLoadDataGridView.Rows(KountRow).Cells(2).Value).ToString
                ' Adding the location text to the Double converts it to a number. With S1 = 10 and
                ' Ri = -4 the ratio is (10 - 4) / 10 = 0.6000.
                locationRatio = String.Format("{0:0.0000}", Val((Lz + selectedLocation) / Lz))
            End If

            If Val(selectedLocation) >= 0 And Val(selectedLocation) <= F04 Then
                ITYPE = "4"
                forcez_E_value = (-DeadLoadDataGridView.Rows(KountRow).Cells(2).Value).ToString
                ' Ri = 8 with S2 = 20 gives 0.4000 on element 4. Ri = 0 gives 0, and Ri = S2 stays
                ' on element 4 with ratio 1.
                locationRatio = String.Format("{0:0.0000}", Val(selectedLocation) / F04)
            End If

            If Val(selectedLocation) > F04 And Val(selectedLocation) <= F04 + T04 Then
                ITYPE = "5"
                forcez_E_value = (-DeadLoadDataGridView.Rows(KountRow).Cells(2).Value).ToString
                ' Ri = 23 with S2 = 20 and S3 = 5 gives (23 - 20) / 5 = 0.6000 on element 5.
                locationRatio = String.Format("{0:0.0000}", (Val(selectedLocation) - F04) / T04)
            End If

            SOL01_Element_TableAdapter.Insert(pn, NPIDEL, ITYPE, LOCAX, LOCAY, TY, "Concentrated Load", _
            TZTXT, ELEMENT_DESCR, forcez_E_value, locationRatio, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Next KountRow

        '---------------------------Uniform load------------------------------------------
        TY = "'UNIF'"

        ' KountRow doubles as the element number, so elements 3, 4 and 5 take the negated uniform
        ' loads from TextBox73, 74 and 75. These are the same loads that showSectionDialog
        ' multiplies by S1, S2 and S3.
        For KountRow = 3 To 5
            Select Case KountRow
                Case 3
                    forcez_value = -Val(TextBox73.Text)
                    forcez_E_value = forcez_value.ToString
                Case 4
                    forcez_value = -Val(TextBox74.Text)
                    forcez_E_value = forcez_value.ToString
                Case 5
                    forcez_value = -Val(TextBox75.Text)
                    forcez_E_value = forcez_value.ToString
            End Select

            SOL01_Element_TableAdapter.Insert(pn, NPIDEL, KountRow, LOCAX, LOCAY, TY, "Uniform Load", TZTXT, _
            ELEMENT_DESCR, forcez_E_value, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        'Insert SOL04_OutputOptions table:
        Dim OPTION_TYPE, OPT_NAME, COMP1, COMP2, COMP3 As String
        Dim NVALUE, OPTION_P As Integer

        Dim SOL04_Output As AccessDatabase1DataSetTableAdapters.SOL04_OutputOptTableAdapter

        OPTION_TYPE = Nothing
        OPT_NAME = Nothing
        NVALUE = 0
        OPTION_P = 11
        COMP1 = "0"
        COMP2 = "0"
        COMP3 = "0"

        ' There are six output options. The first asks for the X translation of joint 5. The next
        ' five ask for element data of elements 1 to 5, since NVALUE = KountRow - 1. OPTION_P runs
        ' from 11 to 16.
        For KountRow = 1 To 6
            If KountRow = 1 Then
                OPTION_TYPE = "'JOINT FX'"
                OPT_NAME = "JCS X Translation of a specific Joint"
                NVALUE = 5
            Else
                OPTION_TYPE = "'ELE     '"
                OPT_NAME = "Element Data"
                NVALUE = KountRow - 1
            End If

            SOL04_Output = New AccessDatabase1DataSetTableAdapters.SOL04_OutputOptTableAdapter
            SOL04_Output.Insert(pn, OPTION_TYPE, OPT_NAME, NVALUE, OPTION_P, COMP1, COMP2, COMP3, Nothing, "No")

            OPTION_P = OPTION_P + 1
        Next

        'Insert data to Sol04 Joint Load:
        Dim NPID_L, NODE_L As String
        Dim COMPIDX, COMPIDY As String
        Dim FORCE_LX, FORCE_LY, DESC_L As String

        NPID_L = "1"
        NODE_L = "5"
        COMPIDX = "0"
        COMPIDY = "0"
        FORCE_LX = "'FX'"
        ' The pushover acts on joint 5 in X. TextBox11's text is stored unchanged and also names
        ' the factor: "6" gives "DISP. FROM 0 TO 6".
        FORCE_LY = TextBox11.Text
        DESC_L = "Force in JCS X direction"

        Dim sol04_j_TableAdapter2 As New AccessDatabase1DataSetTableAdapters.SOL04_JointTableAdapter
        sol04_j_TableAdapter2.Insert(pn, NPID_L, NODE_L, COMPIDX, COMPIDY, FORCE_LX, DESC_L, FORCE_LY)

        '-----------------------------------------------------------------------
        Dim NAME_L, NYVALUE, NMOD, ISCLE, FACTOR_NAME As String

        NAME_L = "DISP. FROM 0 TO " & FORCE_LY

        NYVALUE = "1"
        NMOD = "0"
        ISCLE = "0"

        ' The factor name is whatever text ComboBox5 shows, with no check.
        FACTOR_NAME = ComboBox5.Text

        Dim SOL04_FACTOR_TableAdapter As New AccessDatabase1DataSetTableAdapters.SOL04_FactorTableAdapter
        SOL04_FACTOR_TableAdapter.Insert(pn, NAME_L, NYVALUE, NMOD, ISCLE, FACTOR_NAME)

    End Sub

End Class
