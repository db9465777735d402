' Builds a new project in the Access-backed dataset from the values on this form, and clears
' leftover temporary output files. saveNew first checks each dead-load position in the grid
' against the total height. On failure it sets saveNewFail to 1 and returns before any row is
' inserted. Otherwise it writes rows through generated table adapters, all keyed by pn: project
' settings, ten node coordinates, restraints, materials, nine elements, joint and element loads,
' output options and a displacement-control record. tempFileDelete builds fixed .out file names
' under the folder typed into Dialog17 and deletes each file that exists.
Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class BCFix4PForm
    Inherits Form

    ''' <summary>
    ''' Paths are built by plain concatenation with a backslash, so the folder text must not already
    ''' end in one. The names cover temp10 to temp47, the Shear, ControlPoints and PMCurve files,
    ''' and temp51 to temp60. temp48 to temp50 are not in the list. Each delete is guarded by
    ''' File.Exists, so missing files are skipped. An exception from DeleteFile, for example on a
    ''' file held open elsewhere, ends the method, and any later files in the list stay on disk.
    ''' </summary>
    Private Sub tempFileDelete()
        ' The folder is read from Dialog17 each time the method runs, so it follows whatever the
        ' text box holds at that moment.
        Dim DirectoryName As String = Dialog17.DirectoryTextBox.Text
        Dim tempFile10 As String = DirectoryName + "\temp10.out"
        Dim tempFile11 As String = DirectoryName + "\temp11.out"
        Dim tempFile12 As String = DirectoryName + "\temp12.out"
        Dim tempFile13 As String = DirectoryName + "\temp13.out"
        Dim tempFile14 As String = DirectoryName + "\temp14.out"
        Dim tempFile15 As String = DirectoryName + "\temp15.out"
        Dim tempFile16 As String = DirectoryName + "\temp16.out"
        Dim tempFile17 As String = DirectoryName + "\temp17.out"
        Dim tempFile18 As String = DirectoryName + "\temp18.out"
        Dim tempFile19 As String = DirectoryName + "\temp19.out"
        Dim tempFile20 As String = DirectoryName + "\temp20.out"
        Dim tempFile21 As String = DirectoryName + "\temp21.out"
        Dim tempFile22 As String = DirectoryName + "\temp22.out"
        Dim tempFile23 As String = DirectoryName + "\temp23.out"
        Dim tempFile24 As String = DirectoryName + "\temp24.out"
        Dim tempFile25 As String = DirectoryName + "\temp25.out"
        Dim tempFile26 As String = DirectoryName + "\temp26.out"
        Dim tempFile27 As String = DirectoryName + "\temp27.out"
        Dim tempFile28 As String = DirectoryName + "\temp28.out"
        Dim tempFile29 As String = DirectoryName + "\temp29.out"
        Dim tempFile30 As String = DirectoryName + "\temp30.out"
        Dim tempFile31 As String = DirectoryName + "\temp31.out"
        Dim tempFile32 As String = DirectoryName + "\temp32.out"
        Dim tempFile33 As String = DirectoryName + "\temp33.out"
        Dim tempFile34 As String = DirectoryName + "\temp34.out"
        Dim tempFile35 As String = DirectoryName + "\temp35.out"
        Dim tempFile36 As String = DirectoryName + "\temp36.out"
        Dim tempFile37 As String = DirectoryName + "\temp37.out"
        Dim tempFile38 As String = DirectoryName + "\temp38.out"
        Dim tempFile39 As String = DirectoryName + "\temp39.out"
        Dim tempFile40 As String = DirectoryName + "\temp40.out"
        Dim tempFile41 As String = DirectoryName + "\temp41.out"
        Dim tempFile42 As String = DirectoryName + "\temp42.out"
        Dim tempFile43 As String = DirectoryName + "\temp43.out"
        Dim tempFile44 As String = DirectoryName + "\temp44.out"
        Dim tempFile45 As String = DirectoryName + "\temp45.out"
        Dim tempFile46 As String = DirectoryName + "\temp46.out"
        Dim tempFile47 As String = DirectoryName + "\temp47.out"
        Dim tempFileShear As String = DirectoryName + "\tempShear.out"
        Dim tempFileControlPoints As String = DirectoryName + "\tempControlPoints.out"
        Dim tempFilePMCurve As String = DirectoryName + "\tempPMCurve.out"

        Dim tempFile51 As String = DirectoryName + "\temp51.out"
        Dim tempFile52 As String = DirectoryName + "\temp52.out"
        Dim tempFile53 As String = DirectoryName + "\temp53.out"
        Dim tempFile54 As String = DirectoryName + "\temp54.out"
        Dim tempFile55 As String = DirectoryName + "\temp55.out"
        Dim tempFile56 As String = DirectoryName + "\temp56.out"
        Dim tempFile57 As String = DirectoryName + "\temp57.out"
        Dim tempFile58 As String = DirectoryName + "\temp58.out"
        Dim tempFile59 As String = DirectoryName + "\temp59.out"
        Dim tempFile60 As String = DirectoryName + "\temp60.out"

        ' The 51 to 60 group is deleted before the 10 to 47 group. The deletes do not depend on
        ' each other, so this order has no effect on the result.
        If (System.IO.File.Exists(tempFile51)) Then My.Computer.FileSystem.DeleteFile(tempFile51)
        If (System.IO.File.Exists(tempFile52)) Then My.Computer.FileSystem.DeleteFile(tempFile52)
        If (System.IO.File.Exists(tempFile53)) Then My.Computer.FileSystem.DeleteFile(tempFile53)
        If (System.IO.File.Exists(tempFile54)) Then My.Computer.FileSystem.DeleteFile(tempFile54)
        If (System.IO.File.Exists(tempFile55)) Then My.Computer.FileSystem.DeleteFile(tempFile55)
        If (System.IO.File.Exists(tempFile56)) Then My.Computer.FileSystem.DeleteFile(tempFile56)
        If (System.IO.File.Exists(tempFile57)) Then My.Computer.FileSystem.DeleteFile(tempFile57)
        If (System.IO.File.Exists(tempFile58)) Then My.Computer.FileSystem.DeleteFile(tempFile58)
        If (System.IO.File.Exists(tempFile59)) Then My.Computer.FileSystem.DeleteFile(tempFile59)
        If (System.IO.File.Exists(tempFile60)) Then My.Computer.FileSystem.DeleteFile(tempFile60)

        If (System.IO.File.Exists(tempFile10)) Then My.Computer.FileSystem.DeleteFile(tempFile10)
        If (System.IO.File.Exists(tempFile11)) Then My.Computer.FileSystem.DeleteFile(tempFile11)
        If (System.IO.File.Exists(tempFile12)) Then My.Computer.FileSystem.DeleteFile(tempFile12)
        If (System.IO.File.Exists(tempFile13)) Then My.Computer.FileSystem.DeleteFile(tempFile13)
        If (System.IO.File.Exists(tempFile14)) Then My.Computer.FileSystem.DeleteFile(tempFile14)
        If (System.IO.File.Exists(tempFile15)) Then My.Computer.FileSystem.DeleteFile(tempFile15)
        If (System.IO.File.Exists(tempFile16)) Then My.Computer.FileSystem.DeleteFile(tempFile16)
        If (System.IO.File.Exists(tempFile17)) Then My.Computer.FileSystem.DeleteFile(tempFile17)
        If (System.IO.File.Exists(tempFile18)) Then My.Computer.FileSystem.DeleteFile(tempFile18)
        If (System.IO.File.Exists(tempFile19)) Then My.Computer.FileSystem.DeleteFile(tempFile19)
        If (System.IO.File.Exists(tempFile20)) Then My.Computer.FileSystem.DeleteFile(tempFile20)
        If (System.IO.File.Exists(tempFile21)) Then My.Computer.FileSystem.DeleteFile(tempFile21)
        If (System.IO.File.Exists(tempFile22)) Then My.Computer.FileSystem.DeleteFile(tempFile22)
        If (System.IO.File.Exists(tempFile23)) Then My.Computer.FileSystem.DeleteFile(tempFile23)
        If (System.IO.File.Exists(tempFile24)) Then My.Computer.FileSystem.DeleteFile(tempFile24)
        If (System.IO.File.Exists(tempFile25)) Then My.Computer.FileSystem.DeleteFile(tempFile25)
        If (System.IO.File.Exists(tempFile26)) Then My.Computer.FileSystem.DeleteFile(tempFile26)
        If (System.IO.File.Exists(tempFile27)) Then My.Computer.FileSystem.DeleteFile(tempFile27)
        If (System.IO.File.Exists(tempFile28)) Then My.Computer.FileSystem.DeleteFile(tempFile28)
        If (System.IO.File.Exists(tempFile29)) Then My.Computer.FileSystem.DeleteFile(tempFile29)
        If (System.IO.File.Exists(tempFile30)) Then My.Computer.FileSystem.DeleteFile(tempFile30)
        If (System.IO.File.Exists(tempFile31)) Then My.Computer.FileSystem.DeleteFile(tempFile31)
        If (System.IO.File.Exists(tempFile32)) Then My.Computer.FileSystem.DeleteFile(tempFile32)
        If (System.IO.File.Exists(tempFile33)) Then My.Computer.FileSystem.DeleteFile(tempFile33)
        If (System.IO.File.Exists(tempFile34)) Then My.Computer.FileSystem.DeleteFile(tempFile34)
        If (System.IO.File.Exists(tempFile35)) Then My.Computer.FileSystem.DeleteFile(tempFile35)
        If (System.IO.File.Exists(tempFile36)) Then My.Computer.FileSystem.DeleteFile(tempFile36)
        If (System.IO.File.Exists(tempFile37)) Then My.Computer.FileSystem.DeleteFile(tempFile37)
        If (System.IO.File.Exists(tempFile38)) Then My.Computer.FileSystem.DeleteFile(tempFile38)
        If (System.IO.File.Exists(tempFile39)) Then My.Computer.FileSystem.DeleteFile(tempFile39)
        If (System.IO.File.Exists(tempFile40)) Then My.Computer.FileSystem.DeleteFile(tempFile40)
        If (System.IO.File.Exists(tempFile41)) Then My.Computer.FileSystem.DeleteFile(tempFile41)
        If (System.IO.File.Exists(tempFile42)) Then My.Computer.FileSystem.DeleteFile(tempFile42)
        If (System.IO.File.Exists(tempFile43)) Then My.Computer.FileSystem.DeleteFile(tempFile43)
        If (System.IO.File.Exists(tempFile44)) Then My.Computer.FileSystem.DeleteFile(tempFile44)
        If (System.IO.File.Exists(tempFile45)) Then My.Computer.FileSystem.DeleteFile(tempFile45)
        If (System.IO.File.Exists(tempFile46)) Then My.Computer.FileSystem.DeleteFile(tempFile46)
        If (System.IO.File.Exists(tempFile47)) Then My.Computer.FileSystem.DeleteFile(tempFile47)
        If (System.IO.File.Exists(tempFileShear)) Then My.Computer.FileSystem.DeleteFile(tempFileShear)
        If (System.IO.File.Exists(tempFileControlPoints)) Then My.Computer.FileSystem.DeleteFile(tempFileControlPoints)
        If (System.IO.File.Exists(tempFilePMCurve)) Then My.Computer.FileSystem.DeleteFile(tempFilePMCurve)

    End Sub

    ''' <summary>
    ''' Reads the form's text boxes, combo boxes and the dead-load grid, then appends one new
    ''' project's rows table by table. Each adapter Insert takes positional arguments, so their
    ''' count and order must match that adapter's column list exactly. Validation runs before the
    ''' first insert, so a rejected position leaves no partial project behind. After the first
    ''' Insert succeeds, nothing here rolls back earlier rows if a later Insert throws.
    ''' </summary>
    Private Sub saveNew()
        ' pn, a field of the form, takes the window title. Every row inserted below carries pn as
        ' its first value, so the title is what ties these rows together as one project.
        pn = Me.Text

        ' Val returns 0 for text that does not start with a number. Westar becomes the negated
        ' third coordinate of nodes 1 to 4.
        Dim Westar As Double = Val(TextBox1.Text)

        'check if Location Ri is larger than the max. hight in elevation
        Dim RiBC, Ri As Double

        ' RiBC places node 5 at -RiBC. It also sets the lowest allowed dead-load position and the
        ' length used for member 5's ratio below.
        RiBC = Val(TextBox5.Text)

        Dim HA As Double = Val(TextBox6.Text)
        Dim HB As Double = Val(TextBox7.Text)
        Dim HC As Double = Val(TextBox8.Text)
        Dim HD As Double = Val(TextBox9.Text)
        ' The grid's last row is excluded, so only RowCount - 1 rows are read as load entries. A
        ' grid with a single row gives 0, and both load loops are then skipped.
        Dim NLoadCase As Integer = DeadLoadDataGridView.RowCount - 1

        For i = 0 To NLoadCase - 1
            ' CDbl, unlike Val, throws on a cell whose text is not a number, so a bad cell stops
            ' the save here with an exception.
            Ri = CDbl(DeadLoadDataGridView.Rows(i).Cells(3).Value)
            ' Positions above the full height or below -RiBC are rejected. Other negative
            ' positions are later put on member 5.
            If Ri > HA + HB + HC + HD Or (Ri < 0 And Ri < -RiBC) Then
                ' Example: HA=3, HB=4, HC=5, HD=2 and RiBC=1.5 give a total of 14. Ri=15 and Ri=-2
                ' show this message, while Ri=-1 and Ri=14 pass.
                MsgBox("                            " & "The value of Location Ri on 'Dead Load' page " & _
                "must lie between " & -RiBC & " and " & HA + HB + HC + HD & ".  Please change the value and try again!" & _
                        "                               ", MsgBoxStyle.Information)
                ' saveNewFail tells the caller the save was refused. Exit Sub returns before the
                ' Project_Info insert, so no table has been written yet.
                saveNewFail = 1
                Exit Sub
            End If
        Next i

        'Insert values in the database table "Project_Info"
        Dim models, Title1 As String
        ' The model and title texts are stored exactly as typed.
        models = ModelRichTextBox.Text
        Title1 = TitleRichTextBox.Text

        Dim Key, Forces As Integer
        Dim Nodes, Elements, Materials, Sections, Restraints As String
        Dim Temperatures, Displacements, GravityAxis As String
        Dim loadConds As String
        Dim DLoptl, DLopts As String
        Dim BMoptc, BMoptd, MDoptd As String
        ' Key is the node count. It bounds the Coordinates loop to ten rows, and it is also stored
        ' in Project_Info as text. The other literals here are fixed project settings written
        ' unchanged.
        Key = 10
        Nodes = "1"
        Elements = "3"
        Materials = "0"
        Sections = "0"
        Forces = 1
        Restraints = "7"
        Temperatures = "9"
        Displacements = "2"
        GravityAxis = "1"
        loadConds = "1"
        DLoptl = ".TRUE."
        DLopts = "Yes"
        BMoptc = "1"
        BMoptd = "APPLY DEAD LOADS AT CAPBEAM"
        MDoptd = "1"
        ' Equals NLoadCase + 5. For example, four load entries (RowCount 5) store "9".
        Dim PDLoadCaseM As Integer = NLoadCase - 1 + 6
        Dim PDLoadCase As String = PDLoadCaseM.ToString
        Dim PDoptt As String = "1"
        Dim PDoptd As String = "INCREMEMTAL DISPLACEMENT CONTROL AT CAPBEAM"
        Dim PMintero As String = "0"
        Dim PMinterr As String = "50000"
        ' Whatever text ComboBox6 shows is stored, including an empty selection.
        Dim PMoptd As String = ComboBox6.Text
        Dim Predefine As String = ".TRUE."
        Dim Predefined As String = "Yes"
        Dim Resptd As String = "0"

        '============================================================
        'execute sqlstring for "Project_Info"
        '============================================================
        Dim Project_InfoTableAdapter As New AccessDatabase1DataSetTableAdapters.Project_InfoTableAdapter
        ' Forces is the only Integer among these values; the rest are passed as strings, in the
        ' adapter's column order.
        Project_InfoTableAdapter.Insert(pn, models, Title1, Key.ToString, Nodes, Elements, Materials, Sections, _
                                        Forces, Restraints, Temperatures, Displacements, GravityAxis, loadConds, _
                                        DLoptl, DLopts, BMoptc, BMoptd, MDoptd, PDLoadCase, PDoptt, _
                                        PDoptd, PMintero, PMinterr, PMoptd, Predefine, Predefined, Resptd)
        '============================================================

        'initialize variables
        Dim BCellValue As String = Nothing
        ' These hold the three coordinate values for the node being written. They are reassigned
        ' on every pass of the loop below.
        Dim DCellValue As String = Nothing
        Dim ECellValue As String = Nothing
        Dim ICode As String
        ICode = "1"
        Dim GCode As String
        GCode = "0"
        Dim LRi As String
        Dim LCosx, LCosy, LCosz As String
        ' The four L fields are passed as Nothing for every node row.
        LRi = Nothing
        LCosx = Nothing
        LCosy = Nothing
        LCosz = Nothing

        'insert values into the table "Coordinates"
        For i = 1 To Key
            ' Builds nodes 1 to 4 on a line offset by -Westar, and nodes 5 to 10 on the zero line.
            ' Example: HA=3, HB=4, HC=5, HD=2, Westar=1 and RiBC=1.5 give nodes 1 to 4 at 0, 3, 7
            ' and 12 with third value -1. Nodes 5 to 10 get -1.5, 0, 3, 7, 12 and 14 with third
            ' value 0.
            If i = 1 Then
                BCellValue = "0"
                DCellValue = "0"
                ECellValue = (-Westar).ToString
            End If
            If i = 2 Then
                BCellValue = HA.ToString
                DCellValue = "0"
                ECellValue = (-Westar).ToString
            End If
            If i = 3 Then
                BCellValue = (HA + HB).ToString
                DCellValue = "0"
                ECellValue = (-Westar).ToString
            End If
            If i = 4 Then
                BCellValue = (HA + HB + HC).ToString
                DCellValue = "0"
                ECellValue = (-Westar).ToString
            End If
            If i = 5 Then
                BCellValue = (-RiBC).ToString
                DCellValue = "0"
                ECellValue = "0"
            End If
            If i = 6 Then
                BCellValue = "0"
                DCellValue = "0"
                ECellValue = "0"
            End If
            If i = 7 Then
                BCellValue = HA.ToString
                DCellValue = "0"
                ECellValue = "0"
            End If
            If i = 8 Then
                BCellValue = (HA + HB).ToString
                DCellValue = "0"
                ECellValue = "0"
            End If
            If i = 9 Then
                BCellValue = (HA + HB + HC).ToString
                DCellValue = "0"
                ECellValue = "0"
            End If
            If i = 10 Then
                BCellValue = (HA + HB + HC + HD).ToString
                DCellValue = "0"
                ECellValue = "0"
            End If
            ' A new adapter is created for each node. Each row is inserted immediately with
            ' CShort(i) as the node number.
            Dim Coordinates_Table4 As New AccessDatabase1DataSetTableAdapters.CoordinatesTableAdapter
            Coordinates_Table4.Insert(pn, CShort(i), BCellValue, DCellValue, ECellValue, ICode, GCode, LRi, LCosx, LCosy, LCosz)
        Next

        'insert the values into the table "Cosines"
        Dim Cosines_Table5 As New AccessDatabase1DataSetTableAdapters.CosinesTableAdapter
        ' One Cosines row is written with fixed values for the project.
        Cosines_Table5.Insert(pn, "1", "0", "0", "0", "1", "0")

        'insert values into the table "Restraints"
        Dim Constrains_Table6 As New AccessDatabase1DataSetTableAdapters.RestraintsTableAdapter
        ' Restraint rows are written only for nodes 1, 5 and 6, each with its own fixed set of
        ' flag strings. Every other node gets no Restraints row here.
        Constrains_Table6.Insert(pn, 1, "1", "1", "1", "1", "1", "1", "3", "1")
        Constrains_Table6.Insert(pn, 5, "1", "1", "0", "1", "0", "1", "0", "0")
        Constrains_Table6.Insert(pn, 6, "0", "1", "0", "1", "0", "1", "4", "1")

        ' EMod, PRat and Unitwfc are stored as typed, with no Val conversion.
        Dim EMod, PRat, Unitwfc, Damr, Exmu As String
        Dim Ecos, Est, Estrb As Double
        EMod = TextBox37.Text
        PRat = TextBox38.Text
        Unitwfc = TextBox41.Text
        Damr = "0"
        Exmu = "0"
        Ecos = Val(TextBox40.Text)
        Est = Val(TextBox40.Text)
        Estrb = Ecos + Est

        'insert the values into the table "Materials"
        Dim Material_Table7 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Material 1 is the single 3D-BEAM row. The long run of Nothing fills the adapter's
        ' remaining columns and must keep its count if the table changes.
        Material_Table7.Insert(pn, "3D-BEAM", "1", EMod, PRat, Unitwfc, Damr, Exmu, Estrb.ToString, _
                               Ecos.ToString, Est.ToString, Nothing, Nothing, Nothing, Nothing, Nothing, _
                                Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
                                Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
                                Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
                                Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        'insert values for "IA_BILN" into the table "Materials"
        Dim Moditb, Finb As String
        Dim Prestb, Pos1tb, NodtalPos2tb As String
        Dim fcDead, fc14, fc7 As String
        Dim Ptb, Fytb As String
        Dim Rtb, phis As String
        Dim nostiff As String
        Moditb = Nothing
        fcDead = Nothing
        fc14 = Nothing
        Prestb = Nothing
        Pos1tb = Nothing
        NodtalPos2tb = "-1"
        fc7 = "-1"
        nostiff = Nothing
        Ptb = Nothing
        Fytb = Nothing
        Rtb = Nothing
        phis = Nothing
        Finb = Nothing
        ' These text box values are shared by materials 2 and 3. TextBox44 and TextBox45 also feed
        ' the Prestb products for materials 4 to 7.
        fcDead = TextBox43.Text
        fc14 = TextBox44.Text
        Prestb = TextBox45.Text
        Pos1tb = TextBox46.Text
        nostiff = TextBox47.Text
        ' Only these two exact ComboBox4 texts set Moditb and Finb. Any other text leaves both
        ' Nothing for materials 2 and 3.
        If ComboBox4.Text = "No Interaction" Then
            Moditb = "1"
            Finb = "Bilinear Material Property"
        End If
        If ComboBox4.Text = "Plastic Moment-Axial Load Interaction" Then
            Moditb = "4"
            Finb = "Reduced Plastic Moment (based on interaction P-My curve)"
        End If
        Ptb = TextBox50.Text
        Fytb = TextBox51.Text
        Rtb = TextBox66.Text
        phis = TextBox67.Text
        Dim Material_Table8 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Materials 2 and 3 are written with identical values; only the material number differs.
        For k = 2 To 3
            Material_Table8.Insert(pn, "IA_BILN", k.ToString, Moditb, fcDead, fc14, Prestb, Pos1tb, _
                   NodtalPos2tb, fc7, nostiff, Ptb, Fytb, Rtb, phis, Nothing, Nothing, Nothing, _
                   Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
                   Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
                   Nothing, Nothing, Nothing, Finb, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' These values are reset before materials 4 to 7. Clearing Ptb, Fytb, Rtb and phis keeps
        ' the values used for materials 2 and 3 out of these rows. Prestb is recomputed for each
        ' k.
        Moditb = "0"
        fcDead = "0"
        fc14 = "1"
        Pos1tb = "0"
        NodtalPos2tb = "0"
        fc7 = "0"
        nostiff = "-1"
        Ptb = Nothing
        Fytb = Nothing
        Rtb = Nothing
        phis = Nothing
        Finb = "Elastic Material Property"
        Dim Material_Table9 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        Dim PrestbValue As Single
        ' The two text boxes are multiplied through Val, so non-numeric text gives 0. For example,
        ' entries of 2 and 3, with TextBox49 = 5, give Prestb values of 6, 6, 12 and 10 for
        ' materials 4 to 7.
        For k = 4 To 7
            If k = 4 Or k = 5 Then
                PrestbValue = Val(TextBox44.Text) * Val(TextBox45.Text)
            End If
            If k = 6 Then
                PrestbValue = 2 * Val(TextBox44.Text) * Val(TextBox45.Text)
            End If
            If k = 7 Then
                PrestbValue = Val(TextBox44.Text) * Val(TextBox49.Text)
            End If
            ' PrestbValue is a Single, so the product keeps about seven significant digits before
            ' it becomes text.
            Prestb = PrestbValue.ToString
            Material_Table9.Insert(pn, "IA_BILN", k.ToString, Moditb, fcDead, fc14, Prestb, Pos1tb, _
                  NodtalPos2tb, fc7, nostiff, Ptb, Fytb, Rtb, phis, Nothing, Nothing, Nothing, _
                  Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
                  Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
                  Nothing, Nothing, Nothing, Finb, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        'insert values into the table "IE3DBEAM" in the database table "Elements"
        Dim MENAME As String
        Dim KMGE, NCONT, NCONU, NCONV, NCONR, NCODE As String
        Dim KAMSD, XMINT, NSGI, MODELTM, NODEALTM, Nne As String
        Dim EMASP As String
        Dim XDE As Double
        Dim KMI, KCODE As Integer
        MENAME = Nothing
        KMGE = Nothing
        NCONT = Nothing
        NCONU = Nothing
        NCONV = Nothing
        NCONR = Nothing
        NCODE = Nothing
        KAMSD = "0"
        XMINT = "1"
        NSGI = "0"
        MODELTM = "0"
        ' XDE is half of TextBox10. For example, 1.2 is stored as "0.6" on each of elements 1 to
        ' 4.
        XDE = Val(TextBox10.Text) / 2
        NODEALTM = "0"
        Nne = "0"
        ' These connection fields are the same for all four IE3DBEAM elements. Only KMI and KCODE
        ' change from one element to the next.
        KMGE = "2"
        NCONT = "3"
        NCONU = "4"
        NCONV = "5"
        NCONR = "6"
        NCODE = "7"
        KCODE = 6

        Dim Elements_Table10 As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter

        ' Elements 1 to 4 get KMI equal to their own number, and KCODE from 6 to 9. Element 3, for
        ' example, stores KMI "3" and KCODE "8".
        For i = 1 To 4
            MENAME = "Member " + CStr(i)
            If i = 1 Then
                KMI = 1
            End If
            If i = 2 Then
                KMI = 2
            End If
            If i = 3 Then
                KMI = 3
            End If
            If i = 4 Then
                KMI = 4
            End If
            Elements_Table10.Insert(pn, i.ToString, "IE3DBEAM", MENAME, KMGE, NCONT, NCONU, NCONV, NCONR, NCODE, _
                                    KMI.ToString, KCODE.ToString, KAMSD, XMINT, NSGI, _
                                    MODELTM, XDE.ToString, NODEALTM, Nne, Nothing)
            ' KCODE is advanced after each insert, so the first element uses the starting value 6.
            KCODE = KCODE + 1
        Next

        ' The counters are reset for the 3D-BEAM elements. KMI starts at 5 and KCODE at 6, and
        ' both step together, so element 5 gets 5 and 6 and element 9 gets 9 and 10. XDE is 0 here
        ' rather than the half-width used above.
        KMGE = "1"
        EMASP = "000000"
        XDE = 0
        KMI = 5
        KCODE = 6
        Dim Elements_Table11 As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        For i = 5 To 9
            MENAME = "Member " + CStr(i)
            Elements_Table11.Insert(pn, i.ToString, "3D-BEAM", MENAME, KMGE, KMI.ToString, KCODE.ToString, KAMSD, _
            XMINT, NSGI, MODELTM, XDE.ToString, NODEALTM, EMASP, Nne, Nothing, Nothing, Nothing, Nothing, Nothing)
            KMI = KMI + 1
            KCODE = KCODE + 1
        Next i

        Dim KLC As String = "1"
        Dim NLCAT As String
        Dim KNOID As String
        Dim CHLCON, UICIC As String
        Dim DLC, CLCDES As String

        UICIC = "0"
        NLCAT = "0"
        ' The single quotes are part of the stored text.
        CHLCON = "'FZ'"
        DLC = Nothing
        CLCDES = "Force in JCS Z direction"
        '============================================================
        'execute sqlstring for table "Joint"
        '============================================================
        Dim LoadCase2AddJoint As New AccessDatabase1DataSetTableAdapters.SOL01_JointTableAdapter
        KNOID = Nothing
        ' Writes one joint load, in load case 1, on each of nodes 5 to 10, each read from its own
        ' text box and negated. An entry of 20 is stored as "-20". Non-numeric text counts as 0
        ' through Val.
        For i = 5 To 10
            Select Case i
                Case 5
                    DLC = (-Val(TextBox78.Text)).ToString
                    KNOID = "5"
                Case 6
                    DLC = (-Val(TextBox69.Text)).ToString
                    KNOID = "6"
                Case 7
                    DLC = (-Val(TextBox70.Text)).ToString
                    KNOID = "7"
                Case 8
                    DLC = (-Val(TextBox71.Text)).ToString
                    KNOID = "8"
                Case 9
                    DLC = (-Val(TextBox72.Text)).ToString
                    KNOID = "9"
                Case 10
                    DLC = (-Val(TextBox79.Text)).ToString
                    KNOID = "10"
            End Select
            LoadCase2AddJoint.Insert(pn, KLC, KNOID, UICIC, NLCAT, CHLCON, DLC, CLCDES)
        Next i

        'insert values into the table "ELEMENT"
        Dim NELE, NCHI, UICEC, NLCATE As Integer
        Dim CHLCONE, CHI As String
        Dim DLCE, CLCDESE As String
        Dim RFACTOR As String
        ' Every element load below is written for load case 1 and uses the 'FZ' direction in CHI.
        NELE = 1
        UICEC = 0
        NLCATE = 0
        CHLCONE = "'CONC'"
        CHI = "'FZ'"
        DLCE = Nothing
        RFACTOR = Nothing
        CLCDESE = "Force in local element's Z direction"
        '============================================================
        'execute sqlstring for table "Element"
        '============================================================
        Dim LoadCase2AddElement As New AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter

        ' Writes one concentrated load per grid entry. The member is chosen from Ri, and RFACTOR
        ' is Ri's fractional position along that member, formatted to four decimals. The
        ' validation loop ensures one branch matches for every row.
        For i = 0 To NLoadCase - 1
            Ri = CDbl(DeadLoadDataGridView.Rows(i).Cells(3).Value)
            ' A Ri exactly on a span boundary such as 0 or HA goes to the member starting there,
            ' and the full height goes to member 9. A RiBC of 0 leaves no room on member 5, so
            ' negative positions are rejected above.
            If Ri < 0 Then
                NCHI = 5
                DLCE = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString
                ' Measured from node 5 at -RiBC. For example, RiBC=1.5 and Ri=-0.5 give 1.0 / 1.5,
                ' stored as "0.6667".
                RFACTOR = String.Format("{0:0.0000}", (RiBC + Ri) / RiBC)
            End If
            If Ri >= 0 And Ri < HA Then
                NCHI = 6
                DLCE = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString
                ' Example: Ri=1.5 with HA=3 gives "0.5000".
                RFACTOR = String.Format("{0:0.0000}", Ri / HA)
            End If
            If Ri >= HA And Ri < HA + HB Then
                NCHI = 7
                DLCE = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString
                ' Example: HA=3, HB=4 and Ri=5 give (5 - 3) / 4, stored as "0.5000".
                RFACTOR = String.Format("{0:0.0000}", (Ri - HA) / HB)
            End If
            If Ri >= HA + HB And Ri < HA + HB + HC Then
                NCHI = 8
                DLCE = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString
                RFACTOR = String.Format("{0:0.0000}", (Ri - HA - HB) / HC)
            End If
            ' This range includes the top, so Ri equal to the full height gives "1.0000" on member
            ' 9.
            If Ri >= HA + HB + HC And Ri <= HA + HB + HC + HD Then
                NCHI = 9
                DLCE = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString
                RFACTOR = String.Format("{0:0.0000}", (Ri - HA - HB - HC) / HD)
            End If

            ' The grid's load column is negated into DLCE in the same way the joint loads are
            ' negated above.
            LoadCase2AddElement.Insert(pn, NELE, NCHI, UICEC, NLCATE, CHLCONE, "Concentrated Load", CHI, CLCDESE, DLCE, RFACTOR, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Next
        ' Writes one uniform load per member 5 to 9, each from its own text box and negated.
        ' RFACTOR is passed as Nothing for these rows. CHI and CLCDESE still hold their values
        ' from above.
        CHLCONE = "'UNIF'"
        For i = 5 To 9
            If i = 5 Then
                DLCE = (-Val(TextBox73.Text)).ToString
            End If
            If i = 6 Then
                DLCE = (-Val(TextBox74.Text)).ToString
            End If
            If i = 7 Then
                DLCE = (-Val(TextBox75.Text)).ToString
            End If
            If i = 8 Then
                DLCE = (-Val(TextBox76.Text)).ToString
            End If
            If i = 9 Then
                DLCE = (-Val(TextBox77.Text)).ToString
            End If
            LoadCase2AddElement.Insert(pn, NELE, i, UICEC, NLCATE, CHLCONE, "Uniform Load", CHI, CLCDESE, DLCE, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        Dim NAMEol4 As String
        Dim NDESC As String
        Dim KEYol4 As Integer
        Dim NSEQ As Integer
        Dim NODAL, KSTRES, REACT As String
        NAMEol4 = Nothing
        NDESC = Nothing
        KEYol4 = 0
        ' NSEQ runs from 11 to 20 across the ten output rows.
        NSEQ = 11
        NODAL = "0"
        KSTRES = "0"
        REACT = "0"

        'insert values into the table "SOL04_Output_Options"
        For i = 1 To 10
            ' Row 1 requests joint output with key 5. Rows 2 to 10 request element output with
            ' keys 1 to 9, from i - 1. The padded 'ELE     ' text is stored with its spaces as
            ' written.
            If i = 1 Then
                NAMEol4 = "'JOINT FX'"
                NDESC = "JCS X Translation of a specific Joint"
                KEYol4 = 5
            Else
                NAMEol4 = "'ELE     '"
                NDESC = "Element Data"
                KEYol4 = i - 1
            End If
            Dim SOL04_OutputOpt_Table17 As New AccessDatabase1DataSetTableAdapters.SOL04_OutputOptTableAdapter
            SOL04_OutputOpt_Table17.Insert(pn, NAMEol4, NDESC, KEYol4.ToString, NSEQ.ToString, NODAL, KSTRES, REACT, _
                                   Nothing, "No")
            NSEQ = NSEQ + 1
        Next i

        'Add values into the table "SOL04_Joint"
        Dim NSET1, NJOI1, KTYPE1, KDOF1, PCODE1, DRLC1, DESC1, DIST1 As String
        ' A single displacement-control record is written on node 5 in the FX direction. Its
        ' amount is the raw TextBox11 text.
        NSET1 = "1"
        NJOI1 = "5"
        KTYPE1 = "0"
        KDOF1 = "0"
        PCODE1 = "'FX'"
        DRLC1 = TextBox11.Text
        DESC1 = "Force in JCS X direction"
        Dim SOL04_Joint_Table As New AccessDatabase1DataSetTableAdapters.SOL04_JointTableAdapter
        SOL04_Joint_Table.Insert(pn, NSET1, NJOI1, KTYPE1, KDOF1, PCODE1, DESC1, DRLC1)

        'insert values into the table "SOL04_Factor"
        Dim KTABLE1, RTABLE1, NDOF1, DIST2 As String

        ' Reuses the same raw text. For example, "10" gives "DISP. FROM 0 TO 10".
        KTABLE1 = "DISP. FROM 0 TO " + DRLC1

        RTABLE1 = "1"
        NDOF1 = "0"
        DIST1 = "0"
        ' Whatever text ComboBox5 shows is stored as the second distance field.
        DIST2 = ComboBox5.Text
        Dim SOL04_Factor_Table As New AccessDatabase1DataSetTableAdapters.SOL04_FactorTableAdapter
        SOL04_Factor_Table.Insert(pn, KTABLE1, RTABLE1, NDOF1, DIST1, DIST2)

    End Sub

End Class
