' Builds a new project's whole model in the Access database from the values on the form. It writes
' one project row, then joints, cosines, restraints, materials, elements, joint and element loads,
' output options and a displacement step, each row keyed by the project name. Geometry comes from
' TextBox1 through S6TextBox, and each dead-load grid row is range-checked first and later turned
' into a concentrated element load. All checks run before the first insert, so a rejected input
' sets saveNewFail to 1 and leaves the database untouched. Joint and element numbers are fixed in
' the code, so the coordinate, element and load sections depend on the same numbering and must be
' changed together.
Imports System
Imports System.Data.OleDb
Imports System.Math

Partial Public Class BCFix5PDHForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes every row for project pn. saveNewFail is set to 1 only on the early validation exits
    ''' and is never cleared here, so a caller must reset it before calling if it reuses the flag.
    ''' </summary>
    Private Sub saveNew()

        ' pn, the form caption, is the key column of every row inserted below.
        pn = Text   'Project_Name

        Dim ti As Integer

        Dim L1p, L2p, L3p, L4p, L5p As Double
        Dim L6p, L7p, L8p As Double

        ' Val returns 0 for text that does not start with a number, so a blank or malformed
        ' geometry box becomes a zero length here rather than raising an error. L1p and L2p are
        ' heights; L3p is the length left of position 0 and L4p through L8p are successive lengths
        ' to the right, as the coordinates below use them.
        L1p = Val(TextBox1.Text)
        L2p = Val(TextBox2.Text)

        Dim lx As Double

        Dim nn As Integer

        L3p = Val(TextBox5.Text)
        L4p = Val(TextBox6.Text)
        L5p = Val(TextBox7.Text)
        L6p = Val(TextBox8.Text)
        L7p = Val(TextBox9.Text)
        L8p = Val(S6TextBox.Text)

        ' The loop bound stops before the grid's last row, so nn rows are checked here and the
        ' same nn rows become concentrated loads later.
        nn = DeadLoadDataGridView.RowCount - 1

        Dim n As Integer

        For n = 0 To nn - 1

            ' Column 3 of a dead-load row is its location, measured from position 0. Allowed
            ' values run from -L3p up to L4p+L5p+L6p+L7p+L8p inclusive.
            lx = DeadLoadDataGridView.Rows(n).Cells(3).Value

            If lx > L4p + L5p + L6p + L7p + L8p Then
                ' lx is set to the upper bound only so the message can show it.
                lx = L4p + L5p + L6p + L7p + L8p
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be greater than " & lx & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                saveNewFail = 1
                Exit Sub

            End If

            If lx < -L3p Then
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be less than " & -L3p & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                saveNewFail = 1
                Exit Sub
            End If

        Next

        ' TextBox44, 45 and 49 are later multiplied as strings, so this check lets those implicit
        ' conversions succeed; the other numeric boxes go through Val instead.
        If Not IsNumeric(TextBox44.Text) Or Not IsNumeric(TextBox45.Text) Or Not IsNumeric(TextBox49.Text) Then
            MsgBox("                            The values of 'Elastic Modulus E', 'Elastic Moment of Inertia I' and 'Cross-sectional Area A' must be numbers.  Please change them and try again!                               ", MsgBoxStyle.Information)
            saveNewFail = 1
            Exit Sub
        End If
        '************************************************************************************ PDHELPER object Table *****************************************************************************

        Dim l, r, t As String
        Dim t6, t7, t8, t12, t13, t14, t15, t16, t17, t18, t19, t20 As String
        Dim t21, t22, t23, t24, t25, t26, t27, t28 As String
        Dim t9 As Integer

        t = ModelRichTextBox.Text '*************************
        Dim k As Integer
        Dim i, j As String
        l = TitleRichTextBox.Text '*************************

        ' k is both the joint count stored in the project row and the number of coordinate rows
        ' the loop below writes.
        k = 22
        r = "1"
        t6 = "4"
        t7 = "0"
        t8 = "0"
        t9 = 1
        i = "9"
        j = "33"
        t12 = "2"
        t13 = "1"
        t14 = "1"
        t15 = ".TRUE."
        t16 = "Yes"
        t17 = "1"
        t18 = "APPLY DEAD LOADS AT CAPBEAM"
        t19 = "1"
        ' t20 matches the number of element loads written later: nn concentrated loads plus six
        ' uniform loads on elements 6 to 11. With five grid rows, nn is 4 and t20 is "10".
        ti = nn + 6
        t20 = ti.ToString
        t21 = "1"
        t22 = "INCREMEMTAL DISPLACEMENT CONTROL AT CAPBEAM"
        t23 = "0"            'NRETAIN
        t24 = "50000"        'NSTIF
        ' t25 is the only project value taken from the form besides pn, the model text and the
        ' title.
        t25 = ComboBox6.Text
        t26 = ".TRUE."
        t27 = "Yes"
        t28 = "0"

        Dim da As New AccessDatabase1DataSetTableAdapters.Project_InfoTableAdapter

        ' The arguments are positional, so their order must follow the Project_Info insert
        ' signature exactly.
        da.Insert(pn, t, l, k.ToString, r, t6, t7, t8, t9, i, j, t12, t13, t14, t15, t16, t17, t18, t19, t20, t21, t22, t23, t24, t25, t26, t27, t28)


        '********************************************************************************************************************


        Dim a4, a5, a6, a9, a10 As String

        Dim a7, a8, a2, a11 As String

        Dim a3 As Integer

        Dim a14 As Integer

        a4 = Nothing
        a5 = Nothing
        a6 = Nothing
        a9 = "1"
        a10 = "0"
        a2 = Nothing
        a7 = Nothing
        a8 = Nothing
        a11 = Nothing

        ' Each pass writes one joint. a14 picks the case, a3 is the joint number, and a4, a5 and
        ' a6 are its three coordinates, with a5 always "0". Joints 1–5 sit at -L1p, joints 11–17
        ' at 0 running from -L3p to the far end, joints 22–26 at -(L1p-L2p), and joints 27–31 at
        ' heights scaled by their position.
        For a14 = 1 To k

            Select Case a14

                Case 1
                    a3 = 1

                    a4 = "0"
                    a5 = "0"
                    lx = -L1p
                    a6 = lx.ToString

                Case 2

                    a3 = 2

                    a4 = L4p.ToString
                    a5 = "0"
                    lx = -L1p
                    a6 = lx.ToString
                Case 3

                    a3 = 3

                    lx = L4p + L5p
                    a4 = lx.ToString
                    a5 = "0"
                    lx = -L1p
                    a6 = lx.ToString

                Case 4

                    a3 = 4

                    lx = L4p + L5p + L6p
                    a4 = lx.ToString
                    a5 = "0"
                    lx = -L1p
                    a6 = lx.ToString

                Case 5
                    a3 = 5

                    lx = L4p + L5p + L6p + L7p
                    a4 = lx.ToString
                    a5 = "0"
                    lx = -L1p
                    a6 = lx.ToString

                Case 6

                    ' Case numbers and joint numbers part here: case 6 writes joint 11, and joints
                    ' 6–10 and 18–21 are never created.
                    a3 = 11

                    lx = -L3p
                    a4 = lx.ToString
                    a5 = "0"
                    a6 = "0"

                Case 7

                    a3 = 12

                    a4 = "0"
                    a5 = "0"
                    a6 = "0"

                Case 8

                    a3 = 13

                    a4 = L4p.ToString
                    a5 = "0"
                    a6 = "0"

                Case 9

                    a3 = 14

                    lx = L4p + L5p
                    a4 = lx.ToString
                    a5 = "0"
                    a6 = "0"

                Case 10
                    a3 = 15

                    lx = L4p + L5p + L6p
                    a4 = lx.ToString
                    a5 = "0"
                    a6 = "0"

                Case 11
                    a3 = 16

                    lx = L4p + L5p + L6p + L7p
                    a4 = lx.ToString
                    a5 = "0"
                    a6 = "0"

                Case 12
                    a3 = 17

                    lx = L4p + L5p + L6p + L7p + L8p
                    a4 = lx.ToString
                    a5 = "0"
                    a6 = "0"


                Case 13

                    a3 = 22

                    a4 = "0"
                    a5 = "0"
                    lx = -(L1p - L2p)
                    a6 = lx.ToString

                Case 14

                    a3 = 23

                    a4 = L4p.ToString
                    a5 = "0"
                    lx = -(L1p - L2p)
                    a6 = lx.ToString


                Case 15

                    a3 = 24

                    lx = L4p + L5p
                    a4 = lx.ToString
                    a5 = "0"
                    lx = -(L1p - L2p)
                    a6 = lx.ToString

                Case 16

                    a3 = 25

                    lx = L4p + L5p + L6p
                    a4 = lx.ToString
                    a5 = "0"
                    lx = -(L1p - L2p)
                    a6 = lx.ToString

                Case 17

                    a3 = 26

                    lx = L4p + L5p + L6p + L7p
                    a4 = lx.ToString
                    a5 = "0"
                    lx = -(L1p - L2p)
                    a6 = lx.ToString

                Case 18

                    a3 = 27

                    a4 = L4p.ToString
                    a5 = "0"
                    ' With L1p=20, L2p=5 and L4p through L7p each 10, joint 27 lies at 10
                    ' horizontally and -15*30/40 = -11.25 vertically. Joint 28 in the next case
                    ' lies at -15*10/40 = -3.75. Double division by a zero sum gives infinity or
                    ' NaN instead of throwing.
                    lx = -(L1p - L2p) * (L5p + L6p + L7p) / (L4p + L5p + L6p + L7p)
                    a6 = lx.ToString

                Case 19

                    a3 = 28

                    a4 = L4p.ToString
                    a5 = "0"
                    lx = -(L1p - L2p) * L4p / (L4p + L5p + L6p + L7p)
                    a6 = lx.ToString

                Case 20

                    a3 = 29

                    lx = L4p + L5p
                    a4 = lx.ToString
                    a5 = "0"
                    lx = -(L1p - L2p) * (L4p + L5p) / (L4p + L5p + L6p + L7p)
                    a6 = lx.ToString

                Case 21

                    a3 = 30

                    lx = L4p + L5p + L6p
                    a4 = lx.ToString
                    a5 = "0"
                    lx = -(L1p - L2p) * (L4p + L5p + L6p) / (L4p + L5p + L6p + L7p)
                    a6 = lx.ToString

                Case 22

                    a3 = 31

                    lx = L4p + L5p + L6p
                    a4 = lx.ToString
                    a5 = "0"
                    lx = -(L1p - L2p) * L7p / (L4p + L5p + L6p + L7p)
                    a6 = lx.ToString

            End Select

            ' A new adapter is created on each pass. Column a3 is cast to Short, so joint numbers
            ' must stay within that range.
            Dim da1 As New AccessDatabase1DataSetTableAdapters.CoordinatesTableAdapter
            da1.Insert(pn, CType(a3, Short), a4, a5, a6, a9, a10, a2, a7, a8, a11)

        Next

        'Default cosines (1.0, 0.0, 0.0, 0.0, 1.0, 0.0)

        Dim da2 As New AccessDatabase1DataSetTableAdapters.CosinesTableAdapter
        ' One direction-cosine row per project, holding the values listed in the comment above.
        da2.Insert(pn, "1", "0", "0", "0", "1", "0")

        '******************************************* restraints tables ******************************************************


        Dim da3 As New AccessDatabase1DataSetTableAdapters.RestraintsTableAdapter
        ' Restraint rows exist only for joints 1, 11, 12 and 22. Each row's flags and last two
        ' values are stored exactly as written.
        da3.Insert(pn, CShort("1"), "1", "1", "1", "1", "1", "1", "4", "1")

        da3.Insert(pn, CType(11, Short), "1", "1", "0", "1", "0", "1", "0", "0")


        da3.Insert(pn, CType(12, Short), "0", "1", "0", "1", "0", "1", "5", "1")

        da3.Insert(pn, CType(22, Short), "0", "1", "0", "1", "0", "1", "4", "1")


        '******************************************* material tables ******************************************************

        Dim MM, NN1, OO1, PP1, QQ1 As String
        Dim KP, KPI, RR1 As Double

        MM = TextBox37.Text
        NN1 = TextBox38.Text
        OO1 = TextBox41.Text
        PP1 = "0"
        QQ1 = "0"
        ' KP and KPI both read TextBox40, so RR1 is twice that value. For example, 1.5 gives KP
        ' and KPI of 1.5 and RR1 of 3.
        KP = Val(TextBox40.Text)
        KPI = Val(TextBox40.Text)
        RR1 = (KP + KPI)

        Dim da4 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        da4.Insert(pn, "3D-BEAM", "1", MM, NN1, OO1, PP1, QQ1, RR1.ToString, KP.ToString, KPI.ToString, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)


        'FOR ID 2 to 3

        Dim M5, M6, M7, M8, M9, M10 As String
        Dim M11, M12, M14, M15, M16, M17, M18 As String

        M5 = Nothing
        M6 = Nothing
        M7 = Nothing
        M8 = Nothing
        M9 = Nothing
        M10 = "-1"
        M11 = "-1"
        M12 = Nothing
        M14 = Nothing
        M15 = Nothing
        M16 = Nothing
        M17 = Nothing
        M18 = Nothing

        Dim M4 As Integer

        M6 = TextBox43.Text
        M7 = TextBox44.Text
        M8 = TextBox45.Text
        M9 = TextBox46.Text
        M12 = TextBox47.Text

        ' Only these two ComboBox4 texts set M5 and M18. Any other text leaves both Nothing, so
        ' materials 2 and 3 are stored with those columns empty.
        If (ComboBox4.Text = "No Interaction") Then
            M5 = "1"
            M18 = "Bilinear Material Property"

        End If

        If (ComboBox4.Text = "Plastic Moment-Axial Load Interaction") Then
            M5 = "4"
            M18 = "Reduced Plastic Moment (based on interaction P-My curve)"
        End If

        M14 = TextBox50.Text
        M15 = TextBox51.Text
        M16 = TextBox66.Text
        M17 = TextBox67.Text

        Dim da5 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter

        ' Materials 2 and 3 get identical rows except for the ID.
        For M4 = 2 To 3
            da5.Insert(pn, "IA_BILN", M4.ToString, M5, M6, M7, M8, M9, M10, M11, M12, M14, M15, M16, M17, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, M18, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Next

        'ID FOR 4 TO 7

        Dim N5 As Single
        ' Materials 4 to 7 reuse the M variables with elastic settings. M14 through M17 are
        ' cleared so the bilinear values from materials 2 and 3 do not carry over, and M8 is
        ' filled per ID inside the loop.
        M5 = "0"
        M6 = "0"
        M7 = "1"
        M9 = "0"
        M10 = "0"
        M11 = "0"
        M12 = "-1"
        M14 = Nothing
        M15 = Nothing
        M16 = Nothing
        M17 = Nothing

        M18 = "Elastic Material Property"
        Dim da5a As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter

        For M4 = 4 To 7

            If M4 = 4 Or M4 = 5 Then
                ' N5 is E times I (TextBox44, TextBox45) for IDs 4 and 5, twice that for ID 6, and
                ' E times A (TextBox49) for ID 7. E=29000 and I=100 give 2900000 for IDs 4 and 5
                ' and 5800000 for ID 6. Because N5 is a Single, only about seven significant
                ' digits are kept.
                N5 = TextBox44.Text * TextBox45.Text
            End If

            If M4 = 6 Then
                N5 = 2 * TextBox44.Text * TextBox45.Text
            End If

            If M4 = 7 Then
                N5 = TextBox44.Text * TextBox49.Text
            End If

            M8 = N5.ToString
            da5a.Insert(pn, "IA_BILN", M4.ToString, M5, M6, M7, M8, M9, M10, M11, M12, M14, M15, M16, M17, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, M18, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Next

        Dim O12, O11, O13, O14, O15 As String
        Dim P16 As String

        O12 = Nothing
        O11 = Nothing
        O13 = Nothing
        O14 = Nothing
        O15 = Nothing
        P16 = Nothing


        ' Material 8 takes its brace values from F1 to F5, and material 9 from F8 to F12.
        For M4 = 8 To 9

            If M4 = 8 Then
                O12 = F1TextBox.Text
                O11 = F2TextBox.Text
                O13 = F3TextBox.Text
                O14 = F4TextBox.Text

                ' Indexes 0 and 1 both store "1" and index 2 stores "2". Any other index, such as
                ' -1 with nothing selected, leaves O15 unchanged: Nothing for material 8, and
                ' material 8's value for material 9.
                If ComboBox7.SelectedIndex = 0 Then O15 = "1"     'KSPR
                If ComboBox7.SelectedIndex = 1 Then O15 = "1"
                If ComboBox7.SelectedIndex = 2 Then O15 = "2"

                P16 = F5TextBox.Text
            End If

            If M4 = 9 Then
                O12 = F8TextBox.Text
                O11 = F9TextBox.Text
                O13 = F10TextBox.Text
                O14 = F11TextBox.Text

                If ComboBox8.SelectedIndex = 0 Then O15 = "1"     'KSPR
                If ComboBox8.SelectedIndex = 1 Then O15 = "1"
                If ComboBox8.SelectedIndex = 2 Then O15 = "2"

                P16 = F12TextBox.Text
            End If

            Dim da6a As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
            da6a.Insert(pn, "BRACE", M4.ToString, O12, O11, O13, O14, O15, P16, "-1", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Next

        '******************************************* Elements tables ******************************************************
        Dim iK, iL, iM, [iN], iO, iP, iQ As String

        iK = Nothing
        iL = Nothing
        iM = Nothing
        [iN] = Nothing
        iO = Nothing
        iP = Nothing
        iQ = Nothing

        '_______________________________________________________________________
        Dim iR, [iS], iT, iU, iW, iX As String
        Dim iV As Double

        iR = "0"
        [iS] = "1"
        iT = "0"
        iU = "0"
        ' iV, half of TextBox10, is written only for members 1 to 5. It is reset to 0 before the
        ' later element groups.
        iV = Val(TextBox10.Text) / 2
        iW = "0"
        iX = "0"
        '_______________________________________________________________________

        iL = "2"
        iM = "3"
        [iN] = "4"
        iO = "5"
        iP = "6"
        iQ = "7"

        Dim iY, iZ, ja As Integer
        ja = 12

        Dim da15 As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter

        ' Members 1–5 join joint iZ to joint ja, with ja counting up from 12. Member 1 joins 22
        ' and 12, member 2 joins 28 and 13, and so on up to member 5, which joins 26 and 16.
        For iY = 1 To 5

            iK = "Member " & iY

            If iY = 1 Then iZ = 22
            If iY = 2 Then iZ = 28
            If iY = 3 Then iZ = 29
            If iY = 4 Then iZ = 31
            If iY = 5 Then iZ = 26


            da15.Insert(pn, iY.ToString, "IE3DBEAM", iK, iL, iM, [iN], iO, iP, iQ, iZ.ToString, ja.ToString, iR, [iS], iT, iU, iV.ToString, iW, iX, Nothing)

            ja = ja + 1
        Next
        '_______________________________________________________________________

        Dim matID, relCode As String

        matID = "1"
        relCode = "000000"
        iV = 0

        iZ = 11
        ja = 12

        Dim da16 As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        ' Members 6–11 are 3D-BEAM elements of material 1 joining consecutive joints 11–12 through
        ' 16–17. These are the element numbers the dead loads and uniform loads target later.
        For iY = 6 To 11
            iK = "Member " & iY
            da16.Insert(pn, iY.ToString, "3D-BEAM", iK, matID, iZ.ToString, ja.ToString, iR, [iS], iT, iU, iV.ToString, iW, relCode, iX, Nothing, Nothing, Nothing, Nothing, Nothing)
            iZ = iZ + 1
            ja = ja + 1
        Next

        '———————————————————————————————————————————————————————————————————————————————————
        iV = 0

        ja = 22

        Dim da17 As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        ' Members 12–21 join joint iZ to joint ja, with ja counting up from 22. For example,
        ' member 12 joins 1 and 22, member 17 joins 23 and 27, and member 21 joins 30 and 31.
        For iY = 12 To 21
            iK = "Member " & iY

            If iY = 12 Then iZ = 1
            If iY = 13 Then iZ = 2
            If iY = 14 Then iZ = 3
            If iY = 15 Then iZ = 4
            If iY = 16 Then iZ = 5
            If iY = 17 Then iZ = 23
            If iY = 18 Then iZ = 27
            If iY = 19 Then iZ = 24
            If iY = 20 Then iZ = 25
            If iY = 21 Then iZ = 30

            da17.Insert(pn, iY.ToString, "IE3DBEAM", iK, iL, iM, [iN], iO, iP, iQ, iZ.ToString, ja.ToString, iR, [iS], iT, iU, iV.ToString, iW, iX, Nothing)
            ja = ja + 1

        Next

        '______________________________________________________________________

        Dim da18 As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        ' Members 22–29 use brace material 8 and members 30–33 use material 9. Each branch sets
        ' the material and both end joints, so the order of these lines does not matter.
        For iY = 22 To 33
            If iY = 22 Then matID = "8" : iZ = 12 : ja = 28
            If iY = 23 Then matID = "8" : iZ = 28 : ja = 29
            If iY = 24 Then matID = "8" : iZ = 29 : ja = 30
            If iY = 25 Then matID = "8" : iZ = 30 : ja = 26
            If iY = 26 Then matID = "8" : iZ = 22 : ja = 27
            If iY = 27 Then matID = "8" : iZ = 27 : ja = 29
            If iY = 28 Then matID = "8" : iZ = 29 : ja = 31
            If iY = 29 Then matID = "8" : iZ = 31 : ja = 16
            If iY = 30 Then matID = "9" : iZ = 22 : ja = 23
            If iY = 31 Then matID = "9" : iZ = 23 : ja = 24
            If iY = 32 Then matID = "9" : iZ = 24 : ja = 25
            If iY = 33 Then matID = "9" : iZ = 25 : ja = 26

            iK = "Member " & iY
            da18.Insert(pn, iY.ToString, "BRACE", iK, matID, iZ.ToString, ja.ToString, "1", "1", "0", "1", "0", "0", "0", iX, Nothing, Nothing, Nothing, Nothing, Nothing)

        Next

        '********************************************************************8
        Dim L2a1, L2a5 As String
        Dim L2a2 As String
        Dim L2a3, L2a4 As String
        Dim L2a8, L2a13 As String

        L2a1 = "1"
        L2a5 = "0"
        L2a4 = "0"
        L2a2 = "'FZ'"
        L2a8 = Nothing
        L2a13 = "Force in JCS Z direction"

        Dim da24 As New AccessDatabase1DataSetTableAdapters.SOL01_JointTableAdapter
        L2a3 = Nothing

        ' Writes one FZ joint load for each of joints 11 to 17, each the negated value of its own
        ' text box; an entry of 5 is stored as "-5".
        For n = 11 To 17

            Select Case n

                Case 11
                    lx = -Val(TextBox78.Text)
                    L2a8 = lx.ToString
                    L2a3 = "11"
                Case 12
                    lx = -Val(TextBox69.Text)
                    L2a8 = lx.ToString
                    L2a3 = "12"
                Case 13
                    lx = -Val(TextBox70.Text)
                    L2a8 = lx.ToString
                    L2a3 = "13"
                Case 14
                    lx = -Val(TextBox71.Text)
                    L2a8 = lx.ToString
                    L2a3 = "14"
                Case 15
                    lx = -Val(TextBox72.Text)
                    L2a8 = lx.ToString
                    L2a3 = "15"
                Case 16
                    lx = -Val(C5TextBox.Text)
                    L2a8 = lx.ToString
                    L2a3 = "16"
                Case 17
                    lx = -Val(TextBox79.Text)
                    L2a8 = lx.ToString
                    L2a3 = "17"

            End Select

            da24.Insert(pn, L2a1, L2a3, L2a4, L2a5, L2a2, L2a8, L2a13)

        Next

        '*************************************************************************
        'ESolution
        Dim L3a1, L3a4, L3a5, L3a6 As Integer
        Dim L3a2, L3a3 As String
        Dim L3a7, L3a11, L3a12 As String

        L3a1 = 1
        L3a4 = 0
        L3a5 = 0

        L3a2 = "'CONC'"
        L3a3 = "'FZ'"
        L3a7 = Nothing
        L3a11 = Nothing

        L3a12 = "Force in local element's Z direction"
        Dim da25 As New AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter

        Dim Un As Double

        ' Each grid row goes to an element chosen by its location. A location below 0 goes to
        ' element 6, which has length L3p, and elements 7–11 cover L4p through L8p in turn. L3a11
        ' is the fractional position within that element, formatted to four decimals. With L4p=10
        ' and L5p=12, a location of 15 lands on element 8 at (15-10)/12, stored as "0.4167". With
        ' L3p=6, a location of -3 lands on element 6 at (6-3)/6, stored as "0.5000".
        For n = 0 To nn - 1

            Un = DeadLoadDataGridView.Rows(n).Cells(3).Value

            If Un < 0 Then
                L3a6 = 6
                ' Column 2 holds the load value, which is stored negated.
                L3a7 = (-DeadLoadDataGridView.Rows(n).Cells(2).Value).ToString
                L3a11 = String.Format("{0:0.0000}", ((L3p + Un) / L3p))

            End If

            If Un >= 0 And Un < L4p Then

                L3a6 = 7
                L3a7 = (-DeadLoadDataGridView.Rows(n).Cells(2).Value).ToString
                L3a11 = String.Format("{0:0.0000}", (Un / L4p))

            End If

            If Un >= L4p And Un < L4p + L5p Then

                L3a6 = 8
                L3a7 = (-DeadLoadDataGridView.Rows(n).Cells(2).Value).ToString
                L3a11 = String.Format("{0:0.0000}", ((Un - L4p) / L5p))

            End If


            If Un >= L4p + L5p And Un < L4p + L5p + L6p Then

                L3a6 = 9
                L3a7 = (-DeadLoadDataGridView.Rows(n).Cells(2).Value).ToString
                L3a11 = String.Format("{0:0.0000}", ((Un - L4p - L5p) / L6p))

            End If

            If Un >= L4p + L5p + L6p And Un < L4p + L5p + L6p + L7p Then

                L3a6 = 10
                L3a7 = (-DeadLoadDataGridView.Rows(n).Cells(2).Value).ToString
                L3a11 = String.Format("{0:0.0000}", ((Un - L4p - L5p - L6p) / L7p))

            End If

            ' This last range is closed at the top, so a load placed exactly at the far end falls
            ' on element 11 with ratio 1.
            If Un >= L4p + L5p + L6p + L7p And Un <= L4p + L5p + L6p + L7p + L8p Then

                L3a6 = 11
                L3a7 = (-DeadLoadDataGridView.Rows(n).Cells(2).Value).ToString
                L3a11 = String.Format("{0:0.0000}", ((Un - L4p - L5p - L6p - L7p) / L8p))

            End If


            da25.Insert(pn, L3a1, L3a6, L3a4, L3a5, L3a2, "Concentrated Load", L3a3, L3a12, L3a7, L3a11, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Next

        ' From here L3a2 marks uniform loads; L3a3 and L3a12 still describe a local Z force.
        L3a2 = "'UNIF'"

        ' The loop counter is itself the element number, so uniform loads go on elements 6 to 11.
        ' Each value is its text box negated.
        For n = 6 To 11

            Select Case n

                Case 6
                    lx = -Val(TextBox73.Text)
                    L3a7 = lx.ToString

                Case 7
                    lx = -Val(TextBox74.Text)
                    L3a7 = lx.ToString

                Case 8
                    lx = -Val(TextBox75.Text)
                    L3a7 = lx.ToString

                Case 9
                    lx = -Val(TextBox76.Text)
                    L3a7 = lx.ToString

                Case 10
                    lx = -Val(TextBox77.Text)
                    L3a7 = lx.ToString

                Case 11
                    lx = -Val(W6TextBox.Text)
                    L3a7 = lx.ToString
            End Select

            da25.Insert(pn, L3a1, n, L3a4, L3a5, L3a2, "Uniform Load", L3a3, L3a12, L3a7, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Next
        '************************************** OUTDATABASE BASE *******************************************************************

        Dim M3 As String
        Dim M2, P9, P10, P11 As String
        Dim IO5 As Integer
        Dim O1 As Integer
        M3 = Nothing
        M2 = Nothing
        IO5 = 0
        O1 = 11
        P9 = "0"
        P10 = "0"
        P11 = "0"


        ' Writes 34 output rows. The first requests joint 11's FX, and the rest request element
        ' data for elements 1 to 33. O1 counts up from 11 to 44, one value per row.
        For n = 1 To 34

            If n = 1 Then
                M3 = "'JOINT FX'"
                M2 = "JCS X Translation of a specific Joint"
                IO5 = 11
            Else
                M3 = "'ELE     '"
                M2 = "Element Data"
                IO5 = n - 1
            End If

            Dim da32 As New AccessDatabase1DataSetTableAdapters.SOL04_OutputOptTableAdapter
            da32.Insert(pn, M3, M2, IO5.ToString, O1.ToString, P9, P10, P11, Nothing, "No")
            O1 = O1 + 1
        Next

        '*********************************************** OPAD BASE **************************************************************

        Dim LQ5, LR5, LS5, LT5, LV5 As String
        Dim LT3, LU4 As String

        LQ5 = "1"
        LR5 = "11"
        LS5 = "0"
        LT5 = "0"

        LT3 = "'FX'"
        LU4 = TextBox11.Text
        LV5 = "Force in JCS X direction"

        Dim da33 As New AccessDatabase1DataSetTableAdapters.SOL04_JointTableAdapter
        ' Joint 11 gets an FX entry whose value comes from TextBox11. The same text feeds the
        ' factor description below.
        da33.Insert(pn, LQ5, LR5, LS5, LT5, LT3, LV5, LU4)

        Dim b5 As String
        ' For example, when TextBox11 holds 10, b5 becomes "DISP. FROM 0 TO 10".
        b5 = "DISP. FROM 0 TO " & LU4

        Dim w1, w2, w3 As String
        Dim LU3 As String

        w1 = "1"

        w2 = "0"
        w3 = "0"
        LU3 = ComboBox5.Text

        Dim da34 As New AccessDatabase1DataSetTableAdapters.SOL04_FactorTableAdapter
        ' LU3, the text of ComboBox5, is the only form value in this row besides the description.
        da34.Insert(pn, b5, w1, w2, w3, LU3)

        '*********************************************************************************************************
    End Sub

End Class
