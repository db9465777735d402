' Writes a new frame model for the project named by the form caption into the Access data set. The
' rows are built from form controls and fixed values. saveNew first checks each dead-load position
' against the overhang and span lengths, and it stops before any insert if one is out of range.
' After that it inserts rows in this order: Project_Info, joint coordinates, cosines, restraints,
' materials, elements, joint and element loads, output options, and the push settings. The joint
' numbers 1 to 18 set in the coordinate loop are the numbers that the restraint, element and load
' rows refer to, so those tables have to be changed together.
Partial Public Class BCFix4PDHForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read by saveNew: TextBox50, 51, 66 and 67 fill the last four user columns of bilinear
    ''' material rows 2 and 3, TextBox49 feeds elastic row 7, ComboBox7 picks the type code of brace
    ''' material row 8, and F3TextBox to F5TextBox fill part of that same row.
    ''' </summary>
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents F5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents F4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents F3TextBox As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Nothing is inserted until every dead-load position passes the range check, and the later
    ''' inserts use material and joint numbers written by the earlier ones. The order of the blocks
    ''' below should therefore be kept.
    ''' </summary>
    Private Sub saveNew()
        ' The caption becomes the project key, passed as the first argument of every insert below.
        pn = Me.Text

        'Read project informaiton from GUI editor
        Dim dims As Double
        Dim bend As Double
        ' Val gives 0 for text that is not a number. dims sets the depth of joints 1 to 4 below
        ' the deck line, and dims - bend sets the depth of joints 11 to 14.
        dims = Val(TextBox1.Text)
        bend = Val(TextBox2.Text)

        Dim pspr As String
        Dim ntyp As Integer
        Dim nmod As String
        Dim nr1 As String
        Dim nr2 As String
        Dim nr3 As Integer
        Dim nr4 As String
        Dim nr5 As String
        Dim nr6 As String
        Dim nr7 As String
        Dim nsol As String
        Dim ads0 As String
        Dim nad1 As String
        Dim nad2 As String
        Dim nad3 As String
        Dim nad4 As String
        Dim blp1 As Double
        Dim nlp2 As Integer
        Dim nlp3 As String
        Dim fad5 As String
        Dim fad6 As String
        Dim fad7 As String
        Dim fad8 As String
        Dim fad9 As String
        Dim fad10 As String
        Dim fad11 As String

        Dim nelm As Integer
        Dim twst As String
        Dim bet1 As String
        Dim bet2 As String
        Dim lt1 As String
        Dim lt3 As String
        Dim nsc1 As String


        Dim Lb1, Lb2, Lb3, Lb4, Lbtot As Double
        Dim i As Integer
        Dim load1 As Double
        Dim gap2 As String
        Dim LOC1 As String
        Dim LOC2 As String
        Dim LOC3 As String
        Dim LOC4 As String
        Dim rel1 As String
        Dim rel2 As String


        Dim n1 As String
        Dim nsc4 As String
        Dim dat1, dat2, dat3, dat4, dat5, dat6 As String
        Dim dat12, dat13 As String
        Dim dat8 As String
        Dim dat9 As Single
        Dim mat1 As String
        Dim mat13 As String
        Dim mat8 As String
        Dim ele1 As String
        Dim dtyp As String

        Dim load5, load6, load7, load8, load9, load10 As Double

        Dim ncon As String
        Dim sect1 As String
        Dim sect2 As String
        Dim sect3 As String
        Dim sect4 As String
        Dim sect5 As String
        Dim sect6 As String
        Dim d01 As String
        Dim d02 As String
        Dim d04 As String
        Dim f01 As String
        Dim f02 As String


        Dim f05 As String
        Dim f06 As String
        Dim f07 As String
        Dim f08 As String
        Dim f12 As Integer
        Dim f14 As String
        Dim f15 As String
        Dim sc1 As String

        Dim DISF As String

        Dim dmod As String
        Dim dtil As String
        Dim nseg As Integer
        Dim n15 As Integer
        Dim ndir As Integer
        Dim nty As Integer
        Dim d016 As String


        ' ntyp is the joint count. It bounds the coordinate loop and is stored in Project_Info, so
        ' adding a joint means raising it and adding a branch to that loop.
        ntyp = 18


        'Read deadload from deadload datagridview
        Dim deadld As Double
        Dim dconc As Double

        ' dconc is the overhang length to the left of x = 0, and Lb1 to Lb4 are the four span
        ' lengths. Their running sums give the x positions of the deck joints and the limits used
        ' to place concentrated loads.
        dconc = Val(TextBox5.Text)
        Lb1 = Val(TextBox6.Text)
        Lb2 = Val(TextBox7.Text)
        Lb3 = Val(TextBox8.Text)
        Lb4 = Val(TextBox9.Text)

        ' The last grid row is left out of the count. Each counted row holds a load magnitude in
        ' column 2 and a position along the deck in column 3.
        nelm = DeadLoadDataGridView.RowCount - 1
        Dim dloc2 As Double
        Dim d11 As String


        ' With dconc = 3 and spans 4, 5, 3 and 2, the allowed range is -3 to 14 inclusive, so a
        ' position of 14.5 or -3.5 stops the save.
        For i = 0 To nelm - 1
            deadld = DeadLoadDataGridView.Rows(i).Cells(3).Value

            ' The first position past the total span or before the overhang's end stops the save
            ' before anything is written, and it sets saveNewFail.
            If deadld > Lb1 + Lb2 + Lb3 + Lb4 Or deadld < -dconc Then
                ' dloc2 only serves the message; it is the full deck length from x = 0.
                dloc2 = Lb1 + Lb2 + Lb3 + Lb4
                MsgBox("                            The value of Location Ri on 'Dead Load' page must lie between " & -dconc & " and " & dloc2 & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                ' saveNew never sets this flag back to 0.
                saveNewFail = 1
                GoTo endofsave
            End If

        Next

        'Insert record into Project_Info Database Table
        dmod = ModelRichTextBox.Text
        dtil = TitleRichTextBox.Text

        ' Every Project_Info value from pspr to f15 is fixed, except fad5 and fad10, which come
        ' from the grid and ComboBox6.
        pspr = "1"
        nmod = "4"
        nr1 = "0"
        nr2 = "0"
        nr3 = 1
        nr4 = "9"
        nr5 = "26"
        nr6 = "2"
        nr7 = "1"
        nsol = "1"
        ads0 = ".TRUE."
        nad1 = "Yes"
        nad2 = "1"
        nad3 = "APPLY DEAD LOADS AT CAPBEAM"
        nad4 = "1"
        ' fad5 matches the number of SOL01_Element rows written further down: one concentrated
        ' load per grid row plus five uniform loads. Three grid rows give "8".
        fad5 = (nelm + 5).ToString
        fad6 = "1"
        fad7 = "INCREMEMTAL DISPLACEMENT CONTROL AT CAPBEAM"
        fad8 = "0"
        fad9 = "50000"
        fad10 = ComboBox6.Text
        fad11 = ".TRUE."
        f14 = "Yes"
        f15 = "0"

        Dim projectInfoAdapter As New Instruct.AccessDatabase1DataSetTableAdapters.Project_InfoTableAdapter
        ' Project_Info is inserted right after the range check, so a save that fails the check
        ' leaves no rows in any table.
        projectInfoAdapter.Insert(pn, dmod, dtil, ntyp.ToString, pspr, nmod, nr1, nr2, nr3, nr4, nr5, nr6, nr7, nsol, ads0, nad1, nad2, nad3, nad4, fad5, fad6, fad7, fad8, fad9, fad10, fad11, f14, f15)


        'Create record into Coordiante Database Table
        ''read coordiantes

        Dim nelch, nelc2, Rstart, Rend As String


        ' These stay Nothing for all 18 joints, and rel1 = "1" with rel2 = "0" is the same for
        ' each joint row.
        nelch = Nothing
        nelc2 = Nothing
        Rstart = Nothing
        Rend = Nothing


        rel1 = "1"
        rel2 = "0"
        LOC1 = Nothing
        LOC2 = Nothing
        LOC3 = Nothing

        ' Joints 1 to 4 sit at depth -dims under x = 0, Lb1, Lb1+Lb2 and Lb1+Lb2+Lb3. Joint 5 is
        ' the overhang tip at x = -dconc, and joints 6 to 10 lie on the deck line z = 0 from x = 0
        ' to the full length. Joints 11 to 14 repeat the x positions of joints 1 to 4 at depth
        ' -(dims - bend).
        For i = 1 To ntyp     'Insert values into database table

            If i = 1 Then
                LOC1 = "0"
                LOC2 = "0"
                LOC3 = (-dims).ToString
            End If
            If i = 2 Then
                LOC1 = Lb1.ToString
                LOC2 = "0"
                LOC3 = (-dims).ToString
            End If
            If i = 3 Then
                Lbtot = Lb1 + Lb2
                LOC1 = Lbtot.ToString
                LOC2 = "0"
                LOC3 = (-dims).ToString
            End If
            If i = 4 Then
                Lbtot = Lb1 + Lb2 + Lb3
                LOC1 = Lbtot.ToString
                LOC2 = "0"
                LOC3 = (-dims).ToString
            End If
            If i = 5 Then
                LOC1 = (-dconc).ToString
                LOC2 = "0"
                LOC3 = "0"
            End If
            If i = 6 Then
                LOC1 = "0"
                LOC2 = "0"
                LOC3 = "0"
            End If
            If i = 7 Then
                LOC1 = Lb1.ToString
                LOC2 = "0"
                LOC3 = "0"
            End If
            If i = 8 Then
                Lbtot = Lb1 + Lb2
                LOC1 = Lbtot.ToString
                LOC2 = "0"
                LOC3 = "0"
            End If
            If i = 9 Then
                Lbtot = Lb1 + Lb2 + Lb3
                LOC1 = Lbtot.ToString
                LOC2 = "0"
                LOC3 = "0"
            End If
            If i = 10 Then
                Lbtot = Lb1 + Lb2 + Lb3 + Lb4
                LOC1 = Lbtot.ToString
                LOC2 = "0"
                LOC3 = "0"
            End If
            If i = 11 Then
                LOC1 = "0"
                LOC2 = "0"
                LOC3 = (-(dims - bend)).ToString
            End If
            If i = 12 Then
                LOC1 = Lb1.ToString
                LOC2 = "0"
                LOC3 = (-(dims - bend)).ToString
            End If
            If i = 13 Then
                Lbtot = Lb1 + Lb2
                LOC1 = Lbtot.ToString
                LOC2 = "0"
                LOC3 = (-(dims - bend)).ToString
            End If
            If i = 14 Then
                Lbtot = Lb1 + Lb2 + Lb3
                LOC1 = Lbtot.ToString
                LOC2 = "0"
                LOC3 = (-(dims - bend)).ToString
            End If
            ' Joints 15 to 18 sit inside the panels at x = Lb1 and x = Lb1+Lb2, with depths scaled
            ' by span ratios over Lb1+Lb2+Lb3. Take dims = 10, bend = 2 and spans 4, 5 and 3, so
            ' the sum is 12. Joint 15 gets -8 * 8 / 12 = -5.333..., joint 16 gets -2.666..., joint
            ' 17 gets -8 * 9 / 12 = -6 and joint 18 gets -8 * 3 / 12 = -2.
            If i = 15 Then
                LOC1 = Lb1.ToString
                LOC2 = "0"
                LOC3 = (-(dims - bend) * (Lb2 + Lb3) / (Lb1 + Lb2 + Lb3)).ToString
            End If
            If i = 16 Then
                LOC1 = Lb1.ToString
                LOC2 = "0"
                LOC3 = (-(dims - bend) * Lb1 / (Lb1 + Lb2 + Lb3)).ToString
            End If
            If i = 17 Then
                Lbtot = Lb1 + Lb2
                LOC1 = Lbtot.ToString
                LOC2 = "0"
                LOC3 = (-(dims - bend) * (Lb1 + Lb2) / (Lb1 + Lb2 + Lb3)).ToString
            End If
            If i = 18 Then
                Lbtot = Lb1 + Lb2
                LOC1 = Lbtot.ToString
                LOC2 = "0"
                LOC3 = (-(dims - bend) * Lb3 / (Lb1 + Lb2 + Lb3)).ToString
            End If
            Dim coordinatesAdapter As New Instruct.AccessDatabase1DataSetTableAdapters.CoordinatesTableAdapter
            coordinatesAdapter.Insert(pn, i, LOC1, LOC2, LOC3, rel1, rel2, nelch, nelc2, Rstart, Rend)

        Next

        'Create reocrd into Cosines Database Table


        Dim cosinesAdapter As New Instruct.AccessDatabase1DataSetTableAdapters.CosinesTableAdapter
        ' The project gets one cosine row with fixed values.
        cosinesAdapter.Insert(pn, "1", "0", "0", "0", "1", "0")


        'Create record into Restraints Database Table

        Dim restraintsAdapter As New Instruct.AccessDatabase1DataSetTableAdapters.RestraintsTableAdapter
        ' Restraint rows go to joints 1, 5, 6 and 11 only. Joint 1 has all six of its first flags
        ' set, joint 5 has four and joints 6 and 11 have three, and the last two values differ per
        ' row.
        restraintsAdapter.Insert(pn, 1, "1", "1", "1", "1", "1", "1", "3", "1")
        restraintsAdapter.Insert(pn, 5, "1", "1", "0", "1", "0", "1", "0", "0")

        restraintsAdapter.Insert(pn, 6, "0", "1", "0", "1", "0", "1", "4", "1")


        restraintsAdapter.Insert(pn, 11, "0", "1", "0", "1", "0", "1", "3", "1")

        'Create record into Material Database Table
        dat1 = TextBox37.Text
        dat2 = TextBox38.Text
        dat3 = TextBox41.Text
        dat4 = "0"
        dat5 = "0"
        Dim dat10, dat11, dat110 As Double
        ' Both values are read from TextBox40, so the column written from dat110 holds twice the
        ' entry. For example, 2.5 gives "5" next to two columns of "2.5".
        dat10 = Val(TextBox40.Text)
        dat11 = Val(TextBox40.Text)
        dat110 = dat10 + dat11
        Dim materialAdapter As New Instruct.AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Material row 1, type 3D-BEAM, is the one that members 5 to 9 refer to through sect6 =
        ' "1".
        materialAdapter.Insert(pn, "3D-BEAM", "1", dat1, dat2, dat3, dat4, dat5, dat110.ToString, dat10.ToString, dat11.ToString, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)


        'Insert record into MaterialProperty Database Table
        n1 = Nothing
        ' The resets clear the values of the 3D-BEAM row before the bilinear rows reuse the same
        ' variables for other columns.
        dat12 = Nothing
        dat1 = Nothing
        dat6 = Nothing
        dat8 = Nothing
        mat8 = "-1"
        nsc4 = "-1"
        mat13 = Nothing
        dat2 = Nothing
        dat3 = Nothing
        dat4 = Nothing
        dat5 = Nothing
        mat1 = Nothing

        dat12 = TextBox43.Text
        dat1 = TextBox44.Text
        dat6 = TextBox45.Text
        dat8 = TextBox46.Text
        mat13 = TextBox47.Text

        ' For any other ComboBox4 text, n1 and mat1 stay Nothing, and rows 2 and 3 are written
        ' with those columns empty.
        If ComboBox4.Text = "No Interaction" Then
            n1 = "1"
            mat1 = "Bilinear Material Property"
        End If
        If ComboBox4.Text = "Plastic Moment-Axial Load Interaction" Then
            n1 = "4"
            mat1 = "Reduced Plastic Moment (based on interaction P-My curve)"
        End If

        dat2 = TextBox50.Text
        dat3 = TextBox51.Text
        dat4 = TextBox66.Text
        dat5 = TextBox67.Text

        materialAdapter = New Instruct.AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        For i = 2 To 3
            ' Rows 2 and 3 are identical apart from their number. They are the first two of the
            ' material numbers 2 to 7 that every IE3DBEAM member refers to.
            materialAdapter.Insert(pn, "IA_BILN", i.ToString, n1, dat12, dat1, dat6, dat8, mat8, nsc4, mat13, dat2, dat3, dat4, dat5, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, mat1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' Rows 4 to 7 share these fixed elastic settings, and only the value in dat6 changes from
        ' row to row. Clearing dat2 to dat5 keeps the bilinear box values out of these rows.
        n1 = "0"
        dat12 = "0"
        dat1 = "1"
        dat8 = "0"
        mat8 = "0"
        nsc4 = "0"
        mat13 = "-1"
        dat2 = Nothing
        dat3 = Nothing
        dat4 = Nothing
        dat5 = Nothing


        mat1 = "Elastic Material Property"
        materialAdapter = New Instruct.AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        For i = 4 To 7
            If i = 4 Or i = 5 Then
                ' As with Val used elsewhere, text that is not a number, including an empty
                ' box, gives 0. With "2" and "3", rows 4 and 5 get 6,
                ' row 6 gets 12, and row 7 uses TextBox49 in place of TextBox45.
                dat9 = Val(TextBox44.Text) * Val(TextBox45.Text)
            End If
            If i = 6 Then
                dat9 = 2 * Val(TextBox44.Text) * Val(TextBox45.Text)
            End If
            If i = 7 Then
                dat9 = Val(TextBox44.Text) * Val(TextBox49.Text)
            End If
            dat6 = dat9.ToString

            materialAdapter.Insert(pn, "IA_BILN", i.ToString, n1, dat12, dat1, dat6, dat8, mat8, nsc4, mat13, dat2, dat3, dat4, dat5, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, mat1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Next

        ' The reset makes row 8 start with f01 as Nothing, so that an unselected ComboBox7 writes
        ' an empty type code.
        dat4 = Nothing
        dat5 = Nothing
        dat2 = Nothing
        dat3 = Nothing
        dat6 = Nothing
        f01 = Nothing
        For i = 8 To 9

            If i = 8 Then
                dat2 = F1TextBox.Text
                dat3 = F2TextBox.Text
                dat4 = F3TextBox.Text
                dat5 = F4TextBox.Text
                ' Indexes 0 and 1 both give "1", and index 2 gives "2". With no selection, f01
                ' keeps its earlier value: Nothing for row 8, or row 8's code when the same
                ' happens for row 9.
                If ComboBox7.SelectedIndex = 0 Then
                    f01 = "1"
                End If
                If ComboBox7.SelectedIndex = 1 Then
                    f01 = "1"
                End If
                If ComboBox7.SelectedIndex = 2 Then
                    f01 = "2"
                End If
                dat6 = F5TextBox.Text
            End If


            If i = 9 Then
                dat2 = F8TextBox.Text
                dat3 = F9TextBox.Text
                dat4 = F10TextBox.Text
                dat5 = F11TextBox.Text
                If ComboBox8.SelectedIndex = 0 Then
                    f01 = "1"
                End If
                If ComboBox8.SelectedIndex = 1 Then
                    f01 = "1"
                End If
                If ComboBox8.SelectedIndex = 2 Then
                    f01 = "2"
                End If
                dat6 = F12TextBox.Text


            End If


            Dim braceAdapter As New Instruct.AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
            ' Rows 8 and 9 are the brace materials. Members 18 to 23 use row 8 and members 24 to
            ' 26 use row 9, through sect6.
            braceAdapter.Insert(pn, "BRACE", i.ToString, dat2, dat3, dat4, dat5, f01, dat6, "-1", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)


        Next


        dtyp = Nothing
        sect1 = Nothing
        sect2 = Nothing
        sect3 = Nothing
        sect4 = Nothing
        sect5 = Nothing
        ele1 = Nothing

        twst = "0"
        bet1 = "1"
        bet2 = "0"
        lt1 = "0"

        ' Half the TextBox10 value goes only to members 1 to 4, because blp1 is set to 0 before
        ' members 5 to 17 are written.
        blp1 = Val(TextBox10.Text) / 2
        lt3 = "0"
        nsc1 = "0"
        ' sect1 to sect5 and ele1 point to material rows 2 to 7, in that order, for every IE3DBEAM
        ' member.
        sect1 = "2"
        sect2 = "3"
        sect3 = "4"
        sect4 = "5"
        sect5 = "6"
        ele1 = "7"
        nlp2 = 6

        Dim nj0 As Integer
        'Add records into Database table "Element"
        'C
        Dim elementAdapter As New Instruct.AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        ' Each member runs from joint nj0 to joint nlp2. Because nlp2 starts at 6 and steps by
        ' one, the four members join 11-6, 16-7, 18-8 and 14-9.
        For i = 1 To 4
            dtyp = "Member " + i.ToString    'Insert values into database table

            If i = 1 Then
                nj0 = 11
            End If
            If i = 2 Then
                nj0 = 16
            End If
            If i = 3 Then
                nj0 = 18
            End If
            If i = 4 Then
                nj0 = 14
            End If

            elementAdapter.Insert(pn, i.ToString, "IE3DBEAM", dtyp, sect1, sect2, sect3, sect4, sect5, ele1, nj0.ToString, nlp2.ToString, twst, bet1, bet2, lt1, blp1.ToString, lt3, nsc1, Nothing)
            nlp2 = nlp2 + 1
        Next

        'U
        sect6 = "1"
        nlp3 = "000000"
        blp1 = 0

        ' Members 5 to 9 chain joints 5 to 10 along the deck line using material 1. Member 5 is
        ' the overhang and members 6 to 9 are spans Lb1 to Lb4, and the dead-load placement below
        ' relies on this mapping.
        nj0 = 5
        nlp2 = 6
        elementAdapter = New Instruct.AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        For i = 5 To 9
            dtyp = "Member " + i.ToString
            elementAdapter.Insert(pn, i.ToString, "3D-BEAM", dtyp, sect6, nj0.ToString, nlp2.ToString, twst, bet1, bet2, lt1, blp1.ToString, lt3, nlp3, nsc1, Nothing, Nothing, Nothing, Nothing, Nothing)
            nj0 = nj0 + 1
            nlp2 = nlp2 + 1
        Next

        'M
        blp1 = 0
        ' With nlp2 stepping from 11 to 18, members 10 to 13 join 1-11, 2-12, 3-13 and 4-14, and
        ' members 14 to 17 join 12-15, 15-16, 13-17 and 17-18.
        nlp2 = 11

        elementAdapter = New Instruct.AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        For i = 10 To 17
            dtyp = "Member " + i.ToString
            If i = 10 Then
                nj0 = 1
            End If
            If i = 11 Then
                nj0 = 2
            End If
            If i = 12 Then
                nj0 = 3
            End If
            If i = 13 Then
                nj0 = 4
            End If
            If i = 14 Then
                nj0 = 12
            End If
            If i = 15 Then
                nj0 = 15
            End If
            If i = 16 Then
                nj0 = 13
            End If
            If i = 17 Then
                nj0 = 17
            End If
            elementAdapter.Insert(pn, i.ToString, "IE3DBEAM", dtyp, sect1, sect2, sect3, sect4, sect5, ele1, nj0.ToString, nlp2.ToString, twst, bet1, bet2, lt1, blp1.ToString, lt3, nsc1, Nothing)

            nlp2 = nlp2 + 1
        Next

        'BR
        elementAdapter = New Instruct.AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        ' Each brace sets its material and both joints explicitly. Members 18 to 23 use material 8
        ' along the chains 6-16-17-14 and 11-15-18-9, and members 24 to 26 use material 9 along
        ' 11-12-13-14.
        For i = 18 To 26

            If i = 18 Then
                sect6 = "8"
                nj0 = 6
                nlp2 = 16
            End If
            If i = 19 Then
                sect6 = "8"
                nj0 = 16
                nlp2 = 17
            End If
            If i = 20 Then
                sect6 = "8"
                nj0 = 17
                nlp2 = 14
            End If
            If i = 21 Then
                sect6 = "8"
                nj0 = 11
                nlp2 = 15
            End If
            If i = 22 Then
                sect6 = "8"
                nj0 = 15
                nlp2 = 18
            End If
            If i = 23 Then
                sect6 = "8"
                nj0 = 18
                nlp2 = 9
            End If
            If i = 24 Then
                sect6 = "9"
                nj0 = 11
                nlp2 = 12
            End If
            If i = 25 Then
                sect6 = "9"
                nj0 = 12
                nlp2 = 13
            End If
            If i = 26 Then
                sect6 = "9"
                nj0 = 13
                nlp2 = 14
            End If
            dtyp = "Member " + i.ToString
            elementAdapter.Insert(pn, i.ToString, "BRACE", dtyp, sect6, nj0.ToString, nlp2.ToString, "1", "1", "0", "1", "0", "0", "0", nsc1, Nothing, Nothing, Nothing, Nothing, Nothing)

        Next

        'Add rec into sol01_joint
        ncon = "1"
        ' rel1 now holds "0" for the joint-load rows. The coordinate rows above were already
        ' written with "1".
        rel1 = "0"
        gap2 = "0"
        LOC1 = "'FZ'"

        LOC3 = Nothing
        d11 = "Force in JCS Z direction"

        Dim jointAdapter As New Instruct.AccessDatabase1DataSetTableAdapters.SOL01_JointTableAdapter
        sect5 = Nothing
        ' Each deck joint from 5 to 10 gets one point load in Z, read in box order 78, 69, 70, 71,
        ' 72, 79. The value is negated, so an entry of 20 is stored as "-20".
        For i = 5 To 10
            Select Case i
                Case 5
                    load5 = Val(TextBox78.Text)
                    LOC3 = (-load5).ToString
                    sect5 = "5"
                Case 6
                    load6 = Val(TextBox69.Text)
                    LOC3 = (-load6).ToString
                    sect5 = "6"

                Case 7
                    load7 = Val(TextBox70.Text)
                    LOC3 = (-load7).ToString
                    sect5 = "7"
                Case 8
                    load8 = Val(TextBox71.Text)
                    LOC3 = (-load8).ToString
                    sect5 = "8"
                Case 9
                    load9 = Val(TextBox72.Text)
                    LOC3 = (-load9).ToString
                    sect5 = "9"
                Case 10
                    load10 = Val(TextBox79.Text)
                    LOC3 = (-load10).ToString
                    sect5 = "10"

            End Select
            jointAdapter.Insert(pn, ncon, sect5, rel1, gap2, LOC1, LOC3, d11)
        Next

        'Insert records into '01_Element
        nseg = 1
        ndir = 0
        nty = 0
        f15 = "'CONC'"
        f05 = "'FZ'"
        LOC3 = Nothing
        LOC4 = Nothing
        d016 = "Force in laocal element's Z direction"

        Dim elementLoadAdapter As New Instruct.AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        ' Each counted grid row becomes one concentrated load, with its column 2 magnitude
        ' negated. With positive span lengths, the range check above ensures each position matches
        ' one of the branches below, so n15 and LOC4 are always set for the current row.
        For i = 0 To nelm - 1         'Insert values into database
            load1 = DeadLoadDataGridView.Rows(i).Cells(3).Value
            ' A position below zero is taken as lying on the overhang, member 5, which runs from
            ' joint 5 at x = -dconc to joint 6 at x = 0. The stored value is the fraction along
            ' that member. With dconc = 3 and a position of -1, it is (3 + -1) / 3 = "0.6667".
            If load1 < 0 Then
                n15 = 5
                LOC3 = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString
                LOC4 = String.Format("{0:0.0000}", ((dconc + load1) / dconc))
            End If

            ' Positions inside a span map to members 6 to 9 with a fraction along the span. With
            ' Lb1 = 4, Lb2 = 5 and a position of 6, the load goes on member 7 at (6 - 4) / 5 =
            ' "0.4000". A position of exactly 0 or exactly on a span boundary goes to the member
            ' that starts there at "0.0000", and the full length goes to member 9 at "1.0000".
            If load1 >= 0 And load1 < Lb1 Then
                n15 = 6
                LOC3 = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString
                LOC4 = String.Format("{0:0.0000}", load1 / Lb1)
            End If

            If load1 >= Lb1 And load1 < Lb1 + Lb2 Then
                n15 = 7
                LOC3 = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString
                LOC4 = String.Format("{0:0.0000}", (load1 - Lb1) / Lb2)
            End If
            If load1 >= Lb1 + Lb2 And load1 < Lb1 + Lb2 + Lb3 Then
                n15 = 8
                LOC3 = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString
                LOC4 = String.Format("{0:0.0000}", (load1 - Lb1 - Lb2) / Lb3)
            End If
            If load1 >= Lb1 + Lb2 + Lb3 And load1 <= Lb1 + Lb2 + Lb3 + Lb4 Then
                n15 = 9
                LOC3 = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString
                LOC4 = String.Format("{0:0.0000}", (load1 - Lb1 - Lb2 - Lb3) / Lb4)
            End If

            elementLoadAdapter.Insert(pn, nseg, n15, ndir, nty, f15, "Concentrated Load", f05, d016, LOC3, LOC4, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Next

        ' The five uniform loads go on members 5 to 9, the overhang and the four spans. Their
        ' values are the negated entries of TextBox73 to TextBox77, and they have no position.
        f15 = "'UNIF'"


        For i = 5 To 9         'Insert values into database
            If i = 5 Then
                LOC3 = (-Val(TextBox73.Text)).ToString
            End If
            If i = 6 Then
                LOC3 = (-Val(TextBox74.Text)).ToString

            End If
            If i = 7 Then
                LOC3 = (-Val(TextBox75.Text)).ToString

            End If
            If i = 8 Then
                LOC3 = (-Val(TextBox76.Text)).ToString

            End If
            If i = 9 Then
                LOC3 = (-Val(TextBox77.Text)).ToString

            End If
            elementLoadAdapter.Insert(pn, nseg, i, ndir, nty, f15, "Uniform Load", f05, d016, LOC3, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Next



        sc1 = Nothing
        f07 = Nothing
        f12 = 0

        'Insert elements into sol04_Output_opt

        Dim p As Integer
        ' Twenty-seven rows are written. Row 1 requests joint 5 in X, and rows 2 to 27 request
        ' elements 1 to 26, matching the members written above. The value stored from p runs from
        ' 11 to 37.
        p = 11
        f05 = "0"
        d04 = "0"
        d01 = "0"
        For i = 1 To 27

            If i = 1 Then
                sc1 = "'JOINT FX'"
                f07 = "JCS X Translation of a specific Joint"
                f12 = 5
            Else
                sc1 = "'ELE     '"
                f07 = "Element Data"
                f12 = i - 1
            End If

            Dim outputAdapter As New Instruct.AccessDatabase1DataSetTableAdapters.SOL04_OutputOptTableAdapter
            outputAdapter.Insert(pn, sc1, f07, f12.ToString, p.ToString, f05, d04, d01, Nothing, "No")

            p = p + 1
        Next

        'Insert records into sol04 joint and sol04 factor

        ncon = "1"
        d02 = "5"
        dat12 = "0"
        dat6 = "0"
        f01 = "'FX'"
        ' The target is kept as raw text. An entry of 50 is stored on the SOL04_Joint row for
        ' joint 5 in FX, and it also gives the label "DISP. FROM 0 TO 50" on the factor row.
        f06 = TextBox11.Text
        dat13 = "Force in JCS X direction"

        Dim sol04JointAdapter As New Instruct.AccessDatabase1DataSetTableAdapters.SOL04_JointTableAdapter
        sol04JointAdapter.Insert(pn, ncon, d02, dat12, dat6, f01, dat13, f06)
        DISF = "DISP. FROM 0 TO " & f06
        dat1 = "1"
        f02 = "0"
        f08 = "0"
        ' f14 is reused here. Its earlier "Yes" has already gone into Project_Info, so overwriting
        ' it does not change that row.
        f14 = ComboBox5.Text

        Dim factorAdapter As New Instruct.AccessDatabase1DataSetTableAdapters.SOL04_FactorTableAdapter
        factorAdapter.Insert(pn, DISF, dat1, f02, f08, f14)



' Control reaches here either after all the inserts, or straight from the range check, in which
' case nothing has been written.
endofsave:


    End Sub

End Class
