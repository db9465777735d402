' Builds a new analysis project for a three-column bent with an overhanging cap beam and writes it
' to the Access tables through typed table adapters. The single method, saveNew, first checks the
' dead-load locations and, if any is out of range, stops before any row is written. It then writes
' the rows in a fixed order: project header, joint coordinates, cosines, restraints, materials,
' elements, joint and member dead loads, output options and the displacement-controlled loading.
' The form caption is the project key on every row. The geometry comes from the height, span and
' overhang text boxes, and the hinge properties come from the first three rows of
' InelasticDataGridView, one row per column.
Partial Public Class BCFix3CBForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Needs InelasticDataGridView to have at least three rows with numeric values in columns 4 to
    ''' 11 and a value in every column from 12 to 20. Each table adapter writes its rows as soon as
    ''' it is called, and no transaction wraps the calls. If an exception occurs partway through,
    ''' the rows written before it remain in the tables.
    ''' </summary>
    Private Sub saveNew()

        Dim NoCoor_Coor As Integer

        ' The form caption becomes the project key. It is the first argument of every Insert call
        ' below, so it ties all the tables to this project.
        pn = Me.Text

        Dim ModelName As String
        Dim Control As String
        Dim Shape As String
        Dim Number_Loading As String
        Dim Number_MaterialProp As String
        Dim Strain_Hardening As String
        Dim IFatiguec0 As String
        Dim IDiagn0 As String
        Dim Number_Materials As String
        Dim Number_Elements As String
        Dim Solver As String
        Dim Smooth As String
        Dim INonlinear As String
        Dim ConsiderResidual As String
        Dim ComputeHinge As String
        Dim IP_Delta As String
        Dim current_group_C As String
        Dim Stepn As String
        Dim NSTEP As String
        Dim CCL As String
        Dim Comment_INCREMENTAL_DISPLACEMENT_CONTROL As String
        Dim IMEMO As String
        Dim ConstrMesg As String
        Dim Comment_Megamat As String
        Dim ComMEM As String
        Dim ComCON As String
        Dim ComLine As String
        Dim Xn As String
        Dim Yn As String
        Dim Zn As String
        Dim ComCoor1 As String
        Dim ComCoor2 As String
        Dim ComAng1 As String
        Dim PBFD1 As String
        Dim PBFD2 As String
        Dim PBFD3 As String
        Dim Jn As Integer
        Dim YoungModulus_E As String
        Dim PoissonRatio_nu As String
        Dim SpecDens_Yst As String
        Dim ThermalExpCoeff_alpha As String
        Dim ModulusShear_G2 As String
        Dim G1 As Double
        Dim G2 As Double
        Dim G1_2 As Double
        Dim Alpha As String
        Dim DampingRatio_psi As String
        Dim Ro_T As Single
        Dim FDN_T As Single
        Dim PDN_T As Single
        Dim MDN_T As Single
        Dim PUD_T As Single
        Dim Mu_T As Single
        Dim FAKZ As Single
        Dim Mynier_inelastic As Single
        Dim k2_inelastic As Single
        Dim Mpz_inelastic As Single
        Dim PLFXP As Single
        Dim PLMZP As Single
        Dim RK_inelastic As Single
        Dim APPN_Inelastic As String
        Dim APPZ_Inelastic As String
        Dim CodeShift_Inelastic As String
        Dim APPS1_Inelastic1 As String
        Dim APPS2_Inelastic As String
        Dim APPS3_Inelastic As String
        Dim APPS4_Inelastic As String
        Dim APPT1_Inelastic As String
        Dim APPT2_Inelastic As String
        Dim APPT3_Inelastic As String
        Dim APPT4_Inelastic As String
        Dim Z As String
        Dim PFY_Inelastic As String
        Dim MAHOPT_Inelastic As String
        Dim Sf0_inelastic As String
        Dim Sk_inelastic As String
        Dim k As Integer
        Dim ComEle As String
        Dim NCONL As String
        Dim NCONR As String
        Dim LC1 As String
        Dim LC2 As String
        Dim LC3 As String
        Dim LC4 As String
        Dim LC5 As String
        Dim LC6 As String
        Dim PFY_Elem As String
        Dim ICON1_Elem As String
        Dim ICON2_Elem As String
        Dim MAHOPT_Elem As String
        Dim RKC_Elem As Double
        Dim PRCZ_Elem As String
        Dim IBELFIX As String
        Dim ICODF As String
        Dim ComLineMat_Elem As String
        Dim Element_Number As Integer
        Dim LoadCase_Joint As String
        Dim JointNum As String
        Dim CodeLoadPoint_Joint As String
        Dim CodeDirect_Joint As String
        Dim LoadType_Joint As String
        Dim Force_Joint As String
        Dim Comment_Joint As String
        Dim LoadCase_Elem As String
        Dim ElemNum As String
        Dim CodeLoadPoint_Elem As String
        Dim CodeDirect_Elem As String
        Dim LoadKind_Elem As String
        Dim LoadDir_Elem As String
        Dim Force_Elem As String
        Dim Ratio_Elem As String
        Dim Comment_Elem As String
        Dim Location As String
        Dim LoadAct_force As String
        Dim DimtenType As String
        Dim CodeNumberNode As Integer
        Dim NumberLoadAct As Integer
        Dim NumStart_NFR As String
        Dim NumInterm_NFR As String
        Dim NumEnd_NFR As String
        Dim CodeSchemeNumberPointLoad_ISR As String
        Dim NumberPointLoad_NFR As String
        Dim CodeLoadPoint As String
        Dim CodeDirectExer As String
        Dim LoadDirection As String
        Dim Force1 As String
        Dim Comment1_Coor As String
        Dim Code_Shape As String
        Dim CodeSchemeNumber As String
        Dim JIEND As String
        Dim CodeCarrAx As String
        Dim CodeSchemeNumber1 As String
        Dim LocationRi As Double
        Dim MaxLocation As Double
        Dim Ldata As Integer
        Dim I As Integer

        ' Val returns 0 for blank or non-numeric text, so an empty dimension box gives a zero
        ' coordinate or span instead of raising an error.
        Dim Height1 As Double = Val(TextBox1.Text)
        Dim Height2 As Double = Val(TextBox2.Text)
        Dim Height3 As Double = Val(TextBox3.Text)

        Dim Overhang As Double = Val(TextBox5.Text)
        Dim Span1 As Double = Val(TextBox6.Text)
        Dim Span2 As Double = Val(TextBox7.Text)
        Dim Span3 As Double = Val(TextBox8.Text)

        ' The grid's last row is left out, so a grid holding only that one row gives Ldata = 0 and
        ' no dead-load rows are checked or written.
        Ldata = DeadLoadDataGridView.RowCount - 1

        ' Check the dead load locations
        For I = 0 To Ldata - 1
            ' Locations from -Overhang up to the total span are accepted. Negative locations go
            ' to the overhang member in the load loop.
            LocationRi = CDbl(DeadLoadDataGridView.Rows(I).Cells(3).Value)
            ' The bounds are checked before any database write, so an out-of-range location leaves
            ' the tables untouched.
            If LocationRi < -Overhang Then
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be less than " & (-Overhang) & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                ' This method only ever sets saveNewFail to 1 and never sets it back to 0. A value
                ' left by an earlier failed call therefore stays in place.
                saveNewFail = 1
                Exit Sub
            End If
            ' With Span1, Span2 and Span3 all equal to 10, the largest accepted location is 30. A
            ' location of exactly 30 passes and is later placed on member 7.
            If LocationRi > Span1 + Span2 + Span3 Then
                MaxLocation = Span1 + Span2 + Span3
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be greater than " & MaxLocation & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                saveNewFail = 1
                Exit Sub
            End If
        Next

        ModelName = ModelRichTextBox.Text
        Control = TitleRichTextBox.Text '''control
        ' The fixed header counts agree with what is written below. Shape "8" sets the number of
        ' coordinate rows, Number_Materials "19" equals material numbers 1 to 19, and
        ' Number_Elements "7" equals the three columns plus the four cap members.
        Shape = "8"
        Number_Loading = "1"
        Number_MaterialProp = "3"
        Strain_Hardening = "0" 'COMMENT STRAIN HARDENING
        IFatiguec0 = "0"
        IDiagn0 = "1"
        Number_Materials = "19"
        Number_Elements = "7"
        Solver = "2"
        Smooth = "1"
        INonlinear = "1"
        ConsiderResidual = ".TRUE."
        ComputeHinge = "Yes"
        IP_Delta = "1"
        ''''''S3
        current_group_C = "APPLY DEAD LOADS AT CAPBEAM"
        Stepn = "1"
        ' NSTEP equals the number of member dead-load rows written later, which is one
        ' concentrated load per grid row plus four uniform loads. For example, three grid rows
        ' give "7".
        NSTEP = (Ldata + 4).ToString
        CCL = "1"
        ''''''S4
        Comment_INCREMENTAL_DISPLACEMENT_CONTROL = "INCREMEMTAL DISPLACEMENT CONTROL AT CAPBEAM"
        IMEMO = "0"
        ConstrMesg = "50000"

        Comment_Megamat = ComboBox6.Text

        ComMEM = ".TRUE."
        ComCON = "Yes"
        ComLine = "0"

        Dim db2 As New AccessDatabase1DataSetTableAdapters.Project_InfoTableAdapter

        ' IDiagn0 is the only header value passed as an Integer. Every other value is passed as a
        ' string.
        db2.Insert(pn, ModelName, Control, Shape, Number_Loading, Number_MaterialProp, Strain_Hardening, IFatiguec0, CInt(IDiagn0), Number_Materials, Number_Elements, Solver, Smooth, INonlinear, ConsiderResidual, ComputeHinge, IP_Delta, current_group_C, Stepn, NSTEP, CCL, Comment_INCREMENTAL_DISPLACEMENT_CONTROL, IMEMO, ConstrMesg, Comment_Megamat, ComMEM, ComCON, ComLine)


        ' Insert into Coordinate Table
        Xn = Nothing
        Yn = Nothing
        Zn = Nothing
        ComCoor1 = "1"
        ComCoor2 = "0"
        ComAng1 = Nothing
        PBFD1 = Nothing
        PBFD2 = Nothing
        PBFD3 = Nothing
        ' Jn counts the eight rows, and NoCoor_Coor gives the joint number actually stored. Joints
        ' 1 to 3 sit below the cap, and joints 5 to 9 lie along the cap at Z = 0.
        For Jn = 1 To CInt(Shape) 'Joint Coordinate

            If Jn = 1 Then
                NoCoor_Coor = 1
                Xn = CStr(0)
                Yn = CStr(0)
                ' Column bases get a negative Z equal to their height. For example, Height1 = 20
                ' puts joint 1 at (0, 0, -20).
                Zn = CStr(-Height1)
            End If
            If Jn = 2 Then
                NoCoor_Coor = 2
                Xn = CStr(Span1)
                Yn = CStr(0)
                Zn = CStr(-Height2)
            End If
            If Jn = 3 Then
                NoCoor_Coor = 3
                Xn = CStr(Span1 + Span2)
                Yn = CStr(0)
                Zn = CStr(-Height3)
            End If
            If Jn = 4 Then
                ' Joint number 4 is skipped, so the cap joints are numbered 5 to 9. With Overhang
                ' 3 and spans of 10, their X values are -3, 0, 10, 20 and 30.
                NoCoor_Coor = 5
                Xn = CStr(-Overhang)
                Yn = CStr(0)
                Zn = CStr(0)
            End If
            If Jn = 5 Then
                NoCoor_Coor = 6
                Xn = CStr(0)
                Yn = CStr(0)
                Zn = CStr(0)
            End If
            If Jn = 6 Then
                NoCoor_Coor = 7
                Xn = CStr(Span1)
                Yn = CStr(0)
                Zn = CStr(0)
            End If
            If Jn = 7 Then
                NoCoor_Coor = 8
                Xn = CStr(Span1 + Span2)
                Yn = CStr(0)
                Zn = CStr(0)
            End If
            If Jn = 8 Then
                NoCoor_Coor = 9
                Xn = CStr(Span1 + Span2 + Span3)
                Yn = CStr(0)
                Zn = CStr(0)
            End If

            ' A new adapter is created on every pass. Each Insert call writes its own row
            ' immediately.
            Dim cmdInsert2 As New AccessDatabase1DataSetTableAdapters.CoordinatesTableAdapter

            cmdInsert2.Insert(pn, CShort(NoCoor_Coor), Xn, Yn, Zn, ComCoor1, ComCoor2, ComAng1, PBFD1, PBFD2, PBFD3)

        Next

        '''''Restraints'''''

        Dim cmdInsertL3 As New AccessDatabase1DataSetTableAdapters.CosinesTableAdapter
        ' Writes a single cosines row for the project.
        cmdInsertL3.Insert(pn, "1", "0", "0", "0", "1", "0")

        ' Insert into Restraints
        Dim db5 As New AccessDatabase1DataSetTableAdapters.RestraintsTableAdapter
        ' Writes restraint rows only for joints 1, 5 and 6. Every other joint gets no restraint
        ' row.
        db5.Insert(pn, CShort("1"), "1", "1", "1", "1", "1", "1", "2", "1")
        db5.Insert(pn, CShort("5"), "1", "1", "0", "1", "0", "1", "0", "0")
        db5.Insert(pn, CShort("6"), "0", "1", "0", "1", "0", "1", "3", "1")


        '''''Elastic Material Property''''''

        YoungModulus_E = TextBox37.Text
        PoissonRatio_nu = TextBox38.Text
        SpecDens_Yst = TextBox41.Text
        ThermalExpCoeff_alpha = "0"
        ModulusShear_G2 = "0"
        ' G1 and G2 are both read from TextBox40. G1_2 is their sum, so an entry of 12000 stores
        ' 12000, 12000 and 24000.
        G1 = Val(TextBox40.Text) ' Modulus Of Rigidity G1
        G2 = Val(TextBox40.Text) ' Modulus Of Rigidity G2
        G1_2 = G1 + G2
        Dim cmdInsertM3 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' This is material number 1, the elastic 3D-BEAM material. Materials 2 to 19 are written
        ' next in blocks, one block per grid row.
        cmdInsertM3.Insert(pn, "3D-BEAM", "1", YoungModulus_E, PoissonRatio_nu, SpecDens_Yst, ThermalExpCoeff_alpha, ModulusShear_G2, CStr(G1_2), CStr(G1), CStr(G2), Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Alpha = "0"
        DampingRatio_psi = "0"
        APPN_Inelastic = Nothing
        APPZ_Inelastic = Nothing
        CodeShift_Inelastic = Nothing
        APPS1_Inelastic1 = Nothing
        APPS2_Inelastic = Nothing
        APPS3_Inelastic = Nothing
        APPS4_Inelastic = Nothing
        APPT1_Inelastic = Nothing
        APPT2_Inelastic = Nothing
        APPT3_Inelastic = Nothing
        APPT4_Inelastic = Nothing
        Z = Nothing


        ' Ro_T is half of what remains after half the TextBox10 value is taken from the column
        ' height. Height 20 with TextBox10 = 4 gives (20 - 2) / 2 = 9.
        Ro_T = (Val(TextBox1.Text) - Val(TextBox10.Text) / 2) / 2
        ' These cells are Objects converted implicitly to Single, so each must hold numeric text
        ' or a number.
        FDN_T = InelasticDataGridView.Rows(0).Cells(5).Value
        PDN_T = InelasticDataGridView.Rows(0).Cells(6).Value
        MDN_T = InelasticDataGridView.Rows(0).Cells(7).Value
        PUD_T = InelasticDataGridView.Rows(0).Cells(8).Value
        Mu_T = InelasticDataGridView.Rows(0).Cells(4).Value
        FAKZ = 0.6667

        ' Example: FDN_T = 2, Mu_T = 1 and Ro_T = 9 give 2 * (1 - 1/18) = 1.8889.
        Mynier_inelastic = FDN_T * (Mu_T - Mu_T * Mu_T / (2 * Ro_T))
        k2_inelastic = (MDN_T - FDN_T) * Mu_T
        ' Mpz_inelastic minus Mynier_inelastic is exactly k2_inelastic. PLMZP is therefore (PUD_T
        ' - PDN_T) / k2_inelastic, and RK_inelastic divides that slope by PDN_T /
        ' Mynier_inelastic.
        Mpz_inelastic = Mynier_inelastic + k2_inelastic
        PLFXP = PDN_T / Mynier_inelastic
        PLMZP = (PUD_T - PDN_T) / (Mpz_inelastic - Mynier_inelastic)
        RK_inelastic = PLMZP / PLFXP
        ' APPN_Inelastic is computed here, before the IA_BILN block, because that block copies it
        ' into Sf0_inelastic for its first two materials.
        APPN_Inelastic = CStr(PDN_T / FDN_T)
        APPZ_Inelastic = InelasticDataGridView.Rows(0).Cells(9).Value

        ' The text in column 12 chooses the code from 0 to 3 and the description stored with it.
        ' If the text matches none of the four options, both values stay as they were, which is
        ' Nothing for this first row.
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "No Interaction" Then
            CodeShift_Inelastic = "0"
            Z = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            CodeShift_Inelastic = "1"
            Z = "Axial load - moment interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then

            CodeShift_Inelastic = "2"
            Z = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering both Interactions" Then
            CodeShift_Inelastic = "3"
            Z = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If
        ' ToString is called directly on each cell value, so each of columns 13 to 20 in row 0
        ' needs a value.
        APPS1_Inelastic1 = InelasticDataGridView.Rows(0).Cells(13).Value.ToString()
        APPS2_Inelastic = InelasticDataGridView.Rows(0).Cells(14).Value.ToString()
        APPS3_Inelastic = InelasticDataGridView.Rows(0).Cells(15).Value.ToString()
        APPS4_Inelastic = InelasticDataGridView.Rows(0).Cells(16).Value.ToString()
        APPT1_Inelastic = InelasticDataGridView.Rows(0).Cells(17).Value.ToString()
        APPT2_Inelastic = InelasticDataGridView.Rows(0).Cells(18).Value.ToString()
        APPT3_Inelastic = InelasticDataGridView.Rows(0).Cells(19).Value.ToString()
        APPT4_Inelastic = InelasticDataGridView.Rows(0).Cells(20).Value.ToString()
        Dim cmdInsertM4 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Materials 2 and 3 receive identical HINGE rows. Only the material number differs.
        For k = 2 To 3
            cmdInsertM4.Insert(pn, "HINGE", CStr(k), CStr(Mynier_inelastic), CStr(PDN_T), CStr(RK_inelastic), Alpha, DampingRatio_psi, APPN_Inelastic, APPZ_Inelastic, CodeShift_Inelastic, APPS1_Inelastic1, APPS2_Inelastic, APPS3_Inelastic, APPS4_Inelastic, APPT1_Inelastic, APPT2_Inelastic, APPT3_Inelastic, APPT4_Inelastic, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Z, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        '''''''
        PFY_Inelastic = Nothing
        MAHOPT_Inelastic = "1"
        Sf0_inelastic = Nothing
        Sk_inelastic = Nothing
        CodeShift_Inelastic = "0"
        PFY_Inelastic = "0"
        ' Sf0_inelastic takes the APPN_Inelastic value from the row just processed. This sets the
        ' relation between hinge and IA_BILN rows: the IA_BILN rows must be written after the
        ' hinge values for the same grid row are computed.
        Sf0_inelastic = APPN_Inelastic
        Sk_inelastic = "0"
        Alpha = "0"
        DampingRatio_psi = "0"
        APPZ_Inelastic = "-1"
        APPS1_Inelastic1 = Nothing
        APPS2_Inelastic = Nothing
        APPS3_Inelastic = Nothing
        APPS4_Inelastic = Nothing
        Z = "Elastic Material Property"
        Dim cmdInsertM5 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Materials 4 and 5 use APPN_Inelastic, material 6 uses column 11 and material 7 uses
        ' column 10. Every other field is the same in all four rows.
        For k = 4 To 7
            If k = 6 Then
                Sf0_inelastic = InelasticDataGridView.Rows(0).Cells(11).Value
            End If
            If k = 7 Then
                Sf0_inelastic = InelasticDataGridView.Rows(0).Cells(10).Value
            End If

            cmdInsertM5.Insert(pn, "IA_BILN", CStr(k), CodeShift_Inelastic, PFY_Inelastic, MAHOPT_Inelastic, Sf0_inelastic, Sk_inelastic, Alpha, DampingRatio_psi, APPZ_Inelastic, APPS1_Inelastic1, APPS2_Inelastic, APPS3_Inelastic, APPS4_Inelastic, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Z, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' The same computation is repeated for grid row 1, using Height2 from TextBox2.
        Ro_T = (Val(TextBox2.Text) - Val(TextBox10.Text) / 2) / 2
        FDN_T = InelasticDataGridView.Rows(1).Cells(5).Value
        PDN_T = InelasticDataGridView.Rows(1).Cells(6).Value
        MDN_T = InelasticDataGridView.Rows(1).Cells(7).Value
        PUD_T = InelasticDataGridView.Rows(1).Cells(8).Value
        Mu_T = InelasticDataGridView.Rows(1).Cells(4).Value
        FAKZ = 0.6667

        Mynier_inelastic = FDN_T * (Mu_T - Mu_T * Mu_T / (2 * Ro_T))
        k2_inelastic = (MDN_T - FDN_T) * Mu_T
        Mpz_inelastic = Mynier_inelastic + k2_inelastic
        PLFXP = PDN_T / Mynier_inelastic
        PLMZP = (PUD_T - PDN_T) / (Mpz_inelastic - Mynier_inelastic)
        RK_inelastic = PLMZP / PLFXP
        APPN_Inelastic = CStr(PDN_T / FDN_T)
        APPZ_Inelastic = InelasticDataGridView.Rows(1).Cells(9).Value

        ' Here an unmatched interaction text keeps CodeShift_Inelastic at "0" and Z at "Elastic
        ' Material Property", the values left by the previous IA_BILN block.
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "No Interaction" Then
            CodeShift_Inelastic = "0"
            Z = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            CodeShift_Inelastic = "1"
            Z = "Axial load - moment interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then

            CodeShift_Inelastic = "2"
            Z = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering both Interactions" Then
            CodeShift_Inelastic = "3"
            Z = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If
        ' In rows 1 and 2 the cell values are assigned directly instead of through ToString. Under
        ' implicit conversion this gives the same string for ordinary values.
        APPS1_Inelastic1 = InelasticDataGridView.Rows(1).Cells(13).Value
        APPS2_Inelastic = InelasticDataGridView.Rows(1).Cells(14).Value
        APPS3_Inelastic = InelasticDataGridView.Rows(1).Cells(15).Value
        APPS4_Inelastic = InelasticDataGridView.Rows(1).Cells(16).Value
        APPT1_Inelastic = InelasticDataGridView.Rows(1).Cells(17).Value
        APPT2_Inelastic = InelasticDataGridView.Rows(1).Cells(18).Value
        APPT3_Inelastic = InelasticDataGridView.Rows(1).Cells(19).Value
        APPT4_Inelastic = InelasticDataGridView.Rows(1).Cells(20).Value
        Dim cmdInsertM6 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Materials 8 and 9 are the hinge pair for grid row 1.
        For k = 8 To 9
            cmdInsertM6.Insert(pn, "HINGE", CStr(k), CStr(Mynier_inelastic), CStr(PDN_T), CStr(RK_inelastic), Alpha, DampingRatio_psi, APPN_Inelastic, APPZ_Inelastic, CodeShift_Inelastic, APPS1_Inelastic1, APPS2_Inelastic, APPS3_Inelastic, APPS4_Inelastic, APPT1_Inelastic, APPT2_Inelastic, APPT3_Inelastic, APPT4_Inelastic, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Z, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        '''''''
        CodeShift_Inelastic = "0"
        PFY_Inelastic = "0"
        ' The reset is needed here because Sf0_inelastic still holds column 10 of row 0 from the
        ' previous loop.
        Sf0_inelastic = APPN_Inelastic
        Sk_inelastic = "0"
        Alpha = "0"
        DampingRatio_psi = "0"
        APPZ_Inelastic = "-1"
        APPS1_Inelastic1 = Nothing
        APPS2_Inelastic = Nothing
        APPS3_Inelastic = Nothing
        APPS4_Inelastic = Nothing
        Z = "Elastic Material Property"
        Dim cmdInsertM7 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Materials 10 to 13 follow the same pattern as 4 to 7: APPN for the first two, then
        ' column 11, then column 10 of row 1.
        For k = 10 To 13
            If k = 12 Then
                Sf0_inelastic = InelasticDataGridView.Rows(1).Cells(11).Value
            End If
            If k = 13 Then
                Sf0_inelastic = InelasticDataGridView.Rows(1).Cells(10).Value
            End If

            cmdInsertM7.Insert(pn, "IA_BILN", CStr(k), CodeShift_Inelastic, PFY_Inelastic, MAHOPT_Inelastic, Sf0_inelastic, Sk_inelastic, Alpha, DampingRatio_psi, APPZ_Inelastic, APPS1_Inelastic1, APPS2_Inelastic, APPS3_Inelastic, APPS4_Inelastic, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Z, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' The third column uses Height3 from TextBox3 and grid row 2.
        Ro_T = (Val(TextBox3.Text) - Val(TextBox10.Text) / 2) / 2
        FDN_T = InelasticDataGridView.Rows(2).Cells(5).Value
        PDN_T = InelasticDataGridView.Rows(2).Cells(6).Value
        MDN_T = InelasticDataGridView.Rows(2).Cells(7).Value
        PUD_T = InelasticDataGridView.Rows(2).Cells(8).Value
        Mu_T = InelasticDataGridView.Rows(2).Cells(4).Value
        FAKZ = 0.6667

        Mynier_inelastic = FDN_T * (Mu_T - Mu_T * Mu_T / (2 * Ro_T))
        k2_inelastic = (MDN_T - FDN_T) * Mu_T
        Mpz_inelastic = Mynier_inelastic + k2_inelastic

        PLFXP = PDN_T / Mynier_inelastic
        PLMZP = (PUD_T - PDN_T) / (Mpz_inelastic - Mynier_inelastic)
        RK_inelastic = PLMZP / PLFXP
        APPN_Inelastic = CStr(PDN_T / FDN_T)
        APPZ_Inelastic = InelasticDataGridView.Rows(2).Cells(9).Value

        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "No Interaction" Then
            CodeShift_Inelastic = "0"
            Z = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            CodeShift_Inelastic = "1"
            Z = "Axial load - moment interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then

            CodeShift_Inelastic = "2"
            Z = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "Considering both Interactions" Then
            CodeShift_Inelastic = "3"
            Z = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If
        APPS1_Inelastic1 = InelasticDataGridView.Rows(2).Cells(13).Value
        APPS2_Inelastic = InelasticDataGridView.Rows(2).Cells(14).Value
        APPS3_Inelastic = InelasticDataGridView.Rows(2).Cells(15).Value
        APPS4_Inelastic = InelasticDataGridView.Rows(2).Cells(16).Value
        APPT1_Inelastic = InelasticDataGridView.Rows(2).Cells(17).Value
        APPT2_Inelastic = InelasticDataGridView.Rows(2).Cells(18).Value
        APPT3_Inelastic = InelasticDataGridView.Rows(2).Cells(19).Value
        APPT4_Inelastic = InelasticDataGridView.Rows(2).Cells(20).Value
        Dim cmdInsertM8 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Materials 14 and 15 are the hinge pair for grid row 2.
        For k = 14 To 15
            cmdInsertM8.Insert(pn, "HINGE", CStr(k), CStr(Mynier_inelastic), CStr(PDN_T), CStr(RK_inelastic), Alpha, DampingRatio_psi, APPN_Inelastic, APPZ_Inelastic, CodeShift_Inelastic, APPS1_Inelastic1, APPS2_Inelastic, APPS3_Inelastic, APPS4_Inelastic, APPT1_Inelastic, APPT2_Inelastic, APPT3_Inelastic, APPT4_Inelastic, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Z, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next
        '''''''
        CodeShift_Inelastic = "0"
        PFY_Inelastic = "0"
        Sf0_inelastic = APPN_Inelastic
        Sk_inelastic = "0"
        Alpha = "0"
        DampingRatio_psi = "0"
        APPZ_Inelastic = "-1"
        APPS1_Inelastic1 = Nothing
        APPS2_Inelastic = Nothing
        APPS3_Inelastic = Nothing
        APPS4_Inelastic = Nothing
        Z = "Elastic Material Property"

        Dim cmdInsertM9 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Materials 16 to 19 complete the material numbering, which matches Number_Materials "19"
        ' in the project header.
        For k = 16 To 19
            If k = 18 Then
                Sf0_inelastic = InelasticDataGridView.Rows(2).Cells(11).Value
            End If
            If k = 19 Then
                Sf0_inelastic = InelasticDataGridView.Rows(2).Cells(10).Value
            End If

            cmdInsertM9.Insert(pn, "IA_BILN", CStr(k), CodeShift_Inelastic, PFY_Inelastic, MAHOPT_Inelastic, Sf0_inelastic, Sk_inelastic, Alpha, DampingRatio_psi, APPZ_Inelastic, APPS1_Inelastic1, APPS2_Inelastic, APPS3_Inelastic, APPS4_Inelastic, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Z, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        '''''Element'''''''

        ComEle = Nothing
        NCONL = Nothing
        NCONR = Nothing
        LC1 = Nothing
        LC2 = Nothing
        LC3 = Nothing
        LC4 = Nothing
        LC5 = Nothing
        LC6 = Nothing

        '''Element Info'''
        'Control information for each element
        PFY_Elem = "0"
        ICON1_Elem = "1"
        ICON2_Elem = "0"
        MAHOPT_Elem = "0"
        ' RKC_Elem is half the TextBox10 value, the same half that is subtracted from each height
        ' in Ro_T. TextBox10 = 4 stores "2".
        RKC_Elem = Val(TextBox10.Text) / 2
        PRCZ_Elem = "0"
        IBELFIX = "0"

        ' Starting values for member 1. The first six match material numbers 2 to 7, and LC5 and
        ' LC6 match joints 1 and 6, which are the base and cap joints of the first column.
        NCONL = CStr(2)
        NCONR = CStr(3)
        LC1 = CStr(4)
        LC2 = CStr(5)
        LC3 = CStr(6)
        LC4 = CStr(7)
        LC5 = CStr(1)
        LC6 = CStr(6)

        Dim db7 As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter

        ' Adding 6 and 1 on each pass gives member 2 the values 8 to 13 with joints 2 and 7, and
        ' member 3 the values 14 to 19 with joints 3 and 8. These match each column's material
        ' block and joint pair.
        For Element_Number = 1 To 3
            ComEle = "Member " & CStr(Element_Number)

            db7.Insert(pn, CStr(Element_Number), "IE3DBEAM", ComEle, NCONL, NCONR, LC1, LC2, LC3, LC4, LC5, LC6, PFY_Elem, ICON1_Elem, ICON2_Elem, MAHOPT_Elem, CStr(RKC_Elem), PRCZ_Elem, IBELFIX, Nothing)


            ' The values are stored as strings, so each step converts to Double, adds, and
            ' converts back. For example, "2" becomes "8".
            NCONL = CStr(CDbl(NCONL) + 6)
            NCONR = CStr(CDbl(NCONR) + 6)
            LC1 = CStr(CDbl(LC1) + 6)
            LC2 = CStr(CDbl(LC2) + 6)
            LC3 = CStr(CDbl(LC3) + 6)
            LC4 = CStr(CDbl(LC4) + 6)
            LC5 = CStr(CDbl(LC5) + 1)
            LC6 = CStr(CDbl(LC6) + 1)

        Next Element_Number
        ICODF = "1"
        ComLineMat_Elem = "000000"
        RKC_Elem = CDbl("0")
        ' The cap members reuse LC5 and LC6 as their end joints, starting from the first two cap
        ' joints.
        LC5 = CStr(5)
        LC6 = CStr(6)

        Dim db8 As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        ' Members 4 to 7 connect joints 5-6, 6-7, 7-8 and 8-9 in turn. That is the overhang
        ' followed by the three spans, the same order used to place dead loads below.
        For Element_Number = 4 To 7
            ComEle = "Member " & CStr(Element_Number)


            db8.Insert(pn, CStr(Element_Number), "3D-BEAM", ComEle, ICODF, LC5, LC6, PFY_Elem, ICON1_Elem, ICON2_Elem, MAHOPT_Elem, CStr(RKC_Elem), PRCZ_Elem, ComLineMat_Elem, IBELFIX, Nothing, Nothing, Nothing, Nothing, Nothing)


            LC5 = CStr(CDbl(LC5) + 1)
            LC6 = CStr(CDbl(LC6) + 1)
        Next Element_Number

        '''''Dead Load at the joints''''''
        LoadCase_Joint = "1"
        CodeLoadPoint_Joint = "0"
        CodeDirect_Joint = "0"
        ' The single quotes are part of the stored text, as they are for the other quoted load and
        ' output tokens below.
        LoadType_Joint = "'FZ'"
        Force_Joint = Nothing
        Comment_Joint = "Force in JCS Z direction"
        Dim dbJ1 As New AccessDatabase1DataSetTableAdapters.SOL01_JointTableAdapter
        JointNum = Nothing
        ' Each cap joint from 5 to 9 gets one Z force, the negated value of its text box. An entry
        ' of 12 is stored as "-12".
        For I = 5 To 9
            Select Case I
                Case 5
                    Force_Joint = (-Val(TextBox78.Text)).ToString()
                    JointNum = "5"
                Case 6
                    Force_Joint = (-Val(TextBox69.Text)).ToString()
                    JointNum = "6"
                Case 7
                    Force_Joint = (-Val(TextBox70.Text)).ToString()
                    JointNum = "7"
                Case 8
                    Force_Joint = (-Val(TextBox71.Text)).ToString()
                    JointNum = "8"
                Case 9
                    Force_Joint = (-Val(TextBox79.Text)).ToString()
                    JointNum = "9"
            End Select
            dbJ1.Insert(pn, LoadCase_Joint, JointNum, CodeLoadPoint_Joint, CodeDirect_Joint, LoadType_Joint, Force_Joint, Comment_Joint)
        Next

        '''''Dead Load on the members''''''
        LoadCase_Elem = "1"
        ElemNum = Nothing
        CodeLoadPoint_Elem = "0"
        CodeDirect_Elem = "0"
        LoadKind_Elem = "'CONC'"
        LoadDir_Elem = "'FZ'"
        Force_Elem = Nothing
        Ratio_Elem = Nothing
        Comment_Elem = "Force in laocal element's Z direction"
        Dim dbE1 As New AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        ' Walks the same grid rows that were validated at the start, so every location here lies
        ' between -Overhang and the total span.
        For I = 0 To Ldata - 1
            Location = DeadLoadDataGridView.Rows(I).Cells(3).Value.ToString()
            ' Each range includes its start joint, and the last also its end joint, so a location
            ' on a cap joint goes to a member. The ratio is the position along that member:
            ' Location -1 with Overhang 3 gives 0.6667 on member 4, and Location 4 with Span1 10
            ' gives 0.4000 on member 5.
            If Val(Location) < 0 Then
                ElemNum = "4"
                ' The load in column 2 is negated and stored as text. A grid load of 50 becomes
                ' "-50".
                Force_Elem = (-DeadLoadDataGridView.Rows(I).Cells(2).Value).ToString()
                Ratio_Elem = String.Format("{0:0.0000}", Val((Overhang + CDbl(Location)) / Overhang))
            End If
            If Val(Location) >= 0 And Val(Location) < Span1 Then
                ElemNum = "5"
                Force_Elem = (-DeadLoadDataGridView.Rows(I).Cells(2).Value).ToString()
                Ratio_Elem = String.Format("{0:0.0000}", Val(Location) / Span1)
            End If
            If Val(Location) >= Span1 And Val(Location) < Span1 + Span2 Then
                ElemNum = "6"
                Force_Elem = (-DeadLoadDataGridView.Rows(I).Cells(2).Value).ToString()
                Ratio_Elem = String.Format("{0:0.0000}", (Val(Location) - Span1) / Span2)
            End If
            ' With spans of 10, Location 30 gives (30 - 20) / 10 = 1.0000 on member 7. Location 20
            ' gives 0.0000 on the same member.
            If Val(Location) >= Span1 + Span2 And Val(Location) <= Span1 + Span2 + Span3 Then
                ElemNum = "7"
                Force_Elem = (-DeadLoadDataGridView.Rows(I).Cells(2).Value).ToString()
                Ratio_Elem = String.Format("{0:0.0000}", (Val(Location) - Span1 - Span2) / Span3)
            End If
            ' LoadCase, ElemNum and the two code values are converted to Integer here, while the
            ' force and ratio stay as strings.
            dbE1.Insert(pn, CInt(LoadCase_Elem), CInt(ElemNum), CInt(CodeLoadPoint_Elem), CInt(CodeDirect_Elem), LoadKind_Elem, "Concentrated Load", LoadDir_Elem, Comment_Elem, Force_Elem, Ratio_Elem, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        LoadKind_Elem = "'UNIF'"
        ' Adds one uniform Z load to each cap member 4 to 7, the negated value of TextBox73 to
        ' TextBox76.
        For I = 4 To 7
            Select Case I
                Case 4
                    Force_Elem = (-Val(TextBox73.Text)).ToString()
                Case 5
                    Force_Elem = (-Val(TextBox74.Text)).ToString()
                Case 6
                    Force_Elem = (-Val(TextBox75.Text)).ToString()
                Case 7
                    Force_Elem = (-Val(TextBox76.Text)).ToString()
            End Select
            dbE1.Insert(pn, CInt(LoadCase_Elem), I, CInt(CodeLoadPoint_Elem), CInt(CodeDirect_Elem), LoadKind_Elem, "Uniform Load", LoadDir_Elem, Comment_Elem, Force_Elem, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        '''''Output options''''''
        LoadAct_force = Nothing
        DimtenType = Nothing
        CodeNumberNode = 0
        ' NumberLoadAct starts at 11 and goes up by one per row, so the eight output rows are
        ' numbered 11 to 18.
        NumberLoadAct = 11
        NumStart_NFR = "0"
        NumInterm_NFR = "0"
        NumEnd_NFR = "0"
        ' The first row requests the X translation of joint 5. Rows for I = 2 to 8 request element
        ' data for elements 1 to 7.
        For I = 1 To 8
            If I = 1 Then
                LoadAct_force = "'JOINT FX'"
                DimtenType = "JCS X Translation of a specific Joint"
                CodeNumberNode = 5
            Else
                LoadAct_force = "'ELE     '"
                DimtenType = "Element Data"
                CodeNumberNode = I - 1
            End If

            Dim db33 As New AccessDatabase1DataSetTableAdapters.SOL04_OutputOptTableAdapter
            db33.Insert(pn, LoadAct_force, DimtenType, CStr(CodeNumberNode), CStr(NumberLoadAct), NumStart_NFR, NumInterm_NFR, NumEnd_NFR, Nothing, "No")

            NumberLoadAct = NumberLoadAct + 1
        Next

        ' Loading'
        CodeSchemeNumberPointLoad_ISR = "1"
        ' The displacement-control load acts on joint 5, the same joint whose X translation is
        ' requested as output.
        NumberPointLoad_NFR = "5"
        CodeLoadPoint = "0"
        CodeDirectExer = "0"
        LoadDirection = "'FX'"
        ' Force1 is the raw text of TextBox11, without Val, so it is stored exactly as typed.
        Force1 = TextBox11.Text
        Comment1_Coor = "Force in JCS X direction"
        Dim dbL4 As New AccessDatabase1DataSetTableAdapters.SOL04_JointTableAdapter
        dbL4.Insert(pn, CodeSchemeNumberPointLoad_ISR, NumberPointLoad_NFR, CodeLoadPoint, CodeDirectExer, LoadDirection, Comment1_Coor, Force1)


        ' Example: TextBox11 = "10" gives "DISP. FROM 0 TO 10".
        Code_Shape = "DISP. FROM 0 TO " & Force1
        CodeSchemeNumber = "1"
        JIEND = "0"
        CodeCarrAx = "0"
        ' The ComboBox5 selection is stored as it appears, as text.
        CodeSchemeNumber1 = ComboBox5.Text
        Dim dbL6 As New AccessDatabase1DataSetTableAdapters.SOL04_FactorTableAdapter
        dbL6.Insert(pn, Code_Shape, CodeSchemeNumber, JIEND, CodeCarrAx, CodeSchemeNumber1)


    End Sub


End Class
