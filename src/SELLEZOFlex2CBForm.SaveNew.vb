' Stores a brand-new project for the two-column model. It first checks every dead-load location Ri
' against the range from -S1 to S2 + S3. On any failure it sets saveNewFail to 1 and leaves before
' any row is written. Otherwise it inserts, in order: the Project_Info row, seven joints, a
' cosine, restraint and constraint set, materials 1 to 15, elements 1 to 7, the joint and element
' loads, the output options, and the displacement-control rows. Column data come from rows 0 and 1
' of InelasticDataGridView, and the springs from InelasticDataGridView1. ToolStripButton131_Click
' reads saveNewFail right after the call.
Partial Public Class SELLEZOFlex2CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Called only when Project_Info has no row for the caption's project name, and only after
    ''' saveAll and InelasticFill have run. Once a Project_Info row exists, later runs of the same
    ''' project take the saveOld path instead.
    ''' </summary>
    Private Sub saveNew()
        Dim isol As Integer
        pn = Me.Text
        Dim Xloc, Yloc, LinearElement, Area, Ieff_s As String
        Dim matno As String
        Dim fit6040, strFit6040, bmx, bms As String
        Dim gems, gemms, a4, a5 As String
        Dim item7702, item8702, item31702, item32702 As String
        Dim b As Single
        Dim a As Instruct.AccessDatabase1DataSetTableAdapters.Project_InfoTableAdapter
        Dim d1 As Instruct.AccessDatabase1DataSetTableAdapters.CosinesTableAdapter
        Dim d2 As Instruct.AccessDatabase1DataSetTableAdapters.RestraintsTableAdapter
        Dim d3 As Instruct.AccessDatabase1DataSetTableAdapters.ConstraintsTableAdapter
        Dim data As Instruct.AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        Dim data0 As Instruct.AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        Dim data2 As Instruct.AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        Dim data3 As Instruct.AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        Dim data4 As Instruct.AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        Dim data5 As Instruct.AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        Dim data6 As Instruct.AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        Dim data7 As Instruct.AccessDatabase1DataSetTableAdapters.SOL01_JointTableAdapter
        Dim data8 As Instruct.AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        Dim data9 As Instruct.AccessDatabase1DataSetTableAdapters.SOL04_JointTableAdapter
        Dim data10 As Instruct.AccessDatabase1DataSetTableAdapters.SOL04_FactorTableAdapter
        Dim data11 As Instruct.AccessDatabase1DataSetTableAdapters.CoordinatesTableAdapter
        Dim data12 As Instruct.AccessDatabase1DataSetTableAdapters.SOL04_OutputOptTableAdapter
        Dim ndl As Integer
        Dim L1, L2, L3, L4, Lri, Lf As Single
        Dim b0, b3, a0, aa0, a3, ep As Single
        Dim EIST As String
        Dim item1, item2, item7, item8, item9, item10, item11, item12, item13, item14 As String
        Dim item15, item16, item17, item18, item21, item22, item23, item31, item32 As String
        Dim item460, item461, item462, dt, fy, b4, b5 As String
        Dim msx, msy, nst, Zs, NC As String
        Dim Xe, Ye, Ze, We As String
        Dim K0, item975, Ldh, Lrh As String
        Dim memName, mat1, mat2, mat3, mat4, mat5, mat6, jointI, jointJ As String
        Dim elemOpt1, elemOpt2, elemOpt3, elemOpt4, elemOpt5, elemOpt6, mat3D, B00 As String
        Dim rigidEnd As Double
        Dim iel, ic, i As Integer
        Dim integer001, num, disp, jointNBB, char003, item809, NNBB As String
        Dim double002 As Double
        Dim TNB, char4, i_type, G, LoadNBB, double1, double2, item208, sign0 As String
        Dim item75, ldhv, item29, item27, item25 As String
        Dim integer003, IST As Integer
        Dim Iy, Iz, r As Double
        Dim Ri, RiMax As Double
        ' Val reads the leading number of the text and yields 0 for empty or non-numeric text. The
        ' caller has refused empty boxes, but text such as "abc" still passes that check and
        ' arrives here as 0.
        Dim outputDIR As Double = Val(TextBox1.Text)
        Dim SOL04_Rj As Double = Val(TextBox2.Text)
        Dim SOL04_Rt As Double = Val(TextBox5.Text)
        Dim SOL04_Rh As Double = Val(TextBox6.Text)
        Dim SOL04_Lc As Double = Val(TextBox7.Text)
        Dim SOL04_max_disp As Double = Val(XsTextBox.Text)
        Dim mydispdir As Double
        mydispdir = Val(EsTextBox.Text)

        ' The grid's last row is the new-row placeholder, so ndl counts the real dead loads. Both
        ' the range check and the element-load loop use it.
        ndl = DeadLoadDataGridView.RowCount - 1
        For jj As Integer = 0 To ndl - 1
            Ri = DeadLoadDataGridView.Rows(jj).Cells(3).Value
            ' Ri must lie between -S1 and S2 + S3, inclusive. For example, with S1 = 2, S2 = 5 and
            ' S3 = 3, the allowed range is -2 to 8: Ri = -2.5 is refused and Ri = 8 is accepted.
            ' The member choice in the element-load loop relies on this range.
            If Ri < -SOL04_Rt Then
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be less than " & -SOL04_Rt & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                ' This check runs before any insert, so a refusal leaves the database untouched.
                ' The caller clears the flag again.
                saveNewFail = 1
                Exit Sub
            End If
            If Ri > SOL04_Rh + SOL04_Lc Then
                RiMax = SOL04_Rh + SOL04_Lc
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be greater than " & RiMax & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                saveNewFail = 1
                Exit Sub
            End If
        Next

        item1 = ModelRichTextBox.Text
        item2 = TitleRichTextBox.Text
        item21 = "7"
        item22 = "1"
        item31 = "3"
        item32 = "0"
        dt = "1"
        item10 = "1"
        fy = "15"
        item461 = "7"
        item462 = "2"
        item18 = "1"
        item17 = "1"
        item15 = ".TRUE."
        item16 = "Yes"
        item7 = "1"
        item11 = "APPLY DEAD LOADS AT CAPBEAM"
        item12 = "1"
        ' This holds the dead-load count plus three. With two dead loads, for example, item13 is
        ' "5".
        item13 = (ndl + 3).ToString
        item460 = "1"
        item14 = "INCREMEMTAL DISPLACEMENT CONTROL AT CAPBEAM"
        item9 = "0"
        gemms = "50000"
        item8 = ComboBox6.Text
        b5 = ".TRUE."
        b4 = "Yes"
        EIST = "0"
        a = New Instruct.AccessDatabase1DataSetTableAdapters.Project_InfoTableAdapter
        ' This row is what makes the caller's Count(*) nonzero, so the next run with the same
        ' project name goes to saveOld.
        a.Insert(pn, item1, item2, item21, item22, item31, item32, dt, CInt(item10), fy, item461, item462, item18, item17, item15, item16, item7, item11, item12, item13, item460, item14, item9, gemms, item8, b5, b4, EIST)

        msx = Nothing
        msy = Nothing
        nst = Nothing
        Zs = "1"
        NC = "0"
        Xe = Nothing
        Ye = Nothing
        Ze = Nothing
        We = Nothing
        ' item21 holds the text "7", and the loop converts it to 7. Each pass picks one joint, and
        ' the i-th pass writes joint 1, 2, 5, 6, 7, 8 or 21 in turn. Joints 5 to 8 lie at first
        ' coordinate -S1, 0, S2 and S2 + S3. For example, S1 = 2, S2 = 5 and S3 = 3 place them at
        ' -2, 0, 5 and 8. The numeric values are stored as their text.
        For i = 1 To item21
            If i = 1 Then
                isol = 1
                msx = 0
                msy = 0
                nst = -outputDIR
            End If
            If i = 2 Then
                isol = 2
                msx = SOL04_Rh
                msy = 0
                nst = -SOL04_Rj
            End If
            If i = 3 Then
                isol = 5
                msx = -SOL04_Rt
                msy = 0
                nst = 0
            End If
            If i = 4 Then
                isol = 6
                msx = 0
                msy = 0
                nst = 0
            End If
            If i = 5 Then
                isol = 7
                msx = SOL04_Rh
                msy = 0
                nst = 0
            End If
            If i = 6 Then
                isol = 8
                msx = SOL04_Rh + SOL04_Lc
                msy = 0
                nst = 0
            End If
            If i = 7 Then
                isol = 21
                msx = SOL04_max_disp
                msy = 0
                nst = mydispdir
            End If

            ' Every pass writes one Coordinates row. Zs and NC stay "1" and "0" for all seven
            ' joints, and the last four values stay Nothing.
            data11 = New Instruct.AccessDatabase1DataSetTableAdapters.CoordinatesTableAdapter
            data11.Insert(pn, isol, msx, msy, nst, Zs, NC, Xe, Ye, Ze, We)
        Next
        ' load cosine
        d1 = New Instruct.AccessDatabase1DataSetTableAdapters.CosinesTableAdapter
        d1.Insert(pn, "1", "0", "0", "0", "1", "0")
        ' load restraint
        d2 = New Instruct.AccessDatabase1DataSetTableAdapters.RestraintsTableAdapter
        ' Restraint rows exist only for joints 1, 5 and 21; the other joints get none. Joints 1 and
        ' 2 are free in X, Z and RY, where the foundation springs hold them.
        d2.Insert(pn, CShort("1"), "0", "1", "0", "1", "0", "1", "1", "1")
        d2.Insert(pn, CShort("5"), "0", "1", "0", "1", "0", "1", "3", "1")
        d2.Insert(pn, CShort("21"), "1", "1", "0", "1", "0", "1", "0", "0")
        ' load constraint
        d3 = New Instruct.AccessDatabase1DataSetTableAdapters.ConstraintsTableAdapter
        d3.Insert(pn, "0", "21", "5", "3", "1")

        Xloc = TextBox37.Text
        Yloc = TextBox38.Text
        LinearElement = TextBox41.Text
        Area = "0"
        Ieff_s = "0"
        ' Iy and Iz both take the Iyy box, and r is their sum. A value of 0.5, for example, gives
        ' Iy = Iz = 0.5 and r = 1.
        Iy = Val(TextBox40.Text)
        Iz = Val(TextBox40.Text)
        r = Iy + Iz
        ' 3D-BEAM materials
        data2 = New Instruct.AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Material 1 is the one elastic 3D-BEAM material. Elements 3 to 5 refer to it through
        ' mat3D.
        data2.Insert(pn, "3D-BEAM", "1", Xloc, Yloc, LinearElement, Area, Ieff_s, CStr(r), CStr(Iy), CStr(Iz), Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        ' material input
        EIST = "0"
        matno = "0"
        fit6040 = Nothing
        strFit6040 = Nothing
        bmx = Nothing
        gems = Nothing
        gemms = Nothing
        a4 = Nothing
        a5 = Nothing
        item7702 = Nothing
        item8702 = Nothing
        item31702 = Nothing
        item32702 = Nothing
        bms = Nothing

        ' Lri = (L1 - D / 2) / 2. For example, L1 = 10 and D = 2 give (10 - 1) / 2 = 4.5.
        Lri = (Val(TextBox1.Text) - Val(TextBox10.Text) / 2) / 2
        ' By the cell order the run button checks, cells 4 to 8 hold Lp, Jn, Mn, Ju and Mu. So L1
        ' = Jn, L2 = Mn, L3 = Ju, L4 = Mu and Lf = Lp, each converted implicitly to Single.
        L1 = InelasticDataGridView.Rows(0).Cells(5).Value 'mc
        L2 = InelasticDataGridView.Rows(0).Cells(6).Value 'kN
        L3 = InelasticDataGridView.Rows(0).Cells(7).Value
        L4 = InelasticDataGridView.Rows(0).Cells(8).Value 'kN-m
        Lf = InelasticDataGridView.Rows(0).Cells(4).Value 'mrange
        b = 0.6667 'mb
        ' 1. Compute |epsilon p| at Fy + FS
        a0 = L1 * (Lf - Lf * Lf / (2 * Lri)) ' mD
        aa0 = (L3 - L1) * Lf 'mDm
        a3 = a0 + aa0 'mDd
        b3 = L2 / a0 ' Fmoy
        b0 = (L4 - L2) / (a3 - a0) 'Fmoj
        ep = b0 / b3 'epsilon p
        ' fit6040 = Mn / Jn; the example above gives 500000. The same value later becomes Ldh for
        ' the first two IA_BILN materials of this column.
        fit6040 = CStr(L2 / L1)
        ' Cell 9 is the plastic rotation capacity entered for the column.
        strFit6040 = CStr(InelasticDataGridView.Rows(0).Cells(9).Value)

        ' These four texts map to interaction codes 0 to 3. Text matching none of them leaves bmx
        ' and bms as they were: Nothing for the first column, and "0" with "Elastic Material
        ' Property" for the second column.
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "No Interaction" Then
            bmx = "0"
            bms = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            bmx = "1"
            bms = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            bmx = "2"
            bms = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering both Interactions" Then
            bmx = "3"
            bms = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        ' Cells 13 to 16 are A0 to A3, and cells 17 to 20 are B0 to B3, copied as text.
        gems = InelasticDataGridView.Rows(0).Cells(13).Value.ToString
        gemms = InelasticDataGridView.Rows(0).Cells(14).Value.ToString
        a4 = InelasticDataGridView.Rows(0).Cells(15).Value.ToString
        a5 = InelasticDataGridView.Rows(0).Cells(16).Value.ToString
        item7702 = InelasticDataGridView.Rows(0).Cells(17).Value.ToString
        item8702 = InelasticDataGridView.Rows(0).Cells(18).Value.ToString
        item31702 = InelasticDataGridView.Rows(0).Cells(19).Value.ToString
        item32702 = InelasticDataGridView.Rows(0).Cells(20).Value.ToString

        ' Materials 2 and 3 are identical HINGE rows built from the first column's values.
        data3 = New Instruct.AccessDatabase1DataSetTableAdapters.MaterialTableAdapter  ' IA beam
        For ic = 2 To 3
            data3.Insert(pn, "HINGE", CStr(ic), CStr(a0), CStr(L2), CStr(ep), EIST, matno, fit6040, strFit6040, bmx, gems, gemms, a4, a5, item7702, item8702, item31702, item32702, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, bms, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next ic

        K0 = Nothing
        ' item975 stays "1" for every IA_BILN material of both columns.
        item975 = "1"
        Ldh = Nothing
        Lrh = Nothing
        bmx = "0"
        K0 = "0"
        Ldh = fit6040
        Lrh = "0"
        EIST = "0"
        matno = "0"
        strFit6040 = "-1"
        gems = Nothing
        gemms = Nothing
        a4 = Nothing
        a5 = Nothing
        bms = "Elastic Material Property"
        data4 = New Instruct.AccessDatabase1DataSetTableAdapters.MaterialTableAdapter  ' IA truss
        ' Materials 4 and 5 take Ldh = Mn / Jn, material 6 takes cell 11 (GJ) and material 7 takes
        ' cell 10 (EA). Ldh is never reset inside the loop, so the ascending order keeps each
        ' value on the material it belongs to.
        For ic = 4 To 7
            If ic = 6 Then
                Ldh = InelasticDataGridView.Rows(0).Cells(11).Value
            End If
            If ic = 7 Then
                Ldh = InelasticDataGridView.Rows(0).Cells(10).Value
            End If
            data4.Insert(pn, "IA_BILN", CStr(ic), bmx, K0, item975, Ldh, Lrh, EIST, matno, strFit6040, gems, gemms, a4, a5, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, bms, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next ic

        ' The second column repeats the same steps on row 1, with L2 in place of L1. For example,
        ' L2 = 8 and D = 2 give Lri = (8 - 1) / 2 = 3.5.
        Lri = (Val(TextBox2.Text) - Val(TextBox10.Text) / 2) / 2
        L1 = InelasticDataGridView.Rows(1).Cells(5).Value 'mc
        L2 = InelasticDataGridView.Rows(1).Cells(6).Value 'kN
        L3 = InelasticDataGridView.Rows(1).Cells(7).Value
        L4 = InelasticDataGridView.Rows(1).Cells(8).Value 'kN-m
        Lf = InelasticDataGridView.Rows(1).Cells(4).Value 'mrange
        b = 0.6667 'mb
        ' 1. Compute |epsilon p| at Fy + FS
        a0 = L1 * (Lf - Lf * Lf / (2 * Lri)) ' mD
        aa0 = (L3 - L1) * Lf 'mDm
        a3 = a0 + aa0 'mDd
        b3 = L2 / a0 ' Fmoy
        b0 = (L4 - L2) / (a3 - a0) 'Fmoj
        ep = b0 / b3 'epsilon p
        fit6040 = CStr(L2 / L1)
        strFit6040 = CStr(InelasticDataGridView.Rows(1).Cells(9).Value)

        ' An unmatched text here leaves the "0" and "Elastic Material Property" set by the first
        ' column's truss step.
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "No Interaction" Then
            bmx = "0"
            bms = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            bmx = "1"
            bms = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            bmx = "2"
            bms = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering both Interactions" Then
            bmx = "3"
            bms = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If
        ' These assignments convert the cell values to String implicitly, without ToString.
        gems = InelasticDataGridView.Rows(1).Cells(13).Value
        gemms = InelasticDataGridView.Rows(1).Cells(14).Value
        a4 = InelasticDataGridView.Rows(1).Cells(15).Value
        a5 = InelasticDataGridView.Rows(1).Cells(16).Value
        item7702 = InelasticDataGridView.Rows(1).Cells(17).Value
        item8702 = InelasticDataGridView.Rows(1).Cells(18).Value
        item31702 = InelasticDataGridView.Rows(1).Cells(19).Value
        item32702 = InelasticDataGridView.Rows(1).Cells(20).Value
        data5 = New Instruct.AccessDatabase1DataSetTableAdapters.MaterialTableAdapter  ' IA beam
        ' Materials 8 and 9 are the second column's HINGE pair, built from the values computed
        ' just above.
        For ic = 8 To 9
            data5.Insert(pn, "HINGE", CStr(ic), CStr(a0), CStr(L2), CStr(ep), EIST, matno, fit6040, strFit6040, bmx, gems, gemms, a4, a5, item7702, item8702, item31702, item32702, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, bms, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next ic

        ' input IA truss
        bmx = "0"
        K0 = "0"
        Ldh = fit6040
        Lrh = "0"
        EIST = "0"
        matno = "0"
        strFit6040 = "-1"
        gems = Nothing
        gemms = Nothing
        a4 = Nothing
        a5 = Nothing
        bms = "Elastic Material Property"
        data6 = New Instruct.AccessDatabase1DataSetTableAdapters.MaterialTableAdapter  ' IA truss
        ' Materials 10 to 13 follow the same rule as 4 to 7, but use the second column's Mn / Jn,
        ' GJ and EA.
        For ic = 10 To 13
            If ic = 12 Then
                Ldh = InelasticDataGridView.Rows(1).Cells(11).Value
            End If
            If ic = 13 Then
                Ldh = InelasticDataGridView.Rows(1).Cells(10).Value
            End If
            data6.Insert(pn, "IA_BILN", CStr(ic), bmx, K0, item975, Ldh, Lrh, EIST, matno, strFit6040, gems, gemms, a4, a5, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, bms, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next ic
        ' Foundation springs: one POINT material per column holding kx, kz and kry (cells 88 to 90
        ' of the Foundation Springs grid) in Value1, Value3 and Value5.
        Dim material_TableAdapterPoint As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Materials 14 and 15 belong to the first and second column. Appending "" turns an empty
        ' cell value into text before the insert.
        For springNo As Integer = 0 To 1
            Dim springs As DataGridViewCellCollection = InelasticDataGridView1.Rows(springNo).Cells
            material_TableAdapterPoint.Insert(pn, "POINT", CStr(14 + springNo), springs(88).Value & "", Nothing, springs(89).Value & "", Nothing, springs(90).Value & "", _
            Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' input element
        memName = Nothing
        mat1 = Nothing
        mat2 = Nothing
        mat3 = Nothing
        mat4 = Nothing
        mat5 = Nothing
        mat6 = Nothing
        jointI = Nothing
        jointJ = Nothing
        ' These six options are shared by every element row written below.
        elemOpt1 = "0"
        elemOpt2 = "1"
        elemOpt3 = "0"
        elemOpt4 = "0"
        ' The rigid end is half of D; D = 2, for example, gives 1.
        rigidEnd = Val(TextBox10.Text) / 2
        elemOpt5 = "0"
        elemOpt6 = "0"
        ' Element 1 uses materials 2 to 7, which are the first column's hinges and IA_BILN rows,
        ' and runs from joint 1 to joint 6. Adding 6 to each material and 1 to each joint gives
        ' element 2 materials 8 to 13 and joints 2 to 7, which are the second column's.
        mat1 = 2
        mat2 = 3
        mat3 = 4
        mat4 = 5
        mat5 = 6
        mat6 = 7
        jointI = 1
        jointJ = 6
        data = New Instruct.AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        For iel = 1 To 2
            memName = "Member " & iel
            data.Insert(pn, CStr(iel), "IE3DBEAM", memName, mat1, mat2, mat3, mat4, mat5, mat6, jointI, jointJ, elemOpt1, elemOpt2, elemOpt3, elemOpt4, CStr(rigidEnd), elemOpt5, elemOpt6, Nothing)
            mat1 = mat1 + 6
            mat2 = mat2 + 6
            mat3 = mat3 + 6
            mat4 = mat4 + 6
            mat5 = mat5 + 6
            mat6 = mat6 + 6
            jointI = jointI + 1
            jointJ = jointJ + 1
        Next iel
        ' Elements 3, 4 and 5 link joints 5 to 6, 6 to 7 and 7 to 8, all with material 1. The
        ' element-load locations are measured along these members. rigidEnd is reset to 0 for them
        ' and for the POINT elements.
        mat3D = "1"
        B00 = "000000"
        rigidEnd = "0"
        jointI = 5
        jointJ = 6
        data0 = New Instruct.AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        For iel = 3 To 5
            memName = "Member " & iel
            data0.Insert(pn, CStr(iel), "3D-BEAM", memName, mat3D, jointI, jointJ, elemOpt1, elemOpt2, elemOpt3, elemOpt4, CStr(rigidEnd), elemOpt5, B00, elemOpt6, Nothing, Nothing, Nothing, Nothing, Nothing)
            jointI = jointI + 1
            jointJ = jointJ + 1
        Next iel
        ' One POINT element per column base, written as the 3D-BEAM members are: its spring material,
        ' and the base joint at both its ends.
        Dim springJoints As String() = {"1", "2"}
        ' Elements 6 and 7 use materials 14 and 15. Each sits on joint 1 or joint 2 at both of its
        ' ends.
        Dim element_TableAdapterPoint As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        For springNo As Integer = 0 To 1
            element_TableAdapterPoint.Insert(pn, CStr(6 + springNo), "POINT", "Member " & (6 + springNo), CStr(14 + springNo), springJoints(springNo), springJoints(springNo), _
            elemOpt1, elemOpt2, elemOpt3, elemOpt4, CStr(rigidEnd), elemOpt5, B00, elemOpt6, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        integer001 = "1"
        num = "0"
        disp = "0"
        jointNBB = "'FZ'"
        char003 = Nothing
        item809 = "Force in JCS Z direction"
        ' Joints 5 to 8 each get one FZ load, the negated value of CS, C1, C2 and CE in that
        ' order. CS = 100, for example, is stored as "-100".
        data7 = New Instruct.AccessDatabase1DataSetTableAdapters.SOL01_JointTableAdapter
        NNBB = Nothing
        For i = 5 To 8
            Select Case i
                Case 5
                    double002 = -Val(TextBox78.Text)
                    char003 = double002.ToString
                    NNBB = "5"
                Case 6
                    double002 = -Val(TextBox69.Text)
                    char003 = double002.ToString
                    NNBB = "6"
                Case 7
                    double002 = -Val(TextBox70.Text)
                    char003 = double002.ToString
                    NNBB = "7"
                Case 8
                    double002 = -Val(TextBox79.Text)
                    char003 = double002.ToString
                    NNBB = "8"
            End Select
            data7.Insert(pn, integer001, NNBB, num, disp, jointNBB, char003, item809)
        Next i

        TNB = "1"
        char4 = Nothing
        i_type = "0"
        G = "0"
        jointNBB = "'CONC'"
        LoadNBB = "'FZ'"
        double1 = Nothing
        double2 = Nothing
        item208 = "Force in laocal element's Z direction"
        data8 = New Instruct.AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        ' Each dead load becomes a concentrated load with Pi negated. The member and fraction come
        ' from Ri. A negative Ri falls on member 3 and is measured from joint 5: with S1 = 2 and
        ' Ri = -0.5, the fraction is (2 - 0.5) / 2 = "0.7500". Ri = 0 goes to member 4 with
        ' fraction 0, and Ri = S2 stays on member 4 with fraction 1.
        For i = 0 To ndl - 1
            sign0 = DeadLoadDataGridView.Rows(i).Cells(3).Value.ToString
            If Val(sign0) < 0 Then
                char4 = "3"
                double1 = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString
                double2 = String.Format("{0:0.0000}", Val((SOL04_Rt + sign0) / SOL04_Rt))
            End If
            ' Locations from 0 to Rh fall on member 4, as a fraction of Rh.
            If Val(sign0) >= 0 And Val(sign0) <= SOL04_Rh Then
                char4 = "4"
                double1 = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString
                double2 = String.Format("{0:0.0000}", Val(sign0) / SOL04_Rh)
            End If
            ' Locations above Rh up to Rh + Lc fall on member 5, measured from joint 7 as a
            ' fraction of Lc.
            If Val(sign0) > SOL04_Rh And Val(sign0) <= SOL04_Rh + SOL04_Lc Then
                char4 = "5"
                double1 = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString
                double2 = String.Format("{0:0.0000}", (Val(sign0) - SOL04_Rh) / SOL04_Lc)
            End If
            data8.Insert(pn, TNB, char4, i_type, G, jointNBB, "Concentrated Load", LoadNBB, item208, double1, double2, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next i
        jointNBB = "'UNIF'"
        ' Elements 3, 4 and 5 get uniform loads of -W1, -W2 and -W3. The loop counter itself is
        ' passed as the element number.
        For i = 3 To 5
            Select Case i
                Case 3
                    double002 = -Val(TextBox73.Text)
                    double1 = double002.ToString
                Case 4
                    double002 = -Val(TextBox74.Text)
                    double1 = double002.ToString
                Case 5
                    double002 = -Val(TextBox75.Text)
                    double1 = double002.ToString
            End Select

            data8.Insert(pn, TNB, i, i_type, G, jointNBB, "Uniform Load", LoadNBB, item208, double1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next i

        item75 = Nothing
        ldhv = Nothing
        integer003 = 0
        IST = 11
        item29 = "0"
        item27 = "0"
        item25 = "0"
        ' This writes six output rows, with IST running from 11 to 16. The first row is the X
        ' translation of joint 21, and the other five are the element data of elements 1 to 5.
        For isol = 1 To 6
            If isol = 1 Then
                item75 = "'JOINT FX'"
                ldhv = "JCS X Translation of a specific Joint"
                integer003 = 21
            Else
                item75 = "'ELE     '"
                ldhv = "Element Data"
                integer003 = isol - 1
            End If
            data12 = New Instruct.AccessDatabase1DataSetTableAdapters.SOL04_OutputOptTableAdapter
            data12.Insert(pn, item75, ldhv, CStr(integer003), CStr(IST), item29, item27, item25, Nothing, "No")
            IST = IST + 1
        Next isol
        ' Joint 21 receives the FX displacement control, up to the Xc value from TextBox11.
        item7 = "1"
        item14 = "21"
        item17 = "0"
        item21 = "0"
        item10 = "'FX'"
        item11 = TextBox11.Text
        item8 = "Force in JCS X direction"
        data9 = New Instruct.AccessDatabase1DataSetTableAdapters.SOL04_JointTableAdapter
        data9.Insert(pn, item7, item14, item17, item21, item10, item8, item11)
        ' Xc = 0.3, for example, gives "DISP. FROM 0 TO 0.3". The factor row also carries N from
        ' ComboBox5.
        item13 = "DISP. FROM 0 TO " & item11
        b4 = "1"
        item23 = "0"
        item15 = "0"
        item12 = ComboBox5.Text
        data10 = New Instruct.AccessDatabase1DataSetTableAdapters.SOL04_FactorTableAdapter
        data10.Insert(pn, item13, b4, item23, item15, item12)
    End Sub
End Class
