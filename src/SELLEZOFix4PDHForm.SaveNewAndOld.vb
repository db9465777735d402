' Saves the braced bent model on this form to the project database, keyed by the form caption as
' the project name. saveNew creates every row of a new project through typed table adapters:
' joints, restraints, constraint, materials, members, joint and member dead loads, and pushover
' settings. saveOld rewrites an existing project with positional OleDb UPDATE commands on the
' shared myConn, recomputing the same values from the same boxes, and replaces the member loads
' outright. Both check dead-load positions before writing and report a rejected save by setting
' saveNewFail or saveOldFail to 1.
Imports System.Data.OleDb
Imports System.Math


Partial Public Class SELLEZOFix4PDHForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These controls feed the saves below: TextBox50, 51, 66 and 67 fill the trailing fields of
    ''' materials 2 and 3, TextBox49 is the second factor of material 7's product, ComboBox7 picks
    ''' the code of brace material 8, and F3 to F5 fill its fields.
    ''' </summary>
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    Friend WithEvents Value1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents F5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents F4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents F3TextBox As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Writes a new project's model: the 19 joints of the braced bent (joints 1 to 18 and the
    ''' displacement-controlled joint 21), its restraints and the constraint that ties the cap
    ''' joints 5 to 10 to joint 21, 9 materials, 26 members, the dead loads and the pushover
    ''' settings. Dead-load positions are checked first, so a rejected save writes nothing.
    ''' </summary>
    Private Sub saveNew()
        ' The form caption is the project name, and every row below is keyed by it, so saveOld
        ' finds these rows only while the caption stays the same.
        pn = Me.Text

        ' Val reads the leading number of each text. By the coordinates below, the bases sit at z
        ' = -dims, the brace level bend above them, joint 5 at x = -dconc, and Lb1 to Lb4 are the
        ' four cap bay lengths.
        Dim dims As Double = Val(TextBox1.Text)
        Dim bend As Double = Val(TextBox2.Text)
        Dim dconc As Double = Val(TextBox5.Text)
        Dim Lb1 As Double = Val(TextBox6.Text)
        Dim Lb2 As Double = Val(TextBox7.Text)
        Dim Lb3 As Double = Val(TextBox8.Text)
        Dim Lb4 As Double = Val(TextBox9.Text)
        Dim Xs As Double = Val(XsTextBox.Text)
        Dim Es As Double = Val(EsTextBox.Text)
        Dim i, nj0, nlp2 As Integer

        ' The last grid row is left out of the count. The same nelm rows are checked here and
        ' turned into concentrated loads below, so both loops must keep one count.
        Dim nelm As Integer = DeadLoadDataGridView.RowCount - 1
        Dim deadld As Double
        For i = 0 To nelm - 1
            ' Cell 3 is the load position along the cap, measured from joint 6 at x = 0. Cell 2 is
            ' its magnitude.
            deadld = DeadLoadDataGridView.Rows(i).Cells(3).Value
            If deadld > Lb1 + Lb2 + Lb3 + Lb4 Then
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be greater than " & Lb1 + Lb2 + Lb3 + Lb4 & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                ' saveNewFail is only set here, never cleared, and no row has been inserted when
                ' the method exits.
                saveNewFail = 1
                Exit Sub
            End If
        Next

        'Insert record into Project_Info Database Table
        ' 19 joints, 3 restraint rows, 1 constraint, 9 materials and 26 members, as written below.
        ' The element load count is one concentrated load per dead-load row plus five uniform loads.
        Dim projectInfoAdapter As New Instruct.AccessDatabase1DataSetTableAdapters.Project_InfoTableAdapter
        ' saveOld keeps this element-load count current by writing the same nelm + 5 sum into
        ' SOL01_MAXELD.
        projectInfoAdapter.Insert(pn, ModelRichTextBox.Text, TitleRichTextBox.Text, "19", "1", "3", "0", "1", 1, "9", "26", "2", "1", "1", ".TRUE.", "Yes", "1", "APPLY DEAD LOADS AT MASS CENTER", "1", (nelm + 5).ToString, "1", "INCREMEMTAL DISPLACEMENT CONTROL AT MASS CENTER", "0", "50000", ComboBox6.Text, ".TRUE.", "Yes", "0")

        'Create record into Coordiante Database Table
        ' Joints 1-4 sit at the base, joint 5 is the overhang end, joints 6-10 lie on the cap,
        ' joints 11-14 at the brace level and joints 15-18 between the braces. The 19th pass writes
        ' joint 21 at (Xs, 0, Es), the joint saveOld and the SOL04 rows name.
        Dim LOC1, LOC3 As Double
        Dim coordinatesAdapter As New Instruct.AccessDatabase1DataSetTableAdapters.CoordinatesTableAdapter
        ' Example with dims = 10, bend = 2, Lb1 = 4, Lb2 = 6, Lb3 = 4: the brace level is at z =
        ' -8. Joints 15 and 17 fall at -8 × 10 / 14 = -5.714, and joints 16 and 18 at -8 × 4 / 14
        ' = -2.286. The intermediate heights split the brace height in proportion to the bays.
        For i = 1 To 19
            nj0 = i
            ' The first Select sets the height and, on the 19th pass, renumbers the joint to 21.
            ' The second sets x. Each must cover every pass, or the previous joint's value is
            ' written again.
            Select Case i
                Case 1 To 4
                    LOC3 = -dims
                Case 5 To 10
                    LOC3 = 0
                Case 11 To 14
                    LOC3 = -(dims - bend)
                Case 15
                    ' With Lb1 + Lb2 + Lb3 equal to 0, this Double division gives NaN or infinity
                    ' instead of throwing, and that text is stored.
                    LOC3 = -(dims - bend) * (Lb2 + Lb3) / (Lb1 + Lb2 + Lb3)
                Case 16
                    LOC3 = -(dims - bend) * Lb1 / (Lb1 + Lb2 + Lb3)
                Case 17
                    LOC3 = -(dims - bend) * (Lb1 + Lb2) / (Lb1 + Lb2 + Lb3)
                Case 18
                    LOC3 = -(dims - bend) * Lb3 / (Lb1 + Lb2 + Lb3)
                Case 19
                    nj0 = 21
                    LOC3 = Es
            End Select
            Select Case i
                Case 1, 6, 11
                    LOC1 = 0
                Case 2, 7, 12, 15, 16
                    LOC1 = Lb1
                Case 3, 8, 13, 17, 18
                    LOC1 = Lb1 + Lb2
                Case 4, 9, 14
                    LOC1 = Lb1 + Lb2 + Lb3
                Case 5
                    LOC1 = -dconc
                Case 10
                    LOC1 = Lb1 + Lb2 + Lb3 + Lb4
                Case 19
                    LOC1 = Xs
            End Select
            ' Y is always 0, so every joint lies in the X-Z plane. Coordinates are stored as
            ' Double.ToString text, which follows the current culture's number format.
            coordinatesAdapter.Insert(pn, nj0, LOC1.ToString, "0", LOC3.ToString, "1", "0", Nothing, Nothing, Nothing, Nothing)
        Next

        'Create reocrd into Cosines Database Table
        Dim cosinesAdapter As New Instruct.AccessDatabase1DataSetTableAdapters.CosinesTableAdapter
        cosinesAdapter.Insert(pn, "1", "0", "0", "0", "1", "0")

        'Create record into Restraints Database Table
        ' The bases 1-4 are fixed, joint 21 takes the row SELLEZOFix4PForm gives it and the brace
        ' level 11-14 is held in the plane. The cap joints 5-10 follow joint 21 through the
        ' constraint instead of a restraint row.
        Dim restraintsAdapter As New Instruct.AccessDatabase1DataSetTableAdapters.RestraintsTableAdapter
        restraintsAdapter.Insert(pn, 1, "1", "1", "1", "1", "1", "1", "3", "1")
        restraintsAdapter.Insert(pn, 21, "1", "1", "0", "1", "0", "1", "0", "0")
        restraintsAdapter.Insert(pn, 11, "0", "1", "0", "1", "0", "1", "3", "1")

        Dim constraintsAdapter As New Instruct.AccessDatabase1DataSetTableAdapters.ConstraintsTableAdapter
        constraintsAdapter.Insert(pn, "0", "21", "5", "5", "1")

        'Create record into Material Database Table
        Dim dat10 As Double = Val(TextBox40.Text)
        Dim dat11 As Double = Val(TextBox40.Text)
        Dim materialAdapter As New Instruct.AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Material 1 is the cap beam. After the three box values and two zeros come the sum of
        ' dat10 and dat11, then each of them.
        materialAdapter.Insert(pn, "3D-BEAM", "1", TextBox37.Text, TextBox38.Text, TextBox41.Text, "0", "0", (dat10 + dat11).ToString, dat10.ToString, dat11.ToString, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        'Insert record into MaterialProperty Database Table
        Dim n1, mat1 As String
        n1 = Nothing
        mat1 = Nothing
        ' Only these two exact texts set a type code. Any other ComboBox4 text leaves n1 and mat1
        ' as Nothing, and materials 2 and 3 are inserted with those fields empty.
        If ComboBox4.Text = "No Interaction" Then
            n1 = "1"
            mat1 = "Bilinear Material Property"
        End If
        If ComboBox4.Text = "Plastic Moment-Axial Load Interaction" Then
            n1 = "4"
            mat1 = "Reduced Plastic Moment (based on interaction P-My curve)"
        End If
        ' Materials 2 and 3 get identical values. saveOld updates them with the same bounds, so a
        ' field change has to be made in both methods.
        For i = 2 To 3
            materialAdapter.Insert(pn, "IA_BILN", i.ToString, n1, TextBox43.Text, TextBox44.Text, TextBox45.Text, TextBox46.Text, "-1", "-1", TextBox47.Text, TextBox50.Text, TextBox51.Text, TextBox66.Text, TextBox67.Text, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, mat1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' The elastic rows 4-7 differ only in their stiffness.
        Dim dat9 As Single
        For i = 4 To 7
            If i = 4 Or i = 5 Then
                ' The text boxes are multiplied directly, so Visual Basic converts each string to
                ' a number at run time. Non-numeric text throws here, and since saveNew has no
                ' handler, the exception reaches its caller with the earlier rows already written.
                ' Example: 200 × 50 gives 10000 for materials 4 and 5, and 20000 for material 6.
                dat9 = TextBox44.Text * TextBox45.Text
            End If
            If i = 6 Then
                dat9 = 2 * TextBox44.Text * TextBox45.Text
            End If
            If i = 7 Then
                dat9 = TextBox44.Text * TextBox49.Text
            End If
            materialAdapter.Insert(pn, "IA_BILN", i.ToString, "0", "0", "1", dat9.ToString, "0", "0", "0", "-1", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, "Elastic Material Property", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' BRACE 8 is the diagonal bracing (F1-F5, ComboBox7) and BRACE 9 the horizontal one
        ' (F8-F12, ComboBox8). Indexes 0 and 1 both give "1"; with no selection f01 keeps its
        ' earlier value.
        Dim f01 As String = Nothing
        If ComboBox7.SelectedIndex = 0 Or ComboBox7.SelectedIndex = 1 Then f01 = "1"
        If ComboBox7.SelectedIndex = 2 Then f01 = "2"
        materialAdapter.Insert(pn, "BRACE", "8", F1TextBox.Text, F2TextBox.Text, F3TextBox.Text, F4TextBox.Text, f01, F5TextBox.Text, "-1", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        If ComboBox8.SelectedIndex = 0 Or ComboBox8.SelectedIndex = 1 Then f01 = "1"
        If ComboBox8.SelectedIndex = 2 Then f01 = "2"
        materialAdapter.Insert(pn, "BRACE", "9", F8TextBox.Text, F9TextBox.Text, F10TextBox.Text, F11TextBox.Text, f01, F12TextBox.Text, "-1", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        'Add records into Database table "Element"
        ' Members 1-4 run from joints 11, 16, 18 and 14 up to the cap joints 6-9; only they take
        ' half of TextBox10, the value saveOld updates.
        Dim blp1 As Double = Val(TextBox10.Text) / 2
        Dim elementAdapter As New Instruct.AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        nlp2 = 6
        For i = 1 To 4
            If i = 1 Then nj0 = 11
            If i = 2 Then nj0 = 16
            If i = 3 Then nj0 = 18
            If i = 4 Then nj0 = 14
            elementAdapter.Insert(pn, i.ToString, "IE3DBEAM", "Member " & i, "2", "3", "4", "5", "6", "7", nj0.ToString, nlp2.ToString, "0", "1", "0", "0", blp1.ToString, "0", "0", Nothing)
            nlp2 = nlp2 + 1
        Next

        ' The cap chains joints 5-6 to 9-10; member 5 is the overhang.
        nj0 = 5
        nlp2 = 6
        For i = 5 To 9
            ' Every cap member uses material 1 and runs from nj0 to nlp2, so member i spans joints
            ' i and i + 1: member 5 is 5 to 6, member 9 is 9 to 10. The load loops below rely on
            ' this numbering.
            elementAdapter.Insert(pn, i.ToString, "3D-BEAM", "Member " & i, "1", nj0.ToString, nlp2.ToString, "0", "1", "0", "0", "0", "0", "000000", "0", Nothing, Nothing, Nothing, Nothing, Nothing)
            nj0 = nj0 + 1
            nlp2 = nlp2 + 1
        Next

        ' Members 10-17 run from the bases 1-4 and the joints 12, 15, 13 and 17 up to joints 11-18.
        nlp2 = 11
        ' nlp2 gives the top joint, stepping from 11 to 18. Member 10 is 1 to 11, 13 is 4 to 14,
        ' 14 is 12 to 15 and 17 is 17 to 18.
        For i = 10 To 17
            If i = 10 Then nj0 = 1
            If i = 11 Then nj0 = 2
            If i = 12 Then nj0 = 3
            If i = 13 Then nj0 = 4
            If i = 14 Then nj0 = 12
            If i = 15 Then nj0 = 15
            If i = 16 Then nj0 = 13
            If i = 17 Then nj0 = 17
            elementAdapter.Insert(pn, i.ToString, "IE3DBEAM", "Member " & i, "2", "3", "4", "5", "6", "7", nj0.ToString, nlp2.ToString, "0", "1", "0", "0", "0", "0", "0", Nothing)
            nlp2 = nlp2 + 1
        Next

        ' Braces 18-23 (material 8) zigzag 6-16-17-14 and 11-15-18-9; braces 24-26 (material 9)
        ' tie the brace level 11-12-13-14.
        Dim sect6 As String = Nothing
        For i = 18 To 26
            If i = 18 Then sect6 = "8" : nj0 = 6 : nlp2 = 16
            If i = 19 Then sect6 = "8" : nj0 = 16 : nlp2 = 17
            If i = 20 Then sect6 = "8" : nj0 = 17 : nlp2 = 14
            If i = 21 Then sect6 = "8" : nj0 = 11 : nlp2 = 15
            If i = 22 Then sect6 = "8" : nj0 = 15 : nlp2 = 18
            If i = 23 Then sect6 = "8" : nj0 = 18 : nlp2 = 9
            If i = 24 Then sect6 = "9" : nj0 = 11 : nlp2 = 12
            If i = 25 Then sect6 = "9" : nj0 = 12 : nlp2 = 13
            If i = 26 Then sect6 = "9" : nj0 = 13 : nlp2 = 14
            elementAdapter.Insert(pn, i.ToString, "BRACE", "Member " & i, sect6, nj0.ToString, nlp2.ToString, "1", "1", "0", "1", "0", "0", "0", "0", Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        'Add rec into sol01_joint
        ' Cap joints 5-10 each get one FZ load, stored negated.
        Dim jointAdapter As New Instruct.AccessDatabase1DataSetTableAdapters.SOL01_JointTableAdapter
        Dim LOC As String = Nothing
        ' The cap is at z = 0 and the bases at negative z. Negating a positive entry makes the
        ' force point toward the bases.
        For i = 5 To 10
            Select Case i
                Case 5
                    LOC = (-Val(TextBox78.Text)).ToString
                Case 6
                    LOC = (-Val(TextBox69.Text)).ToString
                Case 7
                    LOC = (-Val(TextBox70.Text)).ToString
                Case 8
                    LOC = (-Val(TextBox71.Text)).ToString
                Case 9
                    LOC = (-Val(TextBox72.Text)).ToString
                Case 10
                    LOC = (-Val(TextBox79.Text)).ToString
            End Select
            ' saveOld finds these rows only by project and Joint_ID, so each of joints 5 to 10
            ' should have a single row per project.
            jointAdapter.Insert(pn, "1", i.ToString, "0", "0", "'FZ'", LOC, "Force in JCS Z direction")
        Next

        'Insert records into '01_Element
        ' Each dead load goes on the cap member that holds it, at the fraction of its length.
        Dim n15 As Integer
        Dim load1 As Double
        Dim LOC4 As String = Nothing
        Dim d016 As String = "Force in laocal element's Z direction"
        Dim elementLoadAdapter As New Instruct.AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        ' Example with Lb1 = 4, Lb2 = 6, Lb3 = 4, Lb4 = 2: position 7 goes to member 7 at (7 - 4)
        ' / 6 = 0.5000, and position 4 to member 7 at 0.0000. The end, 16, goes to member 9 at
        ' 1.0000. With dconc = 2, position -0.5 goes to member 5 at (2 - 0.5) / 2 = 0.7500,
        ' measured from joint 5.
        For i = 0 To nelm - 1
            load1 = DeadLoadDataGridView.Rows(i).Cells(3).Value
            ' Positions were already checked not to exceed the cap length, and any negative value
            ' takes the overhang branch, so each row meets exactly one of these tests. The Value
            ' cells are converted to Double at run time, and a non-numeric cell throws.
            If load1 < 0 Then
                n15 = 5
                LOC = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString
                ' The format rounds the fraction to four decimals and writes it as text.
                LOC4 = String.Format("{0:0.0000}", ((dconc + load1) / dconc))
            End If
            If load1 >= 0 And load1 < Lb1 Then
                n15 = 6
                LOC = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString
                LOC4 = String.Format("{0:0.0000}", load1 / Lb1)
            End If
            If load1 >= Lb1 And load1 < Lb1 + Lb2 Then
                n15 = 7
                LOC = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString
                LOC4 = String.Format("{0:0.0000}", (load1 - Lb1) / Lb2)
            End If
            If load1 >= Lb1 + Lb2 And load1 < Lb1 + Lb2 + Lb3 Then
                n15 = 8
                LOC = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString
                LOC4 = String.Format("{0:0.0000}", (load1 - Lb1 - Lb2) / Lb3)
            End If
            If load1 >= Lb1 + Lb2 + Lb3 And load1 <= Lb1 + Lb2 + Lb3 + Lb4 Then
                n15 = 9
                LOC = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString
                LOC4 = String.Format("{0:0.0000}", (load1 - Lb1 - Lb2 - Lb3) / Lb4)
            End If
            elementLoadAdapter.Insert(pn, 1, n15, 0, 0, "'CONC'", "Concentrated Load", "'FZ'", d016, LOC, LOC4, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' One uniform load on each cap member 5-9: the "+ 5" in Project_Info.
        For i = 5 To 9
            If i = 5 Then LOC = (-Val(TextBox73.Text)).ToString
            If i = 6 Then LOC = (-Val(TextBox74.Text)).ToString
            If i = 7 Then LOC = (-Val(TextBox75.Text)).ToString
            If i = 8 Then LOC = (-Val(TextBox76.Text)).ToString
            If i = 9 Then LOC = (-Val(TextBox77.Text)).ToString
            elementLoadAdapter.Insert(pn, 1, i, 0, 0, "'UNIF'", "Uniform Load", "'FZ'", d016, LOC, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        'Insert elements into sol04_Output_opt
        ' Row 1 asks for joint 21 in X, rows 2-27 for members 1-26, numbered 11 to 37.
        Dim outputAdapter As New Instruct.AccessDatabase1DataSetTableAdapters.SOL04_OutputOptTableAdapter
        For i = 1 To 27
            If i = 1 Then
                outputAdapter.Insert(pn, "'JOINT FX'", "JCS X Translation of a specific Joint", "21", (10 + i).ToString, "0", "0", "0", Nothing, "No")
            Else
                outputAdapter.Insert(pn, "'ELE     '", "Element Data", (i - 1).ToString, (10 + i).ToString, "0", "0", "0", Nothing, "No")
            End If
        Next

        'Insert records into sol04 joint and sol04 factor
        ' The pushover drives joint 21 in JCS X up to the displacement in TextBox11.
        Dim sol04JointAdapter As New Instruct.AccessDatabase1DataSetTableAdapters.SOL04_JointTableAdapter
        ' TextBox11 is written as typed text, both as the target displacement here and inside the
        ' factor step label. saveOld rewrites both from the same box.
        sol04JointAdapter.Insert(pn, "1", "21", "0", "0", "'FX'", "Force in JCS X direction", TextBox11.Text)
        Dim factorAdapter As New Instruct.AccessDatabase1DataSetTableAdapters.SOL04_FactorTableAdapter
        ' ComboBox5's text is the last field, the one saveOld later updates as SOL04Factor_N.
        factorAdapter.Insert(pn, "DISP. FROM 0 TO " & TextBox11.Text, "1", "0", "0", ComboBox5.Text)

    End Sub

    ''' <summary>
    ''' Rewrites an existing project from the form in place. After the dead-load check it updates
    ''' Project_Info, the 19 coordinates, materials 1 to 9, a value of members 1 to 4, the cap joint
    ''' loads and the pushover target, and it replaces all member loads. It depends on the rows
    ''' saveNew inserted under the same name: an UPDATE that matches no row changes nothing and
    ''' raises no error. Restraints, constraint, cosines, connectivity and output requests are never
    ''' written here.
    ''' </summary>
    Private Sub saveOld()
        ' There is no Catch. A conversion or database exception still reaches the caller, but
        ' Finally closes myConn first, even if a command failed while it was open.
        Try
        Dim ilocate As Integer
        Dim Joint_Num As Integer
        Dim ss As Single
        pn = Me.Text

        Dim n, tn, sql, Material_Type, Element_Type, maxEld, iWrite As String
        Dim val1, val2, val3, val4, val5, val6, val7, val8, val9, val10, val11, val12, val37 As String
        Dim AddingNewCommand, myCommand, fbaCMmd, mcidCmd As OleDbCommand
        Dim MAT_Num, ELE_Num, Integer2, stepNum As Integer
        Dim m1, n1, r1, rectLen, rectWidth, diameter, skewAngleD, skewAngleF As Double


        'Get Project Info
        m1 = Val(TextBox1.Text)
        n1 = Val(TextBox2.Text)
        r1 = Val(TextBox5.Text)
        rectLen = Val(TextBox6.Text)
        rectWidth = Val(TextBox7.Text)
        diameter = Val(TextBox8.Text)
        skewAngleD = Val(TextBox9.Text)

        ' Get Coordinates

        Dim X2 As Double
        X2 = Val(XsTextBox.Text)
        Dim Y2 As Double
        Y2 = Val(EsTextBox.Text)

        ' Get dead load
        Integer2 = DeadLoadDataGridView.RowCount - 1
        Dim I3 As Integer = 0

        While I3 <= Integer2 - 1
            skewAngleF = CDbl(DeadLoadDataGridView.Rows(I3).Cells(3).Value)
            If skewAngleF > rectLen + rectWidth + diameter + skewAngleD Then
                Dim maxbtm As Double = rectLen + rectWidth + diameter + skewAngleD
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be greater than " & maxbtm & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                ' This validation runs before any database write, so a rejected row leaves every
                ' table untouched. saveOldFail is only ever set to 1 in this method and is never
                ' cleared, so the caller has to reset it.
                saveOldFail = 1
                ' LL sits just before Finally, so the jump ends the method with myConn closed.
                GoTo LL
            End If
            I3 += 1
        End While

        ' Get Project Info
        n = ModelRichTextBox.Text
        tn = TitleRichTextBox.Text

        ' Get SOL 01 Step
        stepNum = 19

        ' This must equal the SOL01_Element rows reinserted below: one concentrated load per
        ' dead-load row plus five uniform loads.
        maxEld = (Integer2 + 5).ToString
        iWrite = ComboBox6.Text

        sql = "UPDATE Project_Info SET Model = ?, Title = ?, SOL01_MAXELD = ?, SOL04_IWRITE = ? Where Project_Name = ?"
        ' OleDb binds the ? placeholders by position, not by the @ names. The AddWithValue calls
        ' must follow the placeholder order, here and in every command of this method.
        myCommand = New OleDbCommand(sql, myConn)
        myCommand.CommandType = CommandType.Text
        myCommand.Parameters.AddWithValue("@Model", n)
        myCommand.Parameters.AddWithValue("@Title", tn)
        myCommand.Parameters.AddWithValue("@SOL01_MAXELD", maxEld)
        myCommand.Parameters.AddWithValue("@SOL04_IWRITE", iWrite)
        myCommand.Parameters.AddWithValue("@Project_Name", pn)
        ' myConn is opened and closed around each command, and nothing runs in a transaction. A
        ' failure midway leaves the earlier updates applied.
        myConn.Open()
        myCommand.ExecuteNonQuery()
        myConn.Close()

        ' Input Coordinates
        Dim xVal, yVal, zVal As Double
        Dim K As Integer
        ' Each pass sets the joint number and x, y, z by the same rules as saveNew's coordinate
        ' loop. A formula changed here but not there gives new and reopened projects different
        ' geometry.
        For K = 1 To stepNum
            If K = 1 Then
                Joint_Num = 1
                xVal = 0
                yVal = 0
                zVal = -m1
            End If
            If K = 2 Then
                Joint_Num = 2
                xVal = rectLen
                yVal = 0
                zVal = -m1
            End If
            If K = 3 Then
                Joint_Num = 3
                xVal = rectLen + rectWidth
                yVal = 0
                zVal = -m1
            End If
            If K = 4 Then
                Joint_Num = 4
                xVal = rectLen + rectWidth + diameter
                yVal = 0
                zVal = -m1
            End If
            If K = 5 Then
                Joint_Num = 5
                xVal = -r1
                yVal = 0
                zVal = 0
            End If
            If K = 6 Then
                Joint_Num = 6
                xVal = 0
                yVal = 0
                zVal = 0
            End If
            If K = 7 Then
                Joint_Num = 7
                xVal = rectLen
                yVal = 0
                zVal = 0
            End If
            If K = 8 Then
                Joint_Num = 8
                xVal = rectLen + rectWidth
                yVal = 0
                zVal = 0
            End If
            If K = 9 Then
                Joint_Num = 9
                xVal = rectLen + rectWidth + diameter
                yVal = 0
                zVal = 0
            End If
            If K = 10 Then
                Joint_Num = 10
                xVal = rectLen + rectWidth + diameter + skewAngleD
                yVal = 0
                zVal = 0
            End If
            If K = 11 Then
                Joint_Num = 11
                xVal = 0
                yVal = 0
                zVal = -(m1 - n1)
            End If
            If K = 12 Then
                Joint_Num = 12
                xVal = rectLen
                yVal = 0
                zVal = -(m1 - n1)
            End If
            If K = 13 Then
                Joint_Num = 13
                xVal = rectLen + rectWidth
                yVal = 0
                zVal = -(m1 - n1)
            End If
            If K = 14 Then
                Joint_Num = 14
                xVal = rectLen + rectWidth + diameter
                yVal = 0
                zVal = -(m1 - n1)
            End If
            If K = 15 Then
                Joint_Num = 15
                xVal = rectLen
                yVal = 0
                zVal = -(m1 - n1) * (rectWidth + diameter) / (rectLen + rectWidth + diameter)
            End If
            If K = 16 Then
                Joint_Num = 16
                xVal = rectLen
                yVal = 0
                zVal = -(m1 - n1) * rectLen / (rectLen + rectWidth + diameter)
            End If
            If K = 17 Then
                Joint_Num = 17
                xVal = rectLen + rectWidth
                yVal = 0
                zVal = -(m1 - n1) * (rectLen + rectWidth) / (rectLen + rectWidth + diameter)
            End If
            If K = 18 Then
                Joint_Num = 18
                xVal = rectLen + rectWidth
                yVal = 0
                zVal = -(m1 - n1) * diameter / (rectLen + rectWidth + diameter)
            End If
            If K = 19 Then
                Joint_Num = 21
                xVal = X2
                yVal = 0
                zVal = Y2
            End If

            sql = "UPDATE Coordinates SET X = ?, Y = ?, Z = ? Where Project_Name = ? AND Joint_ID = ?"
            myCommand = New OleDbCommand(sql, myConn)
            myCommand.CommandType = CommandType.Text
            ' Coordinates go in as Double parameters here, whereas saveNew inserted them as text.
            myCommand.Parameters.AddWithValue("@X", xVal)
            myCommand.Parameters.AddWithValue("@Y", yVal)
            myCommand.Parameters.AddWithValue("@Z", zVal)
            myCommand.Parameters.AddWithValue("@Project_Name", pn)
            myCommand.Parameters.AddWithValue("@Joint_ID", Joint_Num)
            myConn.Open()
            myCommand.ExecuteNonQuery()
            myConn.Close()
        Next


        ' Input Material
        Material_Type = "3D-BEAM"
        MAT_Num = 1
        val1 = TextBox37.Text
        val2 = TextBox38.Text
        val3 = TextBox41.Text
        val4 = "0"
        val5 = "0"

        Dim a4 As Double = Val(TextBox40.Text)
        Dim b4 As Double = Val(TextBox40.Text)
        Dim c4 As Double = a4 + b4

        sql = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
        AddingNewCommand = New OleDbCommand(sql, myConn)
        AddingNewCommand.CommandType = CommandType.Text
        AddingNewCommand.Parameters.AddWithValue("@Value1", val1)
        AddingNewCommand.Parameters.AddWithValue("@Value2", val2)
        AddingNewCommand.Parameters.AddWithValue("@Value3", val3)
        AddingNewCommand.Parameters.AddWithValue("@Value4", val4)
        AddingNewCommand.Parameters.AddWithValue("@Value5", val5)
        AddingNewCommand.Parameters.AddWithValue("@Value6", c4.ToString)
        AddingNewCommand.Parameters.AddWithValue("@Value7", a4.ToString)
        AddingNewCommand.Parameters.AddWithValue("@Value8", b4.ToString)
        AddingNewCommand.Parameters.AddWithValue("@Project_Name", pn)
        AddingNewCommand.Parameters.AddWithValue("@Material_Type", Material_Type)
        AddingNewCommand.Parameters.AddWithValue("@MAT_Num", MAT_Num.ToString)
        myConn.Open()
        AddingNewCommand.ExecuteNonQuery()
        myConn.Close()

        ' Input Material Interaction
        Material_Type = "IA_BILN"
        val1 = Nothing
        val2 = Nothing
        val3 = Nothing
        val4 = Nothing
        val5 = Nothing
        ' The fixed -1 pair matches the constants saveNew inserts into materials 2 and 3.
        val6 = "-1"
        val7 = "-1"
        val8 = Nothing
        val9 = Nothing
        val10 = Nothing
        val11 = Nothing
        val12 = Nothing
        val37 = Nothing

        val2 = TextBox43.Text
        val3 = TextBox44.Text
        val4 = TextBox45.Text
        val5 = TextBox46.Text
        val8 = TextBox47.Text

        ' A ComboBox4 text matching neither option leaves val1 and val37 as Nothing, and they are
        ' written as empty strings below.
        If ComboBox4.Text = "No Interaction" Then
            val1 = "1"
            val37 = "Bilinear Material Property"
        ElseIf ComboBox4.Text = "Plastic Moment-Axial Load Interaction" Then
            val1 = "4"
            val37 = "Reduced Plastic Moment (based on interaction P-My curve)"
        End If
        val9 = TextBox50.Text
        val10 = TextBox51.Text
        val11 = TextBox66.Text
        val12 = TextBox67.Text


        For MAT_Num = 2 To 3
            sql = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            AddingNewCommand = New OleDbCommand(sql, myConn)
            AddingNewCommand.CommandType = CommandType.Text
            ' If(x, "") substitutes an empty string for Nothing, so every placeholder receives a
            ' value.
            AddingNewCommand.Parameters.AddWithValue("@Value1", If(val1, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value2", If(val2, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value3", If(val3, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value4", If(val4, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value5", If(val5, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value6", If(val6, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value7", If(val7, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value8", If(val8, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value9", If(val9, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value10", If(val10, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value11", If(val11, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value12", If(val12, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value37", If(val37, ""))
            AddingNewCommand.Parameters.AddWithValue("@Project_Name", pn)
            AddingNewCommand.Parameters.AddWithValue("@Material_Type", Material_Type)
            AddingNewCommand.Parameters.AddWithValue("@MAT_Num", MAT_Num.ToString)
            myConn.Open()
            AddingNewCommand.ExecuteNonQuery()
            myConn.Close()

        Next

        ' Input Rest Material
        Material_Type = "IA_BILN"
        ' These constants match saveNew's elastic rows: 0, 0, 1, stiffness, 0, 0, 0, -1. The loop
        ' fills val4, and Value9 to Value12 end up as empty strings.
        val1 = "0"
        val2 = "0"
        val3 = "1"
        val5 = "0"
        val6 = "0"
        val7 = "0"
        val8 = "-1"
        val9 = Nothing
        val10 = Nothing
        val11 = Nothing
        val12 = Nothing
        val37 = "Elastic Material Property"

        ' Based on the MAT's number, but I have to start with 4th
        For MAT_Num = 4 To 7
            If MAT_Num = 4 Or MAT_Num = 5 Then
                ' These are the same products as in saveNew, converted from text at run time and
                ' held in a Single. A non-numeric box throws here, after materials 1 to 3 have
                ' already been updated.
                ss = TextBox44.Text * TextBox45.Text
            ElseIf MAT_Num = 6 Then
                ss = 2 * TextBox44.Text * TextBox45.Text
            ElseIf MAT_Num = 7 Then
                ss = TextBox44.Text * TextBox49.Text
            End If

            val4 = ss.ToString
            sql = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            AddingNewCommand = New OleDbCommand(sql, myConn)
            AddingNewCommand.CommandType = CommandType.Text
            AddingNewCommand.Parameters.AddWithValue("@Value1", If(val1, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value2", If(val2, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value3", If(val3, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value4", If(val4, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value5", If(val5, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value6", If(val6, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value7", If(val7, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value8", If(val8, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value9", If(val9, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value10", If(val10, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value11", If(val11, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value12", If(val12, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value37", If(val37, ""))
            AddingNewCommand.Parameters.AddWithValue("@Project_Name", pn)
            AddingNewCommand.Parameters.AddWithValue("@Material_Type", Material_Type)
            AddingNewCommand.Parameters.AddWithValue("@MAT_Num", MAT_Num.ToString)
            myConn.Open()
            AddingNewCommand.ExecuteNonQuery()
            myConn.Close()

        Next

        'Input Brace Material
        Material_Type = "BRACE"
        ' val5 is not reset between the two passes. With no ComboBox8 selection, material 9 keeps
        ' material 8's code, as f01 does in saveNew.
        val1 = Nothing
        val2 = Nothing
        val3 = Nothing
        val4 = Nothing
        val5 = Nothing
        val6 = Nothing
        val7 = "-1"
        For MAT_Num = 8 To 9
            If MAT_Num = 8 Then
                val1 = F1TextBox.Text
                val2 = F2TextBox.Text
                val3 = F3TextBox.Text
                val4 = F4TextBox.Text
                If ComboBox7.SelectedIndex = 0 Then
                    val5 = "1"
                End If

                If ComboBox7.SelectedIndex = 1 Then
                    val5 = "1"
                End If

                If ComboBox7.SelectedIndex = 2 Then
                    val5 = "2"
                End If
                val6 = F5TextBox.Text
            End If
            If MAT_Num = 9 Then
                val1 = F8TextBox.Text
                val2 = F9TextBox.Text
                val3 = F10TextBox.Text
                val4 = F11TextBox.Text
                If ComboBox8.SelectedIndex = 0 Then
                    val5 = "1"
                End If
                If ComboBox8.SelectedIndex = 1 Then
                    val5 = "1"
                End If
                If ComboBox8.SelectedIndex = 2 Then
                    val5 = "2"
                End If
                val6 = F12TextBox.Text
            End If
            sql = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            AddingNewCommand = New OleDbCommand(sql, myConn)
            AddingNewCommand.CommandType = CommandType.Text
            AddingNewCommand.Parameters.AddWithValue("@Value1", If(val1, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value2", If(val2, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value3", If(val3, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value4", If(val4, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value5", If(val5, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value6", If(val6, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value7", If(val7, ""))
            AddingNewCommand.Parameters.AddWithValue("@Project_Name", pn)
            AddingNewCommand.Parameters.AddWithValue("@Material_Type", Material_Type)
            AddingNewCommand.Parameters.AddWithValue("@MAT_Num", MAT_Num.ToString)
            myConn.Open()
            AddingNewCommand.ExecuteNonQuery()
            myConn.Close()
        Next

        'Input Element
        Dim L11 As Double = Val(TextBox10.Text) / 2
        Element_Type = "IE3DBEAM"
        For ELE_Num = 1 To 4
            ' Only Value12 of IE3DBEAM members 1 to 4 changes, set to half of TextBox10; for
            ' example, 3 becomes 1.5. Members 10 to 17 share the type but fall outside the ELE_Num
            ' filter.
            sql = "UPDATE Element SET Value12 = ? Where Project_Name = ? AND Element_Type = ? AND ELE_Num = ?"
            AddingNewCommand = New OleDbCommand(sql, myConn)
            AddingNewCommand.CommandType = CommandType.Text
            AddingNewCommand.Parameters.AddWithValue("@Value12", L11.ToString)
            AddingNewCommand.Parameters.AddWithValue("@Project_Name", pn)
            AddingNewCommand.Parameters.AddWithValue("@Element_Type", Element_Type)
            AddingNewCommand.Parameters.AddWithValue("@ELE_Num", ELE_Num.ToString)
            myConn.Open()
            AddingNewCommand.ExecuteNonQuery()
            myConn.Close()
        Next


        'Input Force
        Dim aaaa As String = Nothing
        Dim jnum As String = Nothing
        Dim I7 As Integer

        ' This uses the same box-to-joint mapping and sign flip as saveNew's SOL01_Joint insert.
        ' The WHERE has no other key, so every row for that joint in the project gets the value.
        For I7 = 5 To 10
            If I7 = 5 Then
                aaaa = (-Val(TextBox78.Text)).ToString
                jnum = "5"
            End If
            If I7 = 6 Then
                aaaa = (-Val(TextBox69.Text)).ToString
                jnum = "6"
            End If
            If I7 = 7 Then
                aaaa = (-Val(TextBox70.Text)).ToString
                jnum = "7"
            End If
            If I7 = 8 Then
                aaaa = (-Val(TextBox71.Text)).ToString
                jnum = "8"
            End If
            If I7 = 9 Then
                aaaa = (-Val(TextBox72.Text)).ToString
                jnum = "9"
            End If
            If I7 = 10 Then
                aaaa = (-Val(TextBox79.Text)).ToString
                jnum = "10"
            End If

            sql = "UPDATE SOL01_Joint SET SOL01_Joint.VALUE = ? Where Project_Name = ? AND Joint_ID = ?"
            AddingNewCommand = New OleDbCommand(sql, myConn)
            AddingNewCommand.CommandType = CommandType.Text
            AddingNewCommand.Parameters.AddWithValue("@VALUE", aaaa)
            AddingNewCommand.Parameters.AddWithValue("@Project_Name", pn)
            AddingNewCommand.Parameters.AddWithValue("@Joint_ID", jnum)
            myConn.Open()
            AddingNewCommand.ExecuteNonQuery()
            myConn.Close()
        Next

        Dim Command3 As OleDbCommand
        Dim sql3 As String
        ' Member loads are deleted and reinserted rather than updated, because the number of
        ' dead-load rows can change between saves.
        sql3 = "Delete * from SOL01_Element Where Project_Name = ?"
        Command3 = New OleDbCommand(sql3, myConn)
        Command3.Parameters.AddWithValue("@Project_Name", pn)
        myConn.Open()
        Command3.ExecuteNonQuery()
        myConn.Close()
        Dim I As Integer = 0
        Material_Type = "'CONC'"
        Dim AAATest_ele_num As Integer = 5
        Dim One_Value As String = Nothing
        Dim Two_Value As String = Nothing
        Dim V14 As String = "Force in laocal element's Z direction"
        ' These inserts go through the typed table adapter, the same way saveNew writes them,
        ' rather than through myConn commands.
        Dim AAATestP As New AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        ' Starting to define Dead Load Value
        While I <= Integer2 - 1
            Dim PPPP As Double = CDbl(DeadLoadDataGridView.Rows(I).Cells(3).Value)

            If PPPP < 0 Then
                ilocate = AAATest_ele_num
                One_Value = (-DeadLoadDataGridView.Rows(I).Cells(2).Value).ToString
                Two_Value = String.Format("{0:0.0000}", (r1 + PPPP) / r1)
            End If


            If PPPP >= 0 And PPPP < rectLen Then
                ilocate = AAATest_ele_num + 1
                One_Value = (-DeadLoadDataGridView.Rows(I).Cells(2).Value).ToString
                Two_Value = String.Format("{0:0.0000}", (PPPP) / rectLen)
            End If

            If PPPP >= rectLen And PPPP < rectLen + rectWidth Then
                ilocate = AAATest_ele_num + 2
                One_Value = (-DeadLoadDataGridView.Rows(I).Cells(2).Value).ToString
                Two_Value = String.Format("{0:0.0000}", (PPPP - rectLen) / rectWidth)
            End If

            If PPPP >= rectLen + rectWidth And PPPP < rectLen + rectWidth + diameter Then
                ilocate = AAATest_ele_num + 3
                One_Value = (-DeadLoadDataGridView.Rows(I).Cells(2).Value).ToString
                Two_Value = String.Format("{0:0.0000}", (PPPP - rectLen - rectWidth) / diameter)
            End If

            If PPPP >= rectLen + rectWidth + diameter And PPPP <= rectLen + rectWidth + diameter + skewAngleD Then
                ilocate = AAATest_ele_num + 4
                One_Value = (-DeadLoadDataGridView.Rows(I).Cells(2).Value).ToString
                Two_Value = String.Format("{0:0.0000}", (PPPP - rectLen - rectWidth - diameter) / skewAngleD)
            End If
            AAATestP.Insert(pn, 1, ilocate, 0, 0, Material_Type, "Concentrated Load", "'FZ'", V14, One_Value, Two_Value, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
            I = I + 1
        End While

        'Input Uniformly Distributed Load
        Material_Type = "'UNIF'"
        Dim JJ As Integer

        ' The five uniform loads go back on members 5 to 9 with the sign flipped, completing the
        ' Integer2 + 5 rows counted in SOL01_MAXELD.
        For JJ = 5 To 9
            Select Case JJ
                Case 5
                    One_Value = (-Val(TextBox73.Text)).ToString
                Case 6
                    One_Value = (-Val(TextBox74.Text)).ToString
                Case 7
                    One_Value = (-Val(TextBox75.Text)).ToString
                Case 8
                    One_Value = (-Val(TextBox76.Text)).ToString
                Case 9
                    One_Value = (-Val(TextBox77.Text)).ToString
            End Select

            AAATestP.Insert(pn, 1, JJ, 0, 0, Material_Type, "Uniform Load", "'FZ'", V14, One_Value, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        'Input Maximum Displacement
        Dim Output_Step, Output_Value, Sol04_Step, Sol04_N As String
        ' Joint 21 is the driven joint and the only SOL04_Joint row saveNew creates.
        Output_Step = "21"
        Output_Value = TextBox11.Text

        sql = "UPDATE SOL04_Joint SET SOL04_VALUE = ? Where Project_Name = ? AND SOL04_Joint_ID = ?"
        mcidCmd = New OleDbCommand(sql, myConn)
        mcidCmd.CommandType = CommandType.Text
        mcidCmd.Parameters.AddWithValue("@SOL04_VALUE", Output_Value)
        mcidCmd.Parameters.AddWithValue("@Project_Name", pn)
        mcidCmd.Parameters.AddWithValue("@SOL04_Joint_ID", Output_Step)
        myConn.Open()
        mcidCmd.ExecuteNonQuery()
        myConn.Close()

        ' Step
        Sol04_Step = "DISP. FROM  0  TO  " & Output_Value

        Sol04_N = ComboBox5.Text

        ' Input SOL 04 Factor
        sql = "UPDATE SOL04_Factor SET SOL04Factor_STEP = ?, SOL04Factor_N = ? Where Project_Name = ?"
        fbaCMmd = New OleDbCommand(sql, myConn)
        fbaCMmd.CommandType = CommandType.Text
        fbaCMmd.Parameters.AddWithValue("@SOL04Factor_STEP", Sol04_Step)
        fbaCMmd.Parameters.AddWithValue("@SOL04Factor_N", Sol04_N)
        fbaCMmd.Parameters.AddWithValue("@Project_Name", pn)
        myConn.Open()
        fbaCMmd.ExecuteNonQuery()
        myConn.Close()
' Reached both after the last update and by the jump from a failed dead-load check.
LL:
        Finally
            myConn.Close()
        End Try
    End Sub
End Class
