Imports System.Data
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Math
Imports System.Drawing.Color
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports System

Partial Public Class SELLEZOFix6CBForm
    Inherits Form

    ''' <summary>
    ''' Writes a new project's model, keyed by the form title pn: the 15 joints of the six-column
    ''' bent (the column bases 1-6, the cap joints 11-18 and the displacement-controlled joint 21),
    ''' its restraints and the constraint that ties the cap joints to joint 21, 37 materials (the
    ''' 3D-BEAM cap and six per column), 13 members, the dead loads and the pushover settings.
    ''' Dead-load positions are checked first, so a rejected save writes nothing.
    ''' </summary>
    Private Sub saveNew()
        ' pn is taken from the form caption and keys every row inserted below. saveOld later uses
        ' the same key in its WHERE clauses. Nothing here checks whether rows for pn already
        ' exist. Each Insert runs as its own statement with no enclosing transaction, so an
        ' exception part way through leaves the rows already inserted in place.
        pn = Me.Text

        ' Val reads the leading number of the text with '.' as the decimal separator in any
        ' culture, and returns 0 for empty or non-numeric text, so a blank box gives a zero length
        ' rather than an error. D1 to D6 are the X gaps between cap joints 12 to 18. D7 is the gap
        ' from joint 11 back to joint 12. Xs and Es are the X and Z of joint 21.
        Dim D7 As Double = Val(TextBox5.Text)
        Dim D1 As Double = Val(TextBox6.Text)
        Dim D2 As Double = Val(TextBox7.Text)
        Dim D3 As Double = Val(TextBox8.Text)
        Dim D4 As Double = Val(TextBox9.Text)
        Dim D5 As Double = Val(S6TextBox.Text)
        Dim D6 As Double = Val(S7TextBox.Text)
        Dim Xs As Double = Val(XsTextBox.Text)
        Dim Es As Double = Val(EsTextBox.Text)
        ' The column heights, in the order of the columns and of the inelastic grid's rows.
        Dim heights() As TextBox = {TextBox1, TextBox2, TextBox3, TextBox4, L5TextBox, L6TextBox}
        ' x indexes grid rows and later element IDs, i counts joint and member passes, and At
        ' holds the joint number being written. All three are reused by several loops below, so
        ' each loop sets them itself before use.
        Dim x, i, At As Integer

        ' The same rows as saveOld: the last grid row is never read.
        Dim LastRow As Integer = DeadLoadDataGridView.RowCount - 1
        ' With D1 to D6 = 10, 12, 12, 12, 12, 10 the total is 68, so with D7 = 5 any location from
        ' -5 to 68 passes, while 68.1 or -5.1 stops the save before any row is inserted. An empty
        ' grid gives LastRow = -1, and the loop does not run.
        For x = 0 To LastRow - 1
            ' CDbl converts the cell with the current culture. A cell holding Nothing becomes 0
            ' and passes the check, while text that is not a number throws InvalidCastException
            ' out of saveNew before anything is written.
            If CDbl(DeadLoadDataGridView.Rows(x).Cells(3).Value) > D1 + D2 + D3 + D4 + D5 + D6 Then
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be " & _
                                       "greater than " & D1 + D2 + D3 + D4 + D5 + D6 & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                ' This method sets saveNewFail to 1 on a refusal but never sets it back to 0. The
                ' Exit Sub that follows is what keeps the refused save from writing anything.
                saveNewFail = 1
                Exit Sub
            End If
            If CDbl(DeadLoadDataGridView.Rows(x).Cells(3).Value) < -D7 Then
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be less than " & -D7 & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                saveNewFail = 1
                Exit Sub
            End If
        Next

        'adding data to 'Project_Info' table
        ' 15 joints, 3 restraint rows, 1 constraint, 37 materials and 13 members, as written below.
        ' The element load count is one concentrated load per dead-load row plus seven uniform loads.
        Dim ProjInfoTableAdapter As New AccessDatabase1DataSetTableAdapters.Project_InfoTableAdapter
        ' The fixed arguments after the model and title text are the same values, in the same
        ' order, that saveOld assigns to Model_Num through UIstep. (LastRow + 7) counts the
        ' element loads inserted further down. For example, a grid of 4 rows gives LastRow = 3,
        ' which is three concentrated loads plus seven uniform loads, so "10" is stored.
        ProjInfoTableAdapter.Insert(pn, ModelRichTextBox.Text, TitleRichTextBox.Text, "15", "1", "3", "0", "1", 1, "37", "13", "2", "1", "1", ".TRUE.", "Yes", "1", "APPLY DEAD LOADS AT CAPBEAM", "1", (LastRow + 7).ToString, "1", "INCREMEMTAL DISPLACEMENT CONTROL AT CAPBEAM", "0", "50000", ComboBox6.Text, ".TRUE.", "Yes", "0")

        '***************************
        ' input coordiantes
        '****************************
        ' Joints 1-6 are the column bases at -TextBox1 ... -L6TextBox below the cap joints 12-17;
        ' joint 11 is the overhang end at -D7 and joint 18 the cap's right end. The 15th pass
        ' writes joint 21 at (Xs, 0, Es).
        Dim ModalForce_X, Modal_Force_Z As Double
        ' One Coordinates row is inserted per joint, 15 in all. saveOld later updates X, Y and Z
        ' of these rows by Project_Name and Joint_ID, so the joint numbers written here are the
        ' keys it depends on.
        Dim CoordinatesTableAdapter As New AccessDatabase1DataSetTableAdapters.CoordinatesTableAdapter
        For i = 1 To 15
            ' Passes 1 to 6 take Z from the matching column height. A height of 30 puts base joint
            ' i at Z = -30, directly under its cap joint at Z = 0.
            If i <= 6 Then
                At = i
                Modal_Force_Z = -Val(heights(i - 1).Text)
            Else
                ' For passes 7 to 15 this gives 11 to 19. The Case 19 branch below turns 19 into
                ' 21, so joints 19 and 20 are never written.
                At = i + 4
                Modal_Force_Z = 0
            End If
            ' A base joint and the cap joint above it share one X, the running sum of the spans to
            ' its left. With D1 = 10 and D2 = 12, joints 3 and 14 both get X = 22. Y is always
            ' inserted as "0".
            Select Case At
                Case 1, 12
                    ModalForce_X = 0
                Case 2, 13
                    ModalForce_X = D1
                Case 3, 14
                    ModalForce_X = D1 + D2
                Case 4, 15
                    ModalForce_X = D1 + D2 + D3
                Case 5, 16
                    ModalForce_X = D1 + D2 + D3 + D4
                Case 6, 17
                    ModalForce_X = D1 + D2 + D3 + D4 + D5
                Case 11
                    ModalForce_X = -D7
                Case 18
                    ModalForce_X = D1 + D2 + D3 + D4 + D5 + D6
                Case 19
                    At = 21
                    ModalForce_X = Xs
                    Modal_Force_Z = Es
            End Select
            ' CStr formats the Double with the current culture, the same form saveOld parses back
            ' with CDbl when it updates these rows. CShort converts the joint number for the
            ' adapter's Joint_ID argument.
            CoordinatesTableAdapter.Insert(pn, CShort(At), CStr(ModalForce_X), "0", CStr(Modal_Force_Z), "1", "0", Nothing, Nothing, Nothing, Nothing)
        Next

        'adding data to 'Cosines' table
        Dim CosinesTableAdapter As New AccessDatabase1DataSetTableAdapters.CosinesTableAdapter
        ' One Cosines row is written per project, and saveOld does not touch this table.
        CosinesTableAdapter.Insert(pn, "1", "0", "0", "0", "1", "0")

        'Restraint table
        ' The bases 1-6 are fixed, the cap joints 11-18 are held in the plane and joint 21 takes
        ' the row SELLEZOFix2CBForm gives it; the constraint ties the cap joints 11-18 to it.
        Dim RestraintTableAdapter As New AccessDatabase1DataSetTableAdapters.RestraintsTableAdapter
        ' saveOld updates neither the Restraints nor the Constraints table, so these three
        ' restraint rows and the constraint row keep the values written here.
        RestraintTableAdapter.Insert(pn, CShort("1"), "1", "1", "1", "1", "1", "1", "5", "1")
        RestraintTableAdapter.Insert(pn, CShort("11"), "0", "1", "0", "1", "0", "1", "7", "1")
        RestraintTableAdapter.Insert(pn, CShort("21"), "1", "1", "0", "1", "0", "1", "0", "0")

        Dim ConstraintTableAdapter As New AccessDatabase1DataSetTableAdapters.ConstraintsTableAdapter
        ConstraintTableAdapter.Insert(pn, "0", "21", "11", "7", "1")

        '*************************************************
        'Element 1
        '**************************************************
        Dim Gmod As Double = Val(TextBox40.Text)
        Dim Emod As Double = Val(TextBox40.Text)
        Dim MaterialTableAdapter As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' After the type "3D-BEAM" and number "1", the first eight values are TextBox37, TextBox38
        ' and TextBox41 as typed, two zeros, Gmod + Emod, Gmod and Emod. saveOld's UPDATE writes
        ' Value1 to Value8 in this same order. All remaining parameters are Nothing.
        MaterialTableAdapter.Insert(pn, "3D-BEAM", "1", TextBox37.Text, TextBox38.Text, TextBox41.Text, "0", "0", CStr(Gmod + Emod), CStr(Gmod), CStr(Emod), Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        '*************************************************
        'Elements 2 to 37
        '**************************************************
        ' Row k of InelasticDataGridView (column k + 1) gives two identical HINGE records, MAT_Num
        ' 6k + 2 and 6k + 3, then four IA_BILN records, 6k + 4 to 6k + 7, the numbers member k + 1
        ' refers to. DL2 is the column height less half of TextBox10, halved.
        Dim DL2, fy, Dy, PP, Dp, MP, MARC, MP1, MResult, RY, M1Y, SY1 As Single
        Dim DyFy, X12, VALUE4, VALUE8, Plas1 As String
        Dim VAL1, VAL2, VALUE11, VALUE12, VALUE13, VALUE14, VALUE15, VALUE16 As String
        ' VALUE8 and Plas1 start as Nothing. If row 0's option text matches none of the four
        ' choices, its two HINGE records are inserted with Nothing in those slots.
        VALUE8 = Nothing
        Plas1 = Nothing
        Dim MAT_Num, row As Integer
        ' One pass per column. row is both the InelasticDataGridView row and the index into
        ' heights, so grid row k must describe the column whose height is heights(k). The material
        ' numbers written in this pass are those member row + 1 lists.
        For row = 0 To 5
            ' For example, a height of 30 and TextBox10 = 6 give (30 − 3) / 2 = 13.5.
            DL2 = (Val(heights(row).Text) - Val(TextBox10.Text) / 2) / 2
            ' Each cell Value is an Object assigned to a Single, so it is converted implicitly. A
            ' cell holding Nothing gives 0, and text that is not a number throws
            ' InvalidCastException after the earlier rows have already been inserted.
            fy = InelasticDataGridView.Rows(row).Cells(5).Value
            Dy = InelasticDataGridView.Rows(row).Cells(6).Value
            PP = InelasticDataGridView.Rows(row).Cells(7).Value
            Dp = InelasticDataGridView.Rows(row).Cells(8).Value
            MP = InelasticDataGridView.Rows(row).Cells(4).Value
            ' Worked example: fy = 50, MP = 2 and DL2 = 10 give MARC = 50 × (2 − 4/20) = 90. PP =
            ' 60 gives MP1 = 10 × 2 = 20 and MResult = 110. Dy = 0.3 gives RY = 0.3/90 ≈ 0.00333.
            ' Dp = 1.3 gives M1Y = 1.0/20 = 0.05 and SY1 ≈ 15.
            MARC = fy * (MP - MP * MP / (2 * DL2))
            MP1 = (PP - fy) * MP
            MResult = MARC + MP1
            RY = Dy / MARC
            M1Y = (Dp - Dy) / (MResult - MARC)
            SY1 = M1Y / RY
            ' DyFy is kept as text because it is written twice: as the sixth HINGE value and as
            ' Value4 of this column's first two IA_BILN records. Dy = 0.3 and fy = 50 give
            ' "0.006".
            DyFy = CStr(Dy / fy)
            ' ToString on a cell whose Value is Nothing throws NullReferenceException. Cells 9 and
            ' 13 to 20 of every row must therefore hold a value, or the save stops with the rows
            ' inserted so far left in place.
            X12 = InelasticDataGridView.Rows(row).Cells(9).Value.ToString

            ' If no option matches, VALUE8 and Plas1 keep their earlier values, as in saveOld.
            If InelasticDataGridView.Rows(row).Cells(12).Value.ToString = "No Interaction" Then
                VALUE8 = "0"
                Plas1 = "Axial load - moment interaction curve is not considered"
            End If
            If InelasticDataGridView.Rows(row).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
                VALUE8 = "1"
                Plas1 = "Axial load - moment interaction curve is considered"
            End If
            If InelasticDataGridView.Rows(row).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
                VALUE8 = "2"
                Plas1 = "Plastic rotation capacity interaction curve is considered"
            End If
            If InelasticDataGridView.Rows(row).Cells(12).Value.ToString = "Considering both Interactions" Then
                VALUE8 = "3"
                Plas1 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
            End If
            ' These eight cells pass through unchanged as the ninth to sixteenth HINGE values.
            ' saveOld writes Value9 to Value16 in the same order.
            VAL1 = InelasticDataGridView.Rows(row).Cells(13).Value.ToString
            VAL2 = InelasticDataGridView.Rows(row).Cells(14).Value.ToString
            VALUE11 = InelasticDataGridView.Rows(row).Cells(15).Value.ToString
            VALUE12 = InelasticDataGridView.Rows(row).Cells(16).Value.ToString
            VALUE13 = InelasticDataGridView.Rows(row).Cells(17).Value.ToString
            VALUE14 = InelasticDataGridView.Rows(row).Cells(18).Value.ToString
            VALUE15 = InelasticDataGridView.Rows(row).Cells(19).Value.ToString
            VALUE16 = InelasticDataGridView.Rows(row).Cells(20).Value.ToString

            ' Both HINGE records of a column are written with identical values. For row 2 they are
            ' MAT_Num 14 and 15, the first two materials member 3 lists, since 6 × 3 − 4 = 14.
            For MAT_Num = 6 * row + 2 To 6 * row + 3
                ' CStr turns the Singles MARC, Dy and SY1 into culture-formatted text. The two "0"
                ' values in the fourth and fifth slots match what saveOld binds from VALUE3 and
                ' VALUE5.
                MaterialTableAdapter.Insert(pn, "HINGE", CStr(MAT_Num), CStr(MARC), CStr(Dy), CStr(SY1), "0", "0", DyFy, X12, VALUE8, VAL1, VAL2, VALUE11, VALUE12, VALUE13, VALUE14, VALUE15, VALUE16, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Plas1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
            Next

            ' Value4 is DyFy for the first two IA_BILN records, cell 11 for the third and cell 10
            ' for the fourth.
            VALUE8 = "0"
            Plas1 = "Elastic Material Property"
            ' VALUE4 is set back to this column's DyFy before the inner loop, because the previous
            ' column's loop left it holding cell 10 of that row.
            VALUE4 = DyFy
            For MAT_Num = 6 * row + 4 To 6 * row + 7
                ' Example for row 1: MAT_Num 10 and 11 get DyFy, 12 gets cell 11 and 13 gets cell
                ' 10. The cell Object is converted to String implicitly, so a Nothing cell stays
                ' Nothing here.
                If MAT_Num = 6 * row + 6 Then
                    VALUE4 = InelasticDataGridView.Rows(row).Cells(11).Value
                End If
                If MAT_Num = 6 * row + 7 Then
                    VALUE4 = InelasticDataGridView.Rows(row).Cells(10).Value
                End If
                ' The fixed "0", "1", "0", "0", "0", "-1" around VALUE4 are the values saveOld
                ' binds from VALUE27, VALUE6, VALUE14, VALUE3, VALUE5 and X12. Those go into
                ' Value2, Value3 and Value5 to Value8, so both methods store the same IA_BILN
                ' record.
                MaterialTableAdapter.Insert(pn, "IA_BILN", CStr(MAT_Num), VALUE8, "0", "1", VALUE4, "0", "0", "0", "-1", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Plas1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
            Next
        Next

        'Elements
        ' Column i runs from base joint i to cap joint 11 + i with materials 6i - 4 to 6i + 1 and
        ' takes half of TextBox10, the value saveOld updates. Members 7 to 13 chain the cap joints
        ' 11 to 18 with material 1.
        Dim nd1 As Double = Val(TextBox10.Text) / 2
        ' nd1 is half of TextBox10, the same half each column height loses when DL2 is computed
        ' above. For example, TextBox10 = 6 stores "3" on all six column members.
        Dim ElementTableAdapter As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        ' Example: member 2 runs from base joint 2 to cap joint 13 and lists materials 8 to 13.
        ' These are HINGE 8 and 9 and IA_BILN 10 to 13, all written from grid row 1.
        For i = 1 To 6
            ElementTableAdapter.Insert(pn, CStr(i), "IE3DBEAM", "Member " & i, CStr(6 * i - 4), CStr(6 * i - 3), CStr(6 * i - 2), CStr(6 * i - 1), CStr(6 * i), CStr(6 * i + 1), CStr(i), CStr(11 + i), "0", "1", "0", "0", CStr(nd1), "0", "0", Nothing)
        Next
        ' Member i connects cap joints i + 4 and i + 5, so member 7 spans 11 to 12 over the
        ' overhang and member 13 spans 17 to 18. IDs 7 to 13 are the element IDs the dead loads
        ' below are placed on.
        For i = 7 To 13
            ElementTableAdapter.Insert(pn, CStr(i), "3D-BEAM", "Member " & i, "1", CStr(i + 4), CStr(i + 5), "0", "1", "0", "0", "0", "0", "000000", "0", Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        '*************************************************
        ' The joint loads on the cap joints 11 to 18 are stored negated.
        Dim jointLoads() As TextBox = {TextBox78, TextBox69, TextBox70, TextBox71, TextBox72, C5TextBox, C6TextBox, TextBox79}
        ' saveOld later updates these eight rows by Project_Name and Joint_ID, so one row per cap
        ' joint is all it expects to find.
        Dim Joint01TableAdapter As New AccessDatabase1DataSetTableAdapters.SOL01_JointTableAdapter
        ' At is reused here as the joint number. jointLoads(At − 11) pairs joint 11 with TextBox78
        ' and joint 18 with TextBox79, so a typed 250 is inserted as "-250".
        For At = 11 To 18
            Joint01TableAdapter.Insert(pn, "1", CStr(At), "0", "0", "'FZ'", (-Val(jointLoads(At - 11).Text)).ToString, "Force in JCS Z direction")
        Next

        '****************************************************
        'Add concentrated load values using adapter
        '*****************************************************'
        ' A negative location goes on element 7, measured from X = -D7; span k on element 7 + k,
        ' as a fraction of its length. As in saveOld, a load on a span boundary goes on the lower
        ' span, and a load at 0 on span 1.
        Dim spans() As Double = {D1, D2, D3, D4, D5, D6}
        ' SOL01_Load_ID, Material_Type and VALUE3 start as Nothing and are only overwritten by a
        ' matching test. A row that matches no test would reuse the previous row's element,
        ' magnitude and fraction.
        Dim SOL01_Load_ID As String = Nothing
        Dim Material_Type As String = Nothing
        Dim VALUE3 As String = Nothing
        Dim Loc, x0 As Double
        Dim SOL01_Local_Value As String = "Force in laocal element's Z direction"
        Dim SOL01_ELEMENTTableAdapter As New AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        ' Same row range as the validation loop and as the (LastRow + 7) count in Project_Info, so
        ' every validated row gives exactly one concentrated load.
        For x = 0 To LastRow - 1
            ' ToString throws if the cell's Value is Nothing. Val then reads the text's leading
            ' number with '.' as the separator.
            Loc = Val(DeadLoadDataGridView.Rows(x).Cells(3).Value.ToString)
            If Loc < 0 Then
                SOL01_Load_ID = "7"
                ' The late-bound negation converts the cell's value to a number first, so a cell
                ' holding 40 is stored as "-40". The negated magnitude travels in the variable
                ' named Material_Type.
                Material_Type = (-DeadLoadDataGridView.Rows(x).Cells(2).Value).ToString
                ' Example: D7 = 4 and Loc = -1 give (4 − 1) / 4 = "0.7500", measured from joint
                ' 11. A negative Loc never matches the span loop below, because x0 starts at 0 and
                ' only grows with non-negative spans.
                VALUE3 = String.Format("{0:0.0000}", (D7 + Loc) / D7)
            End If
            x0 = 0
            ' spans(i) is the length of element 8 + i, used both to find the span and to scale the
            ' fraction. Example with D1 = 10, D2 = 12, D3 = 12 and Loc = 25: spans 1 and 2 cover 0
            ' to 10 and 10 to 22, so x0 reaches 22 and span 3 gives element 10 at (25 − 22) / 12 =
            ' "0.2500".
            For i = 0 To 5
                If Loc >= x0 And Loc <= x0 + spans(i) Then
                    SOL01_Load_ID = CStr(8 + i)
                    Material_Type = (-DeadLoadDataGridView.Rows(x).Cells(2).Value).ToString
                    VALUE3 = String.Format("{0:0.0000}", (Loc - x0) / spans(i))
                    Exit For
                End If
                x0 = x0 + spans(i)
            Next
            ' CInt turns the element ID text into the integer the adapter takes. The load case is
            ' always 1, the same case the cap-joint loads above use.
            SOL01_ELEMENTTableAdapter.Insert(pn, 1, CInt(SOL01_Load_ID), 0, 0, "'CONC'", "Concentrated Load", "'FZ'", SOL01_Local_Value, Material_Type, VALUE3, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next
        ' One uniform load on each of elements 7 to 13: the "+ 7" in Project_Info.
        Dim uniformLoads() As TextBox = {TextBox73, TextBox74, TextBox75, TextBox76, TextBox77, W6TextBox, W7TextBox}
        ' x is passed straight to Insert as the element ID. uniformLoads(x − 7) pairs element 7
        ' with TextBox73 and element 13 with W7TextBox, and each entered value is negated.
        For x = 7 To 13
            SOL01_ELEMENTTableAdapter.Insert(pn, 1, x, 0, 0, "'UNIF'", "Uniform Load", "'FZ'", SOL01_Local_Value, (-Val(uniformLoads(x - 7).Text)).ToString, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' Row 1 asks for the X translation of joint 21, rows 2 to 14 for members 1 to 13,
        ' numbered 11 to 24.
        Dim OutputTableAdapter As New AccessDatabase1DataSetTableAdapters.SOL04_OutputOptTableAdapter
        ' x = 1 is the only joint request. The padded text "'ELE     '" is inserted exactly as
        ' written, spaces and quotes included.
        For x = 1 To 14
            If x = 1 Then
                OutputTableAdapter.Insert(pn, "'JOINT FX'", "JCS X Translation of a specific Joint", "21", CStr(10 + x), "0", "0", "0", Nothing, "No")
            Else
                OutputTableAdapter.Insert(pn, "'ELE     '", "Element Data", CStr(x - 1), CStr(10 + x), "0", "0", "0", Nothing, "No")
            End If
        Next

        '**********************************************************
        'input joint displacement in the type of INCREMENTAL DISPLACEMENT CONTROL
        '**********************************************************
        Dim Sol04JointTableAdapter As New AccessDatabase1DataSetTableAdapters.SOL04_JointTableAdapter
        ' Joint 21 gets one FX row whose value is the TextBox11 text, inserted without parsing.
        ' saveOld later updates this row by Project_Name and SOL04_Joint_ID = 21.
        Sol04JointTableAdapter.Insert(pn, "1", "21", "0", "0", "'FX'", "Force in JCS X direction", TextBox11.Text)
        Dim SOl4FactorTableAdapter As New AccessDatabase1DataSetTableAdapters.SOL04_FactorTableAdapter
        ' The step label ends with the same TextBox11 text, and ComboBox5 supplies the increment
        ' count. saveOld rewrites both fields for this project.
        SOl4FactorTableAdapter.Insert(pn, "DISP. FROM 0 TO " & TextBox11.Text, "1", "0", "0", ComboBox5.Text)

    End Sub

    ''' <summary>
    ''' Writes every input of this form to the project's rows, in a fixed order: a range check on
    ''' dead-load locations, the project text, 15 joint coordinates, 37 material records, six
    ''' element offsets and eight joint loads, then the element loads and the displacement-control
    ''' settings. Nearly every write is an UPDATE keyed on the project name, so those rows must
    ''' already exist. An UPDATE that matches no row changes nothing and raises no error.
    ''' </summary>
    Private Sub saveOld()
        ' The form caption is the project key for every statement below. Changing the caption
        ' changes which project's rows are written.
        pn = Me.Text
        ' The Try has no Catch. Any exception from a conversion, a grid cell or a database call
        ' leaves saveOld after the Finally block closes myConn. Both refused-save Exit Sub paths
        ' also pass through that Finally.
        Try

        Dim ModelDes, Title, Model_Num, SOL04_Nincr, SOL07MID, SOL01_GLOBAL_SSFC, SOL04_TYPE, SOL04_ID, SOL04_Joint_ID, SOL01_PLOD As String
        Dim PlotStep, NumberOfModes, SSFC, RPRTK, RPRTW, RPRTM, RPRTTI, NodeCount, UIstep, TITLE1, TITLE2 As String
        Dim SOL01_Joint_ID, SOL01_Joint_Value, SOL01_MAXELD, MAXELD, ModelSOL04_Increm, iwrite As String
        Dim Stiff_Par, SOL04_Tolerance, Examine, SBNC, SBNC2, SBDC, SOL04_VALUE As String
        Dim ModalForce_X, Modal_Force_Y, Modal_Force_Z As String
        Dim At As Integer

        Dim Material_Type, fyF1, EsF1, oripF1, Dens, Per As String
        Dim MAT_Num As Integer
        Dim Gmod, Emod, ES1 As Double
        Dim VALUE3, VALUE4, VALUE5, VALUE6, VALUE8, VALUE11, VALUE12, VALUE13, VALUE14, VALUE15, VALUE16, VALUE27 As String
        Dim VAL1, VAL2, X12, DyFy, Plas1 As String
        Dim DL2, fy, Dy, PP, Dp, MP As Single
        Dim M1, MARC, MP1, MResult, RY, M1Y, SY1 As Single

        Dim nd1 As Double
        Dim ELEMENT_ID As String
        Dim EL_Num As Integer
        Dim ddl7, SJLD As String
        Dim LoadValue As Double
        Dim SOL01_Element_ID, SOL01_Load_ID, SOL01_Brink_ID, SOL01_Local_Value As String
        Dim x, i As Integer

        ' DD1 to DD6 are the column heights from the same boxes saveNew reads through its heights
        ' array. Each becomes the negated Z of its base joint below.
        Dim DD1 As Double = Val(TextBox1.Text)
        Dim DD2 As Double = Val(TextBox2.Text)
        Dim DD3 As Double = Val(TextBox3.Text)
        Dim DD4 As Double = Val(TextBox4.Text)
        Dim DD5 As Double = Val(L5TextBox.Text)
        Dim DD6 As Double = Val(L6TextBox.Text)

        ' D1 to D7 drive the cap-joint X positions, the dead-load range check and the span
        ' fractions. Val gives 0 for blank text, so an empty span box gives a zero-length span.
        Dim D7 As Double = Val(TextBox5.Text)
        Dim D1 As Double = Val(TextBox6.Text)
        Dim D2 As Double = Val(TextBox7.Text)
        Dim D3 As Double = Val(TextBox8.Text)
        Dim D4 As Double = Val(TextBox9.Text)
        Dim D5 As Double = Val(S6TextBox.Text)
        Dim D6 As Double = Val(S7TextBox.Text)

        Dim Xs As Double = Val(XsTextBox.Text)
        Dim Es As Double = Val(EsTextBox.Text)
        ' RowCount − 1 is the index of the last grid row, and the loops below stop one short of
        ' it. With 5 rows, rows 0 to 3 are saved and MAXELD becomes "11".
        Dim LastRow As Integer = DeadLoadDataGridView.RowCount - 1

        ' These command variables are reused for many statements. Each assignment replaces the
        ' previous command object, whose parameters are not carried over.
        Dim newcmd As String
        Dim Cmdsel As OleDbCommand
        Dim Cmdmax As OleDbCommand
        Dim Cmdmin As OleDbCommand
        Dim cmddel As OleDbCommand

        ' This check runs before any write, so a rejected location leaves the database untouched.
        ' Only rows 0 to RowCount − 2 are checked, which is the same range saved later. A location
        ' from -D7 up passes; a negative one is placed on element 7 below.
        For x = 0 To LastRow - 1
            ' CDbl converts with the current culture. A cell holding Nothing becomes 0 and passes,
            ' while non-numeric text throws and leaves through the Finally block before anything
            ' is written.
            Dim Ttt As Double = CDbl(DeadLoadDataGridView.Rows(x).Cells(3).Value)
            If Ttt > D1 + D2 + D3 + D4 + D5 + D6 Then
                Dim dtemp As Double
                dtemp = D1 + D2 + D3 + D4 + D5 + D6
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be " & _
                                       "greater than " & dtemp & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                ' This flag is the only signal that the save was refused.
                saveOldFail = 1
                Exit Sub
            End If
            If Ttt < -D7 Then
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be less than " & -D7 & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                saveOldFail = 1
                Exit Sub
            End If
        Next

        'text of model files
        ModelDes = ModelRichTextBox.Text
        Title = TitleRichTextBox.Text

        ' These settings, together with the ones assigned after them, repeat in order the fixed
        ' Project_Info values saveNew inserts. Besides the model and title text, the UPDATE below
        ' writes only MAXELD and iwrite.
        Model_Num = "15"
        SOL04_Nincr = "1"
        SOL07MID = "3"
        SOL01_GLOBAL_SSFC = "0"
        SOL04_TYPE = "1"
        SOL04_ID = "1"

        SOL04_Joint_ID = "37"
        SOL01_PLOD = "13"

        PlotStep = "2"
        NumberOfModes = "1"
        SSFC = "1"
        RPRTK = ".TRUE."
        RPRTW = "Yes"
        NodeCount = "1"
        TITLE1 = "APPLY DEAD LOADS AT CAPBEAM"
        SOL01_Joint_ID = "1"

        '******************************************************

        MAXELD = (LastRow + 7).ToString
        ModelSOL04_Increm = "1"
        TITLE2 = "INCREMEMTAL DISPLACEMENT CONTROL AT CAPBEAM"
        SOL01_Joint_Value = "0"
        SOL01_MAXELD = "50000"
        ' The ComboBox6 text is stored as SOL04_IWRITE exactly as displayed, with no check against
        ' its list.
        iwrite = ComboBox6.Text
        RPRTM = ".TRUE."
        RPRTTI = "Yes"
        UIstep = "0"

        ' OleDb binds "?" placeholders by position, not by name. The array order must match the
        ' SET list followed by the WHERE list.
        Dim tempNewCommand() As String = {ModelDes, Title, MAXELD, iwrite, pn}
        ' MAXELD goes into the SOL01_MAXELD column. This keeps the stored element-load count equal
        ' to the concentrated rows plus the seven uniform loads re-inserted further down.
        newcmd = "UPDATE Project_Info SET Model = ?, Title = ?, SOL01_MAXELD = ?, SOL04_IWRITE = ?  Where Project_Name = ?"

        Cmdsel = New OleDbCommand(newcmd, myConn)
        Cmdsel.CommandType = CommandType.Text
        For Each arg As String In tempNewCommand
            ' Nothing is sent as an empty string so that every placeholder receives a value.
            Cmdsel.Parameters.AddWithValue("?", If(arg, ""))
        Next
        ' Each statement opens and closes myConn on its own, and no transaction spans them.
        ' Updates that already ran stay applied if a later statement throws.
        myConn.Open()
        Cmdsel.ExecuteNonQuery()
        myConn.Close()

        ModalForce_X = Nothing
        Modal_Force_Y = Nothing
        Modal_Force_Z = Nothing
        Stiff_Par = "1"
        SOL04_Tolerance = "0"
        Examine = Nothing
        SBNC = Nothing
        SBNC2 = Nothing
        SBDC = Nothing

        '***************************
        ' input coordiantes
        '****************************
        'Node order along x-axis
        For i = 1 To CInt(Model_Num)
            ' One pass per joint row saveNew inserted, 15 in all. Exactly one of the fifteen tests
            ' matches each pass and sets At and all three coordinates, so no value carries over
            ' from one joint to the next.
            If i = 1 Then
                At = 1
                ModalForce_X = CStr(0)
                Modal_Force_Y = CStr(0)
                Modal_Force_Z = CStr(-DD1)
            End If
            If i = 2 Then
                At = 2
                ModalForce_X = CStr(D1)
                Modal_Force_Y = CStr(0)
                Modal_Force_Z = CStr(-DD2)
            End If
            If i = 3 Then
                At = 3
                ModalForce_X = CStr(D1 + D2)
                Modal_Force_Y = CStr(0)
                Modal_Force_Z = CStr(-DD3)
            End If
            If i = 4 Then
                At = 4
                ModalForce_X = CStr(D1 + D2 + D3)
                Modal_Force_Y = CStr(0)
                Modal_Force_Z = CStr(-DD4)
            End If
            If i = 5 Then
                At = 5
                ModalForce_X = CStr(D1 + D2 + D3 + D4)
                Modal_Force_Y = CStr(0)
                Modal_Force_Z = CStr(-DD5)
            End If
            If i = 6 Then
                At = 6
                ModalForce_X = CStr(D1 + D2 + D3 + D4 + D5)
                Modal_Force_Y = CStr(0)
                Modal_Force_Z = CStr(-DD6)
            End If
            If i = 7 Then
                At = 11
                ModalForce_X = CStr(-D7)
                Modal_Force_Y = CStr(0)
                Modal_Force_Z = CStr(0)
            End If
            If i = 8 Then
                At = 12
                ModalForce_X = CStr(0)
                Modal_Force_Y = CStr(0)
                Modal_Force_Z = CStr(0)
            End If
            If i = 9 Then
                At = 13
                ModalForce_X = CStr(D1)
                Modal_Force_Y = CStr(0)
                Modal_Force_Z = CStr(0)
            End If
            If i = 10 Then
                At = 14
                ModalForce_X = CStr(D1 + D2)
                Modal_Force_Y = CStr(0)
                Modal_Force_Z = CStr(0)
            End If
            If i = 11 Then
                At = 15
                ModalForce_X = CStr(D1 + D2 + D3)
                Modal_Force_Y = CStr(0)
                Modal_Force_Z = CStr(0)
            End If
            If i = 12 Then
                At = 16
                ModalForce_X = CStr(D1 + D2 + D3 + D4)
                Modal_Force_Y = CStr(0)
                Modal_Force_Z = CStr(0)
            End If
            If i = 13 Then
                At = 17
                ModalForce_X = CStr(D1 + D2 + D3 + D4 + D5)
                Modal_Force_Y = CStr(0)
                Modal_Force_Z = CStr(0)
            End If
            If i = 14 Then
                At = 18
                ModalForce_X = CStr(D1 + D2 + D3 + D4 + D5 + D6)
                Modal_Force_Y = CStr(0)
                Modal_Force_Z = CStr(0)
            End If
            If i = 15 Then
                At = 21
                ModalForce_X = CStr(Xs)
                Modal_Force_Y = CStr(0)
                Modal_Force_Z = CStr(Es)
            End If
            ' Joint_IDs 7 to 10, 19 and 20 are never written by this loop.
            newcmd = "UPDATE Coordinates SET X = ?, Y = ?, Z = ?  Where Project_Name = ? AND Joint_ID = ?"
            ' A new command is built for every joint. Its five parameters are bound in SET then
            ' WHERE order, with At as an Integer matching Joint_ID.
            Cmdsel = New OleDbCommand(newcmd, myConn)
            Cmdsel.CommandType = CommandType.Text
            ' The coordinates were built with CStr and are parsed back with CDbl, both using the
            ' current culture.
            Cmdsel.Parameters.AddWithValue("?", CDbl(ModalForce_X))
            Cmdsel.Parameters.AddWithValue("?", CDbl(Modal_Force_Y))
            Cmdsel.Parameters.AddWithValue("?", CDbl(Modal_Force_Z))
            Cmdsel.Parameters.AddWithValue("?", pn)
            Cmdsel.Parameters.AddWithValue("?", At)
            myConn.Open()
            Cmdsel.ExecuteNonQuery()
            myConn.Close()
        Next i

        '*************************************************
        'Element 1
        '**************************************************
        Material_Type = Nothing
        ' MAT_Num 1 is the single 3D-BEAM record, the material that cap members 7 to 13 list.
        Material_Type = "3D-BEAM"
        MAT_Num = 1

        ' These three boxes are stored as typed, without Val, so their text reaches Value1 to
        ' Value3 unchanged.
        fyF1 = TextBox37.Text
        EsF1 = TextBox38.Text
        oripF1 = TextBox41.Text
        Dens = "0"
        Per = "0"
        ' Gmod and Emod both read TextBox40, so ES1 is twice that value: 1000 gives Gmod = Emod =
        ' 1000 and ES1 = 2000.
        Gmod = Val(TextBox40.Text)
        Emod = Val(TextBox40.Text)
        ES1 = Gmod + Emod

        ' The Double and Integer entries become text when this String array is built, so ES1,
        ' Gmod, Emod and MAT_Num are all bound as strings.
        Dim tempArguments5() As String = _
        {fyF1, EsF1, oripF1, Dens, Per, ES1, Gmod, Emod, pn, Material_Type, MAT_Num}
        ' The WHERE clause names both type and number, so this changes only the record saveNew
        ' wrote as "3D-BEAM" number 1.
        newcmd = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
        Cmdmin = New OleDbCommand(newcmd, myConn)
        Cmdmin.CommandType = CommandType.Text
        For Each arg As String In tempArguments5
            Cmdmin.Parameters.AddWithValue("?", If(arg, ""))
        Next
        myConn.Open()
        Cmdmin.ExecuteNonQuery()
        myConn.Close()

        '*************************************************
        'Element 2
        '**************************************************
        Material_Type = "HINGE"

        ' VALUE3 and VALUE5 fill Value4 and Value5 of every HINGE record with "0". Each IA_BILN
        ' block also sets them to "0", so later HINGE blocks still see "0".
        VALUE3 = "0"
        VALUE5 = "0"
        DyFy = Nothing
        X12 = Nothing
        VALUE8 = Nothing
        VAL1 = Nothing
        VAL2 = Nothing
        VALUE11 = Nothing
        VALUE12 = Nothing
        VALUE13 = Nothing
        VALUE14 = Nothing
        VALUE15 = Nothing
        VALUE16 = Nothing
        Plas1 = Nothing

        ' DL2 is the length from TextBox1, minus half of TextBox10, then halved: 20 and 4 give (20
        ' − 2) / 2 = 9. Each later block uses its own length box with the same TextBox10.
        DL2 = (Val(TextBox1.Text) - Val(TextBox10.Text) / 2) / 2
        ' Each cell is converted implicitly to Single. A cell holding Nothing gives 0, and
        ' non-numeric text throws, ending the save after the Project_Info, coordinate and 3D-BEAM
        ' updates have run.
        fy = InelasticDataGridView.Rows(0).Cells(5).Value
        Dy = InelasticDataGridView.Rows(0).Cells(6).Value
        PP = InelasticDataGridView.Rows(0).Cells(7).Value
        Dp = InelasticDataGridView.Rows(0).Cells(8).Value
        MP = InelasticDataGridView.Rows(0).Cells(4).Value

        M1 = 0.6667
        ' Worked example with fy = 100, MP = 3, DL2 = 9, Dy = 0.5, PP = 120, Dp = 2.5: MARC = 100
        ' × (3 − 9/18) = 250, MP1 = 20 × 3 = 60, RY = 0.002, M1Y = 2 / 60 ≈ 0.0333, SY1 ≈ 16.67.
        MARC = fy * (MP - MP * MP / (2 * DL2))
        MP1 = (PP - fy) * MP
        MResult = MARC + MP1
        RY = Dy / MARC
        ' MResult − MARC equals MP1, so PP = fy or MP = 0 divides by zero. Single arithmetic then
        ' gives Infinity or NaN instead of an exception, and that text is stored. The same holds
        ' for fy = 0 in DyFy.
        M1Y = (Dp - Dy) / (MResult - MARC)
        SY1 = M1Y / RY

        ' This DyFy also becomes Value4 of the next IA_BILN records, so this block must run before
        ' them. Dy = 0.5 and fy = 100 give 0.005.
        DyFy = Dy / fy
        ' Assigning the cell to a String leaves a Nothing value as Nothing. The If(arg, "")
        ' binding then sends it as an empty string instead of throwing.
        X12 = InelasticDataGridView.Rows(0).Cells(9).Value

        ' Matching is on the exact text. If no option matches, VALUE8 and Plas1 keep their earlier
        ' values: empty for row 0, and "0" with "Elastic Material Property" from the preceding
        ' IA_BILN block for rows 1 to 5. A cell whose Value is Nothing makes ToString throw.
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "No Interaction" Then
            VALUE8 = "0"
            Plas1 = "Axial load - moment interaction curve is not considered"

        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            VALUE8 = "1"
            Plas1 = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            VALUE8 = "2"
            Plas1 = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering both Interactions" Then
            VALUE8 = "3"
            Plas1 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        ' Cells 13 to 20 pass straight through to Value9 to Value16 of both HINGE records. A cell
        ' holding Nothing is stored as an empty string.
        VAL1 = InelasticDataGridView.Rows(0).Cells(13).Value
        VAL2 = InelasticDataGridView.Rows(0).Cells(14).Value
        VALUE11 = InelasticDataGridView.Rows(0).Cells(15).Value
        VALUE12 = InelasticDataGridView.Rows(0).Cells(16).Value
        VALUE13 = InelasticDataGridView.Rows(0).Cells(17).Value
        VALUE14 = InelasticDataGridView.Rows(0).Cells(18).Value
        VALUE15 = InelasticDataGridView.Rows(0).Cells(19).Value
        VALUE16 = InelasticDataGridView.Rows(0).Cells(20).Value
        ' Each row r (0 to 5) of InelasticDataGridView writes two identical HINGE records, MAT_Num
        ' 2 + 6r and 3 + 6r, then four IA_BILN records, 4 + 6r to 7 + 6r. MAT_Num 1 is the 3D-BEAM
        ' record, which makes 37 in all. Row 2, for example, fills HINGE 14–15 and IA_BILN 16–19.
        For MAT_Num = 2 To 3
            ' Building this String array converts the Singles MARC, Dy and SY1 to text with the
            ' current culture. With the example above, Value1 is "250" and Value3 about 16.67.
            Dim tempArguments12() As String = _
            {MARC, Dy, SY1, VALUE3, VALUE5, DyFy, X12, VALUE8, VAL1, VAL2, VALUE11, VALUE12, VALUE13, _
             VALUE14, VALUE15, VALUE16, Plas1, pn, Material_Type, MAT_Num}
            newcmd = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Cmdmin = New OleDbCommand(newcmd, myConn)
            Cmdmin.CommandType = CommandType.Text
            For Each arg As String In tempArguments12
                Cmdmin.Parameters.AddWithValue("?", If(arg, ""))
            Next
            myConn.Open()
            Cmdmin.ExecuteNonQuery()
            myConn.Close()
        Next


        ' IA_BILN overwrites VALUE8, VALUE14, VALUE3, VALUE5 and X12, which the hinge records just
        ' used. These assignments must therefore stay after the HINGE writes.
        Material_Type = "IA_BILN"
        VALUE27 = Nothing
        ' VALUE6 is set only here. The IA_BILN blocks for rows 1 to 5 rely on it keeping "1".
        VALUE6 = "1"
        VALUE4 = Nothing
        VALUE14 = Nothing

        VALUE8 = "0"
        VALUE27 = "0"
        ' DyFy is already text, so VALUE4 starts with the same string the HINGE records stored as
        ' Value6.
        VALUE4 = DyFy
        VALUE14 = "0"
        VALUE3 = "0"
        VALUE5 = "0"
        ' X12 now carries the "-1" for Value8, after its grid value from cell 9 has been written
        ' to the HINGE records.
        X12 = "-1"
        VAL1 = Nothing
        VAL2 = Nothing
        VALUE11 = Nothing
        VALUE12 = Nothing
        Plas1 = "Elastic Material Property"

        ' Value4 is DyFy for the first two records, cell 11 for the third and cell 10 for the
        ' fourth. Because each check only overwrites, VALUE4 is reset to DyFy at the start of
        ' every later IA_BILN block.
        For MAT_Num = 4 To 7
            If MAT_Num = 6 Then
                VALUE4 = InelasticDataGridView.Rows(0).Cells(11).Value
            End If
            If MAT_Num = 7 Then
                VALUE4 = InelasticDataGridView.Rows(0).Cells(10).Value
            End If

            ' VAL1, VAL2, VALUE11 and VALUE12 are Nothing, so Value9 to Value12 are set to empty
            ' strings. Value13 to Value16 are not in this statement and keep whatever they held.
            Dim tempArguments10() As String = _
            {VALUE8, VALUE27, VALUE6, VALUE4, VALUE14, VALUE3, VALUE5, X12, VAL1, VAL2, _
             VALUE11, VALUE12, Plas1, pn, Material_Type, MAT_Num}

            newcmd = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Cmdmin = New OleDbCommand(newcmd, myConn)
            Cmdmin.CommandType = CommandType.Text
            For Each arg As String In tempArguments10
                Cmdmin.Parameters.AddWithValue("?", If(arg, ""))
            Next
            myConn.Open()
            Cmdmin.ExecuteNonQuery()
            myConn.Close()

        Next

        ' Column 2 repeats the row-0 pattern with TextBox2 and grid row 1, writing HINGE 8 and 9
        ' and IA_BILN 10 to 13. VALUE6 still holds "1" from the first IA_BILN block.
        Material_Type = "HINGE"
        DL2 = (Val(TextBox2.Text) - Val(TextBox10.Text) / 2) / 2
        fy = InelasticDataGridView.Rows(1).Cells(5).Value
        Dy = InelasticDataGridView.Rows(1).Cells(6).Value
        PP = InelasticDataGridView.Rows(1).Cells(7).Value
        Dp = InelasticDataGridView.Rows(1).Cells(8).Value
        MP = InelasticDataGridView.Rows(1).Cells(4).Value

        M1 = 0.6667
        MARC = fy * (MP - MP * MP / (2 * DL2))
        MP1 = (PP - fy) * MP
        MResult = MARC + MP1
        RY = Dy / MARC
        M1Y = (Dp - Dy) / (MResult - MARC)
        SY1 = M1Y / RY

        DyFy = Dy / fy
        X12 = InelasticDataGridView.Rows(1).Cells(9).Value

        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "No Interaction" Then
            VALUE8 = "0"
            Plas1 = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            VALUE8 = "1"
            Plas1 = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            VALUE8 = "2"
            Plas1 = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering both Interactions" Then
            VALUE8 = "3"
            Plas1 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        VAL1 = InelasticDataGridView.Rows(1).Cells(13).Value
        VAL2 = InelasticDataGridView.Rows(1).Cells(14).Value
        VALUE11 = InelasticDataGridView.Rows(1).Cells(15).Value
        VALUE12 = InelasticDataGridView.Rows(1).Cells(16).Value
        VALUE13 = InelasticDataGridView.Rows(1).Cells(17).Value
        VALUE14 = InelasticDataGridView.Rows(1).Cells(18).Value
        VALUE15 = InelasticDataGridView.Rows(1).Cells(19).Value
        VALUE16 = InelasticDataGridView.Rows(1).Cells(20).Value
        ' MAT_Num 8 and 9 are the first two materials member 2 lists, since 6 × 2 − 4 = 8.
        For MAT_Num = 8 To 9
            Dim tempArguments12() As String = _
            {MARC, Dy, SY1, VALUE3, VALUE5, DyFy, X12, VALUE8, VAL1, VAL2, VALUE11, VALUE12, VALUE13, _
             VALUE14, VALUE15, VALUE16, Plas1, pn, Material_Type, MAT_Num}
            newcmd = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Cmdmin = New OleDbCommand(newcmd, myConn)
            Cmdmin.CommandType = CommandType.Text
            For Each arg As String In tempArguments12
                Cmdmin.Parameters.AddWithValue("?", If(arg, ""))
            Next
            myConn.Open()
            Cmdmin.ExecuteNonQuery()
            myConn.Close()
        Next


        Material_Type = "IA_BILN"

        ' These resets restore the IA_BILN values that the row-1 HINGE block overwrote: VALUE8 and
        ' VALUE14 from the grid, and X12 from cell 9.
        VALUE8 = "0"
        VALUE27 = "0"
        VALUE4 = DyFy
        VALUE14 = "0"
        VALUE3 = "0"
        VALUE5 = "0"
        X12 = "-1"
        VAL1 = Nothing
        VAL2 = Nothing
        VALUE11 = Nothing
        VALUE12 = Nothing
        Plas1 = "Elastic Material Property"

        For MAT_Num = 10 To 13
            If MAT_Num = 12 Then
                VALUE4 = InelasticDataGridView.Rows(1).Cells(11).Value
            End If
            If MAT_Num = 13 Then
                VALUE4 = InelasticDataGridView.Rows(1).Cells(10).Value
            End If

            Dim tempArguments10() As String = _
            {VALUE8, VALUE27, VALUE6, VALUE4, VALUE14, VALUE3, VALUE5, X12, VAL1, VAL2, _
             VALUE11, VALUE12, Plas1, pn, Material_Type, MAT_Num}

            newcmd = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Cmdmin = New OleDbCommand(newcmd, myConn)
            Cmdmin.CommandType = CommandType.Text
            For Each arg As String In tempArguments10
                Cmdmin.Parameters.AddWithValue("?", If(arg, ""))
            Next
            myConn.Open()
            Cmdmin.ExecuteNonQuery()
            myConn.Close()

        Next

        ' Column 3 uses TextBox3 and grid row 2, writing HINGE 14 and 15 and IA_BILN 16 to 19, the
        ' materials of member 3.
        Material_Type = "HINGE"
        DL2 = (Val(TextBox3.Text) - Val(TextBox10.Text) / 2) / 2
        fy = InelasticDataGridView.Rows(2).Cells(5).Value
        Dy = InelasticDataGridView.Rows(2).Cells(6).Value
        PP = InelasticDataGridView.Rows(2).Cells(7).Value
        Dp = InelasticDataGridView.Rows(2).Cells(8).Value
        MP = InelasticDataGridView.Rows(2).Cells(4).Value

        M1 = 0.6667
        MARC = fy * (MP - MP * MP / (2 * DL2))
        MP1 = (PP - fy) * MP
        MResult = MARC + MP1
        RY = Dy / MARC
        M1Y = (Dp - Dy) / (MResult - MARC)
        SY1 = M1Y / RY

        DyFy = Dy / fy
        X12 = InelasticDataGridView.Rows(2).Cells(9).Value

        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "No Interaction" Then
            VALUE8 = "0"
            Plas1 = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            VALUE8 = "1"
            Plas1 = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            VALUE8 = "2"
            Plas1 = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "Considering both Interactions" Then
            VALUE8 = "3"
            Plas1 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        VAL1 = InelasticDataGridView.Rows(2).Cells(13).Value
        VAL2 = InelasticDataGridView.Rows(2).Cells(14).Value
        VALUE11 = InelasticDataGridView.Rows(2).Cells(15).Value
        VALUE12 = InelasticDataGridView.Rows(2).Cells(16).Value
        VALUE13 = InelasticDataGridView.Rows(2).Cells(17).Value
        VALUE14 = InelasticDataGridView.Rows(2).Cells(18).Value
        VALUE15 = InelasticDataGridView.Rows(2).Cells(19).Value
        VALUE16 = InelasticDataGridView.Rows(2).Cells(20).Value
        For MAT_Num = 14 To 15
            Dim tempArguments12() As String = _
            {MARC, Dy, SY1, VALUE3, VALUE5, DyFy, X12, VALUE8, VAL1, VAL2, VALUE11, VALUE12, VALUE13, _
             VALUE14, VALUE15, VALUE16, Plas1, pn, Material_Type, MAT_Num}
            newcmd = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Cmdmin = New OleDbCommand(newcmd, myConn)
            Cmdmin.CommandType = CommandType.Text
            For Each arg As String In tempArguments12
                Cmdmin.Parameters.AddWithValue("?", If(arg, ""))
            Next
            myConn.Open()
            Cmdmin.ExecuteNonQuery()
            myConn.Close()
        Next


        Material_Type = "IA_BILN"

        VALUE8 = "0"
        VALUE27 = "0"
        VALUE4 = DyFy
        VALUE14 = "0"
        VALUE3 = "0"
        VALUE5 = "0"
        X12 = "-1"
        VAL1 = Nothing
        VAL2 = Nothing
        VALUE11 = Nothing
        VALUE12 = Nothing
        Plas1 = "Elastic Material Property"

        ' VALUE4 is DyFy for 16 and 17, then cell 11 of grid row 2 for 18 and cell 10 for 19.
        For MAT_Num = 16 To 19
            If MAT_Num = 18 Then
                VALUE4 = InelasticDataGridView.Rows(2).Cells(11).Value
            End If
            If MAT_Num = 19 Then
                VALUE4 = InelasticDataGridView.Rows(2).Cells(10).Value
            End If

            Dim tempArguments10() As String = _
            {VALUE8, VALUE27, VALUE6, VALUE4, VALUE14, VALUE3, VALUE5, X12, VAL1, VAL2, _
             VALUE11, VALUE12, Plas1, pn, Material_Type, MAT_Num}

            newcmd = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Cmdmin = New OleDbCommand(newcmd, myConn)
            Cmdmin.CommandType = CommandType.Text
            For Each arg As String In tempArguments10
                Cmdmin.Parameters.AddWithValue("?", If(arg, ""))
            Next
            myConn.Open()
            Cmdmin.ExecuteNonQuery()
            myConn.Close()

        Next

        ' Column 4 uses TextBox4 and grid row 3, writing HINGE 20 and 21 and IA_BILN 22 to 25, the
        ' materials of member 4.
        Material_Type = "HINGE"
        DL2 = (Val(TextBox4.Text) - Val(TextBox10.Text) / 2) / 2
        fy = InelasticDataGridView.Rows(3).Cells(5).Value
        Dy = InelasticDataGridView.Rows(3).Cells(6).Value
        PP = InelasticDataGridView.Rows(3).Cells(7).Value
        Dp = InelasticDataGridView.Rows(3).Cells(8).Value
        MP = InelasticDataGridView.Rows(3).Cells(4).Value

        M1 = 0.6667
        MARC = fy * (MP - MP * MP / (2 * DL2))
        MP1 = (PP - fy) * MP
        MResult = MARC + MP1
        RY = Dy / MARC
        M1Y = (Dp - Dy) / (MResult - MARC)
        SY1 = M1Y / RY

        DyFy = Dy / fy
        X12 = InelasticDataGridView.Rows(3).Cells(9).Value

        If InelasticDataGridView.Rows(3).Cells(12).Value.ToString = "No Interaction" Then
            VALUE8 = "0"
            Plas1 = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(3).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            VALUE8 = "1"
            Plas1 = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(3).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            VALUE8 = "2"
            Plas1 = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(3).Cells(12).Value.ToString = "Considering both Interactions" Then
            VALUE8 = "3"
            Plas1 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        VAL1 = InelasticDataGridView.Rows(3).Cells(13).Value
        VAL2 = InelasticDataGridView.Rows(3).Cells(14).Value
        VALUE11 = InelasticDataGridView.Rows(3).Cells(15).Value
        VALUE12 = InelasticDataGridView.Rows(3).Cells(16).Value
        VALUE13 = InelasticDataGridView.Rows(3).Cells(17).Value
        VALUE14 = InelasticDataGridView.Rows(3).Cells(18).Value
        VALUE15 = InelasticDataGridView.Rows(3).Cells(19).Value
        VALUE16 = InelasticDataGridView.Rows(3).Cells(20).Value
        For MAT_Num = 20 To 21
            Dim tempArguments12() As String = _
            {MARC, Dy, SY1, VALUE3, VALUE5, DyFy, X12, VALUE8, VAL1, VAL2, VALUE11, VALUE12, VALUE13, _
             VALUE14, VALUE15, VALUE16, Plas1, pn, Material_Type, MAT_Num}
            newcmd = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Cmdmin = New OleDbCommand(newcmd, myConn)
            Cmdmin.CommandType = CommandType.Text
            For Each arg As String In tempArguments12
                Cmdmin.Parameters.AddWithValue("?", If(arg, ""))
            Next
            myConn.Open()
            Cmdmin.ExecuteNonQuery()
            myConn.Close()
        Next


        Material_Type = "IA_BILN"

        VALUE8 = "0"
        VALUE27 = "0"
        VALUE4 = DyFy
        VALUE14 = "0"
        VALUE3 = "0"
        VALUE5 = "0"
        X12 = "-1"
        VAL1 = Nothing
        VAL2 = Nothing
        VALUE11 = Nothing
        VALUE12 = Nothing
        Plas1 = "Elastic Material Property"

        For MAT_Num = 22 To 25
            If MAT_Num = 24 Then
                VALUE4 = InelasticDataGridView.Rows(3).Cells(11).Value
            End If
            If MAT_Num = 25 Then
                VALUE4 = InelasticDataGridView.Rows(3).Cells(10).Value
            End If

            Dim tempArguments10() As String = _
            {VALUE8, VALUE27, VALUE6, VALUE4, VALUE14, VALUE3, VALUE5, X12, VAL1, VAL2, _
             VALUE11, VALUE12, Plas1, pn, Material_Type, MAT_Num}

            newcmd = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Cmdmin = New OleDbCommand(newcmd, myConn)
            Cmdmin.CommandType = CommandType.Text
            For Each arg As String In tempArguments10
                Cmdmin.Parameters.AddWithValue("?", If(arg, ""))
            Next
            myConn.Open()
            Cmdmin.ExecuteNonQuery()
            myConn.Close()

        Next

        ' Column 5 reads its height from L5TextBox and its properties from grid row 4, writing
        ' HINGE 26 and 27 and IA_BILN 28 to 31 for member 5.
        Material_Type = "HINGE"
        DL2 = (Val(L5TextBox.Text) - Val(TextBox10.Text) / 2) / 2
        fy = InelasticDataGridView.Rows(4).Cells(5).Value
        Dy = InelasticDataGridView.Rows(4).Cells(6).Value
        PP = InelasticDataGridView.Rows(4).Cells(7).Value
        Dp = InelasticDataGridView.Rows(4).Cells(8).Value
        MP = InelasticDataGridView.Rows(4).Cells(4).Value

        M1 = 0.6667
        MARC = fy * (MP - MP * MP / (2 * DL2))
        MP1 = (PP - fy) * MP
        MResult = MARC + MP1
        RY = Dy / MARC
        M1Y = (Dp - Dy) / (MResult - MARC)
        SY1 = M1Y / RY

        DyFy = Dy / fy
        X12 = InelasticDataGridView.Rows(4).Cells(9).Value

        If InelasticDataGridView.Rows(4).Cells(12).Value.ToString = "No Interaction" Then
            VALUE8 = "0"
            Plas1 = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(4).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            VALUE8 = "1"
            Plas1 = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(4).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            VALUE8 = "2"
            Plas1 = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(4).Cells(12).Value.ToString = "Considering both Interactions" Then
            VALUE8 = "3"
            Plas1 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        VAL1 = InelasticDataGridView.Rows(4).Cells(13).Value
        VAL2 = InelasticDataGridView.Rows(4).Cells(14).Value
        VALUE11 = InelasticDataGridView.Rows(4).Cells(15).Value
        VALUE12 = InelasticDataGridView.Rows(4).Cells(16).Value
        VALUE13 = InelasticDataGridView.Rows(4).Cells(17).Value
        VALUE14 = InelasticDataGridView.Rows(4).Cells(18).Value
        VALUE15 = InelasticDataGridView.Rows(4).Cells(19).Value
        VALUE16 = InelasticDataGridView.Rows(4).Cells(20).Value
        For MAT_Num = 26 To 27
            Dim tempArguments12() As String = _
            {MARC, Dy, SY1, VALUE3, VALUE5, DyFy, X12, VALUE8, VAL1, VAL2, VALUE11, VALUE12, VALUE13, _
             VALUE14, VALUE15, VALUE16, Plas1, pn, Material_Type, MAT_Num}
            newcmd = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Cmdmin = New OleDbCommand(newcmd, myConn)
            Cmdmin.CommandType = CommandType.Text
            For Each arg As String In tempArguments12
                Cmdmin.Parameters.AddWithValue("?", If(arg, ""))
            Next
            myConn.Open()
            Cmdmin.ExecuteNonQuery()
            myConn.Close()
        Next


        Material_Type = "IA_BILN"

        VALUE8 = "0"
        VALUE27 = "0"
        VALUE4 = DyFy
        VALUE14 = "0"
        VALUE3 = "0"
        VALUE5 = "0"
        X12 = "-1"
        VAL1 = Nothing
        VAL2 = Nothing
        VALUE11 = Nothing
        VALUE12 = Nothing
        Plas1 = "Elastic Material Property"

        For MAT_Num = 28 To 31
            If MAT_Num = 30 Then
                VALUE4 = InelasticDataGridView.Rows(4).Cells(11).Value
            End If
            If MAT_Num = 31 Then
                VALUE4 = InelasticDataGridView.Rows(4).Cells(10).Value
            End If

            Dim tempArguments10() As String = _
            {VALUE8, VALUE27, VALUE6, VALUE4, VALUE14, VALUE3, VALUE5, X12, VAL1, VAL2, _
             VALUE11, VALUE12, Plas1, pn, Material_Type, MAT_Num}

            newcmd = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Cmdmin = New OleDbCommand(newcmd, myConn)
            Cmdmin.CommandType = CommandType.Text
            For Each arg As String In tempArguments10
                Cmdmin.Parameters.AddWithValue("?", If(arg, ""))
            Next
            myConn.Open()
            Cmdmin.ExecuteNonQuery()
            myConn.Close()

        Next

        ' Column 6 uses L6TextBox and grid row 5, writing HINGE 32 and 33 and IA_BILN 34 to 37.
        ' MAT_Num 37 is the last of the 37 material records saveNew created.
        Material_Type = "HINGE"
        DL2 = (Val(L6TextBox.Text) - Val(TextBox10.Text) / 2) / 2
        fy = InelasticDataGridView.Rows(5).Cells(5).Value
        Dy = InelasticDataGridView.Rows(5).Cells(6).Value
        PP = InelasticDataGridView.Rows(5).Cells(7).Value
        Dp = InelasticDataGridView.Rows(5).Cells(8).Value
        MP = InelasticDataGridView.Rows(5).Cells(4).Value

        M1 = 0.6667
        MARC = fy * (MP - MP * MP / (2 * DL2))
        MP1 = (PP - fy) * MP
        MResult = MARC + MP1
        RY = Dy / MARC
        M1Y = (Dp - Dy) / (MResult - MARC)
        SY1 = M1Y / RY

        DyFy = Dy / fy
        X12 = InelasticDataGridView.Rows(5).Cells(9).Value

        If InelasticDataGridView.Rows(5).Cells(12).Value.ToString = "No Interaction" Then
            VALUE8 = "0"
            Plas1 = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(5).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            VALUE8 = "1"
            Plas1 = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(5).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            VALUE8 = "2"
            Plas1 = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(5).Cells(12).Value.ToString = "Considering both Interactions" Then
            VALUE8 = "3"
            Plas1 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        VAL1 = InelasticDataGridView.Rows(5).Cells(13).Value
        VAL2 = InelasticDataGridView.Rows(5).Cells(14).Value
        VALUE11 = InelasticDataGridView.Rows(5).Cells(15).Value
        VALUE12 = InelasticDataGridView.Rows(5).Cells(16).Value
        VALUE13 = InelasticDataGridView.Rows(5).Cells(17).Value
        VALUE14 = InelasticDataGridView.Rows(5).Cells(18).Value
        VALUE15 = InelasticDataGridView.Rows(5).Cells(19).Value
        VALUE16 = InelasticDataGridView.Rows(5).Cells(20).Value
        For MAT_Num = 32 To 33
            Dim tempArguments12() As String = _
            {MARC, Dy, SY1, VALUE3, VALUE5, DyFy, X12, VALUE8, VAL1, VAL2, VALUE11, VALUE12, VALUE13, _
             VALUE14, VALUE15, VALUE16, Plas1, pn, Material_Type, MAT_Num}
            newcmd = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Cmdmin = New OleDbCommand(newcmd, myConn)
            Cmdmin.CommandType = CommandType.Text
            For Each arg As String In tempArguments12
                Cmdmin.Parameters.AddWithValue("?", If(arg, ""))
            Next
            myConn.Open()
            Cmdmin.ExecuteNonQuery()
            myConn.Close()
        Next


        Material_Type = "IA_BILN"

        VALUE8 = "0"
        VALUE27 = "0"
        VALUE4 = DyFy
        VALUE14 = "0"
        VALUE3 = "0"
        VALUE5 = "0"
        X12 = "-1"
        VAL1 = Nothing
        VAL2 = Nothing
        VALUE11 = Nothing
        VALUE12 = Nothing
        Plas1 = "Elastic Material Property"

        For MAT_Num = 34 To 37
            If MAT_Num = 36 Then
                VALUE4 = InelasticDataGridView.Rows(5).Cells(11).Value
            End If
            If MAT_Num = 37 Then
                VALUE4 = InelasticDataGridView.Rows(5).Cells(10).Value
            End If

            Dim tempArguments10() As String = _
            {VALUE8, VALUE27, VALUE6, VALUE4, VALUE14, VALUE3, VALUE5, X12, VAL1, VAL2, _
             VALUE11, VALUE12, Plas1, pn, Material_Type, MAT_Num}

            newcmd = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Cmdmin = New OleDbCommand(newcmd, myConn)
            Cmdmin.CommandType = CommandType.Text
            For Each arg As String In tempArguments10
                Cmdmin.Parameters.AddWithValue("?", If(arg, ""))
            Next
            myConn.Open()
            Cmdmin.ExecuteNonQuery()
            myConn.Close()

        Next

        '*************************************************
        'node distance
        '*****************************

        nd1 = Val(TextBox10.Text) / 2
        ' Only Value12 of the six IE3DBEAM members changes. Their joints and material numbers,
        ' inserted by saveNew, are left as they were.
        ELEMENT_ID = "IE3DBEAM"
        For EL_Num = 1 To 6
            Dim tempArguments As String()
            ' The Double nd1 and the Integer EL_Num become text in this String array. TextBox10 =
            ' 4 stores "2" for each of members 1 to 6.
            tempArguments = {nd1, pn, ELEMENT_ID, EL_Num}
            newcmd = "UPDATE Element SET Value12 = ? Where Project_Name = ? AND Element_Type = ? AND ELE_Num = ?"
            Dim cmdhing As OleDbCommand
            cmdhing = New OleDbCommand(newcmd, myConn)
            cmdhing.CommandType = CommandType.Text
            For Each arg As String In tempArguments
                cmdhing.Parameters.AddWithValue("?", If(arg, ""))
            Next
            myConn.Open()
            cmdhing.ExecuteNonQuery()
            myConn.Close()
        Next

        '*************************************************
        ddl7 = Nothing
        SJLD = Nothing
        ' x from 7 to 14 maps to Joint_ID x + 4, that is 11 to 18, the joints placed at Z = 0.
        ' Entered values are negated before storage: 250 is stored as "-250".
        For x = 7 To 14
            If x = 7 Then
                LoadValue = -Val(TextBox78.Text)
                ddl7 = LoadValue.ToString
                SJLD = "11"
            End If
            If x = 8 Then
                LoadValue = -Val(TextBox69.Text)
                ddl7 = LoadValue.ToString
                SJLD = "12"
            End If
            If x = 9 Then
                LoadValue = -Val(TextBox70.Text)
                ddl7 = LoadValue.ToString
                SJLD = "13"
            End If
            If x = 10 Then
                LoadValue = -Val(TextBox71.Text)
                ddl7 = LoadValue.ToString
                SJLD = "14"
            End If
            If x = 11 Then
                LoadValue = -Val(TextBox72.Text)
                ddl7 = LoadValue.ToString
                SJLD = "15"
            End If
            If x = 12 Then
                LoadValue = -Val(C5TextBox.Text)
                ddl7 = LoadValue.ToString
                SJLD = "16"
            End If
            If x = 13 Then
                LoadValue = -Val(C6TextBox.Text)
                ddl7 = LoadValue.ToString
                SJLD = "17"
            End If
            If x = 14 Then
                LoadValue = -Val(TextBox79.Text)
                ddl7 = LoadValue.ToString
                SJLD = "18"
            End If
            ' The WHERE clause has no load-case column, so every SOL01_Joint row of this project
            ' with that Joint_ID receives the value.
            newcmd = "UPDATE SOL01_Joint SET SOL01_Joint.VALUE = ?  Where Project_Name = ?  AND Joint_ID = ?"
            Cmdmin = New OleDbCommand(newcmd, myConn)
            Cmdmin.CommandType = CommandType.Text
            Cmdmin.Parameters.AddWithValue("?", ddl7)
            Cmdmin.Parameters.AddWithValue("?", pn)
            Cmdmin.Parameters.AddWithValue("?", SJLD)
            myConn.Open()
            Cmdmin.ExecuteNonQuery()
            myConn.Close()
        Next

        '*****************************************************'
        'Delete previous for adding new data
        '*****************************************************'
        SOL01_Element_ID = "Delete * from SOL01_Element Where Project_Name = ?"
        ' The number of concentrated loads can change between saves, so all element-load rows,
        ' uniform ones included, are deleted and re-inserted rather than updated. If an Insert
        ' below throws, the delete stays applied along with only the loads inserted before the
        ' error.
        cmddel = New OleDbCommand(SOL01_Element_ID, myConn)
        cmddel.Parameters.AddWithValue("?", pn)
        myConn.Open()
        cmddel.ExecuteNonQuery()
        myConn.Close()

        '****************************************************
        'Add concentrated load values using adapter
        '*****************************************************'
        SOL01_Load_ID = Nothing
        ' The single quotes are part of the stored text, as they are in "'FZ'" and "'UNIF'".
        SOL01_Brink_ID = "'CONC'"
        Material_Type = Nothing
        VALUE3 = Nothing
        SOL01_Local_Value = "Force in laocal element's Z direction"
        Dim SOL01_ELEMENTTableAdapter As New AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        ' This uses the same row range as the validation loop and the MAXELD count. Material_Type
        ' carries the negated magnitude from cell 2 here, not a material name.
        For x = 0 To LastRow - 1
            ' ToString on a cell whose Value is Nothing throws NullReferenceException, and the
            ' delete above has already run by then.
            Dim Loc As String = DeadLoadDataGridView.Rows(x).Cells(3).Value.ToString
            ' A negative location goes on element 7. Its fraction is measured from X = −D7 as (D7
            ' + Loc) / D7, so D7 = 5 and Loc = −2 give 0.6000. The "0.0000" format rounds to four
            ' decimals and uses the current culture's separator.
            If Val(Loc) < 0 Then
                SOL01_Load_ID = "7"
                Material_Type = (-DeadLoadDataGridView.Rows(x).Cells(2).Value).ToString
                VALUE3 = String.Format("{0:0.0000}", Val((D7 + CDbl(Loc)) / D7))
            End If
            ' Each span k uses element 7 + k and the fraction of that span's own length. With D1 =
            ' 10 and D2 = 12, Loc = 16 lies in span 2 (element 9) at (16 − 10) / 12 = 0.5000. Each
            ' span includes its upper end, and span 1 also includes 0. A load on a span boundary
            ' such as 10 therefore goes on the lower span at fraction 1.0000.
            If Val(Loc) >= 0 And Val(Loc) <= D1 Then
                SOL01_Load_ID = "8"
                Material_Type = (-DeadLoadDataGridView.Rows(x).Cells(2).Value).ToString
                VALUE3 = String.Format("{0:0.0000}", Val(Loc) / D1)
            End If
            ' The six span tests are separate If blocks rather than ElseIf. With positive span
            ' lengths their ranges do not overlap, so at most one of them changes the values. A
            ' negative Loc matches none of them and keeps element 7.
            If Val(Loc) > D1 And Val(Loc) <= D1 + D2 Then
                SOL01_Load_ID = "9"
                Material_Type = (-DeadLoadDataGridView.Rows(x).Cells(2).Value).ToString
                VALUE3 = String.Format("{0:0.0000}", (Val(Loc) - D1) / D2)
            End If
            If Val(Loc) > D1 + D2 And Val(Loc) <= D1 + D2 + D3 Then
                SOL01_Load_ID = "10"
                Material_Type = (-DeadLoadDataGridView.Rows(x).Cells(2).Value).ToString
                VALUE3 = String.Format("{0:0.0000}", (Val(Loc) - D1 - D2) / D3)
            End If
            If Val(Loc) > D1 + D2 + D3 And Val(Loc) <= D1 + D2 + D3 + D4 Then
                SOL01_Load_ID = "11"
                Material_Type = (-DeadLoadDataGridView.Rows(x).Cells(2).Value).ToString
                VALUE3 = String.Format("{0:0.0000}", (Val(Loc) - D1 - D2 - D3) / D4)
            End If
            If Val(Loc) > D1 + D2 + D3 + D4 And Val(Loc) <= D1 + D2 + D3 + D4 + D5 Then
                SOL01_Load_ID = "12"
                Material_Type = (-DeadLoadDataGridView.Rows(x).Cells(2).Value).ToString
                VALUE3 = String.Format("{0:0.0000}", (Val(Loc) - D1 - D2 - D3 - D4) / D5)
            End If
            If Val(Loc) > D1 + D2 + D3 + D4 + D5 And Val(Loc) <= D1 + D2 + D3 + D4 + D5 + D6 Then
                SOL01_Load_ID = "13"
                Material_Type = (-DeadLoadDataGridView.Rows(x).Cells(2).Value).ToString
                VALUE3 = String.Format("{0:0.0000}", (Val(Loc) - D1 - D2 - D3 - D4 - D5) / D6)
            End If
            ' Each row writes whatever the tests above last set. With no match, the values stay as
            ' the previous row left them, or Nothing for the first row. CInt turns the element ID
            ' text into the integer the adapter takes.
            SOL01_ELEMENTTableAdapter.Insert(pn, CInt("1"), CInt(SOL01_Load_ID), CInt("0"), CInt("0"), SOL01_Brink_ID, "Concentrated Load", "'FZ'", SOL01_Local_Value, Material_Type, VALUE3, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next
        ' There are seven uniform loads, one for each of elements 7 to 13, the same IDs the
        ' concentrated loads use. x itself is the element ID passed to Insert, and the entered
        ' values are negated.
        SOL01_Brink_ID = "'UNIF'"
        For x = 7 To 13
            ' Case Is = 7 is a plain equality test. Each case negates its box, so 2.5 typed in
            ' TextBox75 is stored for element 9 as "-2.5".
            Select Case x
                Case Is = 7
                    LoadValue = -Val(TextBox73.Text)
                    Material_Type = LoadValue.ToString
                Case Is = 8
                    LoadValue = -Val(TextBox74.Text)
                    Material_Type = LoadValue.ToString
                Case Is = 9
                    LoadValue = -Val(TextBox75.Text)
                    Material_Type = LoadValue.ToString
                Case Is = 10
                    LoadValue = -Val(TextBox76.Text)
                    Material_Type = LoadValue.ToString
                Case Is = 11
                    LoadValue = -Val(TextBox77.Text)
                    Material_Type = LoadValue.ToString
                Case Is = 12
                    LoadValue = -Val(W6TextBox.Text)
                    Material_Type = LoadValue.ToString
                Case Is = 13
                    LoadValue = -Val(W7TextBox.Text)
                    Material_Type = LoadValue.ToString
            End Select
            SOL01_ELEMENTTableAdapter.Insert(pn, CInt("1"), x, CInt("0"), CInt("0"), SOL01_Brink_ID, "Uniform Load", "'FZ'", SOL01_Local_Value, Material_Type, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next
        '**********************************************************
        'input joint displacement in the type of INCREMENTAL DISPLACEMENT CONTROL
        '**********************************************************
        SOL04_Joint_ID = "21"
        ' The text is stored as typed, without numeric parsing, and it also ends the step label
        ' below.
        SOL04_VALUE = TextBox11.Text
        ' This matches the single FX row saveNew inserted for joint 21 of this project.
        newcmd = "UPDATE SOL04_Joint SET SOL04_VALUE = ?  Where Project_Name = ?  AND SOL04_Joint_ID = ?"
        Cmdmax = New OleDbCommand(newcmd, myConn)

        Cmdmax.CommandType = CommandType.Text
        Cmdmax.Parameters.AddWithValue("?", SOL04_VALUE)
        Cmdmax.Parameters.AddWithValue("?", pn)
        Cmdmax.Parameters.AddWithValue("?", SOL04_Joint_ID)
        myConn.Open()
        Cmdmax.ExecuteNonQuery()
        myConn.Close()
        '******************************
        ' input SOL04_Factor: SOL04Factor_STEP
        '*******************************'
        Dim NUMB As String = "DISP. FROM  0  TO  " & SOL04_VALUE
        ' ComboBox5 replaces the "1" assigned to SOL04_Nincr earlier.
        SOL04_Nincr = ComboBox5.Text
        ' The WHERE clause has only the project name, so every SOL04_Factor row of the project
        ' gets the new label and increment count.
        newcmd = "UPDATE SOL04_Factor SET SOL04Factor_STEP = ?, SOL04Factor_N = ?  Where Project_Name = ?"
        Cmdmin = New OleDbCommand(newcmd, myConn)
        Cmdmin.CommandType = CommandType.Text
        Cmdmin.Parameters.AddWithValue("?", NUMB)
        Cmdmin.Parameters.AddWithValue("?", SOL04_Nincr)
        Cmdmin.Parameters.AddWithValue("?", pn)
        myConn.Open()
        Cmdmin.ExecuteNonQuery()
        myConn.Close()
        Finally
            ' On the normal path myConn is already closed here, and closing a closed
            ' OleDbConnection does nothing. This call matters when an exception or an early Exit
            ' Sub leaves the block.
            myConn.Close()
        End Try
    End Sub

End Class
