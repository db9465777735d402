' Writes a new model, keyed by the form caption, into the Access database through typed table
' adapters, turning the form's text boxes, combo boxes and two grids into rows. saveNew first
' checks every dead-load location and returns with saveNewFail = 1 before any insert if one lies
' outside -Xdispf..Ldispf. Otherwise it inserts, in fixed order, the project header, joints,
' cosines, restraints, materials, elements, joint and element loads, and then output and
' displacement-control rows. Rows refer to each other by number (joints 1, 5, 6 and 7, materials 1
' to 7, elements 1 to 3), so counts in the header must change together with those rows. Many
' locals are reused for unrelated columns from one section to the next, so each section sets its
' own values before inserting.
Imports System.IO.File
Imports System.Math
Imports System.Drawing.SystemBrushes
Imports System.Drawing.Graphics
Imports Microsoft.Office.Interop.Owc11
Partial Public Class BCFix1CBForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    
    Friend WithEvents InelasticDataGridView As System.Windows.Forms.DataGridView
#End Region

    ''' <summary>
    ''' saveNew only sets this to 1, when it rejects a dead-load location, and never resets it.
    ''' </summary>
    Dim saveNewFail As Integer
    Dim saveOldFail As Integer
    ''' <summary>
    ''' Reads Me.Text into the class field pn, which is the first argument of every insert below, so
    ''' the caption names the model rows.
    ''' </summary>
    Private Sub saveNew()
        Dim clno As Integer
        'checks pf name
        pn = Me.Text

        Dim marela1, powela1, markrlu1, powrlu1, ha1, yla1, zla1, marelmu1, powelmu1, markrlmu1, powrlmu1, eizz_HWM As String
        Dim areaf As Single
        Dim XX_H1, IJ1, conm5, nsm5, yof5, zof5 As String
        Dim hlf1, rota1, pcon1, strt1 As String
        Dim eng2, hlif, rpbc, phia1, maxc, conm1 As String
        Dim fcpf, fsuf, estif, bcf2, bll1, bcf3, liff, eo As String
        Dim mare1, maxb, jointi, jointk, hrj1, pat1, vala, llo1 As String
        Dim cofx, cofy, cofz As String
        Dim theta3, theta2, theta1 As String
        Dim end0, end1 As Double
        Dim bfa5, bft5, bfc5 As Double
        Dim comtf1, comdr_HWM_cx, eiyf1, cixxf, eizzf, hjnf, myf, peaf, mcycf, rotaf, potaf, area_factor As Single
        Dim cixx_HWM, bmdf, criaf, maxcf, rmaxf, conm7, mate1, xlengtf2, cixx_1 As String
        Dim hrj21f, hrj2f, hrj3, hrj4f, hrj5f, hrj6f, hrj7f, u1f1, u2f1, ipf, iff, iwf, ivf, aoptf, coptf1, coptf, siwf As String
        Dim llenf, loadvf As Double
        Dim loadf1, dirnf, sjf1, valuef, valuef1, arf1, loadf0, vtof1, elnof0, strt0, strt2 As String
        Dim vtof, cofind, hrj21, sjf, cityf, eqvaf As String


        ' Val returns 0 for empty or non-numeric text, and TextBox1 is parsed again as comtf1. A 0
        ' there makes the hinge formula divide by 2 * 0.
        Dim MaxPCRec As Double = Val(TextBox1.Text)  'max plastic rotation capacity
        Dim Xdispf As Double = Val(TextBox5.Text)
        Dim Ldispf As Double = Val(TextBox6.Text)
        ' Leaves out the last grid row, which is the blank new-row entry when the grid allows
        ' adding rows; with no data rows c1 is 0 and the dead-load loops do not run.
        Dim c1 As Integer = DeadLoadDataGridView.RowCount - 1 'number of data rows in DeadLoadDataGridView
        Dim startind As Integer = 0 'initiate starting value for loops

        'checks the location Ri of each dead load; if one is greater than the member length,
        'shows a message, sets saveNewFail to 1 and stops the save.
        For i = startind To c1 - 1
            ' Negative locations down to -Xdispf are valid and go onto member 2 further down.
            ' The check runs before any insert, so a rejected model leaves no rows in the
            ' database.
            end1 = CDbl(DeadLoadDataGridView.Rows(i).Cells(3).Value)
            ' For example, with Xdispf = 120 and Ldispf = 240 the accepted range is -120 to 240
            ' inclusive, and 250 is rejected with a message naming 240.
            If end1 > Ldispf Then
                end0 = Ldispf
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be greater than " & end0 & ".  Please change the value and try again!                               ", vbInformation)
                saveNewFail = 1
                Exit Sub
            End If
            If end1 < -Xdispf Then
                end0 = -Xdispf
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be less than " & end0 & ".  Please change the value and try again!                               ", vbInformation)
                saveNewFail = 1
                Exit Sub
            End If
        Next
        

        hlif = ModelRichTextBox.Text
        eng2 = TitleRichTextBox.Text
        ' conm1 also sets the joint loop count at the coordinates step (four rows). maxb "7" and
        ' maxc "3" equal the seven material rows and three element rows inserted below.
        conm1 = "4"
        mare1 = "1"
        maxc = "3"
        jointi = "0"
        jointk = "0"
        hrj1 = "1"
        maxb = "7"
        maxc = "3"
        fcpf = "2"
        fsuf = "1"
        estif = "1"
        IJ1 = ".TRUE."
        conm5 = "Yes"
        hlf1 = "1"
        liff = "APPLY DEAD LOADS AT CAPBEAM" 'deadload
        eo = "1"
        ' Counts the SOL01_Element rows written later: one concentrated load per dead-load row
        ' plus two uniform loads. Three dead loads give c1 = 3 and "5".
        bcf2 = (c1 + 2).ToString
        bll1 = "1"
        llo1 = "INCREMEMTAL DISPLACEMENT CONTROL AT CAPBEAM" 'control
        bcf3 = "0"
        rpbc = "50000"
        phia1 = ComboBox6.Text
        nsm5 = ".TRUE."
        yof5 = "Yes"
        zof5 = "0"

        Dim Project_InfoTableAdapter As New AccessDatabase1DataSetTableAdapters.Project_InfoTableAdapter
        ' Arguments are positional and must follow the adapter's Insert column order; maxc is
        ' passed twice.
        Project_InfoTableAdapter.Insert(pn, hlif, eng2, conm1, mare1, maxc, jointi, jointk, hrj1, maxb, maxc, fcpf, fsuf, estif, IJ1, conm5, hlf1, liff, eo, bcf2, bll1, llo1, bcf3, rpbc, phia1, nsm5, yof5, zof5)

        rota1 = Nothing
        pcon1 = Nothing
        strt1 = Nothing
        theta1 = "1"
        theta2 = "0"
        theta3 = Nothing
        cofx = Nothing
        cofy = Nothing
        cofz = Nothing
        ' Writes joints 1, 5, 6 and 7. Joint 1 has -MaxPCRec in its third coordinate, and joints
        ' 5, 6 and 7 sit at -Xdispf, 0 and Ldispf on the first. With Xdispf = 120 and Ldispf = 240
        ' that gives -120, 0 and 240. The numeric values go into String variables by implicit
        ' conversion.
        For kf = 1 To CInt(conm1)
            If kf = 1 Then
                clno = 1
                rota1 = 0
                pcon1 = 0
                strt1 = -MaxPCRec
            End If
            If kf = 2 Then
                clno = 5
                rota1 = -Xdispf
                pcon1 = 0
                strt1 = 0
            End If
            If kf = 3 Then
                clno = 6
                rota1 = 0
                pcon1 = 0
                strt1 = 0
            End If
            If kf = 4 Then
                clno = 7
                rota1 = Ldispf
                pcon1 = 0
                strt1 = 0
            End If



            Dim Coordinatesf As New AccessDatabase1DataSetTableAdapters.CoordinatesTableAdapter
            Coordinatesf.Insert(pn, clno, rota1, pcon1, strt1, theta1, theta2, theta3, cofx, cofy, cofz)
        Next

        Dim CosinesTableAdapter As New AccessDatabase1DataSetTableAdapters.CosinesTableAdapter
        CosinesTableAdapter.Insert(pn, "1", "0", "0", "0", "1", "0")
        Dim RestraintsTableAdapter As New AccessDatabase1DataSetTableAdapters.RestraintsTableAdapter
        ' Restraint rows exist only for joints 1, 5 and 6; joint 7 gets none.
        RestraintsTableAdapter.Insert(pn, "1", "1", "1", "1", "1", "1", "1", "0", "0")
        RestraintsTableAdapter.Insert(pn, "5", "1", "1", "0", "1", "0", "1", "0", "0")
        RestraintsTableAdapter.Insert(pn, "6", "0", "1", "0", "1", "0", "1", "1", "1")
        pat1 = TextBox37.Text   'bottom
        vala = TextBox38.Text  'top
        ha1 = TextBox41.Text  'height
        yla1 = "0"
        zla1 = "0"
        ' bfa5 and bft5 both come from TextBox40, so bfc5 is twice that entry; 0.5 gives 1.
        bfa5 = Val(TextBox40.Text) 'web thickness
        bft5 = Val(TextBox40.Text)
        bfc5 = bft5 + bfa5
        Dim MaterialTableAdapter As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        MaterialTableAdapter.Insert(pn, "3D-BEAM", "1", pat1, vala, ha1, yla1, zla1, bfc5, bfa5, bft5, _
            Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, Nothing)

        'model element
        cixx_HWM = "0"
        eizz_HWM = "0"
        bmdf = Nothing
        criaf = Nothing
        maxcf = Nothing
        marela1 = Nothing
        powela1 = Nothing
        markrlu1 = Nothing
        powrlu1 = Nothing
        marelmu1 = Nothing
        powelmu1 = Nothing
        markrlmu1 = Nothing
        powrlmu1 = Nothing
        rmaxf = Nothing
        comtf1 = Val(TextBox1.Text)
        ' All hinge inputs come from the first row of the inelastic grid (cells 4 to 8), which
        ' must exist.
        comdr_HWM_cx = InelasticDataGridView.Rows(0).Cells(5).Value
        eiyf1 = InelasticDataGridView.Rows(0).Cells(6).Value
        cixxf = InelasticDataGridView.Rows(0).Cells(7).Value
        eizzf = InelasticDataGridView.Rows(0).Cells(8).Value
        hjnf = InelasticDataGridView.Rows(0).Cells(4).Value  'length non-inelastic
        areaf = 0.6667
        ' With comtf1 = 100, cell 4 = 10 and cell 5 = 2: myf = 2 * (10 - 100 / 200) = 19. With
        ' cell 7 = 3, peaf = (3 - 2) * 10 = 10 and mcycf = 29.
        myf = comdr_HWM_cx * (hjnf - hjnf * hjnf / (2 * comtf1))
        peaf = (cixxf - comdr_HWM_cx) * hjnf
        mcycf = myf + peaf
        rotaf = eiyf1 / myf
        ' mcycf - myf equals peaf. Continuing the example with cell 6 = 50 and cell 8 = 80: rotaf
        ' = 50 / 19 ≈ 2.632, potaf = 30 / 10 = 3, and area_factor ≈ 1.14. If cell 7 equals cell 5,
        ' peaf is 0 and Single division gives Infinity or NaN instead of raising.
        potaf = (eizzf - eiyf1) / (mcycf - myf)
        area_factor = potaf / rotaf

        ' The ratio of cell 6 to cell 5 is stored as text and reused as xlengtf2 for materials 4
        ' and 5.
        bmdf = CStr(eiyf1 / comdr_HWM_cx)
        criaf = InelasticDataGridView.Rows(0).Cells(9).Value
        ' The four exact option strings map to codes 0 to 3 with a matching description. Text
        ' matching none of them leaves maxcf and rmaxf as Nothing in the hinge rows.
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "No Interaction" Then
            maxcf = "0"
            rmaxf = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            maxcf = "1"
            rmaxf = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            maxcf = "2"
            rmaxf = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering both Interactions" Then
            maxcf = "3"
            rmaxf = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If
        ' Calling ToString on a cell whose Value is Nothing throws, so cells 12 to 20 of the first
        ' row must hold values.
        marela1 = InelasticDataGridView.Rows(0).Cells(13).Value.ToString
        powela1 = InelasticDataGridView.Rows(0).Cells(14).Value.ToString
        markrlu1 = InelasticDataGridView.Rows(0).Cells(15).Value.ToString
        powrlu1 = InelasticDataGridView.Rows(0).Cells(16).Value.ToString
        marelmu1 = InelasticDataGridView.Rows(0).Cells(17).Value.ToString
        powelmu1 = InelasticDataGridView.Rows(0).Cells(18).Value.ToString
        markrlmu1 = InelasticDataGridView.Rows(0).Cells(19).Value.ToString
        powrlmu1 = InelasticDataGridView.Rows(0).Cells(20).Value.ToString

        Dim material4 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        For k = 2 To 3
            ' Materials 2 and 3 get identical HINGE rows built from the values computed above.
            material4.Insert(pn, "HINGE", k, myf, eiyf1, area_factor, cixx_HWM, eizz_HWM, bmdf, criaf, maxcf, marela1, powela1, markrlu1, powrlu1, marelmu1, powelmu1, markrlmu1, powrlmu1, _
            Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, rmaxf, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Next

        conm7 = Nothing
        mate1 = "1"
        xlengtf2 = Nothing
        cixx_1 = Nothing
        maxcf = "0"
        conm7 = "0"
        ' Material rows 4 to 7 share maxcf "0", criaf "-1" and the elastic description; only
        ' xlengtf2 changes.
        xlengtf2 = bmdf
        cixx_1 = "0"
        cixx_HWM = "0"
        eizz_HWM = "0"
        criaf = "-1"
        marela1 = Nothing
        powela1 = Nothing
        markrlu1 = Nothing
        powrlu1 = Nothing
        rmaxf = "Elastic Material Property"
        Dim materialf As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter

        ' xlengtf2 is bmdf for materials 4 and 5, cell 11 for material 6, and cell 10 for material
        ' 7, because each branch overwrites the value for the current and later passes.
        For k = 4 To 7
            If k = 6 Then
                xlengtf2 = InelasticDataGridView.Rows(0).Cells(11).Value

            End If
            If k = 7 Then
                xlengtf2 = InelasticDataGridView.Rows(0).Cells(10).Value

            End If
            materialf.Insert(pn, "IA_BILN", k, maxcf, conm7, mate1, xlengtf2, cixx_1, cixx_HWM, eizz_HWM, criaf, marela1, powela1, markrlu1, powrlu1, _
            Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, rmaxf, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next
        hrj21f = Nothing
        hrj2f = Nothing
        hrj3 = Nothing
        hrj4f = Nothing
        hrj5f = Nothing
        hrj6f = Nothing
        hrj7f = Nothing
        u1f1 = Nothing
        u2f1 = Nothing
        ipf = "0"
        iff = "1"
        iwf = "0"
        ivf = "0"
        ' Element 1 gets half of TextBox10; 30 gives 15.
        llenf = Val(TextBox10.Text) / 2
        aoptf = "0"
        coptf1 = "0"
        hrj2f = 2
        hrj3 = 3
        hrj4f = 4
        hrj5f = 5
        hrj6f = 6
        hrj7f = 7
        u1f1 = "1"
        u2f1 = "6"

        Dim ElementTableAdapter As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        ' The loop runs only once. The +6 and +1 steps after the insert do not reach any later
        ' row, because hrj2f to hrj7f are not read again and u1f1 and u2f1 are reassigned before
        ' elements 2 and 3.
        For cv = 1 To 1
            hrj21f = "Member " & cv
            ' Element 1 gets the values 2 to 7 (the same numbers as the HINGE and IA_BILN
            ' materials) and the end values 1 and 6 (numbers of joints inserted above).
            ElementTableAdapter.Insert(pn, cv, "IE3DBEAM", hrj21f, hrj2f, hrj3, hrj4f, hrj5f, hrj6f, hrj7f, _
                                       u1f1, u2f1, ipf, iff, iwf, ivf, llenf, aoptf, coptf1, Nothing)
            hrj2f = hrj2f + 6
            hrj3 = hrj3 + 6
            hrj4f = hrj4f + 6
            hrj5f = hrj5f + 6
            hrj6f = hrj6f + 6
            hrj7f = hrj7f + 6
            u1f1 = u1f1 + 1
            u2f1 = u2f1 + 1
        Next

        coptf = "1"
        siwf = "000000"
        llenf = "0"
        u1f1 = "5"
        u2f1 = "6"

        Dim elementf2 As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        ' Elements 2 and 3 use material 1. Adding 1 to the string u1f1 does numeric addition and
        ' stores the result back as text, so the end pairs are 5-6 and then 6-7, the joints at
        ' -Xdispf, 0 and Ldispf.
        For ck = 2 To 3
            hrj21f = "Member " & ck
            elementf2.Insert(pn, ck, "3D-BEAM", hrj21f, coptf, u1f1, u2f1, ipf, iff, iwf, ivf, llenf, aoptf, siwf, coptf1, Nothing, Nothing, Nothing, Nothing, Nothing)
            u1f1 = u1f1 + 1
            u2f1 = u2f1 + 1
        Next

        loadf1 = "1"
        dirnf = "0"
        sjf1 = "0"
        valuef = "'FZ'"
        valuef1 = Nothing
        strt1 = "Force in JCS Z direction"
        'loads
        Dim SOL01_Jointf As New AccessDatabase1DataSetTableAdapters.SOL01_JointTableAdapter
        arf1 = Nothing
        ' Joints 5, 6 and 7 get the negated values of TextBox78, TextBox69 and TextBox79 in the Z
        ' direction, so an entry of 100 is stored as "-100".
        For k = 5 To 7
            Select Case k
                Case 5
                    loadvf = -Val(TextBox78.Text)
                    valuef1 = loadvf.ToString
                    arf1 = "5"
                Case 6
                    loadvf = -Val(TextBox69.Text)
                    valuef1 = loadvf.ToString
                    arf1 = "6"

                Case 7
                    loadvf = -Val(TextBox79.Text)
                    valuef1 = loadvf.ToString
                    arf1 = "7"

            End Select
            SOL01_Jointf.Insert(pn, loadf1, arf1, dirnf, sjf1, valuef, valuef1, strt1)
        Next


        loadf0 = "1"
        vtof1 = Nothing
        elnof0 = "0"
        dirnf = "0"
        valuef = "'CONC'"
        valuef1 = "'FZ'"
        strt0 = Nothing
        XX_H1 = Nothing
        strt1 = "Force in laocal element's Z direction"

        'elements
        Dim SOL01_Elementf As New AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        ' A negative location goes on element 2 as a fraction measured from joint 5: Xdispf = 120
        ' and location -30 give (120 - 30) / 120 = 0.7500. A location from 0 to Ldispf goes on
        ' element 3: 60 with Ldispf = 240 gives 0.2500. The load from cell 2 is negated.
        For k = 0 To c1 - 1
            strt2 = DeadLoadDataGridView.Rows(k).Cells(3).Value.ToString
            ' A row matching neither branch would reuse the previous row's values; the range check
            ' at the top means numeric locations always match one branch.
            If (Val(strt2) < 0) Then
                vtof1 = "2"
                strt0 = (-DeadLoadDataGridView.Rows(k).Cells(2).Value).ToString
                XX_H1 = String.Format("{0:0.0000}", Val((Xdispf + CDbl(strt2)) / Xdispf))
            End If

            If ((Val(strt2) >= 0) And (Val(strt2) <= Ldispf)) Then
                vtof1 = "3"
                strt0 = (-DeadLoadDataGridView.Rows(k).Cells(2).Value).ToString
                XX_H1 = String.Format("{0:0.0000}", Val(strt2) / Ldispf)
            End If
            SOL01_Elementf.Insert(pn, loadf0, vtof1, elnof0, dirnf, valuef, "Concentrated Load", valuef1, strt1, strt0, XX_H1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next
        valuef = "'UNIF'"
        ' Elements 2 and 3 get uniform loads from TextBox73 and TextBox74, negated like the joint
        ' loads.
        For k = 2 To 3
            Select Case k
                Case 2
                    loadvf = -Val(TextBox73.Text)
                    strt0 = loadvf.ToString
                Case 3
                    loadvf = -Val(TextBox74.Text)
                    strt0 = loadvf.ToString
            End Select
            SOL01_Elementf.Insert(pn, loadf0, k, elnof0, dirnf, valuef, "Uniform Load", valuef1, strt1, strt0, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next


        ' Clears values left from the load sections so the output rows start from known ones; u1f1
        ' starts at 11.
        valuef1 = Nothing
        valuef = Nothing
        hrj21f = 0
        u1f1 = 11
        arf1 = "0"
        u2f1 = "0"
        elnof0 = "0"

        'output options sol 04
        For k = 1 To 4
            ' Writes four output rows numbered 11 to 14: the first targets joint 5 in X, and the
            ' others target elements 1, 2 and 3 (k - 1).
            If k = 1 Then
                valuef = "'JOINT FX'"
                valuef1 = "JCS X Translation of a specific Joint"
                hrj21f = 5
            Else
                valuef = "'ELE     '"
                valuef1 = "Element Data"
                hrj21f = k - 1
            End If
            Dim SOL04_OutputOpt As New AccessDatabase1DataSetTableAdapters.SOL04_OutputOptTableAdapter
            SOL04_OutputOpt.Insert(pn, valuef, valuef1, hrj21f, u1f1, arf1, u2f1, elnof0, Nothing, "No")
            u1f1 = u1f1 + 1
        Next

        vtof = "1"
        hrj21f = "5"
        dirnf = "0"
        sjf1 = "0"
        cofind = "'FX'"
        valuef = TextBox11.Text
        strt1 = "Force in JCS X direction"

        'sol 04 factor 1

        Dim SOL04_Jointf As New AccessDatabase1DataSetTableAdapters.SOL04_JointTableAdapter
        ' The single control row points at joint 5 in the X direction, with its target value taken
        ' as text from TextBox11.
        SOL04_Jointf.Insert(pn, vtof, hrj21f, dirnf, sjf1, cofind, strt1, valuef)

        ' The label repeats that target, so TextBox11 = "6" gives "DISP. FROM 0 TO 6".
        strt2 = "DISP. FROM 0 TO " & valuef
        hrj21 = "1" 'corresponds to 0.00 to dmid
        sjf = "0"
        cityf = "0"
        eqvaf = ComboBox5.Text

        'sol=04 factor 2
        Dim SOL04_Factorf As New AccessDatabase1DataSetTableAdapters.SOL04_FactorTableAdapter
        ' One factor row ties the displacement range to step "1" and to the option chosen in
        ' ComboBox5.
        SOL04_Factorf.Insert(pn, strt2, hrj21, sjf, cityf, eqvaf)
    End Sub
End Class
