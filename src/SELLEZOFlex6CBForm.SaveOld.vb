' Reads the cap-beam model entered on this form, checks the dead-load locations, and writes
' everything into the project's OLE DB tables in one top-to-bottom pass. The pass writes the
' project row, fifteen joint coordinates and the 3D-BEAM material first. It then writes, for each
' of six InelasticDataGridView rows, one HINGE pair and four IA_BILN rows, followed by six POINT
' rows, element offsets, joint loads, a delete-and-reinsert of the SOL01_Element loads, and the
' step settings. Every statement uses the class members myConn and pn, and most are UPDATEs, so
' the target rows must already exist. Many locals are reused across blocks, so values left by one
' block can carry into the next.
Imports System.Data.OleDb

Partial Public Class SELLEZOFlex6CBForm
    Inherits Form

    ''' <summary>
    ''' Writes the whole pier-bent model for the project named by the form caption. Every
    ''' dead-load location is checked first, so a rejected save sets saveOldFail = 1 and returns
    ''' before anything is written. After that, each statement opens and closes myConn by
    ''' itself, so myConn must be closed on entry. There is no transaction: if a statement
    ''' throws, the tables written before it keep their new values.
    ''' </summary>
    Private Sub saveOld()

        ' Holds the Joint_ID for the Coordinates update; the loop below sets it in each of its
        ' fifteen branches, so it is always set before the statement runs.
        Dim joint1 As Integer
        ' The form caption is the project key in every WHERE clause below. An UPDATE whose key
        ' matches no row changes nothing and raises no error, so a caption that differs from the
        ' stored Project_Name leaves every updated table as it was, while the SOL01_Element delete
        ' and inserts still run under that caption.
        pn = Me.Text
        '---------save Project Info--------------

        Dim cmd1 As OleDbCommand
        'Defining coordinates for nodes

        'capbeam model output
        Dim cbeam_Length As Double
        Dim cbeam_Depth As Double
        Dim s1 As Double
        Dim s2 As Double
        Dim s3 As Double
        Dim s4 As Double
        Dim cbeam_slope1 As Double
        Dim cbeam_slope2 As Double
        Dim cbeam_span3 As Double
        Dim cbeam_span4 As Double
        Dim cbeam_span5 As Double
        Dim cbeam_span6 As Double
        Dim ee As Double

        'defining plastic hinge length
        Dim lk As Single
        Dim HingeLengthFactor As Single

        ' Val reads the leading number of the text and ignores the rest, so "120 in" gives 120,
        ' and an empty or non-numeric box gives 0 with no error. The same holds for every Val call
        ' in this method, so a blank box is stored as a zero coordinate, length or load.
        cbeam_Length = Val(TextBox1.Text)
        ' s1 to s4 and ee come from the five length boxes after TextBox1. Each is negated into the
        ' Z of joints 2 to 6, and the same boxes, read again, set lk for hinge rows 1 to 5.
        s1 = Val(TextBox2.Text)
        s2 = Val(TextBox3.Text)
        s3 = Val(TextBox4.Text)
        s4 = Val(L5TextBox.Text)
        ee = Val(L6TextBox.Text)

        ' cbeam_Depth measures to the left of X = 0. It places joint 11 at X = -cbeam_Depth, is
        ' the lowest allowed dead-load location, and is the length that element 7 load positions
        ' are divided by.
        cbeam_Depth = Val(TextBox5.Text)
        ' The six lengths from cbeam_slope1 to cbeam_span6 are laid end to end from X = 0. Their
        ' running sums give the X of joints 13 to 18, the dead-load upper bound and the element
        ' ranges. With 60, 40, 50, 50, 40 and 60 the sums are 60, 100, 150, 200, 240 and 300.
        cbeam_slope1 = Val(TextBox6.Text)
        cbeam_slope2 = Val(TextBox7.Text)
        cbeam_span3 = Val(TextBox8.Text)
        cbeam_span4 = Val(TextBox9.Text)
        cbeam_span5 = Val(S6TextBox.Text)
        cbeam_span6 = Val(S7TextBox.Text)

        ' These two values are not tied to the cap sums; they place joint 21 directly as its X and
        ' its Z.
        Dim xsValue, esValue As Double
        xsValue = Val(XsTextBox.Text)
        esValue = Val(EsTextBox.Text)

        '-------------------------------------Dead load Application---------------------------------------
        Dim numTopFlEl As Integer
        Dim DeadLoad, ss As Double
        ' RowCount - 1 leaves the grid's last row out, here and in the insert loop further down,
        ' so a grid showing four rows yields three dead loads. The same count also sets
        ' SOL01_MAXELD.
        numTopFlEl = DeadLoadDataGridView.RowCount - 1
        For iiz = 0 To numTopFlEl - 1
            ' Column 3 holds the location and column 2 the load size. This Double is used only for
            ' the range check; the insert loop reads the same cell again as text and parses it
            ' with Val.
            DeadLoad = DeadLoadDataGridView.Rows(iiz).Cells(3).Value
            ' A location from -cbeam_Depth up to the full cap length passes here. All rows are
            ' checked before any write.
            If DeadLoad < -cbeam_Depth Then
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be less than " & -cbeam_Depth & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                saveOldFail = 1
                Exit Sub
            End If
            ' The upper bound is the sum of all six lengths. With the sums above it is 300, so a
            ' location of 310 shows 300 in the message, sets saveOldFail and leaves every table
            ' untouched.
            If (DeadLoad > (cbeam_slope1 + cbeam_slope2 + cbeam_span3 + cbeam_span4 + cbeam_span5 + cbeam_span6)) Then
                ss = (cbeam_slope1 + cbeam_slope2 + cbeam_span3 + cbeam_span4 + cbeam_span5 + cbeam_span6)
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be greater than " & ss & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                saveOldFail = 1
                Exit Sub
            End If

        Next iiz

        Dim modelText, titleText, numJoints, maxEld, iWrite As String
        modelText = ModelRichTextBox.Text
        titleText = TitleRichTextBox.Text
        ' numJoints is used only as the bound of the coordinate loop, which has one branch for
        ' each of its 15 passes; it is not written to the database.
        numJoints = "15"
        ' Seven is added to the dead-load count, so three dead loads store "10" in SOL01_MAXELD.
        maxEld = (numTopFlEl + 7).ToString
        iWrite = ComboBox6.Text
        ' OLE DB binds ? placeholders by position, not by the names given to AddWithValue. The
        ' parameters must therefore be added in the same order as the ? marks in the SQL, and this
        ' holds for every command in the method.
        cmd1 = New OleDbCommand("UPDATE Project_Info SET Model = ?, Title = ?, SOL01_MAXELD = ?, SOL04_IWRITE = ? Where Project_Name = ?", myConn)
        cmd1.Parameters.AddWithValue("@Model", modelText)
        cmd1.Parameters.AddWithValue("@Title", titleText)
        cmd1.Parameters.AddWithValue("@SOL01_MAXELD", maxEld)
        cmd1.Parameters.AddWithValue("@SOL04_IWRITE", iWrite)
        cmd1.Parameters.AddWithValue("@Project_Name", pn)
        cmd1.CommandType = CommandType.Text
        ' Each statement opens and closes myConn around one execute. If ExecuteNonQuery throws,
        ' Close is skipped and the connection stays open, and ADO.NET then refuses a later Open on
        ' it until it is closed.
        myConn.Open()
        cmd1.ExecuteNonQuery()
        myConn.Close()

        ' The coordinates are held in String variables. Each branch assigns Doubles that become
        ' text, and CDbl turns them back into numbers before binding.
        Dim DeadLoadX, DeadLoadY, DeadLoadZ As String
        DeadLoadX = Nothing : DeadLoadY = Nothing : DeadLoadZ = Nothing

        ' Each pass maps to one joint: passes 1 to 6 write joints 1 to 6, passes 7 to 14 write
        ' joints 11 to 18, and pass 15 writes joint 21. Joints 7 to 10, 19 and 20 are not touched
        ' here.
        For i1 = 1 To CInt(numJoints)

            ' Joints 1 to 6 share their X with joints 12 to 17 and sit below them at a negative Z.
            ' With the sums above and TextBox4 = 80, joint 4 goes to (150, 0, -80) while joint 15
            ' goes to (150, 0, 0).
            If i1 = 1 Then
                joint1 = 1
                DeadLoadX = 0 : DeadLoadY = 0 : DeadLoadZ = -cbeam_Length
            End If
            If i1 = 2 Then
                joint1 = 2
                DeadLoadX = cbeam_slope1 : DeadLoadY = 0 : DeadLoadZ = -s1
            End If
            If i1 = 3 Then
                joint1 = 3
                DeadLoadX = cbeam_slope1 + cbeam_slope2 : DeadLoadY = 0 : DeadLoadZ = -s2
            End If
            If i1 = 4 Then
                joint1 = 4
                DeadLoadX = cbeam_slope1 + cbeam_slope2 + cbeam_span3 : DeadLoadY = 0 : DeadLoadZ = -s3
            End If
            If i1 = 5 Then
                joint1 = 5
                DeadLoadX = cbeam_slope1 + cbeam_slope2 + cbeam_span3 + cbeam_span4 : DeadLoadY = 0 : DeadLoadZ = -s4

            End If
            If i1 = 6 Then
                joint1 = 6
                DeadLoadX = cbeam_slope1 + cbeam_slope2 + cbeam_span3 + cbeam_span4 + cbeam_span5 : DeadLoadY = 0 : DeadLoadZ = -ee
            End If
            ' Joints 11 to 18 lie on Z = 0. Joint 11 is at -cbeam_Depth, joint 12 at the origin,
            ' and joints 13 to 18 at the six running sums, so joint 18 ends at the full length,
            ' 300 in the example.
            If i1 = 7 Then
                joint1 = 11
                DeadLoadX = -cbeam_Depth : DeadLoadY = 0 : DeadLoadZ = 0
            End If
            If i1 = 8 Then
                joint1 = 12
                DeadLoadX = 0 : DeadLoadY = 0 : DeadLoadZ = 0
            End If
            If i1 = 9 Then
                joint1 = 13
                DeadLoadX = cbeam_slope1 : DeadLoadY = 0 : DeadLoadZ = 0
            End If
            If i1 = 10 Then
                joint1 = 14
                DeadLoadX = cbeam_slope1 + cbeam_slope2 : DeadLoadY = 0 : DeadLoadZ = 0
            End If
            If i1 = 11 Then
                joint1 = 15
                DeadLoadX = cbeam_slope1 + cbeam_slope2 + cbeam_span3 : DeadLoadY = 0 : DeadLoadZ = 0
            End If
            If i1 = 12 Then
                joint1 = 16
                DeadLoadX = cbeam_slope1 + cbeam_slope2 + cbeam_span3 + cbeam_span4 : DeadLoadY = 0 : DeadLoadZ = 0
            End If
            If i1 = 13 Then
                joint1 = 17
                DeadLoadX = cbeam_slope1 + cbeam_slope2 + cbeam_span3 + cbeam_span4 + cbeam_span5 : DeadLoadY = 0 : DeadLoadZ = 0
            End If
            If i1 = 14 Then
                joint1 = 18
                DeadLoadX = cbeam_slope1 + cbeam_slope2 + cbeam_span3 + cbeam_span4 + cbeam_span5 + cbeam_span6 : DeadLoadY = 0 : DeadLoadZ = 0
            End If
            ' Joint 21 is the only joint placed from XsTextBox and EsTextBox; Y stays 0 for all
            ' fifteen joints.
            If i1 = 15 Then
                joint1 = 21
                DeadLoadX = xsValue : DeadLoadY = 0 : DeadLoadZ = esValue
            End If

            ' One UPDATE per joint, keyed by project and Joint_ID; a joint row missing for this
            ' project is passed over with no error.
            cmd1 = New OleDbCommand("UPDATE Coordinates SET X = ?, Y = ?, Z = ? Where Project_Name = ? AND Joint_ID = ?", myConn)
            cmd1.Parameters.AddWithValue("@X", CDbl(DeadLoadX))
            cmd1.Parameters.AddWithValue("@Y", CDbl(DeadLoadY))
            cmd1.Parameters.AddWithValue("@Z", CDbl(DeadLoadZ))
            cmd1.Parameters.AddWithValue("@Project_Name", pn)
            cmd1.Parameters.AddWithValue("@Joint_ID", joint1)
            cmd1.CommandType = CommandType.Text
            myConn.Open()
            cmd1.ExecuteNonQuery()
            myConn.Close()
        Next

        '---------------------------------Instruct Element Creation-----------------------------------------

        Dim InstructPier As String
        ' matId follows a fixed numbering: 1 for the 3D-BEAM row, 2+6r and 3+6r for the HINGE pair
        ' of grid row r, and 4+6r to 7+6r for its IA_BILN rows. The POINT rows take 38 to 43, so
        ' row 5 ends at 37, just below the first POINT id.
        Dim matId As Integer
        Dim value1, value2, value3, value4, value5, value6, value7, value9, value10, value11 As String
        Dim UnConCrush, UnConStrain, UnconsdiffetMax As Double

        InstructPier = Nothing
        InstructPier = "3D-BEAM"
        matId = 1

        ' These three values are the box texts as typed, not parsed with Val, so whatever is in
        ' the boxes, blank included, is stored as it stands.
        value1 = TextBox37.Text
        value2 = TextBox38.Text
        value3 = TextBox41.Text
        value4 = "0"
        value5 = "0"
        UnConCrush = Val(TextBox40.Text)
        UnConStrain = Val(TextBox40.Text)
        UnconsdiffetMax = UnConCrush + UnConStrain


        'updated code for Material Properties form
        cmd1 = New OleDbCommand("UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?", myConn)
        cmd1.Parameters.AddWithValue("@Value1", value1)
        cmd1.Parameters.AddWithValue("@Value2", value2)
        cmd1.Parameters.AddWithValue("@Value3", value3)
        cmd1.Parameters.AddWithValue("@Value4", value4)
        cmd1.Parameters.AddWithValue("@Value5", value5)
        cmd1.Parameters.AddWithValue("@Value6", CStr(UnconsdiffetMax))
        cmd1.Parameters.AddWithValue("@Value7", CStr(UnConCrush))
        cmd1.Parameters.AddWithValue("@Value8", CStr(UnConStrain))
        cmd1.Parameters.AddWithValue("@Project_Name", pn)
        cmd1.Parameters.AddWithValue("@Material_Type", InstructPier)
        ' MAT_Num is bound as text here and in every Material update below, so the match is made
        ' against the string form of matId.
        cmd1.Parameters.AddWithValue("@MAT_Num", CStr(matId))
        cmd1.CommandType = CommandType.Text
        myConn.Open()
        cmd1.ExecuteNonQuery()
        myConn.Close()


        InstructPier = "HINGE"
        ' value6 and value7 hold "0" through every HINGE block, and each IA_BILN block sets them
        ' to "0" again, so all HINGE rows store 0 in Value4 and Value5.
        value6 = "0"
        value7 = "0"
        Dim epsy, ConfiniI As String
        Dim AS11, BS11, CS11, DS11, Denti, FLt, FIrLt, GS11 As String
        ' Assigning a grid cell to these Single fields converts it at run time. A cell holding
        ' text that is not a number throws, and by then the Project_Info, Coordinates and 3D-BEAM
        ' updates are already stored.
        Dim AVtf1, Pe1, AVbf1, Pe2, Lp1 As Single
        Dim M_Cap_Elas, pie_y, M_Cap_Inela, EI_Eela, EI_Einela, n_ratio As Single

        ' Starting these at Nothing matters for grid row 0: if column 12 matches none of the four
        ' choices, value11 and ConfiniI stay Nothing, and the & "" joins below store them as empty
        ' strings.
        epsy = Nothing : value10 = Nothing : value11 = Nothing
        AS11 = Nothing : BS11 = Nothing : CS11 = Nothing : DS11 = Nothing : Denti = Nothing : FLt = Nothing : FIrLt = Nothing : GS11 = Nothing
        ConfiniI = Nothing

        '``````````````````````````````````````````````Assigning material properties of top cap beam for left bearing ```````````````````````````````````````````````````````````````````

        lk = (Val(TextBox1.Text) - Val(TextBox10.Text) / 2) / 2
        ' lk, set just above, is half of what is left of TextBox1 after half of TextBox10 is taken
        ' off, so 100 and 20 give (100 - 10) / 2 = 45. Columns 4 to 8 of the row supply Lp1,
        ' AVtf1, Pe1, AVbf1 and Pe2.
        AVtf1 = InelasticDataGridView.Rows(0).Cells(5).Value
        Pe1 = InelasticDataGridView.Rows(0).Cells(6).Value
        AVbf1 = InelasticDataGridView.Rows(0).Cells(7).Value
        Pe2 = InelasticDataGridView.Rows(0).Cells(8).Value
        Lp1 = InelasticDataGridView.Rows(0).Cells(4).Value
        HingeLengthFactor = 0.6667F


        'evaluating and loading bending moment capacity in kip-inch

        M_Cap_Elas = AVtf1 * (Lp1 - Lp1 * Lp1 / (2 * lk))
        ' M_Cap_Elas, computed just above, is AVtf1 times (Lp1 - Lp1² / (2 lk)). With AVtf1 = 2,
        ' Lp1 = 10 and lk = 45 it is 2 × (10 - 100 / 90) ≈ 17.78. pie_y adds (AVbf1 - AVtf1) ×
        ' Lp1, so AVbf1 = 5 gives 30 and M_Cap_Inela ≈ 47.78.
        pie_y = (AVbf1 - AVtf1) * Lp1
        M_Cap_Inela = M_Cap_Elas + pie_y
        ' Both stiffnesses are load over moment span. Pe1 = 100 gives EI_Eela = 100 / 17.78 =
        ' 5.625, and Pe2 = 160 gives EI_Einela = (160 - 100) / 30 = 2, so n_ratio = 2 / 5.625 ≈
        ' 0.356 goes to Value3. Pe2 equal to Pe1 makes n_ratio 0.
        EI_Eela = Pe1 / M_Cap_Elas
        EI_Einela = (Pe2 - Pe1) / (M_Cap_Inela - M_Cap_Elas)
        n_ratio = EI_Einela / EI_Eela

        ' epsy is Pe1 / AVtf1 held as text, "50" in the example. It fills Value6 of both HINGE
        ' rows and is the starting S1Value of the IA_BILN rows that follow.
        epsy = Pe1 / AVtf1
        ' Column 9 passes unchanged into Value7 of the HINGE rows.
        value10 = InelasticDataGridView.Rows(0).Cells(9).Value

        ' One of these four texts is expected in column 12, and each sets a code from 0 to 3 with
        ' its description. The match is exact, case and spacing included, and a text matching none
        ' leaves value11 and ConfiniI as they were. A cell whose Value is Nothing makes ToString
        ' throw partway through the save.
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "No Interaction" Then
            value11 = "0"
            ConfiniI = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            value11 = "1"
            ConfiniI = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            value11 = "2"
            ConfiniI = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering both Interactions" Then
            value11 = "3"
            ConfiniI = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If


        ' Columns 13 to 20 are copied as they are into Value9 to Value16 of the HINGE rows.
        AS11 = InelasticDataGridView.Rows(0).Cells(13).Value
        BS11 = InelasticDataGridView.Rows(0).Cells(14).Value
        CS11 = InelasticDataGridView.Rows(0).Cells(15).Value
        DS11 = InelasticDataGridView.Rows(0).Cells(16).Value

        Denti = InelasticDataGridView.Rows(0).Cells(17).Value
        FLt = InelasticDataGridView.Rows(0).Cells(18).Value
        FIrLt = InelasticDataGridView.Rows(0).Cells(19).Value
        GS11 = InelasticDataGridView.Rows(0).Cells(20).Value


        ' Both numbers of the HINGE pair receive identical values.
        For matId = 2 To 3
            'updated code for Material Properties form
            cmd1 = New OleDbCommand("UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?", myConn)
            cmd1.Parameters.AddWithValue("@Value1", CStr(M_Cap_Elas))
            cmd1.Parameters.AddWithValue("@Value2", CStr(Pe1))
            cmd1.Parameters.AddWithValue("@Value3", CStr(n_ratio))
            cmd1.Parameters.AddWithValue("@Value4", value6)
            cmd1.Parameters.AddWithValue("@Value5", value7)
            cmd1.Parameters.AddWithValue("@Value6", epsy)
            ' Joining with "" turns a Nothing left by an unset cell into an empty string before it
            ' is bound.
            cmd1.Parameters.AddWithValue("@Value7", value10 & "")
            cmd1.Parameters.AddWithValue("@Value8", value11 & "")
            cmd1.Parameters.AddWithValue("@Value9", AS11 & "")
            cmd1.Parameters.AddWithValue("@Value10", BS11 & "")
            cmd1.Parameters.AddWithValue("@Value11", CS11 & "")
            cmd1.Parameters.AddWithValue("@Value12", DS11 & "")
            cmd1.Parameters.AddWithValue("@Value13", Denti & "")
            cmd1.Parameters.AddWithValue("@Value14", FLt & "")
            cmd1.Parameters.AddWithValue("@Value15", FIrLt & "")
            cmd1.Parameters.AddWithValue("@Value16", GS11 & "")
            cmd1.Parameters.AddWithValue("@Value37", ConfiniI & "")
            cmd1.Parameters.AddWithValue("@Project_Name", pn)
            cmd1.Parameters.AddWithValue("@Material_Type", InstructPier)
            cmd1.Parameters.AddWithValue("@MAT_Num", CStr(matId))
            cmd1.CommandType = CommandType.Text
            myConn.Open()
            cmd1.ExecuteNonQuery()
            myConn.Close()
        Next

        ' The four IA_BILN rows after each HINGE pair share one set of values, except Value4,
        ' which the loop changes for its last two rows.
        InstructPier = "IA_BILN"

        Dim iP, numStep, S1Value As String
        iP = Nothing
        numStep = "1" 'this is associated with no. of steps in each interaction for hingeBN
        S1Value = Nothing
        value9 = Nothing

        ' value11 is reused here as Value1 of the IA_BILN rows and reset to "0", so the
        ' interaction code chosen for the HINGE pair does not reach these rows; value10 = "-1"
        ' goes to Value8.
        value11 = "0"
        iP = "0"
        ' S1Value starts at this row's epsy, so the first two rows of the group store it in
        ' Value4.
        S1Value = epsy
        value9 = "0"
        value6 = "0"
        value7 = "0"
        value10 = "-1"
        ' Clearing these makes Value9 to Value12 empty strings in the IA_BILN rows; the next HINGE
        ' block reads them from the grid again.
        AS11 = Nothing : BS11 = Nothing : CS11 = Nothing : DS11 = Nothing
        ConfiniI = "Elastic Material Property"

        ' For matId 4 and 5, Value4 is epsy; for 6 it is column 11, and for 7 it is column 10. The
        ' order matters because S1Value is only reassigned, never reset, inside the loop. With
        ' epsy "50", column 11 = 0.02 and column 10 = 0.05, the four rows store 50, 50, 0.02 and
        ' 0.05.
        For matId = 4 To 7
            If matId = 6 Then
                S1Value = InelasticDataGridView.Rows(0).Cells(11).Value
            End If
            If matId = 7 Then
                S1Value = InelasticDataGridView.Rows(0).Cells(10).Value
            End If

            'updated code for Material Properties form
            cmd1 = New OleDbCommand("UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?", myConn)
            ' This statement sets Value1 to Value12 and Value37 only, so Value13 to Value16 of the
            ' IA_BILN rows keep whatever they held.
            cmd1.Parameters.AddWithValue("@Value1", value11)
            cmd1.Parameters.AddWithValue("@Value2", iP)
            cmd1.Parameters.AddWithValue("@Value3", numStep)
            cmd1.Parameters.AddWithValue("@Value4", S1Value & "")
            cmd1.Parameters.AddWithValue("@Value5", value9)
            cmd1.Parameters.AddWithValue("@Value6", value6)
            cmd1.Parameters.AddWithValue("@Value7", value7)
            cmd1.Parameters.AddWithValue("@Value8", value10)
            cmd1.Parameters.AddWithValue("@Value9", AS11 & "")
            cmd1.Parameters.AddWithValue("@Value10", BS11 & "")
            cmd1.Parameters.AddWithValue("@Value11", CS11 & "")
            cmd1.Parameters.AddWithValue("@Value12", DS11 & "")
            cmd1.Parameters.AddWithValue("@Value37", ConfiniI)
            cmd1.Parameters.AddWithValue("@Project_Name", pn)
            cmd1.Parameters.AddWithValue("@Material_Type", InstructPier)
            cmd1.Parameters.AddWithValue("@MAT_Num", CStr(matId))
            cmd1.CommandType = CommandType.Text
            myConn.Open()
            cmd1.ExecuteNonQuery()
            myConn.Close()
        Next

        '``````````````````````````````````````````````Assigning material properties of top cap beam for left Running bearing ```````````````````````````````````````````````````````````````````

        InstructPier = "HINGE"

        ' Grid row 1 repeats the row 0 steps with TextBox2 as the length for lk, and writes HINGE
        ' 8 and 9 and IA_BILN 10 to 13. With TextBox2 = 80 and TextBox10 = 20, lk = (80 - 10) / 2
        ' = 35.
        lk = (Val(TextBox2.Text) - Val(TextBox10.Text) / 2) / 2
        AVtf1 = InelasticDataGridView.Rows(1).Cells(5).Value
        Pe1 = InelasticDataGridView.Rows(1).Cells(6).Value
        AVbf1 = InelasticDataGridView.Rows(1).Cells(7).Value
        Pe2 = InelasticDataGridView.Rows(1).Cells(8).Value
        Lp1 = InelasticDataGridView.Rows(1).Cells(4).Value
        HingeLengthFactor = 0.6667F

        'evaluating and loading bending moment capacity in kip-inch

        M_Cap_Elas = AVtf1 * (Lp1 - Lp1 * Lp1 / (2 * lk))
        pie_y = (AVbf1 - AVtf1) * Lp1
        M_Cap_Inela = M_Cap_Elas + pie_y
        EI_Eela = Pe1 / M_Cap_Elas
        EI_Einela = (Pe2 - Pe1) / (M_Cap_Inela - M_Cap_Elas)
        n_ratio = EI_Einela / EI_Eela

        epsy = Pe1 / AVtf1

        'filling up values in each sub column of shear and bending hinge section for combined method interaction curve

        value10 = InelasticDataGridView.Rows(1).Cells(9).Value
        ' For rows 1 to 5, a column 12 text that matches none of the four choices keeps value11 =
        ' "0" and ConfiniI = "Elastic Material Property" from the IA_BILN block before it, and
        ' those values go into the HINGE rows.
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "No Interaction" Then
            value11 = "0"
            ConfiniI = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            value11 = "1"
            ConfiniI = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            value11 = "2"
            ConfiniI = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering both Interactions" Then
            value11 = "3"
            ConfiniI = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        AS11 = InelasticDataGridView.Rows(1).Cells(13).Value
        BS11 = InelasticDataGridView.Rows(1).Cells(14).Value
        CS11 = InelasticDataGridView.Rows(1).Cells(15).Value
        DS11 = InelasticDataGridView.Rows(1).Cells(16).Value

        Denti = InelasticDataGridView.Rows(1).Cells(17).Value
        FLt = InelasticDataGridView.Rows(1).Cells(18).Value
        FIrLt = InelasticDataGridView.Rows(1).Cells(19).Value
        GS11 = InelasticDataGridView.Rows(1).Cells(20).Value

        ' HINGE rows 8 and 9 take row 1's values, following the 2+6r and 3+6r numbering.
        For matId = 8 To 9
            'updated code for Material Properties form
            cmd1 = New OleDbCommand("UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?", myConn)
            cmd1.Parameters.AddWithValue("@Value1", CStr(M_Cap_Elas))
            cmd1.Parameters.AddWithValue("@Value2", CStr(Pe1))
            cmd1.Parameters.AddWithValue("@Value3", CStr(n_ratio))
            cmd1.Parameters.AddWithValue("@Value4", value6)
            cmd1.Parameters.AddWithValue("@Value5", value7)
            cmd1.Parameters.AddWithValue("@Value6", epsy)
            cmd1.Parameters.AddWithValue("@Value7", value10 & "")
            cmd1.Parameters.AddWithValue("@Value8", value11 & "")
            cmd1.Parameters.AddWithValue("@Value9", AS11 & "")
            cmd1.Parameters.AddWithValue("@Value10", BS11 & "")
            cmd1.Parameters.AddWithValue("@Value11", CS11 & "")
            cmd1.Parameters.AddWithValue("@Value12", DS11 & "")
            cmd1.Parameters.AddWithValue("@Value13", Denti & "")
            cmd1.Parameters.AddWithValue("@Value14", FLt & "")
            cmd1.Parameters.AddWithValue("@Value15", FIrLt & "")
            cmd1.Parameters.AddWithValue("@Value16", GS11 & "")
            cmd1.Parameters.AddWithValue("@Value37", ConfiniI & "")
            cmd1.Parameters.AddWithValue("@Project_Name", pn)
            cmd1.Parameters.AddWithValue("@Material_Type", InstructPier)
            cmd1.Parameters.AddWithValue("@MAT_Num", CStr(matId))
            cmd1.CommandType = CommandType.Text
            myConn.Open()
            cmd1.ExecuteNonQuery()
            myConn.Close()
        Next


        ' The IA_BILN values are reset here exactly as they were for row 0, before rows 10 to 13
        ' are written.
        InstructPier = "IA_BILN"

        value11 = "0"
        iP = "0"
        S1Value = epsy
        value9 = "0"
        value6 = "0"
        value7 = "0"
        value10 = "-1"

        'update code by saving and restoring values
        AS11 = Nothing : BS11 = Nothing : CS11 = Nothing : DS11 = Nothing
        ConfiniI = "Elastic Material Property"

        ' Rows 12 and 13 take columns 11 and 10 of grid row 1; rows 10 and 11 keep row 1's epsy.
        For matId = 10 To 13
            If matId = 12 Then
                S1Value = InelasticDataGridView.Rows(1).Cells(11).Value
            End If
            If matId = 13 Then
                S1Value = InelasticDataGridView.Rows(1).Cells(10).Value
            End If

            'updated code for Material Properties form
            cmd1 = New OleDbCommand("UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?", myConn)
            cmd1.Parameters.AddWithValue("@Value1", value11)
            cmd1.Parameters.AddWithValue("@Value2", iP)
            cmd1.Parameters.AddWithValue("@Value3", numStep)
            cmd1.Parameters.AddWithValue("@Value4", S1Value & "")
            cmd1.Parameters.AddWithValue("@Value5", value9)
            cmd1.Parameters.AddWithValue("@Value6", value6)
            cmd1.Parameters.AddWithValue("@Value7", value7)
            cmd1.Parameters.AddWithValue("@Value8", value10)
            cmd1.Parameters.AddWithValue("@Value9", AS11 & "")
            cmd1.Parameters.AddWithValue("@Value10", BS11 & "")
            cmd1.Parameters.AddWithValue("@Value11", CS11 & "")
            cmd1.Parameters.AddWithValue("@Value12", DS11 & "")
            cmd1.Parameters.AddWithValue("@Value37", ConfiniI)
            cmd1.Parameters.AddWithValue("@Project_Name", pn)
            cmd1.Parameters.AddWithValue("@Material_Type", InstructPier)
            cmd1.Parameters.AddWithValue("@MAT_Num", CStr(matId))
            cmd1.CommandType = CommandType.Text
            myConn.Open()
            cmd1.ExecuteNonQuery()
            myConn.Close()
        Next

        '``````````````````````````````````````````````Assigning material properties of top cap beam for Pier hammer head bearing ```````````````````````````````````````````````````````````````````

        InstructPier = "HINGE"

        ' Grid row 2 uses TextBox3 for lk and writes HINGE 14 and 15 and IA_BILN 16 to 19; every
        ' other step matches row 0.
        lk = (Val(TextBox3.Text) - Val(TextBox10.Text) / 2) / 2
        AVtf1 = InelasticDataGridView.Rows(2).Cells(5).Value
        Pe1 = InelasticDataGridView.Rows(2).Cells(6).Value
        AVbf1 = InelasticDataGridView.Rows(2).Cells(7).Value
        Pe2 = InelasticDataGridView.Rows(2).Cells(8).Value
        Lp1 = InelasticDataGridView.Rows(2).Cells(4).Value
        HingeLengthFactor = 0.6667F

        'evaluating and loading bending moment capacity in kip-inch

        M_Cap_Elas = AVtf1 * (Lp1 - Lp1 * Lp1 / (2 * lk))
        pie_y = (AVbf1 - AVtf1) * Lp1
        M_Cap_Inela = M_Cap_Elas + pie_y
        ' These are Single divisions, so a zero M_Cap_Elas, AVtf1 or capacity difference in any
        ' row gives infinity or NaN rather than an exception, and the text form of that result is
        ' what gets stored.
        EI_Eela = Pe1 / M_Cap_Elas
        EI_Einela = (Pe2 - Pe1) / (M_Cap_Inela - M_Cap_Elas)
        n_ratio = EI_Einela / EI_Eela

        epsy = Pe1 / AVtf1

        'filling up values in each sub column of shear and bending hinge section for combined method interaction curve

        value10 = InelasticDataGridView.Rows(2).Cells(9).Value
        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "No Interaction" Then
            value11 = "0"
            ConfiniI = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            value11 = "1"
            ConfiniI = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            value11 = "2"
            ConfiniI = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "Considering both Interactions" Then
            value11 = "3"
            ConfiniI = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        AS11 = InelasticDataGridView.Rows(2).Cells(13).Value
        BS11 = InelasticDataGridView.Rows(2).Cells(14).Value
        CS11 = InelasticDataGridView.Rows(2).Cells(15).Value
        DS11 = InelasticDataGridView.Rows(2).Cells(16).Value

        Denti = InelasticDataGridView.Rows(2).Cells(17).Value
        FLt = InelasticDataGridView.Rows(2).Cells(18).Value
        FIrLt = InelasticDataGridView.Rows(2).Cells(19).Value
        GS11 = InelasticDataGridView.Rows(2).Cells(20).Value

        ' HINGE rows 14 and 15 take row 2's values.
        For matId = 14 To 15
            'updated code for Material Properties form
            cmd1 = New OleDbCommand("UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?", myConn)
            cmd1.Parameters.AddWithValue("@Value1", CStr(M_Cap_Elas))
            cmd1.Parameters.AddWithValue("@Value2", CStr(Pe1))
            cmd1.Parameters.AddWithValue("@Value3", CStr(n_ratio))
            cmd1.Parameters.AddWithValue("@Value4", value6)
            cmd1.Parameters.AddWithValue("@Value5", value7)
            cmd1.Parameters.AddWithValue("@Value6", epsy)
            cmd1.Parameters.AddWithValue("@Value7", value10 & "")
            cmd1.Parameters.AddWithValue("@Value8", value11 & "")
            cmd1.Parameters.AddWithValue("@Value9", AS11 & "")
            cmd1.Parameters.AddWithValue("@Value10", BS11 & "")
            cmd1.Parameters.AddWithValue("@Value11", CS11 & "")
            cmd1.Parameters.AddWithValue("@Value12", DS11 & "")
            cmd1.Parameters.AddWithValue("@Value13", Denti & "")
            cmd1.Parameters.AddWithValue("@Value14", FLt & "")
            cmd1.Parameters.AddWithValue("@Value15", FIrLt & "")
            cmd1.Parameters.AddWithValue("@Value16", GS11 & "")
            cmd1.Parameters.AddWithValue("@Value37", ConfiniI & "")
            cmd1.Parameters.AddWithValue("@Project_Name", pn)
            cmd1.Parameters.AddWithValue("@Material_Type", InstructPier)
            cmd1.Parameters.AddWithValue("@MAT_Num", CStr(matId))
            cmd1.CommandType = CommandType.Text
            myConn.Open()
            cmd1.ExecuteNonQuery()
            myConn.Close()
        Next

        InstructPier = "IA_BILN"

        value11 = "0"
        iP = "0"
        S1Value = epsy
        value9 = "0"
        value6 = "0"
        value7 = "0"
        value10 = "-1"

        'update code by saving and restoring values
        AS11 = Nothing : BS11 = Nothing : CS11 = Nothing : DS11 = Nothing
        ConfiniI = "Elastic Material Property"

        ' Rows 18 and 19 take columns 11 and 10 of grid row 2; rows 16 and 17 keep its epsy.
        For matId = 16 To 19
            If matId = 18 Then
                S1Value = InelasticDataGridView.Rows(2).Cells(11).Value
            End If
            If matId = 19 Then
                S1Value = InelasticDataGridView.Rows(2).Cells(10).Value
            End If

            'updated code for Material Properties form
            cmd1 = New OleDbCommand("UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?", myConn)
            cmd1.Parameters.AddWithValue("@Value1", value11)
            cmd1.Parameters.AddWithValue("@Value2", iP)
            cmd1.Parameters.AddWithValue("@Value3", numStep)
            cmd1.Parameters.AddWithValue("@Value4", S1Value & "")
            cmd1.Parameters.AddWithValue("@Value5", value9)
            cmd1.Parameters.AddWithValue("@Value6", value6)
            cmd1.Parameters.AddWithValue("@Value7", value7)
            cmd1.Parameters.AddWithValue("@Value8", value10)
            cmd1.Parameters.AddWithValue("@Value9", AS11 & "")
            cmd1.Parameters.AddWithValue("@Value10", BS11 & "")
            cmd1.Parameters.AddWithValue("@Value11", CS11 & "")
            cmd1.Parameters.AddWithValue("@Value12", DS11 & "")
            cmd1.Parameters.AddWithValue("@Value37", ConfiniI)
            cmd1.Parameters.AddWithValue("@Project_Name", pn)
            cmd1.Parameters.AddWithValue("@Material_Type", InstructPier)
            cmd1.Parameters.AddWithValue("@MAT_Num", CStr(matId))
            cmd1.CommandType = CommandType.Text
            myConn.Open()
            cmd1.ExecuteNonQuery()
            myConn.Close()
        Next

        '``````````````````````````````````````````````Assigning material properties of top cap beam for right bearing ```````````````````````````````````````````````````````````````````

        InstructPier = "HINGE"

        ' Grid row 3 uses TextBox4 for lk and writes HINGE 20 and 21 and IA_BILN 22 to 25.
        lk = (Val(TextBox4.Text) - Val(TextBox10.Text) / 2) / 2
        AVtf1 = InelasticDataGridView.Rows(3).Cells(5).Value
        Pe1 = InelasticDataGridView.Rows(3).Cells(6).Value
        AVbf1 = InelasticDataGridView.Rows(3).Cells(7).Value
        Pe2 = InelasticDataGridView.Rows(3).Cells(8).Value
        Lp1 = InelasticDataGridView.Rows(3).Cells(4).Value
        HingeLengthFactor = 0.6667F

        'evaluating and loading bending moment capacity in kip-inch

        M_Cap_Elas = AVtf1 * (Lp1 - Lp1 * Lp1 / (2 * lk))
        pie_y = (AVbf1 - AVtf1) * Lp1
        M_Cap_Inela = M_Cap_Elas + pie_y
        EI_Eela = Pe1 / M_Cap_Elas
        EI_Einela = (Pe2 - Pe1) / (M_Cap_Inela - M_Cap_Elas)
        n_ratio = EI_Einela / EI_Eela

        epsy = Pe1 / AVtf1

        'filling up values in each sub column of shear and bending hinge section for combined method interaction curve

        value10 = InelasticDataGridView.Rows(3).Cells(9).Value
        If InelasticDataGridView.Rows(3).Cells(12).Value.ToString = "No Interaction" Then
            value11 = "0"
            ConfiniI = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(3).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            value11 = "1"
            ConfiniI = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(3).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            value11 = "2"
            ConfiniI = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(3).Cells(12).Value.ToString = "Considering both Interactions" Then
            value11 = "3"
            ConfiniI = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        AS11 = InelasticDataGridView.Rows(3).Cells(13).Value
        BS11 = InelasticDataGridView.Rows(3).Cells(14).Value
        CS11 = InelasticDataGridView.Rows(3).Cells(15).Value
        DS11 = InelasticDataGridView.Rows(3).Cells(16).Value

        Denti = InelasticDataGridView.Rows(3).Cells(17).Value
        FLt = InelasticDataGridView.Rows(3).Cells(18).Value
        FIrLt = InelasticDataGridView.Rows(3).Cells(19).Value
        GS11 = InelasticDataGridView.Rows(3).Cells(20).Value

        For matId = 20 To 21
            'updated code for Material Properties form
            cmd1 = New OleDbCommand("UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?", myConn)
            cmd1.Parameters.AddWithValue("@Value1", CStr(M_Cap_Elas))
            cmd1.Parameters.AddWithValue("@Value2", CStr(Pe1))
            cmd1.Parameters.AddWithValue("@Value3", CStr(n_ratio))
            cmd1.Parameters.AddWithValue("@Value4", value6)
            cmd1.Parameters.AddWithValue("@Value5", value7)
            cmd1.Parameters.AddWithValue("@Value6", epsy)
            cmd1.Parameters.AddWithValue("@Value7", value10 & "")
            cmd1.Parameters.AddWithValue("@Value8", value11 & "")
            cmd1.Parameters.AddWithValue("@Value9", AS11 & "")
            cmd1.Parameters.AddWithValue("@Value10", BS11 & "")
            cmd1.Parameters.AddWithValue("@Value11", CS11 & "")
            cmd1.Parameters.AddWithValue("@Value12", DS11 & "")
            cmd1.Parameters.AddWithValue("@Value13", Denti & "")
            cmd1.Parameters.AddWithValue("@Value14", FLt & "")
            cmd1.Parameters.AddWithValue("@Value15", FIrLt & "")
            cmd1.Parameters.AddWithValue("@Value16", GS11 & "")
            cmd1.Parameters.AddWithValue("@Value37", ConfiniI & "")
            cmd1.Parameters.AddWithValue("@Project_Name", pn)
            cmd1.Parameters.AddWithValue("@Material_Type", InstructPier)
            cmd1.Parameters.AddWithValue("@MAT_Num", CStr(matId))
            cmd1.CommandType = CommandType.Text
            myConn.Open()
            cmd1.ExecuteNonQuery()
            myConn.Close()
        Next

        InstructPier = "IA_BILN"

        value11 = "0"
        iP = "0"
        S1Value = epsy
        value9 = "0"
        value6 = "0"
        value7 = "0"
        value10 = "-1"

        'update code by saving and restoring values
        AS11 = Nothing : BS11 = Nothing : CS11 = Nothing : DS11 = Nothing
        ConfiniI = "Elastic Material Property"

        ' Rows 24 and 25 take columns 11 and 10 of grid row 3; rows 22 and 23 keep its epsy.
        For matId = 22 To 25
            If matId = 24 Then
                S1Value = InelasticDataGridView.Rows(3).Cells(11).Value
            End If
            If matId = 25 Then
                S1Value = InelasticDataGridView.Rows(3).Cells(10).Value
            End If

            'updated code for Material Properties form
            cmd1 = New OleDbCommand("UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?", myConn)
            cmd1.Parameters.AddWithValue("@Value1", value11)
            cmd1.Parameters.AddWithValue("@Value2", iP)
            cmd1.Parameters.AddWithValue("@Value3", numStep)
            cmd1.Parameters.AddWithValue("@Value4", S1Value & "")
            cmd1.Parameters.AddWithValue("@Value5", value9)
            cmd1.Parameters.AddWithValue("@Value6", value6)
            cmd1.Parameters.AddWithValue("@Value7", value7)
            cmd1.Parameters.AddWithValue("@Value8", value10)
            cmd1.Parameters.AddWithValue("@Value9", AS11 & "")
            cmd1.Parameters.AddWithValue("@Value10", BS11 & "")
            cmd1.Parameters.AddWithValue("@Value11", CS11 & "")
            cmd1.Parameters.AddWithValue("@Value12", DS11 & "")
            cmd1.Parameters.AddWithValue("@Value37", ConfiniI)
            cmd1.Parameters.AddWithValue("@Project_Name", pn)
            cmd1.Parameters.AddWithValue("@Material_Type", InstructPier)
            cmd1.Parameters.AddWithValue("@MAT_Num", CStr(matId))
            cmd1.CommandType = CommandType.Text
            myConn.Open()
            cmd1.ExecuteNonQuery()
            myConn.Close()
        Next

        '```````````````````````````````````````````````````````````````````````````````````````````````````````

        InstructPier = "HINGE"

        ' Grid row 4 uses L5TextBox, the same box that gives s4, for lk, and writes HINGE 26 and
        ' 27 and IA_BILN 28 to 31.
        lk = (Val(L5TextBox.Text) - Val(TextBox10.Text) / 2) / 2
        AVtf1 = InelasticDataGridView.Rows(4).Cells(5).Value
        Pe1 = InelasticDataGridView.Rows(4).Cells(6).Value
        AVbf1 = InelasticDataGridView.Rows(4).Cells(7).Value
        Pe2 = InelasticDataGridView.Rows(4).Cells(8).Value
        Lp1 = InelasticDataGridView.Rows(4).Cells(4).Value
        HingeLengthFactor = 0.6667F

        'evaluating and loading bending moment capacity in kip-inch

        M_Cap_Elas = AVtf1 * (Lp1 - Lp1 * Lp1 / (2 * lk))
        pie_y = (AVbf1 - AVtf1) * Lp1
        M_Cap_Inela = M_Cap_Elas + pie_y
        EI_Eela = Pe1 / M_Cap_Elas
        EI_Einela = (Pe2 - Pe1) / (M_Cap_Inela - M_Cap_Elas)
        n_ratio = EI_Einela / EI_Eela

        epsy = Pe1 / AVtf1

        'filling up values in each sub column of shear and bending hinge section for combined method interaction curve

        value10 = InelasticDataGridView.Rows(4).Cells(9).Value
        If InelasticDataGridView.Rows(4).Cells(12).Value.ToString = "No Interaction" Then
            value11 = "0"
            ConfiniI = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(4).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            value11 = "1"
            ConfiniI = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(4).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            value11 = "2"
            ConfiniI = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(4).Cells(12).Value.ToString = "Considering both Interactions" Then
            value11 = "3"
            ConfiniI = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        AS11 = InelasticDataGridView.Rows(4).Cells(13).Value
        BS11 = InelasticDataGridView.Rows(4).Cells(14).Value
        CS11 = InelasticDataGridView.Rows(4).Cells(15).Value
        DS11 = InelasticDataGridView.Rows(4).Cells(16).Value

        Denti = InelasticDataGridView.Rows(4).Cells(17).Value
        FLt = InelasticDataGridView.Rows(4).Cells(18).Value
        FIrLt = InelasticDataGridView.Rows(4).Cells(19).Value
        GS11 = InelasticDataGridView.Rows(4).Cells(20).Value

        For matId = 26 To 27
            'updated code for Material Properties form
            cmd1 = New OleDbCommand("UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?", myConn)
            cmd1.Parameters.AddWithValue("@Value1", CStr(M_Cap_Elas))
            cmd1.Parameters.AddWithValue("@Value2", CStr(Pe1))
            cmd1.Parameters.AddWithValue("@Value3", CStr(n_ratio))
            cmd1.Parameters.AddWithValue("@Value4", value6)
            cmd1.Parameters.AddWithValue("@Value5", value7)
            cmd1.Parameters.AddWithValue("@Value6", epsy)
            cmd1.Parameters.AddWithValue("@Value7", value10 & "")
            cmd1.Parameters.AddWithValue("@Value8", value11 & "")
            cmd1.Parameters.AddWithValue("@Value9", AS11 & "")
            cmd1.Parameters.AddWithValue("@Value10", BS11 & "")
            cmd1.Parameters.AddWithValue("@Value11", CS11 & "")
            cmd1.Parameters.AddWithValue("@Value12", DS11 & "")
            cmd1.Parameters.AddWithValue("@Value13", Denti & "")
            cmd1.Parameters.AddWithValue("@Value14", FLt & "")
            cmd1.Parameters.AddWithValue("@Value15", FIrLt & "")
            cmd1.Parameters.AddWithValue("@Value16", GS11 & "")
            cmd1.Parameters.AddWithValue("@Value37", ConfiniI & "")
            cmd1.Parameters.AddWithValue("@Project_Name", pn)
            cmd1.Parameters.AddWithValue("@Material_Type", InstructPier)
            cmd1.Parameters.AddWithValue("@MAT_Num", CStr(matId))
            cmd1.CommandType = CommandType.Text
            myConn.Open()
            cmd1.ExecuteNonQuery()
            myConn.Close()
        Next

        InstructPier = "IA_BILN"

        value11 = "0"
        iP = "0"
        S1Value = epsy
        value9 = "0"
        value6 = "0"
        value7 = "0"
        value10 = "-1"

        'update code by saving and restoring values
        AS11 = Nothing : BS11 = Nothing : CS11 = Nothing : DS11 = Nothing
        ConfiniI = "Elastic Material Property"

        ' Rows 30 and 31 take columns 11 and 10 of grid row 4; rows 28 and 29 keep its epsy.
        For matId = 28 To 31
            If matId = 30 Then
                S1Value = InelasticDataGridView.Rows(4).Cells(11).Value
            End If
            If matId = 31 Then
                S1Value = InelasticDataGridView.Rows(4).Cells(10).Value
            End If

            'updated code for Material Properties form
            cmd1 = New OleDbCommand("UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?", myConn)
            cmd1.Parameters.AddWithValue("@Value1", value11)
            cmd1.Parameters.AddWithValue("@Value2", iP)
            cmd1.Parameters.AddWithValue("@Value3", numStep)
            cmd1.Parameters.AddWithValue("@Value4", S1Value & "")
            cmd1.Parameters.AddWithValue("@Value5", value9)
            cmd1.Parameters.AddWithValue("@Value6", value6)
            cmd1.Parameters.AddWithValue("@Value7", value7)
            cmd1.Parameters.AddWithValue("@Value8", value10)
            cmd1.Parameters.AddWithValue("@Value9", AS11 & "")
            cmd1.Parameters.AddWithValue("@Value10", BS11 & "")
            cmd1.Parameters.AddWithValue("@Value11", CS11 & "")
            cmd1.Parameters.AddWithValue("@Value12", DS11 & "")
            cmd1.Parameters.AddWithValue("@Value37", ConfiniI)
            cmd1.Parameters.AddWithValue("@Project_Name", pn)
            cmd1.Parameters.AddWithValue("@Material_Type", InstructPier)
            cmd1.Parameters.AddWithValue("@MAT_Num", CStr(matId))
            cmd1.CommandType = CommandType.Text
            myConn.Open()
            cmd1.ExecuteNonQuery()
            myConn.Close()
        Next

        '`````````````````````````````````````````````````````````````````````````````````````````````````````````

        InstructPier = "HINGE"


        ' Grid row 5 uses L6TextBox, the box that gives ee, for lk, and writes HINGE 32 and 33 and
        ' IA_BILN 34 to 37, the last ids before the POINT rows.
        lk = (Val(L6TextBox.Text) - Val(TextBox10.Text) / 2) / 2
        ' InelasticDataGridView needs at least six rows; on a shorter grid, reading row 5 throws
        ' after the rows for grid rows 0 to 4 are already stored.
        AVtf1 = InelasticDataGridView.Rows(5).Cells(5).Value
        Pe1 = InelasticDataGridView.Rows(5).Cells(6).Value
        AVbf1 = InelasticDataGridView.Rows(5).Cells(7).Value
        Pe2 = InelasticDataGridView.Rows(5).Cells(8).Value
        Lp1 = InelasticDataGridView.Rows(5).Cells(4).Value
        HingeLengthFactor = 0.6667F

        'evaluating and loading bending moment capacity in kip-inch

        M_Cap_Elas = AVtf1 * (Lp1 - Lp1 * Lp1 / (2 * lk))
        pie_y = (AVbf1 - AVtf1) * Lp1
        M_Cap_Inela = M_Cap_Elas + pie_y
        EI_Eela = Pe1 / M_Cap_Elas
        EI_Einela = (Pe2 - Pe1) / (M_Cap_Inela - M_Cap_Elas)
        n_ratio = EI_Einela / EI_Eela

        epsy = Pe1 / AVtf1

        'filling up values in each sub column of shear and bending hinge section for combined method interaction curve

        value10 = InelasticDataGridView.Rows(5).Cells(9).Value
        If InelasticDataGridView.Rows(5).Cells(12).Value.ToString = "No Interaction" Then
            value11 = "0"
            ConfiniI = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(5).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            value11 = "1"
            ConfiniI = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(5).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            value11 = "2"
            ConfiniI = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(5).Cells(12).Value.ToString = "Considering both Interactions" Then
            value11 = "3"
            ConfiniI = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        AS11 = InelasticDataGridView.Rows(5).Cells(13).Value
        BS11 = InelasticDataGridView.Rows(5).Cells(14).Value
        CS11 = InelasticDataGridView.Rows(5).Cells(15).Value
        DS11 = InelasticDataGridView.Rows(5).Cells(16).Value

        Denti = InelasticDataGridView.Rows(5).Cells(17).Value
        FLt = InelasticDataGridView.Rows(5).Cells(18).Value
        FIrLt = InelasticDataGridView.Rows(5).Cells(19).Value
        GS11 = InelasticDataGridView.Rows(5).Cells(20).Value


        For matId = 32 To 33
            'updated code for Material Properties form
            cmd1 = New OleDbCommand("UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?", myConn)
            cmd1.Parameters.AddWithValue("@Value1", CStr(M_Cap_Elas))
            cmd1.Parameters.AddWithValue("@Value2", CStr(Pe1))
            cmd1.Parameters.AddWithValue("@Value3", CStr(n_ratio))
            cmd1.Parameters.AddWithValue("@Value4", value6)
            cmd1.Parameters.AddWithValue("@Value5", value7)
            cmd1.Parameters.AddWithValue("@Value6", epsy)
            cmd1.Parameters.AddWithValue("@Value7", value10 & "")
            cmd1.Parameters.AddWithValue("@Value8", value11 & "")
            cmd1.Parameters.AddWithValue("@Value9", AS11 & "")
            cmd1.Parameters.AddWithValue("@Value10", BS11 & "")
            cmd1.Parameters.AddWithValue("@Value11", CS11 & "")
            cmd1.Parameters.AddWithValue("@Value12", DS11 & "")
            cmd1.Parameters.AddWithValue("@Value13", Denti & "")
            cmd1.Parameters.AddWithValue("@Value14", FLt & "")
            cmd1.Parameters.AddWithValue("@Value15", FIrLt & "")
            cmd1.Parameters.AddWithValue("@Value16", GS11 & "")
            cmd1.Parameters.AddWithValue("@Value37", ConfiniI & "")
            cmd1.Parameters.AddWithValue("@Project_Name", pn)
            cmd1.Parameters.AddWithValue("@Material_Type", InstructPier)
            cmd1.Parameters.AddWithValue("@MAT_Num", CStr(matId))
            cmd1.CommandType = CommandType.Text
            myConn.Open()
            cmd1.ExecuteNonQuery()
            myConn.Close()
        Next

        InstructPier = "IA_BILN"

        value11 = "0"
        iP = "0"
        S1Value = epsy
        value9 = "0"
        value6 = "0"
        value7 = "0"
        value10 = "-1"

        'update code by saving and restoring values
        AS11 = Nothing : BS11 = Nothing : CS11 = Nothing : DS11 = Nothing
        ConfiniI = "Elastic Material Property"

        ' Rows 36 and 37 take columns 11 and 10 of grid row 5; rows 34 and 35 keep its epsy.
        For matId = 34 To 37
            If matId = 36 Then
                S1Value = InelasticDataGridView.Rows(5).Cells(11).Value
            End If
            If matId = 37 Then
                S1Value = InelasticDataGridView.Rows(5).Cells(10).Value
            End If

            'updated code for Material Properties form
            cmd1 = New OleDbCommand("UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?", myConn)
            cmd1.Parameters.AddWithValue("@Value1", value11)
            cmd1.Parameters.AddWithValue("@Value2", iP)
            cmd1.Parameters.AddWithValue("@Value3", numStep)
            cmd1.Parameters.AddWithValue("@Value4", S1Value & "")
            cmd1.Parameters.AddWithValue("@Value5", value9)
            cmd1.Parameters.AddWithValue("@Value6", value6)
            cmd1.Parameters.AddWithValue("@Value7", value7)
            cmd1.Parameters.AddWithValue("@Value8", value10)
            cmd1.Parameters.AddWithValue("@Value9", AS11 & "")
            cmd1.Parameters.AddWithValue("@Value10", BS11 & "")
            cmd1.Parameters.AddWithValue("@Value11", CS11 & "")
            cmd1.Parameters.AddWithValue("@Value12", DS11 & "")
            cmd1.Parameters.AddWithValue("@Value37", ConfiniI)
            cmd1.Parameters.AddWithValue("@Project_Name", pn)
            cmd1.Parameters.AddWithValue("@Material_Type", InstructPier)
            cmd1.Parameters.AddWithValue("@MAT_Num", CStr(matId))
            cmd1.CommandType = CommandType.Text
            myConn.Open()
            cmd1.ExecuteNonQuery()
            myConn.Close()
        Next
        '`````````````````````````````````````````````````````````````````````````````````````````````````````````

        Dim CLMax, CFLMin, CFNodeNo As Double
        ' POINT rows 38 to 43 are filled from columns 88, 89 and 90 of rows 0 to 5 of
        ' InelasticDataGridView1, one Material row per pass.
        InstructPier = "POINT"
        matId = 38
        ' InelasticDataGridView1 must have at least six rows and at least 91 columns for these
        ' reads to succeed.
        For n = 0 To 5
            CLMax = InelasticDataGridView1.Rows(n).Cells(88).Value
            CFLMin = InelasticDataGridView1.Rows(n).Cells(89).Value
            CFNodeNo = InelasticDataGridView1.Rows(n).Cells(90).Value

            ' Only Value1, Value3 and Value5 are set, so the other value columns of the POINT rows
            ' keep what they held.
            cmd1 = New OleDbCommand("UPDATE Material SET Value1 = ?, Value3 = ?, Value5 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?", myConn)
            cmd1.Parameters.AddWithValue("@Value1", CStr(CLMax))
            cmd1.Parameters.AddWithValue("@Value3", CStr(CFLMin))
            cmd1.Parameters.AddWithValue("@Value5", CStr(CFNodeNo))
            cmd1.Parameters.AddWithValue("@Project_Name", pn)
            cmd1.Parameters.AddWithValue("@Material_Type", InstructPier)
            cmd1.Parameters.AddWithValue("@MAT_Num", CStr(matId))
            cmd1.CommandType = CommandType.Text
            myConn.Open()
            cmd1.ExecuteNonQuery()
            myConn.Close()
            ' matId is advanced after the update, so pass n writes id 38 + n, ending at 43.
            matId = matId + 1
        Next

        '-------------------------------------------------  Instruct Element Save (start)-----------------------------------------------------------
        '-------------------------------------------------Element Property Saving----------------------------------------------------------------------
        'finding distance to middle of string from column

        Dim DistEle As Double
        Dim instructEle As String
        ' DistEle is half of TextBox10, the same half that each lk subtracts; a value of 20 stores
        ' "10" in Value12.
        DistEle = Val(TextBox10.Text) / 2
        instructEle = "IE3DBEAM"


        Dim eleNum As Integer
        ' Six IE3DBEAM elements, numbers 1 to 6, each get the same offset; ELE_Num is bound as
        ' text.
        For eleNum = 1 To 6
            cmd1 = New OleDbCommand("UPDATE Element SET Value12 = ? Where Project_Name = ? AND Element_Type = ? AND ELE_Num = ?", myConn)
            cmd1.Parameters.AddWithValue("@Value12", CStr(DistEle))
            cmd1.Parameters.AddWithValue("@Project_Name", pn)
            cmd1.Parameters.AddWithValue("@Element_Type", instructEle)
            cmd1.Parameters.AddWithValue("@ELE_Num", CStr(eleNum))
            cmd1.CommandType = CommandType.Text
            myConn.Open()
            cmd1.ExecuteNonQuery()
            myConn.Close()
        Next eleNum


        '-------------------------------------------------------Instruct Joint Final Node Load---------------------------
        Dim SOL01_Jointno, SOL01_Joint_value As String
        ' SN3B1 is reused for these joint loads and again for the uniform loads later; only the
        ' text made from it is stored.
        Dim SN3B1 As Double
        Dim cmd8 As OleDbCommand
        SOL01_Joint_value = Nothing
        SOL01_Jointno = Nothing
        ' Passes 7 to 14 write joints 11 to 18, the eight joints on Z = 0; i2 is used only to pick
        ' the box and the joint.
        For i2 = 7 To 14

            If i2 = 7 Then
                ' Each value is negated before it is stored, so an entry of 25 in TextBox78
                ' becomes "-25" for joint 11.
                SN3B1 = -Val(TextBox78.Text)
                SOL01_Joint_value = SN3B1.ToString
                SOL01_Jointno = "11"
            End If

            If i2 = 8 Then
                SN3B1 = -Val(TextBox69.Text)
                SOL01_Joint_value = SN3B1.ToString
                SOL01_Jointno = "12"
            End If
            If i2 = 9 Then
                SN3B1 = -Val(TextBox70.Text)
                SOL01_Joint_value = SN3B1.ToString
                SOL01_Jointno = "13"
            End If
            If i2 = 10 Then
                SN3B1 = -Val(TextBox71.Text)
                SOL01_Joint_value = SN3B1.ToString
                SOL01_Jointno = "14"
            End If
            If i2 = 11 Then
                SN3B1 = -Val(TextBox72.Text)
                SOL01_Joint_value = SN3B1.ToString
                SOL01_Jointno = "15"
            End If
            If i2 = 12 Then
                SN3B1 = -Val(C5TextBox.Text)
                SOL01_Joint_value = SN3B1.ToString
                SOL01_Jointno = "16"
            End If
            If i2 = 13 Then
                SN3B1 = -Val(C6TextBox.Text)
                SOL01_Joint_value = SN3B1.ToString
                SOL01_Jointno = "17"
            End If
            If i2 = 14 Then
                SN3B1 = -Val(TextBox79.Text)
                SOL01_Joint_value = SN3B1.ToString
                SOL01_Jointno = "18"
            End If

            ' The load is bound as the text made from SN3B1 and keyed by project and the Joint_ID
            ' chosen above; a missing joint row is passed over.
            cmd8 = New OleDbCommand("UPDATE SOL01_Joint SET SOL01_Joint.VALUE = ? Where Project_Name = ? AND Joint_ID = ?", myConn)
            cmd8.Parameters.AddWithValue("@VALUE", SOL01_Joint_value)
            cmd8.Parameters.AddWithValue("@Project_Name", pn)
            cmd8.Parameters.AddWithValue("@Joint_ID", SOL01_Jointno)
            cmd8.CommandType = CommandType.Text
            myConn.Open()
            cmd8.ExecuteNonQuery()
            myConn.Close()


        Next

        '-------------------------------------------------Instruct Element Creation----------------------------------

        Dim cmd9 As OleDbCommand
        Dim SOL01_Eleno, distslotoption, force, Confi, peract, Confchoice As String

        'deleting preprocessor done earlier
        cmd9 = New OleDbCommand("Delete * from SOL01_Element Where Project_Name = ?", myConn)
        cmd9.Parameters.AddWithValue("@Project_Name", pn)
        myConn.Open()
        cmd9.ExecuteNonQuery()
        myConn.Close()

        ' distslotoption and the quoted type strings passed to Insert keep their single quotes as
        ' part of the text, and are stored with them.
        SOL01_Eleno = Nothing : distslotoption = "'CONC'" : force = Nothing : Confi = Nothing : peract = "Force in laocal element's Z direction"
        Dim cmd5 As AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        ' The adapter's Insert takes the project first and then the columns in its own order; both
        ' the dead-load and the uniform-load rows go through this one instance.
        cmd5 = New AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        'purely dead load



        For idil = 0 To numTopFlEl - 1
            ' The location is matched against intervals along the cap. A negative
            ' location goes to element 7, 0 to slope1 goes to element 8, and so on up to
            ' element 13. Confi is the fraction of the way along that segment, to four
            ' decimals. With slope1 = 60 and slope2 = 40, location 75 gives element 9 and
            ' "0.3750". With cbeam_Depth = 30, location -12 gives element 7 and "0.6000".
            Confchoice = DeadLoadDataGridView.Rows(idil).Cells(3).Value.ToString

            If Val(Confchoice) < 0 Then

                SOL01_Eleno = "7"
                ' force is the negated column 2 value as text, so 12 in the grid is stored as
                ' "-12", the same sign rule used for the joint and uniform loads.
                force = (-DeadLoadDataGridView.Rows(idil).Cells(2).Value).ToString
                ' Confchoice is text here; adding it to cbeam_Depth converts it to a number before
                ' the division.
                Confi = String.Format("{0:0.0000}", Val((cbeam_Depth + Confchoice) / cbeam_Depth))

            End If

            ' Each range is closed only on the left, so a location of exactly 0 belongs to element
            ' 8 and a location of exactly cbeam_slope1 belongs to element 9, each at fraction
            ' 0.0000.
            If Val(Confchoice) >= 0 And Val(Confchoice) < cbeam_slope1 Then
                SOL01_Eleno = "8"
                force = (-DeadLoadDataGridView.Rows(idil).Cells(2).Value).ToString
                ' If cbeam_slope1 is 0, no location satisfies this range, so element 8 receives no
                ' concentrated load and this division is never reached; the same holds for every
                ' later segment of zero length.
                Confi = String.Format("{0:0.0000}", Val(Confchoice) / cbeam_slope1)
            End If

            If Val(Confchoice) >= cbeam_slope1 And Val(Confchoice) < cbeam_slope1 + cbeam_slope2 Then
                SOL01_Eleno = "9"
                force = (-DeadLoadDataGridView.Rows(idil).Cells(2).Value).ToString
                Confi = String.Format("{0:0.0000}", (Val(Confchoice) - cbeam_slope1) / cbeam_slope2)
            End If

            ' With the sums above and cbeam_span3 = 50, location 120 lands in element 10 at (120 -
            ' 100) / 50 = "0.4000".
            If Val(Confchoice) >= cbeam_slope1 + cbeam_slope2 And Val(Confchoice) < cbeam_slope1 + cbeam_slope2 + cbeam_span3 Then
                SOL01_Eleno = "10"
                force = (-DeadLoadDataGridView.Rows(idil).Cells(2).Value).ToString
                Confi = String.Format("{0:0.0000}", (Val(Confchoice) - cbeam_slope1 - cbeam_slope2) / cbeam_span3)
            End If

            If Val(Confchoice) >= cbeam_slope1 + cbeam_slope2 + cbeam_span3 And Val(Confchoice) < cbeam_slope1 + cbeam_slope2 + cbeam_span3 + cbeam_span4 Then
                SOL01_Eleno = "11"
                force = (-DeadLoadDataGridView.Rows(idil).Cells(2).Value).ToString
                Confi = String.Format("{0:0.0000}", (Val(Confchoice) - cbeam_slope1 - cbeam_slope2 - cbeam_span3) / cbeam_span4)
            End If

            If Val(Confchoice) >= cbeam_slope1 + cbeam_slope2 + cbeam_span3 + cbeam_span4 And Val(Confchoice) < cbeam_slope1 + cbeam_slope2 + cbeam_span3 + cbeam_span4 + cbeam_span5 Then
                SOL01_Eleno = "12"
                force = (-DeadLoadDataGridView.Rows(idil).Cells(2).Value).ToString
                Confi = String.Format("{0:0.0000}", (Val(Confchoice) - cbeam_slope1 - cbeam_slope2 - cbeam_span3 - cbeam_span4) / cbeam_span5)
            End If
            ' This last test includes its right end, so a location of exactly 300 in the example
            ' gives element 13 at "1.0000".
            If Val(Confchoice) >= cbeam_slope1 + cbeam_slope2 + cbeam_span3 + cbeam_span4 + cbeam_span5 And Val(Confchoice) <= cbeam_slope1 + cbeam_slope2 + cbeam_span3 + cbeam_span4 + cbeam_span5 + cbeam_span6 Then
                SOL01_Eleno = "13"
                force = (-DeadLoadDataGridView.Rows(idil).Cells(2).Value).ToString
                Confi = String.Format("{0:0.0000}", (Val(Confchoice) - cbeam_slope1 - cbeam_slope2 - cbeam_span3 - cbeam_span4 - cbeam_span5) / cbeam_span6)
            End If

            ' Each range takes its left end, and the last one also the full cap length, so
            ' every location that passes the check matches one branch.
            cmd5.Insert(pn, "1", SOL01_Eleno, "0", "0", distslotoption, "Concentrated Load", "'FZ'", peract, force, Confi, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' Each element from 7 to 13 then gets one uniform load, whether or not any concentrated
        ' load landed on it.
        distslotoption = "'UNIF'"

        ' Element 7 reads TextBox73, elements 8 to 11 read TextBox74 to TextBox77, and elements 12
        ' and 13 read W6TextBox and W7TextBox; each value is negated like the joint loads.
        For distloadnumber = 7 To 13
            Select Case distloadnumber

                Case 7
                    SN3B1 = -Val(TextBox73.Text)
                    force = SN3B1.ToString

                Case 8
                    SN3B1 = -Val(TextBox74.Text)
                    force = SN3B1.ToString

                Case 9
                    SN3B1 = -Val(TextBox75.Text)
                    force = SN3B1.ToString

                Case 10
                    SN3B1 = -Val(TextBox76.Text)
                    force = SN3B1.ToString

                Case 11
                    SN3B1 = -Val(TextBox77.Text)
                    force = SN3B1.ToString

                Case 12
                    SN3B1 = -Val(W6TextBox.Text)
                    force = SN3B1.ToString


                Case 13
                    SN3B1 = -Val(W7TextBox.Text)
                    force = SN3B1.ToString


            End Select

            ' Uniform rows pass Nothing where concentrated rows pass the location fraction.
            cmd5.Insert(pn, "1", distloadnumber, "0", "0", distslotoption, "Uniform Load", "'FZ'", peract, force, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next distloadnumber

        '-------------------------------------------------  Instruct Element Save (End)------------------------------------

        '///////////////////////////////////////////   Instruct Load Step  save start //////////////////////////////////////////////////////////////////////////////////////////7

        Dim StepnoSOL04_joint, stepValue As String
        Dim numStepMax As String
        Dim cmd3 As OleDbCommand

        ' Joint 21, the one placed from XsTextBox and EsTextBox, is the only joint whose SOL04
        ' value is set.
        StepnoSOL04_joint = "21"

        ' The step value is the raw box text, not parsed with Val, and the same text is used both
        ' here and in the range label below.
        stepValue = TextBox11.Text


        cmd3 = New OleDbCommand("UPDATE SOL04_Joint SET SOL04_VALUE = ? Where Project_Name = ? AND SOL04_Joint_ID = ?", myConn)
        cmd3.Parameters.AddWithValue("@SOL04_VALUE", stepValue)
        cmd3.Parameters.AddWithValue("@Project_Name", pn)
        cmd3.Parameters.AddWithValue("@SOL04_Joint_ID", StepnoSOL04_joint)
        cmd3.CommandType = CommandType.Text
        myConn.Open()
        cmd3.ExecuteNonQuery()
        myConn.Close()

        Dim column5 As String
        ' With TextBox11 = 6 the label reads "DISP. FROM  0  TO  6", with the two spaces around
        ' each number that the literal holds.
        column5 = "DISP. FROM  0  TO  " & stepValue
        numStepMax = ComboBox5.Text ' this is associated with no. of steps in each interaction for hingeBN

        ' This update is keyed on the project only, so every SOL04_Factor row of the project gets
        ' the same label and step count.
        cmd3 = New OleDbCommand("UPDATE SOL04_Factor SET SOL04Factor_STEP = ?, SOL04Factor_N = ? Where Project_Name = ?", myConn)
        cmd3.Parameters.AddWithValue("@SOL04Factor_STEP", column5)
        cmd3.Parameters.AddWithValue("@SOL04Factor_N", numStepMax)
        cmd3.Parameters.AddWithValue("@Project_Name", pn)
        cmd3.CommandType = CommandType.Text
        myConn.Open()
        cmd3.ExecuteNonQuery()
        myConn.Close()


    End Sub
End Class
