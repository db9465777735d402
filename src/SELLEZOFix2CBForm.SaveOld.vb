' Saves the bent model shown on the form into the project's Access database through OleDb, with
' every statement keyed by the form caption as the project name. saveOld first checks each
' dead-load row's location. It then updates, in order: project info, seven joint coordinates, the
' elastic beam material, and two sets of hinge and bilinear materials derived from the two rows of
' the inelastic grid. After that it writes element and joint load values, rebuilds the
' SOL01_Element load records, and finally sets the displacement-control joint and step. Each
' statement opens and closes the shared myConn itself, and a Finally closes it again however the
' method exits. The class-level fields pn and saveOldFail are written here rather than declared.
Imports System.Data.OleDb

Partial Public Class SELLEZOFix2CBForm
    Inherits Form

    ''' <summary>
    ''' Writes the form's bent model into the project database, keyed by the form caption. If
    ''' any dead-load location lies outside -OB0 to Ad0 + Ad1, it sets saveOldFail = 1 and jumps
    ''' to the end before any statement runs.
    ''' </summary>
    Private Sub saveOld()
        ' x1 holds the Joint_ID used by each pass of the coordinate loop.
        Dim x1 As Integer

        ' The form caption serves as the project name; every WHERE clause and insert below uses
        ' pn, so rows of other projects are untouched.
        pn = Me.Text
        ' The Try has no Catch, so an exception such as one from an empty grid cell reaches the
        ' caller, while Finally still closes myConn.
        Try

        Dim MySR1, MySR2, MyJO2, MyJO3, fc, fck, MyEm0, My23AS, My25AS, My26IS, My26IO, MyEm As String

        Dim myEmUn As Single

        Dim cmd1, cmd2, cmd3, cmd4, cmd5 As OleDbCommand

        Dim Comm1, Comm2, comm3 As String
        Dim dAdapter As AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter

        Dim Gh As Integer
        Dim My26PS, My29RS, MyID1 As String
        Dim Hka As Single
        Dim MyelE, Mye As String
        Dim Myw As Single
        Dim YY As Double
        Dim MyHka As String
        Dim Myj25, Myj24 As Single
        Dim My25a, Mye1, My26c, My30, My33, My43, My44, Myr0, MyDlpos As String
        Dim Mys, My34, Hk As Double
        Dim i As Integer
        Dim My26PS0, My26T, My39a, My117, Myjec As String
        ' Val reads the leading number and returns 0 for empty or non-numeric text, so blank boxes
        ' become 0 rather than errors. OB is the z offset of joint 1 and BL4 that of joint 2.
        Dim OB As Double = Val(TextBox1.Text)
        Dim BL4 As Double = Val(TextBox2.Text)
        Dim Myr3 As Single
        Dim Myel As String
        Dim MyIDe As Integer
        Dim Myys, MyEmN, Mymat0, fc0, Mymat, Myck, Myk, myel1, My23AS0, Myv As String
        Dim Myje As Single
        Dim My113 As String
        Dim exci, MyK1, Mys1, MyeF As Single
        ' OB0, Ad0 and Ad1 place the joints along x: joint 5 at -OB0, joint 6 at 0, joint 7 at
        ' Ad0, joint 8 at Ad0 + Ad1. They also bound the dead-load locations and decide which
        ' element each load lands on.
        Dim OB0 As Double = Val(TextBox5.Text)
        Dim Ad0 As Double = Val(TextBox6.Text)
        Dim Ad1 As Double = Val(TextBox7.Text)
        Dim Myv1, MyIDe0, mycproperty, My39, My29Z, My25, My29a, My39J, Myr1, MyEmZ, My29RS0, My27a, MyVal2, My39b As String
        Dim MyModel, MyStep, Myelevation, My35s, MyTitle, My27, My26, My27pd0, Mymat2 As String
        Dim myj23, My35 As Single
        Dim My27pd, My29, Mydx, Mydy, Mydz As String
        Dim ID0 As Double
        Dim XX As Double = Val(XsTextBox.Text)
        YY = Val(EsTextBox.Text)
        ' Gh makes every dead-load loop stop before the grid's last row.
        Gh = DeadLoadDataGridView.RowCount - 1

        Dim RiLoc, RiMax As Double
        Dim Nn As Double
        Dim NoJ As Integer

        ' Check the locations on the Dead Load page
        For i = 0 To Gh - 1
            ' Assigning the cell's Value to a Double converts it implicitly; a blank or
            ' non-numeric cell throws here, before anything has been written.
            RiLoc = DeadLoadDataGridView.Rows(i).Cells(3).Value

            ' A location from -OB0 to Ad0 + Ad1 passes. Negative locations are later placed on
            ' element 3.
            If RiLoc > Ad0 + Ad1 Then
                RiMax = Ad0 + Ad1
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be greater than " & RiMax & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                saveOldFail = 1
                GoTo noPeelForPlate
            End If
            If RiLoc < -OB0 Then
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be less than " & -OB0 & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                saveOldFail = 1
                GoTo noPeelForPlate
            End If
        Next

        MyModel = ModelRichTextBox.Text
        MyTitle = TitleRichTextBox.Text

        ' Myk is the number of coordinate joints updated below, kept as text and turned back into
        ' an integer with CInt.
        Myk = "7"

        Mymat = "1"
        Myv = "3"
        Mymat0 = "0"
        fc0 = "1"
        mycproperty = "1"
        My23AS0 = "13"
        Myck = "5"
        My117 = "2"
        Myjec = "1"
        My39a = "1"
        My26PS0 = ".TRUE."
        My26T = "Yes"

        Myv1 = "1"
        My29a = "APPLY DEAD LOADS AT CAPBEAM"
        myel1 = "1"

        ' NoJ equals the number of SOL01_Element records inserted later: one concentrated load per
        ' checked dead-load row plus three uniform loads. For example, a grid of 5 rows gives Gh =
        ' 4 and NoJ = 7.
        NoJ = Gh + 3
        Myys = NoJ.ToString

        MyIDe0 = "1"
        My29RS0 = "INCREMEMTAL DISPLACEMENT CONTROL AT CAPBEAM"
        MyEmZ = "0"

        Myr0 = "50000"

        ' ComboBox6's text is stored unchanged as SOL04_IWRITE.
        MyDlpos = ComboBox6.Text
        My27pd0 = ".TRUE."
        My27a = "Yes"
        My39b = "0"


        ' Update Project_Info

        Comm1 = "UPDATE Project_Info SET Model = ?, Title = ?, SOL01_MAXELD = ?, SOL04_IWRITE = ? Where Project_Name = ?"

        ' OleDb binds ? placeholders by position, not by name, so the AddWithValue calls must
        ' follow the order of the ? marks; the "@" names are only labels. The same holds for every
        ' command in this method.
        cmd1 = New OleDbCommand(Comm1, myConn)
        cmd1.CommandType = CommandType.Text
        cmd1.Parameters.AddWithValue("@Model", MyModel)
        cmd1.Parameters.AddWithValue("@Title", MyTitle)
        cmd1.Parameters.AddWithValue("@SOL01_MAXELD", Myys)
        cmd1.Parameters.AddWithValue("@SOL04_IWRITE", MyDlpos)
        cmd1.Parameters.AddWithValue("@Project_Name", pn)
        ' Each command opens and closes the connection itself, so every statement commits on its
        ' own; if a later one throws, the earlier updates stay in the database.
        myConn.Open()
        cmd1.ExecuteNonQuery()
        myConn.Close()

        '................... Update Coordinates database....................

        Mydx = Nothing
        Mydy = Nothing
        Mydz = Nothing

        My25a = "1"
        My26c = "0"
        My30 = Nothing
        My33 = Nothing
        My43 = Nothing
        My44 = Nothing

        ' The seven passes map j to Joint_IDs 1, 2, 5, 6, 7, 8 and 21. Mydx, Mydy and Mydz are
        ' Strings, so the positions pass through text and CDbl turns them back; for example, Ad0 =
        ' 6 and Ad1 = 4 put joint 8 at X = 10.
        For j As Integer = 1 To CInt(Myk)
            If j = 1 Then
                x1 = 1
                Mydx = 0
                Mydy = 0
                ' Joint 1 lies at x = 0 with depth OB (TextBox1), and joint 2 lies at x = Ad0 with
                ' depth BL4 (TextBox2).
                Mydz = -OB
            End If
            If j = 2 Then
                x1 = 2
                Mydx = Ad0
                Mydy = 0
                Mydz = -BL4
            End If
            If j = 3 Then
                x1 = 5
                Mydx = -OB0
                Mydy = 0
                Mydz = 0
            End If
            If j = 4 Then
                x1 = 6
                Mydx = 0
                Mydy = 0
                Mydz = 0
            End If
            If j = 5 Then
                x1 = 7
                Mydx = Ad0
                Mydy = 0
                Mydz = 0
            End If
            If j = 6 Then
                x1 = 8
                Mydx = Ad0 + Ad1
                Mydy = 0
                Mydz = 0
            End If
            If j = 7 Then
                ' Joint 21 takes X from XsTextBox and Z from EsTextBox; the SOL04 value and step
                ' written at the end also refer to joint 21.
                x1 = 21
                Mydx = XX
                Mydy = 0
                Mydz = YY
            End If

            ' An UPDATE only changes existing rows, so if the project has no Coordinates row for a
            ' Joint_ID, nothing is added and no error is raised.
            comm3 = "UPDATE Coordinates SET X = ?, Y = ?, Z = ? Where Project_Name = ? AND Joint_ID = ?"

            cmd3 = New OleDbCommand(comm3, myConn)
            cmd3.CommandType = CommandType.Text
            cmd3.Parameters.AddWithValue("@X", CDbl(Mydx))
            cmd3.Parameters.AddWithValue("@Y", CDbl(Mydy))
            cmd3.Parameters.AddWithValue("@Z", CDbl(Mydz))
            cmd3.Parameters.AddWithValue("@Project_Name", pn)
            cmd3.Parameters.AddWithValue("@Joint_ID", x1)
            myConn.Open()
            cmd3.ExecuteNonQuery()
            myConn.Close()
        Next


        Myel = Nothing
        Myel = "3D-BEAM"
        MyIDe = 1

        ' 3D-BEAM material 1 receives the text of TextBox37, TextBox38 and TextBox41 as typed, two
        ' fixed "0" values and three values read from TextBox40.
        Mymat2 = TextBox37.Text
        MyHka = TextBox38.Text
        fc = TextBox41.Text
        fck = "0"

        MyEm0 = "0"

        Mys = Val(TextBox40.Text)
        My34 = Val(TextBox40.Text)
        ' Value6 receives this sum as text, and Value7 and Value8 receive its two parts.
        Hk = Mys + My34


        ' Elastic properties

        comm3 = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"

        cmd3 = New OleDbCommand(comm3, myConn)
        cmd3.CommandType = CommandType.Text
        cmd3.Parameters.AddWithValue("@Value1", Mymat2)
        cmd3.Parameters.AddWithValue("@Value2", MyHka)
        cmd3.Parameters.AddWithValue("@Value3", fc)
        cmd3.Parameters.AddWithValue("@Value4", fck)
        cmd3.Parameters.AddWithValue("@Value5", MyEm0)
        cmd3.Parameters.AddWithValue("@Value6", CStr(Hk))
        cmd3.Parameters.AddWithValue("@Value7", CStr(Mys))
        cmd3.Parameters.AddWithValue("@Value8", CStr(My34))
        cmd3.Parameters.AddWithValue("@Project_Name", pn)
        cmd3.Parameters.AddWithValue("@Material_Type", Myel)
        cmd3.Parameters.AddWithValue("@MAT_Num", CStr(MyIDe))
        myConn.Open()
        cmd3.ExecuteNonQuery()
        myConn.Close()



        ' my HINGE properties
        Myel = "HINGE"

        My26 = "0"
        MyEm = "0"

        Myelevation = Nothing
        My113 = Nothing
        My26PS = Nothing
        MySR1 = Nothing
        MySR2 = Nothing
        MyJO2 = Nothing
        MyJO3 = Nothing
        My23AS = Nothing
        My25AS = Nothing
        My26IS = Nothing
        My26IO = Nothing
        My29RS = Nothing

        ' Myw is half of what remains when half of TextBox10 is taken from TextBox1; for example,
        ' TextBox1 = 10 and TextBox10 = 4 give (10 - 2) / 2 = 4.
        Myw = (Val(TextBox1.Text) - Val(TextBox10.Text) / 2) / 2

        ' Row 0 of the inelastic grid feeds hinges 2 and 3 and bilinear materials 4 to 7; row 1
        ' later feeds hinges 8 and 9 and bilinear materials 10 to 13.
        Myj25 = InelasticDataGridView.Rows(0).Cells(5).Value
        myj23 = InelasticDataGridView.Rows(0).Cells(6).Value
        Myj24 = InelasticDataGridView.Rows(0).Cells(7).Value
        My35 = InelasticDataGridView.Rows(0).Cells(8).Value

        Myr3 = InelasticDataGridView.Rows(0).Cells(4).Value

        myEmUn = 0.6667


        ' A worked trace with Myw = 4, Myr3 = 2, Myj25 = 3, Myj24 = 5, myj23 = 9 and My35 = 13
        ' gives MyK1 = 3 × (2 − 4/8) = 4.5, MyeF = 4, Mys1 = 8.5, Hka = 2, Myje = 4 / 4 = 1, exci
        ' = 0.5 and Myelevation = "3". Mys1 − MyK1 is just MyeF. The variables are Single, so a
        ' zero Myw, MyK1 or MyeF yields infinity or NaN instead of an exception, and that text is
        ' what gets stored.
        MyK1 = Myj25 * (Myr3 - Myr3 * Myr3 / (2 * Myw))

        '-------------------------------------------------------------------'
        MyeF = (Myj24 - Myj25) * Myr3
        '-------------------------------------------------------------------'

        Mys1 = MyK1 + MyeF

        Hka = myj23 / MyK1

        Myje = (My35 - myj23) / (Mys1 - MyK1)
        '-------------------------------------------------------------------'

        exci = Myje / Hka
        '-------------------------------------------------------------------------------'

        Myelevation = myj23 / Myj25
        My113 = InelasticDataGridView.Rows(0).Cells(9).Value

        ' Cell 12's text picks interaction code 0 to 3 and its description, and ToString throws on
        ' an empty cell. If the text matches none of the four phrases, My26PS and My29RS stay
        ' Nothing and are written as empty strings.
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString() = "No Interaction" Then
            My26PS = "0"
            My29RS = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString() = "Considering only Nominal Moment-Axial Load Interaction" Then
            My26PS = "1"
            My29RS = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString() = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            My26PS = "2"
            My29RS = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString() = "Considering both Interactions" Then
            My26PS = "3"
            My29RS = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If
        ' Cells 13 to 20 are assigned to String variables; an empty cell gives Nothing, which the
        ' If(..., "") calls below write as an empty string.
        MySR1 = InelasticDataGridView.Rows(0).Cells(13).Value
        MySR2 = InelasticDataGridView.Rows(0).Cells(14).Value
        MyJO2 = InelasticDataGridView.Rows(0).Cells(15).Value
        MyJO3 = InelasticDataGridView.Rows(0).Cells(16).Value
        My23AS = InelasticDataGridView.Rows(0).Cells(17).Value
        My25AS = InelasticDataGridView.Rows(0).Cells(18).Value
        My26IS = InelasticDataGridView.Rows(0).Cells(19).Value
        My26IO = InelasticDataGridView.Rows(0).Cells(20).Value


        ' Hinge materials 2 and 3 receive identical values; only MAT_Num differs.
        For MyIDe = 2 To 3

            comm3 = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"

            cmd3 = New OleDbCommand(comm3, myConn)
            cmd3.CommandType = CommandType.Text
            cmd3.Parameters.AddWithValue("@Value1", CStr(MyK1))
            cmd3.Parameters.AddWithValue("@Value2", CStr(myj23))
            cmd3.Parameters.AddWithValue("@Value3", CStr(exci))
            cmd3.Parameters.AddWithValue("@Value4", My26)
            cmd3.Parameters.AddWithValue("@Value5", MyEm)
            ' If(x, "") substitutes an empty string when x is Nothing, so every parameter carries
            ' a string value.
            cmd3.Parameters.AddWithValue("@Value6", If(Myelevation, ""))
            cmd3.Parameters.AddWithValue("@Value7", If(My113, ""))
            cmd3.Parameters.AddWithValue("@Value8", If(My26PS, ""))
            cmd3.Parameters.AddWithValue("@Value9", If(MySR1, ""))
            cmd3.Parameters.AddWithValue("@Value10", If(MySR2, ""))
            cmd3.Parameters.AddWithValue("@Value11", If(MyJO2, ""))
            cmd3.Parameters.AddWithValue("@Value12", If(MyJO3, ""))
            cmd3.Parameters.AddWithValue("@Value13", If(My23AS, ""))
            cmd3.Parameters.AddWithValue("@Value14", If(My25AS, ""))
            cmd3.Parameters.AddWithValue("@Value15", If(My26IS, ""))
            cmd3.Parameters.AddWithValue("@Value16", If(My26IO, ""))
            cmd3.Parameters.AddWithValue("@Value37", If(My29RS, ""))
            cmd3.Parameters.AddWithValue("@Project_Name", pn)
            cmd3.Parameters.AddWithValue("@Material_Type", Myel)
            cmd3.Parameters.AddWithValue("@MAT_Num", CStr(MyIDe))
            myConn.Open()
            cmd3.ExecuteNonQuery()
            myConn.Close()
        Next


        ' my IA_BILN properties
        Myel = "IA_BILN"

        ' The bilinear IA_BILN materials 4 to 7 share fixed codes, and only Value4 differs between
        ' them.
        MyVal2 = Nothing

        MyID1 = "1"

        My35s = Nothing
        My27 = Nothing

        My26PS = "0"
        MyVal2 = "0"
        ' My35s starts as row 0's ratio myj23 / Myj25 and is used for materials 4 and 5. Material
        ' 6 then takes cell 11 and material 7 takes cell 10. This block must follow the hinge
        ' calculation so that Myelevation still holds row 0's ratio.
        My35s = Myelevation
        My27 = "0"
        My26 = "0"
        MyEm = "0"
        My113 = "-1"
        ' Clearing these keeps the hinge's cell 13 to 16 values out of the bilinear rows, which
        ' then receive empty strings.
        MySR1 = Nothing
        MySR2 = Nothing
        MyJO2 = Nothing
        MyJO3 = Nothing
        My29RS = "Elastic Material Property"

        For MyIDe = 4 To 7

            If MyIDe = 6 Then
                My35s = InelasticDataGridView.Rows(0).Cells(11).Value
            End If
            If MyIDe = 7 Then
                My35s = InelasticDataGridView.Rows(0).Cells(10).Value
            End If

            comm3 = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"

            cmd3 = New OleDbCommand(comm3, myConn)
            cmd3.CommandType = CommandType.Text
            cmd3.Parameters.AddWithValue("@Value1", My26PS)
            cmd3.Parameters.AddWithValue("@Value2", MyVal2)
            cmd3.Parameters.AddWithValue("@Value3", MyID1)
            cmd3.Parameters.AddWithValue("@Value4", If(My35s, ""))
            cmd3.Parameters.AddWithValue("@Value5", My27)
            cmd3.Parameters.AddWithValue("@Value6", My26)
            cmd3.Parameters.AddWithValue("@Value7", MyEm)
            cmd3.Parameters.AddWithValue("@Value8", My113)
            cmd3.Parameters.AddWithValue("@Value9", If(MySR1, ""))
            cmd3.Parameters.AddWithValue("@Value10", If(MySR2, ""))
            cmd3.Parameters.AddWithValue("@Value11", If(MyJO2, ""))
            cmd3.Parameters.AddWithValue("@Value12", If(MyJO3, ""))
            cmd3.Parameters.AddWithValue("@Value37", My29RS)
            cmd3.Parameters.AddWithValue("@Project_Name", pn)
            cmd3.Parameters.AddWithValue("@Material_Type", Myel)
            cmd3.Parameters.AddWithValue("@MAT_Num", CStr(MyIDe))
            myConn.Open()
            cmd3.ExecuteNonQuery()
            myConn.Close()
        Next


        ' my HINGE properties
        Myel = "HINGE"

        ' This is the same calculation as for row 0, except that the length comes from TextBox2
        ' instead of TextBox1.
        Myw = (Val(TextBox2.Text) - Val(TextBox10.Text) / 2) / 2

        Myj25 = InelasticDataGridView.Rows(1).Cells(5).Value
        myj23 = InelasticDataGridView.Rows(1).Cells(6).Value
        Myj24 = InelasticDataGridView.Rows(1).Cells(7).Value
        My35 = InelasticDataGridView.Rows(1).Cells(8).Value

        Myr3 = InelasticDataGridView.Rows(1).Cells(4).Value

        myEmUn = 0.6667


        MyK1 = Myj25 * (Myr3 - Myr3 * Myr3 / (2 * Myw))

        '-------------------------------------------------------------------'
        MyeF = (Myj24 - Myj25) * Myr3
        '-------------------------------------------------------------------'

        Mys1 = MyK1 + MyeF

        Hka = myj23 / MyK1

        Myje = (My35 - myj23) / (Mys1 - MyK1)
        '-------------------------------------------------------------------'

        exci = Myje / Hka
        '-------------------------------------------------------------------------------'

        Myelevation = myj23 / Myj25
        My113 = InelasticDataGridView.Rows(1).Cells(9).Value

        ' If no phrase matches here, My26PS and My29RS still hold "0" and "Elastic Material
        ' Property" from the bilinear block above, and those values are written for hinges 8 and
        ' 9.
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString() = "No Interaction" Then
            My26PS = "0"
            My29RS = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString() = "Considering only Nominal Moment-Axial Load Interaction" Then
            My26PS = "1"
            My29RS = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString() = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            My26PS = "2"
            My29RS = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString() = "Considering both Interactions" Then
            My26PS = "3"
            My29RS = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If
        MySR1 = InelasticDataGridView.Rows(1).Cells(13).Value
        MySR2 = InelasticDataGridView.Rows(1).Cells(14).Value
        MyJO2 = InelasticDataGridView.Rows(1).Cells(15).Value
        MyJO3 = InelasticDataGridView.Rows(1).Cells(16).Value
        My23AS = InelasticDataGridView.Rows(1).Cells(17).Value
        My25AS = InelasticDataGridView.Rows(1).Cells(18).Value
        My26IS = InelasticDataGridView.Rows(1).Cells(19).Value
        My26IO = InelasticDataGridView.Rows(1).Cells(20).Value


        For MyIDe = 8 To 9

            comm3 = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"

            cmd3 = New OleDbCommand(comm3, myConn)
            cmd3.CommandType = CommandType.Text
            cmd3.Parameters.AddWithValue("@Value1", CStr(MyK1))
            cmd3.Parameters.AddWithValue("@Value2", CStr(myj23))
            cmd3.Parameters.AddWithValue("@Value3", CStr(exci))
            cmd3.Parameters.AddWithValue("@Value4", My26)
            cmd3.Parameters.AddWithValue("@Value5", MyEm)
            cmd3.Parameters.AddWithValue("@Value6", If(Myelevation, ""))
            cmd3.Parameters.AddWithValue("@Value7", If(My113, ""))
            cmd3.Parameters.AddWithValue("@Value8", If(My26PS, ""))
            cmd3.Parameters.AddWithValue("@Value9", If(MySR1, ""))
            cmd3.Parameters.AddWithValue("@Value10", If(MySR2, ""))
            cmd3.Parameters.AddWithValue("@Value11", If(MyJO2, ""))
            cmd3.Parameters.AddWithValue("@Value12", If(MyJO3, ""))
            cmd3.Parameters.AddWithValue("@Value13", If(My23AS, ""))
            cmd3.Parameters.AddWithValue("@Value14", If(My25AS, ""))
            cmd3.Parameters.AddWithValue("@Value15", If(My26IS, ""))
            cmd3.Parameters.AddWithValue("@Value16", If(My26IO, ""))
            cmd3.Parameters.AddWithValue("@Value37", If(My29RS, ""))
            cmd3.Parameters.AddWithValue("@Project_Name", pn)
            cmd3.Parameters.AddWithValue("@Material_Type", Myel)
            cmd3.Parameters.AddWithValue("@MAT_Num", CStr(MyIDe))
            myConn.Open()
            cmd3.ExecuteNonQuery()
            myConn.Close()
        Next


        ' my IA_BILN properties
        Myel = "IA_BILN"

        ' This resets the codes the hinge block overwrote, and My35s restarts from row 1's ratio.
        My26PS = "0"
        MyVal2 = "0"
        My35s = Myelevation
        My27 = "0"
        My26 = "0"
        MyEm = "0"
        My113 = "-1"
        MySR1 = Nothing
        MySR2 = Nothing
        MyJO2 = Nothing
        MyJO3 = Nothing
        My29RS = "Elastic Material Property"

        For MyIDe = 10 To 13

            If MyIDe = 12 Then
                My35s = InelasticDataGridView.Rows(1).Cells(11).Value
            End If
            If MyIDe = 13 Then
                My35s = InelasticDataGridView.Rows(1).Cells(10).Value
            End If

            comm3 = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"

            cmd3 = New OleDbCommand(comm3, myConn)
            cmd3.CommandType = CommandType.Text
            cmd3.Parameters.AddWithValue("@Value1", My26PS)
            cmd3.Parameters.AddWithValue("@Value2", MyVal2)
            cmd3.Parameters.AddWithValue("@Value3", MyID1)
            cmd3.Parameters.AddWithValue("@Value4", If(My35s, ""))
            cmd3.Parameters.AddWithValue("@Value5", My27)
            cmd3.Parameters.AddWithValue("@Value6", My26)
            cmd3.Parameters.AddWithValue("@Value7", MyEm)
            cmd3.Parameters.AddWithValue("@Value8", My113)
            cmd3.Parameters.AddWithValue("@Value9", If(MySR1, ""))
            cmd3.Parameters.AddWithValue("@Value10", If(MySR2, ""))
            cmd3.Parameters.AddWithValue("@Value11", If(MyJO2, ""))
            cmd3.Parameters.AddWithValue("@Value12", If(MyJO3, ""))
            cmd3.Parameters.AddWithValue("@Value37", My29RS)
            cmd3.Parameters.AddWithValue("@Project_Name", pn)
            cmd3.Parameters.AddWithValue("@Material_Type", Myel)
            cmd3.Parameters.AddWithValue("@MAT_Num", CStr(MyIDe))
            myConn.Open()
            cmd3.ExecuteNonQuery()
            myConn.Close()
        Next


        '======================================================================================================
        '======================================================================================================

        ' DEAD LOAD PRESENTATION

        ID0 = Val(TextBox10.Text) / 2

        '3D-BEAM ELEMENTS
        MyelE = "IE3DBEAM"

        ' IE3DBEAM elements 1 and 2 both get Value12 = TextBox10 / 2 as text; for example, 0.8
        ' gives "0.4".
        For MyEleNum As Integer = 1 To 2

            comm3 = "UPDATE Element SET Value12 = ? Where Project_Name = ? AND Element_Type = ? AND ELE_Num = ?"

            cmd3 = New OleDbCommand(comm3, myConn)
            cmd3.CommandType = CommandType.Text
            cmd3.Parameters.AddWithValue("@Value12", CStr(ID0))
            cmd3.Parameters.AddWithValue("@Project_Name", pn)
            cmd3.Parameters.AddWithValue("@Element_Type", MyelE)
            cmd3.Parameters.AddWithValue("@ELE_Num", CStr(MyEleNum))
            myConn.Open()
            cmd3.ExecuteNonQuery()
            myConn.Close()
        Next

        '.............. Add the values into the 'SOL01_Joint'' database ......................................

        My25 = Nothing
        My39 = Nothing

        ' Joints 5 to 8 receive the negated values of TextBox78, TextBox69, TextBox70 and
        ' TextBox79, in that order; for example, "12" is stored as "-12".
        For i = 5 To 8

            If i = 5 Then
                Nn = -Val(TextBox78.Text)

                My25 = Nn.ToString()

                My39 = "5"
            End If
            If i = 6 Then
                Nn = -Val(TextBox69.Text)

                My25 = Nn.ToString()
                My39 = "6"
            End If

            If i = 7 Then
                Nn = -Val(TextBox70.Text)

                My25 = Nn.ToString()
                My39 = "7"
            End If

            If i = 8 Then
                Nn = -Val(TextBox79.Text)
                My25 = Nn.ToString()

                My39 = "8"
            End If

            comm2 = "UPDATE SOL01_Joint SET SOL01_Joint.VALUE = ? Where Project_Name = ? AND Joint_ID = ?"

            cmd2 = New OleDbCommand(comm2, myConn)
            cmd2.CommandType = CommandType.Text
            cmd2.Parameters.AddWithValue("@VALUE", My25)
            cmd2.Parameters.AddWithValue("@Project_Name", pn)
            cmd2.Parameters.AddWithValue("@Joint_ID", My39)
            myConn.Open()
            cmd2.ExecuteNonQuery()
            myConn.Close()

        Next


        ' First delete all the records from the SOL01_Element Database 

        Comm1 = "Delete * from SOL01_Element Where Project_Name = ?"

        ' Deleting first means the inserts below replace the project's load records rather than
        ' add to them. An exception after this point leaves the table empty or only partly filled
        ' for this project.
        cmd1 = New OleDbCommand(Comm1, myConn)
        cmd1.Parameters.AddWithValue("@Project_Name", pn)
        myConn.Open()
        cmd1.ExecuteNonQuery()
        myConn.Close()


        Mye1 = Nothing
        ' The single quotes are part of the text stored for the load type, and the same applies to
        ' the "'FZ'" direction.
        Mye = "'CONC'"
        My27pd = Nothing
        My29 = Nothing
        My29Z = "Force in laocal element's Z direction"


        ' Update the SOL01_Element Database

        dAdapter = New AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter

        ' Each checked dead-load row becomes one concentrated load, with the negated Cells(2) as
        ' its magnitude and Cells(3) as its location.
        For i = 0 To Gh - 1
            Dim s As String
            s = DeadLoadDataGridView.Rows(i).Cells(3).Value.ToString()

            ' A negative location falls on element 3, the span from joint 5 to joint 6,
            ' measured from joint 5 as (OB0 + s) / OB0; e.g. OB0 = 2 and s = -0.5 give 0.7500.
            If Val(s) < 0 Then

                Mye1 = "3"
                My27pd = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString()
                ' s is a String, so OB0 + s converts it to Double before dividing, and the ratio
                ' is formatted to four decimals. A location exactly at -OB0 gives 0.0000.
                My29 = String.Format("{0:0.0000}", Val((OB0 + s) / OB0))

            End If

            ' Locations from 0 up to Ad0 go on element 4 as s / Ad0; e.g. Ad0 = 6 and s = 3
            ' give 0.5000.
            If Val(s) >= 0 And Val(s) < Ad0 Then

                Mye1 = "4"
                My27pd = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString()
                My29 = String.Format("{0:0.0000}", Val(s) / Ad0)
            End If

            ' Locations from Ad0 to Ad0 + Ad1 go on element 5 as (s - Ad0) / Ad1; e.g. Ad0 =
            ' 6, Ad1 = 6 and s = 9 give 0.5000.
            If Val(s) >= Ad0 And Val(s) <= Ad0 + Ad1 Then
                ' A location exactly at Ad0 passes only this test and yields 0.0000, and Ad0 + Ad1
                ' yields 1.0000. A row that matches none of the three tests reuses the previous
                ' row's Mye1, My27pd and My29.
                Mye1 = "5"
                My27pd = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString()
                My29 = String.Format("{0:0.0000}", (Val(s) - Ad0) / Ad1)
            End If

            ' The arguments follow the table adapter's Insert order: project, 1, element number,
            ' 0, 0, load type, description, direction, direction text, magnitude, relative
            ' position, and then ten empty columns.
            dAdapter.Insert(pn, CInt("1"), CInt(Mye1), CInt("0"), CInt("0"), Mye, "Concentrated Load", "'FZ'", My29Z, My27pd, My29, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Next

        Mye = "'UNIF'"
        ' Uniform loads go on elements 3, 4 and 5 from the negated TextBox73, TextBox74 and
        ' TextBox75, with no position; these are the three records NoJ counts beyond the dead-load
        ' rows.
        For i = 3 To 5

            Select Case i

                Case 3
                    Nn = -Val(TextBox73.Text)

                    My27pd = Nn.ToString()

                Case 4
                    Nn = -Val(TextBox74.Text)

                    My27pd = Nn.ToString()

                Case 5
                    Nn = -Val(TextBox75.Text)

                    My27pd = Nn.ToString()


            End Select

            dAdapter.Insert(pn, CInt("1"), i, CInt("0"), CInt("0"), Mye, "Uniform Load", "'FZ'", My29Z, My27pd, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' SOL04_Joint
        My39J = "21"

        ' TextBox11's text goes unchanged into joint 21's SOL04 value and into the step label
        ' below.
        Myr1 = TextBox11.Text

        comm3 = "UPDATE SOL04_Joint SET SOL04_VALUE = ? Where Project_Name = ? AND SOL04_Joint_ID = ?"

        cmd4 = New OleDbCommand(comm3, myConn)
        cmd4.CommandType = CommandType.Text
        cmd4.Parameters.AddWithValue("@SOL04_VALUE", Myr1)
        cmd4.Parameters.AddWithValue("@Project_Name", pn)
        cmd4.Parameters.AddWithValue("@SOL04_Joint_ID", My39J)
        myConn.Open()
        cmd4.ExecuteNonQuery()
        myConn.Close()


        ' SOL04_FACTOR
        MyStep = "DISP. FROM  0  TO  " & Myr1

        ' For TextBox11 = "5" the step label reads "DISP. FROM  0  TO  5", keeping the double
        ' spaces. ComboBox5's text becomes SOL04Factor_N.
        MyEmN = ComboBox5.Text


        Comm1 = "UPDATE SOL04_Factor SET SOL04Factor_STEP = ?, SOL04Factor_N = ? Where Project_Name = ?"

        cmd5 = New OleDbCommand(Comm1, myConn)
        cmd5.CommandType = CommandType.Text
        cmd5.Parameters.AddWithValue("@SOL04Factor_STEP", MyStep)
        cmd5.Parameters.AddWithValue("@SOL04Factor_N", MyEmN)
        cmd5.Parameters.AddWithValue("@Project_Name", pn)
        myConn.Open()
        cmd5.ExecuteNonQuery()
        myConn.Close()

' Reached both after a rejected location and after a full save. saveOldFail is only ever set here,
' never cleared.
noPeelForPlate:
        Finally
            ' This runs after a full save, after the early jump and after an exception. Closing an
            ' OleDbConnection that is already closed does nothing, so this call is harmless after
            ' the per-statement Close calls.
            myConn.Close()
        End Try
    End Sub

End Class
