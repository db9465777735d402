Imports System.Data.OleDb
Imports System.Globalization

Partial Public Class BCFix4PDHForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Value1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value5 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Saves the form's inputs for the project named by the caption through myConn. It first checks
    ''' every dead-load location in the grid and stops before any write if one is out of range. It
    ''' then runs its updates in a fixed order: Project_Info, the 18 coordinates, materials 1 to 9,
    ''' beam elements 1 to 4, joint loads, the SOL01_Element load rows, SOL04_Joint and
    ''' SOL04_Factor. Every command opens and closes the connection itself, and no transaction spans
    ''' them. An exception partway through therefore leaves the earlier steps written.
    ''' </summary>
    Private Sub saveOld()
        ' Segment number, 5 to 9, chosen for each concentrated load in step 7. It is declared
        ' outside the loop, so a location that matches no segment keeps the previous row's number.
        Dim LineNum As Integer
        ' The form caption is the project key in every WHERE clause. A different caption writes to
        ' a different project's rows, or to none.
        pn = Me.Text
        'Step0. Global Data

        Dim AppliedDisp As Double
        ' Val takes only the leading number and gives 0 for empty or non-numeric text, so bad
        ' input becomes 0 instead of an error.
        AppliedDisp = Val(TextBox1.Text)
        ' AppliedLoad only enters the Z values of joints 11 to 18, where it is subtracted from
        ' AppliedDisp.
        Dim AppliedLoad As Double
        AppliedLoad = Val(TextBox2.Text)


        ' DeadLoad sets three things: the lower bound -DeadLoad for grid locations, the X of joint
        ' 5, and the divisor for loads that fall in segment 5.
        Dim DeadLoad As Double
        DeadLoad = Val(TextBox5.Text)
        ' The four distances are consecutive pieces along X. Their running sums give the X of
        ' joints 7 to 10, for example 100, 150, 180 and 200 for 100, 50, 30 and 20. Their total is
        ' the upper bound for grid locations.
        Dim DistStart2Cap As Double
        DistStart2Cap = Val(TextBox6.Text)
        Dim DistCap2Disp As Double
        DistCap2Disp = Val(TextBox7.Text)
        Dim DistDisp2LL As Double
        DistDisp2LL = Val(TextBox8.Text)
        Dim DistLL2End As Double
        DistLL2End = Val(TextBox9.Text)

        ' RI1 is the location being checked. RI2 is only the total length shown in the message.
        Dim RI1 As Double
        Dim RI2 As Double


        ' Scratch value reused by the coordinate, joint-load and uniform-load steps. Each use
        ' assigns it before reading it.
        Dim tempss As Double
        'Step1 B/C for MODEL with dead load  

        Dim DLJointNum As Integer = DeadLoadDataGridView.RowCount - 1
        ' DLJointNum is RowCount - 1, so the last grid row is neither checked here nor turned into
        ' a load in step 7. A grid with a single row gives DLJointNum 0, so neither loop runs.
        For i As Integer = 0 To DLJointNum - 1 Step 1
            ' Column 3 holds the location. A cell whose Value is Nothing converts to 0.
            RI1 = DeadLoadDataGridView.Rows(i).Cells(3).Value
            ' Both limits are inclusive. With DeadLoad 20 and distances 100, 50, 30 and 20, any
            ' location from -20 to 200 passes, while 200.5 or -21 stops the save.
            If RI1 > (DistStart2Cap + DistCap2Disp + DistDisp2LL + DistLL2End) Or RI1 < -DeadLoad Then
                RI2 = DistStart2Cap + DistCap2Disp + DistDisp2LL + DistLL2End
                ' The message reports the same two bounds the check uses.
                MsgBox("                            The value of Location Ri on 'Dead Load' page must lie between " & -DeadLoad & " and " & RI2 & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                saveOldFail = 1
                ' The method returns before any database write, so a rejected grid leaves the
                ' project unchanged. The flag is only ever set to 1 here and is never cleared.
                Exit Sub
            End If
        Next

        'Step2  LABEL -Beam Properties for MODEL

        Dim ModelB As String
        ' The rich text box contents are stored unchanged as the project's Model and Title.
        ModelB = ModelRichTextBox.Text
        Dim TitleB As String
        TitleB = TitleRichTextBox.Text
        Dim sOL01_IE As Integer
        sOL01_IE = 18

        Dim Value1SOL01_ANALY As String
        Value1SOL01_ANALY = "1"
        Dim Value1SOL01_ApplLoad As String
        Value1SOL01_ApplLoad = "4"
        Dim Value1SOL01_Auto As String
        Value1SOL01_Auto = "0"
        Dim Value1SOL01_Auto_increment As String
        Value1SOL01_Auto_increment = "0"
        Dim iTime As Integer
        iTime = 1
        Dim iIncrem As String
        iIncrem = "9"
        Dim iNewton As String
        iNewton = "26"
        Dim TempSOL01_DISP As String
        TempSOL01_DISP = "2"
        Dim TempSOL01_EPSMIN As String
        TempSOL01_EPSMIN = "1"
        Dim TempSOL01_Ext_Loads As String
        TempSOL01_Ext_Loads = "1"
        Dim ActionSOL01_ExtGrav As String
        ActionSOL01_ExtGrav = ".TRUE."
        Dim selSOL01_ExtGrav As String
        selSOL01_ExtGrav = "Yes"
        Dim SOL04_Joint_ID As String
        SOL04_Joint_ID = "1"
        Dim SOL04_PURPOSE As String
        SOL04_PURPOSE = "APPLY DEAD LOADS AT CAPBEAM"
        Dim SOL04Factor1_ID As String
        SOL04Factor1_ID = "1"
        Dim SOL01MAXELD_Value As String
        ' This count must equal the number of SOL01_Element rows inserted later. That is one
        ' concentrated load per dead-load row plus five uniform loads. Three grid rows give "8".
        SOL01MAXELD_Value = (DLJointNum + 5).ToString
        Dim SOL04Factor_ID As String
        SOL04Factor_ID = "1"
        Dim SOL04_METHOD As String
        SOL04_METHOD = "INCREMEMTAL DISPLACEMENT CONTROL AT CAPBEAM"
        Dim SOL04JointSOLCTRL As String
        SOL04JointSOLCTRL = "0"
        Dim SOL04Factor2_N As String
        SOL04Factor2_N = "50000"
        Dim SOLO4Factor_IWRITE As String
        ' The combo box's displayed text, not its index, goes into SOL04_IWRITE.
        SOLO4Factor_IWRITE = ComboBox6.Text
        Dim SOL04SAVEDISPLjoint As String
        SOL04SAVEDISPLjoint = ".TRUE."
        Dim SOL04SAVEDISPLYES As String
        SOL04SAVEDISPLYES = "Yes"
        Dim SOL04Factor_COMM As String
        SOL04Factor_COMM = "0"

        ' Project_Name is the only key, so every Project_Info row with this caption receives the
        ' same values.
        Dim Sql2 As String = "UPDATE Project_Info SET Model = ?, Title = ?, SOL01_MAXELD = ?, SOL04_IWRITE = ? Where Project_Name = ?"
        Dim Command2 As New OleDbCommand(Sql2, myConn)
        Command2.CommandType = CommandType.Text
        ' OleDb binds "?" markers by position and ignores the parameter names. Adding parameters
        ' in a different order silently moves values between columns.
        Command2.Parameters.AddWithValue("@Model", ModelB)
        Command2.Parameters.AddWithValue("@Title", TitleB)
        Command2.Parameters.AddWithValue("@SOL01_MAXELD", SOL01MAXELD_Value)
        Command2.Parameters.AddWithValue("@SOL04_IWRITE", SOLO4Factor_IWRITE)
        Command2.Parameters.AddWithValue("@Project_Name", pn)
        ' Each Open needs the connection closed on entry. That holds because every Finally here
        ' closes it, and OleDbConnection.Open throws if the connection is already open.
        myConn.Open()
        Try
            Command2.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try


        'Step3COORDINATES

        Dim sCoordi1 As String
        sCoordi1 = Nothing
        Dim sCoordi2 As String
        sCoordi2 = Nothing
        Dim sCoordi3 As String
        sCoordi3 = Nothing
        Dim sJointID As String
        sJointID = "1"
        Dim sGID As String
        sGID = "0"
        Dim sDeviantCOORD_System As String
        sDeviantCOORD_System = Nothing
        Dim sOriginCOORD_System As String
        sOriginCOORD_System = Nothing
        Dim sRotation1 As String
        sRotation1 = Nothing
        Dim sRotation2 As String
        sRotation2 = Nothing

        ' These are the 18 joint coordinates, with every joint at Y=0. Take distances 100, 50, 30
        ' and 20. Joints 6 to 10 sit at Z=0 with X = 0, 100, 150, 180 and 200. Joints 1 to 4
        ' repeat the first four X values at Z = -AppliedDisp. Joints 11 to 14 repeat them at Z =
        ' -(AppliedDisp - AppliedLoad). Joint 5 sits at X = -DeadLoad.
        For i As Integer = 1 To sOL01_IE Step 1

            ' The branches are exclusive on i, and each one assigns all three coordinates, so
            ' nothing from the previous joint carries into the next.
            If i = 1 Then
                sCoordi1 = "0"
                sCoordi2 = "0"
                tempss = 0 - AppliedDisp
                sCoordi3 = tempss.ToString
            End If

            If i = 2 Then
                sCoordi1 = DistStart2Cap.ToString
                sCoordi2 = "0"
                tempss = 0 - AppliedDisp
                sCoordi3 = tempss.ToString
            End If

            If i = 3 Then
                tempss = DistStart2Cap + DistCap2Disp
                sCoordi1 = tempss.ToString
                sCoordi2 = "0"
                tempss = 0 - AppliedDisp
                sCoordi3 = tempss.ToString
            End If

            If i = 4 Then
                tempss = DistStart2Cap + DistCap2Disp + DistDisp2LL
                sCoordi1 = tempss.ToString
                sCoordi2 = "0"
                tempss = 0 - AppliedDisp
                sCoordi3 = tempss.ToString
            End If

            ' Joint 5 is the only joint at negative X. With DeadLoad 20 it sits at X = -20, the
            ' same point that bounds grid locations from below.
            If i = 5 Then
                tempss = 0 - DeadLoad
                sCoordi1 = tempss.ToString
                sCoordi2 = "0"
                sCoordi3 = "0"
            End If

            If i = 6 Then
                sCoordi1 = "0"
                sCoordi2 = "0"
                sCoordi3 = "0"
            End If

            If i = 7 Then
                sCoordi1 = DistStart2Cap.ToString
                sCoordi2 = "0"
                sCoordi3 = "0"
            End If

            If i = 8 Then
                tempss = DistStart2Cap + DistCap2Disp
                sCoordi1 = tempss.ToString
                sCoordi2 = "0"
                sCoordi3 = "0"
            End If

            If i = 9 Then
                tempss = DistStart2Cap + DistCap2Disp + DistDisp2LL
                sCoordi1 = tempss.ToString
                sCoordi2 = "0"
                sCoordi3 = "0"
            End If

            If i = 10 Then
                tempss = DistStart2Cap + DistCap2Disp + DistDisp2LL + DistLL2End
                sCoordi1 = tempss.ToString
                sCoordi2 = "0"
                sCoordi3 = "0"
            End If

            ' Joints 11 to 14 share one Z. With AppliedDisp 10 and AppliedLoad 4, each gets Z =
            ' -6.
            If i = 11 Then
                sCoordi1 = "0"
                sCoordi2 = "0"
                tempss = 0 - (AppliedDisp - AppliedLoad)
                sCoordi3 = tempss.ToString
            End If

            If i = 12 Then
                sCoordi1 = DistStart2Cap.ToString
                sCoordi2 = "0"
                tempss = 0 - (AppliedDisp - AppliedLoad)
                sCoordi3 = tempss.ToString
            End If

            If i = 13 Then
                tempss = DistStart2Cap + DistCap2Disp
                sCoordi1 = tempss.ToString
                sCoordi2 = "0"
                tempss = 0 - (AppliedDisp - AppliedLoad)
                sCoordi3 = tempss.ToString
            End If

            If i = 14 Then
                tempss = DistStart2Cap + DistCap2Disp + DistDisp2LL
                sCoordi1 = tempss.ToString
                sCoordi2 = "0"
                tempss = 0 - (AppliedDisp - AppliedLoad)
                sCoordi3 = tempss.ToString
            End If

            If i = 15 Then
                sCoordi1 = DistStart2Cap.ToString
                sCoordi2 = "0"
                ' Joints 15 to 18 scale (AppliedDisp - AppliedLoad) by a ratio of the first three
                ' distances. With AppliedDisp=10, AppliedLoad=4 and distances 100, 50 and 30,
                ' joint 15 gets Z = -6*80/180 = -2.6667. If those three distances sum to 0, the
                ' result is not a finite number.
                tempss = 0 - (AppliedDisp - AppliedLoad) * (DistCap2Disp + DistDisp2LL) / (DistStart2Cap + DistCap2Disp + DistDisp2LL)
                sCoordi3 = tempss.ToString
            End If

            ' With the same numbers (10, 4, 100, 50, 30), joint 16 gets Z = -6*100/180 = -3.3333
            ' at the same X as joint 15.
            If i = 16 Then
                sCoordi1 = DistStart2Cap.ToString
                sCoordi2 = "0"
                tempss = 0 - (AppliedDisp - AppliedLoad) * DistStart2Cap / (DistStart2Cap + DistCap2Disp + DistDisp2LL)
                sCoordi3 = tempss.ToString
            End If

            ' Joint 17 gets Z = -6*150/180 = -5 at X = 150.
            If i = 17 Then
                tempss = DistStart2Cap + DistCap2Disp
                sCoordi1 = tempss.ToString
                sCoordi2 = "0"
                tempss = 0 - (AppliedDisp - AppliedLoad) * (DistStart2Cap + DistCap2Disp) / (DistStart2Cap + DistCap2Disp + DistDisp2LL)
                sCoordi3 = tempss.ToString
            End If

            ' Joint 18 shares joint 17's X but gets Z = -6*30/180 = -1.
            If i = 18 Then
                tempss = DistStart2Cap + DistCap2Disp
                sCoordi1 = tempss.ToString
                sCoordi2 = "0"
                tempss = 0 - (AppliedDisp - AppliedLoad) * DistDisp2LL / (DistStart2Cap + DistCap2Disp + DistDisp2LL)
                sCoordi3 = tempss.ToString
            End If

            ' The coordinates are built into the SQL text, not passed as parameters. They need a
            ' period as the decimal separator, and Double.ToString follows the current culture.
            ' Joint_ID is the loop counter, so rows for joints 1 to 18 must already exist for the
            ' project. An UPDATE on a missing row changes nothing.
            Dim Sql3 As String = "UPDATE Coordinates SET X = " & Double.Parse(sCoordi1).ToString(CultureInfo.InvariantCulture) & ", Y = " & Double.Parse(sCoordi2).ToString(CultureInfo.InvariantCulture) & " , Z = " & Double.Parse(sCoordi3).ToString(CultureInfo.InvariantCulture) & "  Where Project_Name = ? AND Joint_ID = " & i & " "
            ' Double.Parse reads back text written in the current culture, so converting it to the
            ' invariant format keeps the value. Each of the 18 joints gets its own command and its
            ' own open and close of the connection.
            Dim Command3 As New OleDbCommand(Sql3, myConn)
            Command3.CommandType = CommandType.Text
            Command3.Parameters.AddWithValue("@Project_Name", pn)
            myConn.Open()
            Try
                Command3.ExecuteNonQuery()
            Finally
                myConn.Close()
            End Try
        Next


        'Step4.0 Material

        Dim sMAT_TYPE1 As String
        ' Material 1, type 3D-BEAM, stores three entries as typed, without Val, in Value1 to
        ' Value3, and a fixed "0" in Value4 and Value5.
        sMAT_TYPE1 = "3D-BEAM"
        Dim sMAT_NUM1 As Integer
        sMAT_NUM1 = 1
        Dim Value32 As String
        Value32 = TextBox37.Text
        Dim Value42 As String
        Value42 = TextBox38.Text
        Dim Value52 As String
        Value52 = TextBox41.Text
        Dim Value92 As String
        Value92 = "0"
        Dim Value102 As String
        Value102 = "0"
        ' Both values read TextBox40, so Value6 is always twice Value7. An entry of 3.5 stores
        ' "7", "3.5" and "3.5".
        Dim bEA5 As Double
        bEA5 = Val(TextBox40.Text)
        Dim bEA2 As Double
        bEA2 = Val(TextBox40.Text)
        Dim Value112 As Double
        Value112 = bEA5 + bEA2

        ' Rows are found by project, material type and material number. The material number is
        ' passed as text, for example "1".
        Dim Sql4 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
        Dim Command4 As New OleDbCommand(Sql4, myConn)
        Command4.CommandType = CommandType.Text
        Command4.Parameters.AddWithValue("@Value1", Value32)
        Command4.Parameters.AddWithValue("@Value2", Value42)
        Command4.Parameters.AddWithValue("@Value3", Value52)
        Command4.Parameters.AddWithValue("@Value4", Value92)
        Command4.Parameters.AddWithValue("@Value5", Value102)
        Command4.Parameters.AddWithValue("@Value6", Value112.ToString)
        Command4.Parameters.AddWithValue("@Value7", bEA5.ToString)
        Command4.Parameters.AddWithValue("@Value8", bEA2.ToString)
        Command4.Parameters.AddWithValue("@Project_Name", pn)
        Command4.Parameters.AddWithValue("@Material_Type", sMAT_TYPE1)
        Command4.Parameters.AddWithValue("@MAT_Num", sMAT_NUM1.ToString)
        myConn.Open()
        Try
            Command4.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try


        'Step4.1 IA_BILN

        sMAT_TYPE1 = "IA_BILN"
        Dim Value1Bilinear As String
        Value1Bilinear = Nothing
        Dim sValue3Bilinear As String
        sValue3Bilinear = Nothing
        Dim sValue2Bilinear As String
        sValue2Bilinear = Nothing
        Dim sValue4Bilinear As String
        sValue4Bilinear = Nothing
        Dim Value6Bilinear As String
        Value6Bilinear = Nothing
        ' sValue7As feeds Value6 and Value12Bilinear feeds Value7. Both stay "-1" for materials 2
        ' and 3.
        Dim sValue7As As String
        sValue7As = "-1"
        Dim Value12Bilinear As String
        Value12Bilinear = "-1"
        Dim Value8Bilinear As String
        Value8Bilinear = Nothing
        Dim Value9Bilinear As String
        Value9Bilinear = Nothing
        Dim Value10Bilinear As String
        Value10Bilinear = Nothing
        Dim Value11Bilinear As String
        Value11Bilinear = Nothing
        Dim Value12Bilinear1 As String
        Value12Bilinear1 = Nothing
        Dim Value37Bilinear As String
        Value37Bilinear = Nothing

        ' The names cross over. sValue3Bilinear carries TextBox43 into Value2, and sValue2Bilinear
        ' carries TextBox44 into Value3.
        sValue3Bilinear = TextBox43.Text
        sValue2Bilinear = TextBox44.Text
        ' TextBox45 goes to Value4, TextBox46 to Value5 and TextBox47 to Value8, all as typed.
        sValue4Bilinear = TextBox45.Text
        Value6Bilinear = TextBox46.Text
        Value8Bilinear = TextBox47.Text

        ' Any other ComboBox4 text leaves both fields Nothing. They are then written as "" through
        ' If(x, "").
        If ComboBox4.Text = "No Interaction" Then
            Value1Bilinear = "1"
            Value37Bilinear = "Bilinear Material Property"
        End If

        ' The match is exact on the displayed text, so any change to the combo box items must be
        ' repeated in these two comparisons.
        If ComboBox4.Text = "Plastic Moment-Axial Load Interaction" Then
            Value1Bilinear = "4"
            Value37Bilinear = "Reduced Plastic Moment (based on interaction P-My curve)"
        End If

        ' Value9 to Value12 come from TextBox50, TextBox51, TextBox66 and TextBox67 as typed.
        Value9Bilinear = TextBox50.Text
        Value10Bilinear = TextBox51.Text
        Value11Bilinear = TextBox66.Text
        Value12Bilinear1 = TextBox67.Text

        ' Materials 2 and 3 receive identical values.
        For sMAT_NUM1 = 2 To 3 Step 1
            ' Thirteen values plus three keys make sixteen positional markers. They are added
            ' below in the same order.
            Dim Sql5 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Dim Command5 As New OleDbCommand(Sql5, myConn)
            Command5.CommandType = CommandType.Text
            ' If(x, "") turns a field left as Nothing into an empty string, so every column
            ' receives text.
            Command5.Parameters.AddWithValue("@Value1", If(Value1Bilinear, ""))
            Command5.Parameters.AddWithValue("@Value2", If(sValue3Bilinear, ""))
            Command5.Parameters.AddWithValue("@Value3", If(sValue2Bilinear, ""))
            Command5.Parameters.AddWithValue("@Value4", If(sValue4Bilinear, ""))
            Command5.Parameters.AddWithValue("@Value5", If(Value6Bilinear, ""))
            Command5.Parameters.AddWithValue("@Value6", If(sValue7As, ""))
            Command5.Parameters.AddWithValue("@Value7", If(Value12Bilinear, ""))
            Command5.Parameters.AddWithValue("@Value8", If(Value8Bilinear, ""))
            Command5.Parameters.AddWithValue("@Value9", If(Value9Bilinear, ""))
            Command5.Parameters.AddWithValue("@Value10", If(Value10Bilinear, ""))
            Command5.Parameters.AddWithValue("@Value11", If(Value11Bilinear, ""))
            Command5.Parameters.AddWithValue("@Value12", If(Value12Bilinear1, ""))
            Command5.Parameters.AddWithValue("@Value37", If(Value37Bilinear, ""))
            Command5.Parameters.AddWithValue("@Project_Name", pn)
            Command5.Parameters.AddWithValue("@Material_Type", sMAT_TYPE1)
            Command5.Parameters.AddWithValue("@MAT_Num", sMAT_NUM1.ToString)
            myConn.Open()
            Try
                Command5.ExecuteNonQuery()
            Finally
                myConn.Close()
            End Try
        Next

        'Step4.2 IA_BILN

        sMAT_TYPE1 = "IA_BILN"
        ' The bilinear variables are reused from step 4.1, so every field is reset here. Fields
        ' left out would carry material 3's values into materials 4 to 7. Value4 is set per
        ' material inside the loop.
        Value1Bilinear = "0"
        sValue3Bilinear = "0"
        sValue2Bilinear = "1"
        Value6Bilinear = "0"
        sValue7As = "0"
        Value12Bilinear = "0"
        Value8Bilinear = "-1"
        Value9Bilinear = Nothing
        Value10Bilinear = Nothing
        Value11Bilinear = Nothing
        Value12Bilinear1 = Nothing
        Value37Bilinear = "Elastic Material Property"

        ' Value4Elastic is a Single declared outside the loop. Each of materials 4 to 7 assigns it
        ' in exactly one branch before it is converted, so no earlier material's value is reused.
        Dim Value4Elastic As Single
        ' Materials 4 to 7 share every field except Value4.
        For sMAT_NUM1 = 4 To 7 Step 1
            If sMAT_NUM1 = 4 Or sMAT_NUM1 = 5 Then
                ' As with Val used elsewhere, empty or non-numeric text becomes 0. The result is a
                ' Single, so only about seven significant digits are kept. For example, 29000 *
                ' 0.5 = 14500.
                Value4Elastic = Val(TextBox44.Text) * Val(TextBox45.Text)
            End If
            ' Material 6 doubles the product, so 29000 and 0.5 give 29000.
            If sMAT_NUM1 = 6 Then
                Value4Elastic = 2 * Val(TextBox44.Text) * Val(TextBox45.Text)
            End If
            ' Material 7 pairs TextBox44 with TextBox49 instead of TextBox45. With 29000 and 2 it
            ' stores "58000".
            If sMAT_NUM1 = 7 Then
                Value4Elastic = Val(TextBox44.Text) * Val(TextBox49.Text)
            End If
            ' Single.ToString follows the current culture. The text is passed as a parameter
            ' value, not built into the SQL.
            sValue4Bilinear = Value4Elastic.ToString

            Dim Sql6 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Dim Command6 As New OleDbCommand(Sql6, myConn)
            Command6.CommandType = CommandType.Text
            Command6.Parameters.AddWithValue("@Value1", If(Value1Bilinear, ""))
            Command6.Parameters.AddWithValue("@Value2", If(sValue3Bilinear, ""))
            Command6.Parameters.AddWithValue("@Value3", If(sValue2Bilinear, ""))
            Command6.Parameters.AddWithValue("@Value4", If(sValue4Bilinear, ""))
            Command6.Parameters.AddWithValue("@Value5", If(Value6Bilinear, ""))
            Command6.Parameters.AddWithValue("@Value6", If(sValue7As, ""))
            Command6.Parameters.AddWithValue("@Value7", If(Value12Bilinear, ""))
            Command6.Parameters.AddWithValue("@Value8", If(Value8Bilinear, ""))
            Command6.Parameters.AddWithValue("@Value9", If(Value9Bilinear, ""))
            Command6.Parameters.AddWithValue("@Value10", If(Value10Bilinear, ""))
            Command6.Parameters.AddWithValue("@Value11", If(Value11Bilinear, ""))
            Command6.Parameters.AddWithValue("@Value12", If(Value12Bilinear1, ""))
            Command6.Parameters.AddWithValue("@Value37", If(Value37Bilinear, ""))
            Command6.Parameters.AddWithValue("@Project_Name", pn)
            Command6.Parameters.AddWithValue("@Material_Type", sMAT_TYPE1)
            Command6.Parameters.AddWithValue("@MAT_Num", sMAT_NUM1.ToString)
            myConn.Open()
            Try
                Command6.ExecuteNonQuery()
            Finally
                myConn.Close()
            End Try
        Next

        'Step4.3 BRACE

        sMAT_TYPE1 = "BRACE"
        Dim value3Brace As String
        value3Brace = Nothing
        Dim value2Brace As String
        value2Brace = Nothing
        Dim value4Brace As String
        value4Brace = Nothing
        Dim value5Brace As String
        value5Brace = Nothing
        Dim TempBrace As String
        TempBrace = Nothing
        Dim value6Brace As String
        value6Brace = Nothing
        ' Step 4.2 set this shared variable to "0", so it has to be set back to "-1" before the
        ' brace rows use it as Value7.
        Value12Bilinear = "-1"
        ' When a combo box has no selection (SelectedIndex -1), TempBrace keeps its last value.
        ' Material 8 then writes "". Material 9 then repeats material 8's setting. Indices 0 and 1
        ' both map to "1".
        For sMAT_NUM1 = 8 To 9 Step 1
            If sMAT_NUM1 = 8 Then
                ' F1 to F4 fill Value1 to Value4 in that order. The names differ: value3Brace
                ' carries F1 into Value1, and value4Brace carries F3 into Value3.
                value3Brace = F1TextBox.Text
                value2Brace = F2TextBox.Text
                value4Brace = F3TextBox.Text
                value5Brace = F4TextBox.Text
                If ComboBox7.SelectedIndex = 0 Then
                    TempBrace = "1"
                End If
                If ComboBox7.SelectedIndex = 1 Then
                    TempBrace = "1"
                End If
                If ComboBox7.SelectedIndex = 2 Then
                    TempBrace = "2"
                End If
                ' F5 goes to Value6. Value5 holds the combo box code.
                value6Brace = F5TextBox.Text
            End If
            If sMAT_NUM1 = 9 Then
                ' Material 9 reads F8 to F12 and ComboBox8 in the same layout that material 8
                ' uses.
                value3Brace = F8TextBox.Text
                value2Brace = F9TextBox.Text
                value4Brace = F10TextBox.Text
                value5Brace = F11TextBox.Text
                If ComboBox8.SelectedIndex = 0 Then
                    TempBrace = "1"
                End If
                If ComboBox8.SelectedIndex = 1 Then
                    TempBrace = "1"
                End If
                If ComboBox8.SelectedIndex = 2 Then
                    TempBrace = "2"
                End If
                value6Brace = F12TextBox.Text
            End If
            ' Seven values plus three keys. Value7 is "-1" for both brace materials.
            Dim Sql7 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Dim Command7 As New OleDbCommand(Sql7, myConn)
            Command7.CommandType = CommandType.Text
            Command7.Parameters.AddWithValue("@Value1", If(value3Brace, ""))
            Command7.Parameters.AddWithValue("@Value2", If(value2Brace, ""))
            Command7.Parameters.AddWithValue("@Value3", If(value4Brace, ""))
            Command7.Parameters.AddWithValue("@Value4", If(value5Brace, ""))
            Command7.Parameters.AddWithValue("@Value5", If(TempBrace, ""))
            Command7.Parameters.AddWithValue("@Value6", If(value6Brace, ""))
            Command7.Parameters.AddWithValue("@Value7", If(Value12Bilinear, ""))
            Command7.Parameters.AddWithValue("@Project_Name", pn)
            Command7.Parameters.AddWithValue("@Material_Type", sMAT_TYPE1)
            Command7.Parameters.AddWithValue("@MAT_Num", sMAT_NUM1.ToString)
            myConn.Open()
            Try
                Command7.ExecuteNonQuery()
            Finally
                myConn.Close()
            End Try
        Next

        'Step5. Elements

        Dim tempmm As Double
        ' Half of TextBox10 goes into Value12 of beam elements 1 to 4. For example, 24 gives 12.
        tempmm = Val(TextBox10.Text) / 2

        Dim sElement_Type As String
        ' Only element type IE3DBEAM, numbers 1 to 4, is touched, and only its Value12.
        sElement_Type = "IE3DBEAM"
        Dim sEle_Num As Integer

        For sEle_Num = 1 To 4 Step 1
            Dim Sql8 As String = "UPDATE Element SET Value12 = ? Where Project_Name = ? AND Element_Type = ? AND ELE_Num = ?"
            Dim Command8 As New OleDbCommand(Sql8, myConn)
            Command8.CommandType = CommandType.Text
            ' tempmm.ToString follows the current culture and is passed as a parameter.
            Command8.Parameters.AddWithValue("@Value12", tempmm.ToString)
            Command8.Parameters.AddWithValue("@Project_Name", pn)
            Command8.Parameters.AddWithValue("@Element_Type", sElement_Type)
            Command8.Parameters.AddWithValue("@ELE_Num", sEle_Num.ToString)
            myConn.Open()
            Try
                Command8.ExecuteNonQuery()
            Finally
                myConn.Close()
            End Try
        Next
        'Step6  LOADS

        Dim SOL01_JOINT_VALUE As String
        SOL01_JOINT_VALUE = Nothing
        Dim SOL01_JOINT_ID As String
        SOL01_JOINT_ID = Nothing

        ' Joint loads for joints 5 to 10 are stored with the sign flipped, so an entry of 5 is
        ' saved as -5.
        For i As Integer = 5 To 10 Step 1
            ' TextBox78 feeds joint 5, TextBox69 to TextBox72 feed joints 6 to 9, and TextBox79
            ' feeds joint 10. A blank box stores "0".
            If i = 5 Then
                tempss = 0 - Val(TextBox78.Text)
                SOL01_JOINT_VALUE = tempss.ToString
                SOL01_JOINT_ID = "5"
            End If

            If i = 6 Then
                tempss = 0 - Val(TextBox69.Text)
                SOL01_JOINT_VALUE = tempss.ToString
                SOL01_JOINT_ID = "6"
            End If

            If i = 7 Then
                tempss = 0 - Val(TextBox70.Text)
                SOL01_JOINT_VALUE = tempss.ToString
                SOL01_JOINT_ID = "7"
            End If

            If i = 8 Then
                tempss = 0 - Val(TextBox71.Text)
                SOL01_JOINT_VALUE = tempss.ToString
                SOL01_JOINT_ID = "8"
            End If

            If i = 9 Then
                tempss = 0 - Val(TextBox72.Text)
                SOL01_JOINT_VALUE = tempss.ToString
                SOL01_JOINT_ID = "9"
            End If

            If i = 10 Then
                tempss = 0 - Val(TextBox79.Text)
                SOL01_JOINT_VALUE = tempss.ToString
                SOL01_JOINT_ID = "10"
            End If

            ' Only the VALUE column changes. Rows for joints 5 to 10 must already exist; they are
            ' matched by Joint_ID, passed as text.
            Dim Sql9 As String = "UPDATE SOL01_Joint SET SOL01_Joint.VALUE = ? Where Project_Name = ? AND Joint_ID = ?"
            Dim Command9 As New OleDbCommand(Sql9, myConn)
            Command9.CommandType = CommandType.Text
            Command9.Parameters.AddWithValue("@VALUE", SOL01_JOINT_VALUE)
            Command9.Parameters.AddWithValue("@Project_Name", pn)
            Command9.Parameters.AddWithValue("@Joint_ID", SOL01_JOINT_ID)
            myConn.Open()
            Try
                Command9.ExecuteNonQuery()
            Finally
                myConn.Close()
            End Try
        Next

        'Step7 LOADING Vector

        Dim SQl10 As String = "Delete * from SOL01_Element Where Project_Name = ?"
        ' All of the project's load rows are removed first, so the inserts below rebuild the list
        ' from scratch and repeated saves don't pile up rows. The rebuilt count is one row per
        ' checked grid row plus five, the same figure step 2 stored as SOL01_MAXELD.
        Dim Command10 As New OleDbCommand(SQl10, myConn)
        Command10.Parameters.AddWithValue("@Project_Name", pn)
        myConn.Open()
        Try
            Command10.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try

        Dim TempMatG As String
        ' The single quotes are part of the stored text, as they are for 'FZ' and 'UNIF'.
        TempMatG = "'CONC'"

        ' TempConG holds the signed load magnitude. TempCon0 holds the position within the segment
        ' as a ratio.
        Dim TempConG As String
        TempConG = Nothing

        Dim TempCon0 As String
        TempCon0 = Nothing

        Dim TempADequal As String
        TempADequal = "Force in laocal element's Z direction"

        ' One adapter serves both insert loops. Its third argument is the segment number, 5 to 9.
        Dim SOL01_ElementTableAdapter As New Instruct.AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        For i As Integer = 0 To DLJointNum - 1 Step 1
            Dim tempDis As Double
            ' Column 3 is the location and column 2 the magnitude. These rows were already
            ' range-checked in step 1.
            tempDis = DeadLoadDataGridView.Rows(i).Cells(3).Value
            ' Segment 5 runs from -DeadLoad up to, but not including, 0, measured from joint 5.
            ' With DeadLoad 20, a location of -5 gives (20 - 5) / 20 = "0.7500", and -20 gives
            ' "0.0000".
            If tempDis < 0 Then
                LineNum = 5
                ' The magnitude is negated, so 12 in the grid is stored as -12.
                TempConG = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString
                TempCon0 = String.Format("{0:0.0000}", (DeadLoad + tempDis) / DeadLoad)
            End If

            ' Upper bounds are inclusive. With DistStart2Cap 100, a location of exactly 100 falls
            ' in segment 6 with ratio "1.0000", not in segment 7 with "0.0000". A location of 0
            ' starts segment 6 with "0.0000". A zero-length segment hit at its end gives 0/0,
            ' which formats as NaN.
            If tempDis >= 0 And tempDis <= DistStart2Cap Then
                LineNum = 6
                TempConG = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString
                TempCon0 = String.Format("{0:0.0000}", tempDis / DistStart2Cap)
            End If

            ' With distances 100 and 50, a location of 120 gives segment 7 and (120 - 100) / 50 =
            ' "0.4000".
            If tempDis > DistStart2Cap And tempDis <= (DistStart2Cap + DistCap2Disp) Then
                LineNum = 7
                TempConG = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString
                TempCon0 = String.Format("{0:0.0000}", (tempDis - DistStart2Cap) / DistCap2Disp)
            End If

            ' With distances 100, 50 and 30, a location of 165 gives segment 8 and (165 - 150) /
            ' 30 = "0.5000".
            If tempDis > (DistStart2Cap + DistCap2Disp) And tempDis <= (DistStart2Cap + DistCap2Disp + DistDisp2LL) Then
                LineNum = 8
                TempConG = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString
                TempCon0 = String.Format("{0:0.0000}", (tempDis - DistStart2Cap - DistCap2Disp) / DistDisp2LL)
            End If

            ' Segment 9 ends at the total length, so a location of 200 gives "1.0000".
            If tempDis > (DistStart2Cap + DistCap2Disp + DistDisp2LL) And tempDis <= (DistStart2Cap + DistCap2Disp + DistDisp2LL + DistLL2End) Then
                LineNum = 9
                TempConG = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString
                TempCon0 = String.Format("{0:0.0000}", (tempDis - DistStart2Cap - DistCap2Disp - DistDisp2LL) / DistLL2End)
            End If
            ' Each checked grid row adds one row marked 'CONC'. TempCon0 travels in the slot that
            ' the uniform loads leave as Nothing.
            SOL01_ElementTableAdapter.Insert(pn, 1, LineNum, 0, 0, TempMatG, "Concentrated Load", "'FZ'", TempADequal, TempConG, TempCon0, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' From here on, rows are marked 'UNIF' instead of 'CONC'.
        TempMatG = "'UNIF'"

        ' Exactly five uniform rows are added, one per segment 5 to 9. They are read from
        ' TextBox73 to TextBox77 and negated, and a blank box gives "0".
        For i As Integer = 5 To 9 Step 1
            Select Case i
                Case 5
                    tempss = 0 - Val(TextBox73.Text)
                    TempConG = tempss.ToString
                Case 6
                    tempss = 0 - Val(TextBox74.Text)
                    TempConG = tempss.ToString
                Case 7
                    tempss = 0 - Val(TextBox75.Text)
                    TempConG = tempss.ToString
                Case 8
                    tempss = 0 - Val(TextBox76.Text)
                    TempConG = tempss.ToString
                Case 9
                    tempss = 0 - Val(TextBox77.Text)
                    TempConG = tempss.ToString
            End Select

            ' Here i itself is the segment number.
            SOL01_ElementTableAdapter.Insert(pn, 1, i, 0, 0, TempMatG, "Uniform Load", "'FZ'", TempADequal, TempConG, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        'Step 8. changes in SOL04_Joint table and Project info 

        Dim SOL04_Joint_ID2 As String
        ' Only joint 5's SOL04 value is changed.
        SOL04_Joint_ID2 = "5"
        Dim SOL04_VALUE As String
        ' This raw text is stored as typed, without Val. Step 9 reuses it, so the stored joint
        ' value and the step label always match.
        SOL04_VALUE = TextBox11.Text

        Dim Sql11 As String = "UPDATE SOL04_Joint SET SOL04_VALUE = ? Where Project_Name = ? AND SOL04_Joint_ID = ?"
        Dim Command11 As New OleDbCommand(Sql11, myConn)
        Command11.CommandType = CommandType.Text
        Command11.Parameters.AddWithValue("@SOL04_VALUE", SOL04_VALUE)
        Command11.Parameters.AddWithValue("@Project_Name", pn)
        Command11.Parameters.AddWithValue("@SOL04_Joint_ID", SOL04_Joint_ID2)
        myConn.Open()
        Try
            Command11.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try


        'Step9. SOL04Factor _Step IN Project_Info

        Dim SOL04Factor_STEP As String
        ' An entry of 2.5 gives "DISP. FROM  0  TO  2.5".
        SOL04Factor_STEP = "DISP. FROM  0  TO  " & SOL04_VALUE

        Dim SOL04Factor_N As String
        ' ComboBox5's displayed text goes into SOL04Factor_N, the same way ComboBox6 feeds
        ' SOL04_IWRITE.
        SOL04Factor_N = ComboBox5.Text


        ' There is no row key beyond the project, so every SOL04_Factor row of the project
        ' receives the same step text and N.
        Dim Sql13 As String = "UPDATE SOL04_Factor SET SOL04Factor_STEP = ?, SOL04Factor_N = ? Where Project_Name = ?"
        Dim Command13 As New OleDbCommand(Sql13, myConn)
        Command13.CommandType = CommandType.Text
        Command13.Parameters.AddWithValue("@SOL04Factor_STEP", SOL04Factor_STEP)
        Command13.Parameters.AddWithValue("@SOL04Factor_N", SOL04Factor_N)
        Command13.Parameters.AddWithValue("@Project_Name", pn)
        myConn.Open()
        Try
            Command13.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try


    End Sub
End Class
