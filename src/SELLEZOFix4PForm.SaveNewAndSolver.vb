' Builds and stores a new analysis project from this form's inputs, and clears leftover output
' files. saveNew first checks every dead-load location against the overhang and span bounds. It
' then writes rows through table adapters, all keyed by the form caption: project settings, eleven
' joint coordinates, cosines, restraints, a constraint, seven materials, nine elements, joint
' loads, concentrated and uniform element loads, output options, a control joint and a load
' factor. Values come from text boxes, combo boxes and the dead-load grid and are passed to Insert
' mostly as strings. tempFileDelete separately removes a fixed list of .out files from the
' directory typed into Dialog17.
Partial Public Class SELLEZOFix4PForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletes a fixed set of .out files from one directory: temp10 to temp47, temp51 to temp60,
    ''' tempShear, tempControlPoints and tempPMCurve. A file that does not exist is skipped. If a
    ''' file cannot be deleted, for example because another process holds it open, DeleteFile
    ''' throws, the sub ends there, and the files after it in the sequence stay on disk.
    ''' </summary>
    Private Sub tempFileDelete()
        Dim directoryname As String
        ' The directory comes from Dialog17's text box as typed. Each file name is appended after
        ' a backslash, so a directory of C:\work gives C:\work\temp10.out.
        directoryname = Dialog17.DirectoryTextBox.Text
        Dim filename10 As String =
            directoryname + "\temp10.out"
        Dim filename11 As String =
            directoryname + "\temp11.out"
        Dim filename12 As String =
            directoryname + "\temp12.out"
        Dim filename13 As String =
            directoryname + "\temp13.out"
        Dim filename14 As String =
            directoryname + "\temp14.out"
        Dim filename15 As String =
            directoryname + "\temp15.out"
        Dim filename16 As String =
            directoryname + "\temp16.out"
        Dim filename17 As String =
            directoryname + "\temp17.out"
        Dim filename18 As String =
            directoryname + "\temp18.out"
        Dim filename19 As String =
            directoryname + "\temp19.out"
        Dim filename20 As String =
            directoryname + "\temp20.out"

        Dim filename21 As String =
            directoryname + "\temp21.out"
        Dim filename22 As String =
            directoryname + "\temp22.out"
        Dim filename23 As String =
            directoryname + "\temp23.out"
        Dim filename24 As String =
            directoryname + "\temp24.out"
        Dim filename25 As String =
            directoryname + "\temp25.out"
        Dim filename26 As String =
            directoryname + "\temp26.out"
        Dim filename27 As String =
            directoryname + "\temp27.out"
        Dim filename28 As String =
            directoryname + "\temp28.out"
        Dim filename29 As String =
            directoryname + "\temp29.out"
        Dim filename30 As String =
            directoryname + "\temp30.out"

        Dim filename31 As String =
            directoryname + "\temp31.out"
        Dim filename32 As String =
            directoryname + "\temp32.out"
        Dim filename33 As String =
            directoryname + "\temp33.out"
        Dim filename34 As String =
            directoryname + "\temp34.out"
        Dim filename35 As String =
            directoryname + "\temp35.out"
        Dim filename36 As String =
            directoryname + "\temp36.out"
        Dim filename37 As String =
            directoryname + "\temp37.out"
        Dim filename38 As String =
            directoryname + "\temp38.out"
        Dim filename39 As String =
            directoryname + "\temp39.out"
        Dim filename40 As String =
            directoryname + "\temp40.out"

        Dim filename41 As String =
            directoryname + "\temp41.out"
        Dim filename42 As String =
            directoryname + "\temp42.out"
        Dim filename43 As String =
            directoryname + "\temp43.out"
        Dim filename44 As String =
            directoryname + "\temp44.out"
        Dim filename45 As String =
            directoryname + "\temp45.out"
        Dim filename46 As String =
            directoryname + "\temp46.out"
        Dim filename47 As String =
            directoryname + "\temp47.out"
        Dim filenameShear As String =
            directoryname + "\tempShear.out"
        Dim filenameControlPoints As String =
            directoryname + "\tempControlPoints.out"
        Dim filenamePMCurve As String =
            directoryname + "\tempPMCurve.out"

        Dim filename51, filename52, filename53, filename54, filename55,
            filename56, filename57, filename58, filename59, filename60 As String

        filename51 = directoryname + "\temp51.out"
        filename52 = directoryname + "\temp52.out"
        filename53 = directoryname + "\temp53.out"
        filename54 = directoryname + "\temp54.out"
        filename55 = directoryname + "\temp55.out"
        filename56 = directoryname + "\temp56.out"
        filename57 = directoryname + "\temp57.out"
        filename58 = directoryname + "\temp58.out"
        filename59 = directoryname + "\temp59.out"
        filename60 = directoryname + "\temp60.out"

        ' The deletions run in this order: temp51 to temp60 first, then temp10 to temp47, then the
        ' three named files. The order only matters when a delete throws partway through.
        If System.IO.File.Exists(filename51) Then

            My.Computer.FileSystem.DeleteFile(filename51)

        End If
        If System.IO.File.Exists(filename52) Then

            My.Computer.FileSystem.DeleteFile(filename52)

        End If
        If System.IO.File.Exists(filename53) Then

            My.Computer.FileSystem.DeleteFile(filename53)

        End If
        If System.IO.File.Exists(filename54) Then

            My.Computer.FileSystem.DeleteFile(filename54)

        End If
        If System.IO.File.Exists(filename55) Then

            My.Computer.FileSystem.DeleteFile(filename55)

        End If
        If System.IO.File.Exists(filename56) Then

            My.Computer.FileSystem.DeleteFile(filename56)

        End If
        If System.IO.File.Exists(filename57) Then

            My.Computer.FileSystem.DeleteFile(filename57)

        End If
        If System.IO.File.Exists(filename58) Then

            My.Computer.FileSystem.DeleteFile(filename58)

        End If
        If System.IO.File.Exists(filename59) Then

            My.Computer.FileSystem.DeleteFile(filename59)

        End If
        If System.IO.File.Exists(filename60) Then

            My.Computer.FileSystem.DeleteFile(filename60)

        End If
        If System.IO.File.Exists(filename10) Then

            My.Computer.FileSystem.DeleteFile(filename10)

        End If
        If System.IO.File.Exists(filename11) Then

            My.Computer.FileSystem.DeleteFile(filename11)

        End If
        If System.IO.File.Exists(filename12) Then

            My.Computer.FileSystem.DeleteFile(filename12)

        End If
        If System.IO.File.Exists(filename13) Then

            My.Computer.FileSystem.DeleteFile(filename13)

        End If
        If System.IO.File.Exists(filename14) Then

            My.Computer.FileSystem.DeleteFile(filename14)

        End If
        If System.IO.File.Exists(filename15) Then

            My.Computer.FileSystem.DeleteFile(filename15)

        End If
        If System.IO.File.Exists(filename16) Then

            My.Computer.FileSystem.DeleteFile(filename16)

        End If
        If System.IO.File.Exists(filename17) Then

            My.Computer.FileSystem.DeleteFile(filename17)

        End If
        If System.IO.File.Exists(filename18) Then

            My.Computer.FileSystem.DeleteFile(filename18)

        End If
        If System.IO.File.Exists(filename19) Then

            My.Computer.FileSystem.DeleteFile(filename19)

        End If
        If System.IO.File.Exists(filename20) Then

            My.Computer.FileSystem.DeleteFile(filename20)

        End If
        If System.IO.File.Exists(filename21) Then

            My.Computer.FileSystem.DeleteFile(filename21)

        End If
        If System.IO.File.Exists(filename22) Then

            My.Computer.FileSystem.DeleteFile(filename22)

        End If
        If System.IO.File.Exists(filename23) Then

            My.Computer.FileSystem.DeleteFile(filename23)

        End If
        If System.IO.File.Exists(filename24) Then

            My.Computer.FileSystem.DeleteFile(filename24)

        End If
        If System.IO.File.Exists(filename25) Then

            My.Computer.FileSystem.DeleteFile(filename25)

        End If
        If System.IO.File.Exists(filename26) Then

            My.Computer.FileSystem.DeleteFile(filename26)

        End If
        If System.IO.File.Exists(filename27) Then

            My.Computer.FileSystem.DeleteFile(filename27)

        End If
        If System.IO.File.Exists(filename28) Then

            My.Computer.FileSystem.DeleteFile(filename28)

        End If
        If System.IO.File.Exists(filename29) Then

            My.Computer.FileSystem.DeleteFile(filename29)

        End If
        If System.IO.File.Exists(filename30) Then

            My.Computer.FileSystem.DeleteFile(filename30)

        End If
        If System.IO.File.Exists(filename31) Then

            My.Computer.FileSystem.DeleteFile(filename31)

        End If
        If System.IO.File.Exists(filename32) Then

            My.Computer.FileSystem.DeleteFile(filename32)

        End If
        If System.IO.File.Exists(filename33) Then

            My.Computer.FileSystem.DeleteFile(filename33)

        End If
        If System.IO.File.Exists(filename34) Then

            My.Computer.FileSystem.DeleteFile(filename34)

        End If
        If System.IO.File.Exists(filename35) Then

            My.Computer.FileSystem.DeleteFile(filename35)

        End If
        If System.IO.File.Exists(filename36) Then

            My.Computer.FileSystem.DeleteFile(filename36)

        End If
        If System.IO.File.Exists(filename37) Then

            My.Computer.FileSystem.DeleteFile(filename37)

        End If
        If System.IO.File.Exists(filename38) Then

            My.Computer.FileSystem.DeleteFile(filename38)

        End If
        If System.IO.File.Exists(filename39) Then

            My.Computer.FileSystem.DeleteFile(filename39)

        End If
        If System.IO.File.Exists(filename40) Then

            My.Computer.FileSystem.DeleteFile(filename40)

        End If
        If System.IO.File.Exists(filename41) Then

            My.Computer.FileSystem.DeleteFile(filename41)

        End If
        If System.IO.File.Exists(filename42) Then

            My.Computer.FileSystem.DeleteFile(filename42)

        End If
        If System.IO.File.Exists(filename43) Then

            My.Computer.FileSystem.DeleteFile(filename43)

        End If
        If System.IO.File.Exists(filename44) Then

            My.Computer.FileSystem.DeleteFile(filename44)

        End If
        If System.IO.File.Exists(filename45) Then

            My.Computer.FileSystem.DeleteFile(filename45)

        End If
        If System.IO.File.Exists(filename46) Then

            My.Computer.FileSystem.DeleteFile(filename46)

        End If
        If System.IO.File.Exists(filename47) Then

            My.Computer.FileSystem.DeleteFile(filename47)

        End If

        ' These three named files are removed last, after all the numbered temp files.
        If System.IO.File.Exists(filenameShear) Then

            My.Computer.FileSystem.DeleteFile(filenameShear)

        End If
        If System.IO.File.Exists(filenameControlPoints) Then

            My.Computer.FileSystem.DeleteFile(filenameControlPoints)

        End If
        If System.IO.File.Exists(filenamePMCurve) Then

            My.Computer.FileSystem.DeleteFile(filenamePMCurve)

        End If

    End Sub

    ''' <summary>
    ''' Writes a complete new project in a fixed order. The dead-load grid is validated first, and
    ''' only after that do the inserts start. Each table receives its rows one Insert call at a
    ''' time. If an exception occurs after the first insert, the rows already written stay in the
    ''' database.
    ''' </summary>
    Private Sub saveNew()
        Dim KInput, IconuE, JointId As Integer
        Dim SELLEZO As Single
        ' The form caption is the project key. Every Insert below passes pn as its first argument,
        ' so all rows written here belong to the project named in the title bar.
        pn = Me.Text
        Dim panelloadcount, k As Integer
        Dim distancefromi, totalLength As Double
        Dim title, jointNo As Integer
        Dim idp, tdp, hddp, ndp, eddp, jddp, kddp, iddp, qddp, oddp, lddp,
            pddp, odp, uddp, vddp, xdp, cddp, wddp, ydp, vdp, bddp, zddp,
            sddp, fddp, rddp As String
        Dim mddp As Integer
        ' Val reads the leading number of the text and returns 0 for blank or non-numeric input.
        ' These geometry values therefore never throw, unlike the CDbl reads below.
        Dim columnHeight As Double = Val(TextBox1.Text)
        Dim overhangLength As Double = Val(TextBox5.Text)
        Dim span1 As Double = Val(TextBox6.Text)
        Dim span2 As Double = Val(TextBox7.Text)
        Dim span3 As Double = Val(TextBox8.Text)
        Dim span4 As Double = Val(TextBox9.Text)
        Dim xsa As Double = Val(XsTextBox.Text)
        Dim esa As Double
        esa = Val(EsTextBox.Text)
        ' These are read with CDbl here, ahead of every insert, so blank or non-numeric text
        ' throws before any row of the project is written.
        Dim textBox44Value As Double = CDbl(TextBox44.Text)
        Dim textBox45Value As Double = CDbl(TextBox45.Text)
        Dim textBox49Value As Double = CDbl(TextBox49.Text)

        '1. Panel loads
        panelloadcount = DeadLoadDataGridView.RowCount - 1
        ' RowCount minus one leaves the grid's last row out of both this check and the
        ' concentrated-load loop further down. Both loops cover rows 0 to panelloadcount - 1.
        For k = 0 To panelloadcount - 1
            'compare the distances Ri (meter) with the total length
            distancefromi = DeadLoadDataGridView.Rows(k).Cells(3).Value
            ' A location beyond the combined length of the four spans is rejected. For example,
            ' spans 10, 10, 10 and 10 allow at most 40; a location of 41 shows the message with 40
            ' and stops the save.
            If (distancefromi > span1 + span2 + span3 + span4) Then
                totalLength = span1 + span2 + span3 + span4
                MsgBox(
                    "                            The value of Location Ri on 'Dead Load' page cannot be greater than " &
                    CStr(totalLength) &
                    ".  Please change the value and try again!                               ",
                    MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
                ' saveNewFail marks that the save was abandoned. Because this check runs before
                ' the Project_Info insert, nothing has been written to the database yet.
                saveNewFail = 1
                Exit Sub
            End If
            ' The lower bound is the negated overhang. With an overhang of 2, locations down to -2
            ' pass and -2.5 is rejected. With an overhang of 0, every negative location is
            ' rejected.
            If distancefromi < -overhangLength Then
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be less than " & CStr(-overhangLength) & ".  Please change the value and try again!                               ", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
                saveNewFail = 1
                Exit Sub
            End If
        Next

        idp = ModelRichTextBox.Text
        tdp = TitleRichTextBox.Text

        ' title serves two purposes: it is stored as text in the project row, and it is the upper
        ' bound of the joint-coordinate loop, which therefore inserts 11 coordinate rows.
        title = 11
        hddp = "1"
        ndp = "2"
        eddp = "0"
        jddp = "1"
        mddp = 1
        kddp = "7"
        iddp = "9"
        qddp = "2"
        oddp = "1"
        lddp = "1"
        pddp = ".TRUE."
        odp = "Yes"
        uddp = "1"
        vddp = "APPLY DEAD LOADS AT MASS CENTER"
        xdp = "1"
        ' cddp equals the number of element-load rows written later: one concentrated load per
        ' validated grid row, plus the five uniform loads from the k = 5 to 9 loop. For example, 3
        ' grid rows give "8".
        cddp = (panelloadcount + 5).ToString
        wddp = "1"
        ydp = "INCREMEMTAL DISPLACEMENT CONTROL AT MASS CENTER"
        vdp = "0"
        bddp = "50000"
        ' The only project fields that come from the form are the caption, the two rich text boxes
        ' and ComboBox6's text. All the other values are fixed literals.
        zddp = ComboBox6.Text
        sddp = ".TRUE."
        fddp = "Yes"
        rddp = "0"
        Dim Project_InfoTableAdapter1 As New AccessDatabase1DataSetTableAdapters.Project_InfoTableAdapter

        ' Argument order must match the adapter's Insert signature. mddp is passed as an Integer,
        ' while every other field after pn is a string.
        Project_InfoTableAdapter1.Insert(pn, idp, tdp, title.ToString, hddp,
                                         ndp, eddp, jddp, mddp,
                                         kddp, iddp, qddp, oddp, lddp,
                                         pddp, odp, uddp, vddp, xdp,
                                         cddp, wddp, ydp, vdp, bddp, zddp, sddp, fddp, rddp)

        'joint coordinates
        Dim xCoord, yCoord, zCoord, coordFlag1, coordFlag2,
            coordNote1, coordNote2, coordNote3, coordNote4 As String
        xCoord = Nothing
        yCoord = Nothing
        zCoord = Nothing
        coordFlag1 = "1"
        coordFlag2 = "0"
        coordNote1 = Nothing
        coordNote2 = Nothing
        coordNote3 = Nothing
        coordNote4 = Nothing

        ' Only the block whose test matches jointNo runs, so each pass sets all three coordinates
        ' afresh. Joints 1 to 4 sit at depth -columnHeight at the first four span ends. Joints 5
        ' to 10 sit at z = 0 from -overhang to the total length. Pass 11 is stored under id 21.
        For jointNo = 1 To title
            If (jointNo = 1) Then
                JointId = 1
                xCoord = "0"
                yCoord = "0"
                ' With columnHeight 4, joints 1 to 4 get z = "-4". With spans 6, 8, 8 and 6, their
                ' x values are 0, 6, 14 and 20.
                zCoord = (-columnHeight).ToString
            End If
            If (jointNo = 2) Then
                JointId = 2
                xCoord = span1.ToString
                yCoord = "0"
                zCoord = (-columnHeight).ToString
            End If
            If (jointNo = 3) Then
                JointId = 3
                xCoord = (span1 + span2).ToString
                yCoord = "0"
                zCoord = (-columnHeight).ToString
            End If
            If (jointNo = 4) Then
                JointId = 4
                xCoord = (span1 + span2 + span3).ToString
                yCoord = "0"
                zCoord = (-columnHeight).ToString
            End If
            If (jointNo = 5) Then
                JointId = 5
                ' Joint 5 lies at the negated overhang, which is the same lower bound the
                ' dead-load validation enforces. An overhang of 2 gives x = "-2".
                xCoord = (-overhangLength).ToString
                yCoord = "0"
                zCoord = "0"
            End If
            If (jointNo = 6) Then
                JointId = 6
                xCoord = "0"
                yCoord = "0"
                zCoord = "0"
            End If
            If (jointNo = 7) Then
                JointId = 7
                xCoord = span1.ToString
                yCoord = "0"
                zCoord = "0"
            End If
            If (jointNo = 8) Then
                JointId = 8
                xCoord = (span1 + span2).ToString
                yCoord = "0"
                zCoord = "0"
            End If
            If (jointNo = 9) Then
                JointId = 9
                xCoord = (span1 + span2 + span3).ToString
                yCoord = "0"
                zCoord = "0"
            End If
            If (jointNo = 10) Then
                JointId = 10
                xCoord = (span1 + span2 + span3 + span4).ToString
                yCoord = "0"
                zCoord = "0"
            End If
            If (jointNo = 11) Then
                ' The eleventh joint is stored with id 21, not 11. The restraint, constraint,
                ' output-option and SOL04 joint rows below all refer to "21".
                JointId = 21
                xCoord = xsa.ToString
                yCoord = "0"
                zCoord = esa.ToString
            End If
            Dim CoordinatesTableAdapter1 As New AccessDatabase1DataSetTableAdapters.CoordinatesTableAdapter
            ' A new adapter is created on each pass. CShort converts the id; the ids in use are 1
            ' to 10 and 21.
            CoordinatesTableAdapter1.Insert(pn, CShort(JointId), xCoord, yCoord, zCoord,
                                            coordFlag1, coordFlag2, coordNote1, coordNote2, coordNote3, coordNote4)
        Next jointNo

        Dim CosinesTableAdapter1 As New AccessDatabase1DataSetTableAdapters.CosinesTableAdapter
        ' One fixed cosine row is written per project, and none of its values come from the form.
        CosinesTableAdapter1.Insert(pn, "1", "0", "0", "0", "1", "0")

        Dim RestraintsTableAdapter1 As New AccessDatabase1DataSetTableAdapters.RestraintsTableAdapter
        ' Restraint rows are written for joint ids 1 and 21. Their flag strings are fixed literals
        ' that differ between the two joints.
        RestraintsTableAdapter1.Insert(pn, CShort(1), "1", "1", "1", "1", "1", "1", "3", "1")
        RestraintsTableAdapter1.Insert(pn, CShort(21), "1", "1", "0", "1", "0", "1", "0", "0")

        Dim ConstraintsTableAdapter1 As New AccessDatabase1DataSetTableAdapters.ConstraintsTableAdapter
        ' The constraint row references id "21", which ties it to the eleventh coordinate row.
        ConstraintsTableAdapter1.Insert(pn, "0", "21", "5", "5", "1")

        Dim tdda, ddda, xbl, fpa, epa As String
        Dim IMMd, IMMdx, Tmm As Double
        tdda = TextBox37.Text
        ddda = TextBox38.Text
        xbl = TextBox41.Text
        fpa = "0"
        epa = "0"
        ' IMMd and IMMdx are both read from TextBox40, so Tmm is twice that value. For example,
        ' "3" gives IMMd 3, IMMdx 3 and Tmm 6.
        IMMd = Val(TextBox40.Text)
        IMMdx = Val(TextBox40.Text)
        Tmm = IMMd + IMMdx 'sum

        Dim MaterialTableAdapter1 As _
            New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter

        ' Material 1 is the only "3D-BEAM" material. Its first values come directly from the text
        ' of TextBox37, TextBox38 and TextBox41. The trailing Nothing arguments fill the remaining
        ' columns of the Insert signature.
        MaterialTableAdapter1.Insert(pn, "3D-BEAM", "1", tdda, ddda,
            xbl, fpa, epa, Tmm.ToString, IMMd.ToString,
            IMMdx.ToString, Nothing, Nothing, Nothing, Nothing,
            Nothing, Nothing, Nothing, Nothing, Nothing,
            Nothing, Nothing, Nothing, Nothing, Nothing,
            Nothing, Nothing, Nothing, Nothing, Nothing,
            Nothing, Nothing, Nothing, Nothing, Nothing,
            Nothing, Nothing, Nothing, Nothing, Nothing,
            Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Dim bil2mcont, bil2ddis, bil2pdis, bil2pcon, bil2mdis, IFLAGpa, hff,
            bil1, a2, a3, a4, a5, bil1ca As String
        Dim MaterialTest As Integer
        bil2mcont = Nothing
        bil2ddis = Nothing
        bil2pdis = Nothing
        bil2pcon = Nothing
        bil2mdis = Nothing
        IFLAGpa = "-1"
        hff = "-1"
        bil1 = Nothing
        a2 = Nothing
        a3 = Nothing
        a4 = Nothing
        a5 = Nothing
        bil1ca = Nothing
        bil2ddis = TextBox43.Text
        bil2pdis = TextBox44.Text
        bil2pcon = TextBox45.Text
        bil2mdis = TextBox46.Text
        bil1 = TextBox47.Text

        ' bil2mcont and bil1ca are set only when ComboBox4 shows one of these two exact texts. Any
        ' other text leaves both as Nothing when materials 2 and 3 are inserted.
        If (ComboBox4.Text = "No Interaction") Then
            bil2mcont = "1"
            bil1ca = "Bilinear Material Property"
        End If
        If (ComboBox4.Text = "Plastic Moment-Axial Load Interaction") Then
            bil2mcont = "4"
            bil1ca = "Reduced Plastic Moment (based on interaction P-My curve)"
        End If

        ' Materials 2 and 3 store the raw text of TextBox43 to TextBox47, TextBox50, TextBox51,
        ' TextBox66 and TextBox67, unparsed. Blank boxes are saved as empty strings.
        a2 = TextBox50.Text
        a3 = TextBox51.Text
        a4 = TextBox66.Text
        a5 = TextBox67.Text
        Dim MaterialTableAdapter2 As _
            New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter

        ' Materials 2 and 3 receive identical "IA_BILN" rows; only the material number differs.
        For MaterialTest = 2 To 3
            MaterialTableAdapter2.Insert(pn, "IA_BILN", MaterialTest.ToString,
                bil2mcont, bil2ddis, bil2pdis, bil2pcon, bil2mdis,
                IFLAGpa, hff, bil1, a2, a3, a4, a5,
                Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, bil1ca,
                Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next MaterialTest

        ' Every field shared with materials 2 and 3 is reassigned here, except bil2pcon. The loop
        ' below overwrites bil2pcon on each pass, so no text-box value carries over into materials
        ' 4 to 7.
        bil2mcont = "0"
        bil2ddis = "0"
        bil2pdis = "1"
        bil2mdis = "0"
        IFLAGpa = "0"
        hff = "0"
        bil1 = "-1"
        a2 = Nothing
        a3 = Nothing
        a4 = Nothing
        a5 = Nothing
        bil1ca = "Elastic Material Property"

        Dim MaterialTableAdapter3 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter

        ' Each of the values 4 to 7 matches exactly one branch, so SELLEZO is always set before it
        ' is converted to text.
        For MaterialTest = 4 To 7
            If (MaterialTest = 4) Or (MaterialTest = 5) Then
                ' The values were read with CDbl before any row was written. SELLEZO is a
                ' Single, so the product keeps only about seven significant digits. For example,
                ' 200 and 0.5 give 100 for materials 4 and 5 and 200 for material 6.
                SELLEZO = textBox44Value * textBox45Value
            End If
            If (MaterialTest = 6) Then
                SELLEZO = 2.0 * textBox44Value * textBox45Value
            End If
            ' Material 7 uses TextBox49 in place of TextBox45. For example, 200 and 0.3 give 60.
            If (MaterialTest = 7) Then
                SELLEZO = textBox44Value * textBox49Value
            End If
            ' The Single value is converted to text in the current culture's format and stored in
            ' bil2pcon, the column that held TextBox45's raw text for materials 2 and 3.
            bil2pcon = SELLEZO.ToString
            MaterialTableAdapter3.Insert(pn, "IA_BILN", MaterialTest.ToString,
                bil2mcont, bil2ddis, bil2pdis, bil2pcon, bil2mdis,
                IFLAGpa, hff, bil1, a2, a3, a4, a5,
                Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, bil1ca,
                Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next MaterialTest

        Dim bde, nodeName1, nodeName2, nodeName3, nodeName4, nodeName5, nodeName6,
            JCYBd, JCZBd, MNd, eddpa, SSN2d, MSO, Ficha, NodOK As String
        Dim JXBd As Double
        Dim NC, ELECard As Integer
        bde = Nothing
        nodeName1 = Nothing
        nodeName2 = Nothing
        nodeName3 = Nothing
        nodeName4 = Nothing
        nodeName5 = Nothing
        nodeName6 = Nothing
        JCYBd = "0"
        JCZBd = "1"
        MNd = "0"
        eddpa = "0"
        ' The divisor (2 * (1 + 0.0)) evaluates to 2, so JXBd is half of TextBox10's value. For
        ' example, "80" gives 40. Blank text gives 0.
        JXBd = Val(TextBox10.Text) / ((2 * (1 + 0.0)))
        SSN2d = "0"
        MSO = "0"
        nodeName1 = "2"
        nodeName2 = "3"
        nodeName3 = "4"
        nodeName4 = "5"
        nodeName5 = "6"
        nodeName6 = "7"
        NC = 6

        Dim ElementTableAdapter1 As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter

        ' Elements 1 to 4 are "IE3DBEAM" rows. The If blocks set IconuE equal to ELECard, and NC
        ' runs from 6 to 9. All four rows carry the same six node strings, "2" to "7".
        For ELECard = 1 To 4
            bde = "Member " & ELECard
            If (ELECard = 1) Then
                IconuE = 1
            End If
            If (ELECard = 2) Then
                IconuE = 2
            End If
            If (ELECard = 3) Then
                IconuE = 3
            End If
            If (ELECard = 4) Then
                IconuE = 4
            End If

            ElementTableAdapter1.Insert(pn, ELECard.ToString, "IE3DBEAM", bde, nodeName1, nodeName2,
                nodeName3, nodeName4, nodeName5, nodeName6,
                IconuE.ToString, NC.ToString, JCYBd, JCZBd, MNd, eddpa, JXBd.ToString, SSN2d, MSO, Nothing)

            ' NC advances once per element, so element 1 gets "6" and element 4 gets "9".
            NC = NC + 1

        Next ELECard

        ' These values are reset before the second element group. JXBd is set to 0 here, so
        ' elements 5 to 9 store "0" rather than half of TextBox10.
        Ficha = "1"
        NodOK = "000000"
        JXBd = 0
        IconuE = 5
        NC = 6

        Dim ElementTableAdapter2 As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter

        ' Elements 5 to 9 are "3D-BEAM" rows. IconuE runs from 5 to 9 and NC restarts at 6, so
        ' element 5 gets NC "6" and element 9 gets "10". The element-load rows below use the
        ' numbers 5 to 9.
        For ELECard = 5 To 9
            bde = "Member " & ELECard

            ElementTableAdapter2.Insert(pn, ELECard.ToString, "3D-BEAM", bde, Ficha, IconuE.ToString, NC.ToString, JCYBd,
                           JCZBd, MNd, eddpa, JXBd.ToString, SSN2d, NodOK, MSO, Nothing, Nothing, Nothing, Nothing, Nothing)

            IconuE = IconuE + 1
            NC = NC + 1

        Next ELECard

        'joint loads
        Dim LoadNo, jointFlag1, jointFlag2, jointDir, jointLoad, jointNote, JointLoadNo As String
        Dim LOAD As Double
        LoadNo = "1"
        jointFlag1 = "0"
        jointFlag2 = "0"
        jointDir = "'FZ'"
        jointLoad = Nothing
        jointNote = "Force in JCS Z direction"
        Dim SOL01_JointTableAdapter1 As New AccessDatabase1DataSetTableAdapters.SOL01_JointTableAdapter
        JointLoadNo = Nothing

        ' Joint loads are written for joint ids 5 to 10, one per pass, and each Select case sets
        ' both the load and its joint number.
        For k = 5 To 10
            Select Case (k)
                Case 5
                    ' The entered value is negated before storing. For example, "12.5" becomes
                    ' "-12.5", and a blank box stores "0". The text boxes map to joints as
                    ' follows: TextBox78 to 5, TextBox69 to TextBox72 to 6 to 9, and TextBox79 to
                    ' 10.
                    LOAD = -Val(TextBox78.Text)
                    jointLoad = LOAD.ToString
                    JointLoadNo = "5"
                Case 6
                    LOAD = -Val(TextBox69.Text)
                    jointLoad = LOAD.ToString
                    JointLoadNo = "6"
                Case 7
                    LOAD = -Val(TextBox70.Text)
                    jointLoad = LOAD.ToString
                    JointLoadNo = "7"
                Case 8
                    LOAD = -Val(TextBox71.Text)
                    jointLoad = LOAD.ToString
                    JointLoadNo = "8"
                Case 9
                    LOAD = -Val(TextBox72.Text)
                    jointLoad = LOAD.ToString
                    JointLoadNo = "9"
                Case 10
                    LOAD = -Val(TextBox79.Text)
                    jointLoad = LOAD.ToString
                    JointLoadNo = "10"
            End Select

            ' One SOL01 joint row is written per joint, all in the 'FZ' direction with load number
            ' "1".
            SOL01_JointTableAdapter1.Insert(pn, LoadNo, JointLoadNo, jointFlag1, jointFlag2,
                                             jointDir, jointLoad, jointNote)
        Next

        'element loads
        Dim Person, No, Group As Integer
        Dim IConuC, Cons, Node, Names, IKind As String
        Dim elementDistance As Double
        Person = 1
        No = 0
        Group = 0

        IConuC = "'CONC'"
        Cons = "'FZ'"
        Names = Nothing
        IKind = Nothing
        Node = "Force in laocal element's Z direction"
        Dim SOL01_ElementTableAdapter1 As New AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        ' The grid rows already passed the bounds check at the top of the method, so each location
        ' falls into one of the five ranges below. KInput, Names and IKind are therefore set on
        ' every pass before the insert.
        For k = 0 To panelloadcount - 1

            elementDistance =
                DeadLoadDataGridView.Rows(k).Cells(3).Value
            ' Negative locations go to element 5. The relative position is measured from the
            ' overhang end: an overhang of 2 and a location of -0.5 give (2 - 0.5) / 2 = "0.7500".
            If elementDistance < 0 Then
                KInput = 5

                Names =
                    (-DeadLoadDataGridView.Rows(k).Cells(2).Value).ToString

                IKind = String.Format("{0:0.0000}", (overhangLength + elementDistance) / overhangLength)

            End If

            ' The first four ranges are closed on the left and open on the right, so a location
            ' exactly at a span end goes to the next element. With spans of 10 each, a location of
            ' 10 gives element 7 with "0.0000", not element 6 with 1.
            If elementDistance >= 0 And elementDistance < span1 Then
                KInput = 6

                Names =
                    (-DeadLoadDataGridView.Rows(k).Cells(2).Value).ToString

                IKind = String.Format("{0:0.0000}", elementDistance / span1)

            End If

            If elementDistance >= span1 And elementDistance < span1 + span2 Then
                KInput = 7

                Names =
                    (-DeadLoadDataGridView.Rows(k).Cells(2).Value).ToString

                ' The location is made relative to the start of span 2. With spans of 10 each, a
                ' location of 15 gives (15 - 10) / 10 = "0.5000".
                IKind = String.Format("{0:0.0000}", (elementDistance - span1) / span2)

            End If

            If elementDistance >= span1 + span2 And elementDistance <
                span1 + span2 + span3 Then
                KInput = 8

                Names =
                    (-DeadLoadDataGridView.Rows(k).Cells(2).Value).ToString

                IKind = String.Format("{0:0.0000}", (elementDistance - span1 - span2) / span3)

            End If

            ' The last range also includes its right end, so a location equal to the total length
            ' gives element 9 with "1.0000". This matches the upper bound the validation allows.
            If elementDistance >= span1 + span2 + span3 And
                elementDistance <= span1 + span2 + span3 + span4 Then
                KInput = 9

                Names =
                    (-DeadLoadDataGridView.Rows(k).Cells(2).Value).ToString

                IKind = String.Format("{0:0.0000}", (elementDistance - span1 - span2 - span3) / span4)

            End If

            ' Every concentrated load is written as 'CONC' in the 'FZ' direction. The grid's
            ' column-2 value is stored negated in Names, so an entry of 20 is saved as "-20".
            SOL01_ElementTableAdapter1.Insert(pn,
                Person, KInput, No, Group,
                IConuC, "Concentrated Load", Cons, Node, Names, IKind,
                Nothing, Nothing, Nothing, Nothing, Nothing,
                Nothing, Nothing, Nothing, Nothing, Nothing)

        Next

        'Uniformly distributed load
        IConuC = "'UNIF'"
        ' One uniform load is written for each of elements 5 to 9, taken negated from TextBox73 to
        ' TextBox77. A blank box stores "0", so every one of the five rows is always written.
        For k = 5 To 9
            Select Case (k)
                Case 5
                    Names = (-Val(TextBox73.Text)).ToString
                Case 6
                    Names = (-Val(TextBox74.Text)).ToString
                Case 7
                    Names = (-Val(TextBox75.Text)).ToString
                Case 8
                    Names = (-Val(TextBox76.Text)).ToString
                Case 9
                    Names = (-Val(TextBox77.Text)).ToString
            End Select

            ' The loop variable k itself is passed as the element number, so these rows line up
            ' with elements 5 to 9 and with the five rows counted in cddp.
            SOL01_ElementTableAdapter1.Insert(pn, Person, k, No, Group,
                IConuC, "Uniform Load", Cons, Node, Names, Nothing, Nothing, Nothing, Nothing, Nothing,
                Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next k

        'output options
        Dim outputCode, outputNote, IPre, IMod, ISec As String
        Dim outputNo, KOUT As Integer
        Dim SOL04_OutputOptTableAdapter1 As AccessDatabase1DataSetTableAdapters.SOL04_OutputOptTableAdapter
        outputCode = Nothing
        outputNote = Nothing
        outputNo = 0
        KOUT = 11
        IPre = "0"
        IMod = "0"
        ISec = "0"

        ' Ten output rows are written. The first requests the X translation of joint 21. Passes 2
        ' to 10 request element data for elements 1 to 9, since outputNo is k - 1.
        For k = 1 To 10
            If (k = 1) Then
                outputCode = "'JOINT FX'"
                outputNote = "JCS X Translation of a specific Joint"
                outputNo = 21
            Else
                outputCode = "'ELE     '"
                outputNote = "Element Data"
                outputNo = k - 1
            End If

            ' A new adapter instance is created for each row, and its Insert is called immediately
            ' after.
            SOL04_OutputOptTableAdapter1 = New AccessDatabase1DataSetTableAdapters.SOL04_OutputOptTableAdapter
            SOL04_OutputOptTableAdapter1.Insert(pn, outputCode, outputNote, outputNo.ToString, KOUT.ToString,
                IPre, IMod, ISec, Nothing, "No")

            ' KOUT numbers the output rows consecutively, from 11 for the joint row to 20 for
            ' element 9.
            KOUT = KOUT + 1
        Next k

        Dim JB, JDOF, ISP, IBC, ControlDir, ControlNote, ControlValue As String
        JB = "1"
        JDOF = "21"
        ISP = "0"
        IBC = "0"
        ControlDir = "'FX'"
        ' The control value is taken as raw text and is stored both in the SOL04 joint row and in
        ' the factor name.
        ControlValue = TextBox11.Text
        ControlNote = "Force in JCS X direction"

        Dim SOL04_JointTableAdapter1 As New AccessDatabase1DataSetTableAdapters.SOL04_JointTableAdapter

        ' The displacement-control row uses id "21" and the 'FX' direction, the same joint and
        ' direction as the first output option.
        SOL04_JointTableAdapter1.Insert(pn, JB, JDOF, ISP, IBC, ControlDir, ControlNote, ControlValue)

        Dim FactorName, JSO, DLAMDaff, NAI, ITER As String
        ' The factor name embeds the raw control text. For example, "0.3" gives "DISP. FROM 0 TO
        ' 0.3".
        FactorName = "DISP. FROM 0 TO " & ControlValue
        JSO = "1"
        DLAMDaff = "0"
        NAI = "0"
        ITER = ComboBox5.Text

        Dim SOL04_FactorTableAdapter1 As New AccessDatabase1DataSetTableAdapters.SOL04_FactorTableAdapter
        ' The load factor row is written last; ITER is ComboBox5's text exactly as shown.
        SOL04_FactorTableAdapter1.Insert(pn, FactorName, JSO, DLAMDaff, NAI, ITER)

    End Sub

End Class
