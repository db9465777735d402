' Copies the form's inputs into the Access database rows keyed by the project name. It first
' checks every dead-load location on the grid and stops before any write if one is out of range.
' It then runs a fixed sequence of parameterised UPDATEs: Project_Info, Coordinates, Material,
' Element, SOL01_Joint, SOL04_Joint and SOL04_Factor. It also deletes and re-inserts the project's
' SOL01_Element rows. Class fields carry state into and out of the method: myConn is opened and
' closed around each command, pn is the key in every WHERE clause, and saveOldFail reports a
' rejected location. The SOL01_Element delete must run before the adapter inserts, so that the
' table holds only the rows built here.
Imports System.Data.OleDb

Partial Public Class BCFix1CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the current control and grid values each time it runs. Each statement commits as soon
    ''' as it runs, because there is no transaction, so an exception partway through leaves the
    ''' earlier tables already updated.
    ''' </summary>
    Private Sub saveOld()

        Dim SOL01_JointID As Integer
        ' The form caption becomes the project key, so the caption must equal the Project_Name
        ' stored in every table written below, or the UPDATEs match no rows.
        pn = Me.Text
        'saving the data for the BCFix1CBForm.vb 
        Dim sqlString6 As String
        Dim myCommand7 As OleDbCommand
        Dim myCommand9 As OleDbCommand
        Dim myCommand10 As OleDbCommand
        Dim myCommand11 As OleDbCommand
        Dim sqlString As String
        Dim myCommand As OleDbCommand
        Dim sqlString13 As String
        Dim MyAccessDatabase1DataSetTableAdapters1 As _
           Instruct.AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        Dim MY, MZ, NA As Single
        Dim xc As Single
        Dim JointMyCapBeam As String
        Dim CapBeamLoad As String

        Dim MaterialTypeBilin As String
        Dim Value1Bilin As Single
        Dim Value2Bilin As Single
        Dim Value3Bilin As Single
        Dim Value4Bilin As String
        Dim Value5Bilin As Single
        Dim Value6Bilin As Single
        Dim Value15Bilin1, Value16Bilin1, Value17Bilin As Single
        Dim Value15Bilin, Value16Bilin, Value9Bilin As String
        Dim Value10Bilin As String
        Dim Value11Bilin As String
        Dim Value12Bilin As String
        Dim Value13Bilin As String
        Dim Value14Bilin As String
        Dim Value37Bilin As String
        Dim MaterialIDNumberBilin1 As Integer
        Dim sqlString16 As String
        Dim myCommand17 As OleDbCommand
        Dim MaterialIDNumberME_PseudoDof As Integer
        Dim Value16Ec As String
        Dim Value2Elast As String
        Dim Value3Elast As String
        Dim Value4Bilin1 As Single
        Dim Value5Elast As String

        Dim sqlString18 As String
        Dim myCommand19 As OleDbCommand
        Dim ElementTypeEc As String
        Dim ElementIDEc As Integer

        Dim JointIDNumberDl As String
        Dim JointValueDl, JointValueDl2 As Double
        Dim JointValueLoad As String

        ' Val reads only the leading number in the text, so "12.5 ft" gives 12.5 and blank or
        ' non-numeric text gives 0. ValueMeq, ValueDeq and ValueLeq later place joints 1, 5 and 7
        ' and scale the load steps.
        Dim ValueMeq = Val(TextBox1.Text)
        Dim ValueDeq = Val(TextBox5.Text)
        Dim ValueLeq = Val(TextBox6.Text)

        Dim NumberofDiaphragms As Integer
        ' The grid's last row is left out, so a grid showing 4 rows yields 3 diaphragms. A grid
        ' with only that one row gives 0, and both diaphragm loops then do nothing.
        NumberofDiaphragms = DeadLoadDataGridView.RowCount - 1
        Dim I9 As Integer

        Dim Value1Ec1 As String
        Dim Value2Ec1 As String
        Dim Value3Ec As String
        Dim Value4Ec1 As String
        Dim Value5Ec As String
        Dim JointSOL04_StepEc As String
        Dim SOL04_StepConc As String
        Dim SOL04_JointNum As String
        Dim SOL04_JointDisp As String
        Dim Value35Elem As String
        Dim Value36Sp As String
        Dim myCommand9Elastic As OleDbCommand

        Dim ValueDl2 As Double
        ' Validation runs before any write, so a rejected location leaves the database unchanged.
        ' A location from -ValueDeq to ValueLeq passes.
        For I9 = 0 To NumberofDiaphragms - 1
            ' CDbl throws on an empty or non-numeric cell. That happens before the Try, so no
            ' table has been touched yet.
            ValueDl2 = CDbl(DeadLoadDataGridView.Rows(I9).Cells(3).Value)
            ' With ValueLeq = 30 and ValueDeq = 20, a location of 35 or -25 is rejected, while -20
            ' and 30 pass.
            If ValueDl2 > ValueLeq Then
                JointValueDl2 = ValueLeq
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be greater than " _
                & JointValueDl2 & ".  Please change the value and try again!                               ", _
                MsgBoxStyle.Information)
                ' This method sets it to 1 on a rejected location and never back to 0.
                saveOldFail = 1
                Exit Sub
            End If
            If ValueDl2 < -ValueDeq Then
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be less than " _
                & -ValueDeq & ".  Please change the value and try again!                               ", _
                MsgBoxStyle.Information)
                saveOldFail = 1
                Exit Sub
            End If
        Next I9

        ' The Finally only guarantees the connection is closed. Any exception still reaches the
        ' caller.
        Try
        Dim ModelName = ModelRichTextBox.Text
        Dim TitleName = TitleRichTextBox.Text

        'record data to Project_Info Table

        Dim SOL01_MAXELD As String
        Dim SOL04_IWRITE As String
        Dim IA_IREUSE, IA_ISDEAD, IA_RDX, IA_RDY, IA_RDZ, IA_RMX, IA_RMY, IA_RMZ As String
        Dim IA_IVERB, IA_YES, SOL01_KDMATI, SOL01_KDMAT, SOL04_KMASS, SOL01_NN As String
        Dim SOL04_TYPE, SOL04_KCON, SOL04_PATH, SOL04_MAX, ANALRES As String
        Dim IB_IVERB, IB_YES, IA_BRCHG As String
        ' The string "4" later bounds the coordinate loop through implicit conversion to Integer,
        ' giving four joint updates.
        SOL01_MAXELD = "4"
        CapBeamLoad = "1"
        SOL04_IWRITE = "3"
        IA_IREUSE = "0"
        IA_ISDEAD = "0"
        IA_RDX = "1"
        IA_RDY = "7"
        IA_RDZ = "3"
        IA_RMX = "2"
        IA_RMY = "1"
        IA_RMZ = "1"
        IA_IVERB = ".TRUE."   'set but used only shellNL01
        IA_YES = "Yes"
        SOL01_KDMATI = "1"
        SOL01_KDMAT = "APPLY DEAD LOADS AT CAPBEAM"
        SOL04_KMASS = "1"
        ' Two more than the diaphragm count, so 3 diaphragms give "5". This value is the one bound
        ' to the SOL01_MAXELD column in the next UPDATE.
        SOL01_NN = (NumberofDiaphragms + 2).ToString
        SOL04_TYPE = "1"
        SOL04_KCON = "INCREMEMTAL DISPLACEMENT CONTROL AT CAPBEAM"
        SOL04_PATH = "0"
        SOL04_MAX = "50000"
        ANALRES = ComboBox6.Text
        IB_IVERB = ".TRUE."
        IB_YES = "Yes"
        IA_BRCHG = "0"

        ' OleDb binds "?" placeholders by position and ignores the parameter names, so the
        ' AddWithValue calls must follow the placeholder order exactly. Here that order is Model,
        ' Title, SOL01_MAXELD, SOL04_IWRITE, Project_Name.
        sqlString6 = "UPDATE Project_Info SET Model = ?, Title = ?, SOL01_MAXELD = ?, SOL04_IWRITE = ? Where Project_Name = ?"
        myCommand7 = New OleDbCommand(sqlString6, myConn)
        myCommand7.CommandType = CommandType.Text
        myCommand7.Parameters.AddWithValue("?", ModelName)
        myCommand7.Parameters.AddWithValue("?", TitleName)
        myCommand7.Parameters.AddWithValue("?", SOL01_NN)
        myCommand7.Parameters.AddWithValue("?", ANALRES)
        myCommand7.Parameters.AddWithValue("?", pn)
        ' The pattern of opening and closing around each single command is repeated for every
        ' statement below.
        myConn.Open()
        myCommand7.ExecuteNonQuery()
        myConn.Close()


        ' Coordinates Table
        Dim ValueXX, ValueYY, ValueZZ As String
        ValueXX = Nothing
        ValueYY = Nothing
        ValueZZ = Nothing

        Dim sqlString13A, GhostJoint As String
        Dim myCommand14A As OleDbCommand

        Dim CapBeamNumber As String
        CapBeamNumber = "1"
        Dim GaxisY As String
        GaxisY = "0"
        Dim SOL04_JointLoc As String
        SOL04_JointLoc = Nothing
        Dim SOL04_JointDof As String
        SOL04_JointDof = Nothing
        Dim SOL04_JointLX As String
        SOL04_JointLX = Nothing
        Dim SOL04_JointLY As String
        SOL04_JointLY = Nothing
        Dim SOL01_JointNum As Integer
        ' The four passes map to joint IDs 1, 5, 6 and 7. Joint 1 is at (0, 0, -ValueMeq), joint 5
        ' at (-ValueDeq, 0, 0), joint 6 at the origin and joint 7 at (ValueLeq, 0, 0). For
        ' example, ValueMeq = 15 stores Z = "-15" for joint 1, with the numbers converted
        ' implicitly into the String variables.
        For SOL01_JointNum = 1 To SOL01_MAXELD Step 1
            'SOL01_Joint Table data
            If SOL01_JointNum = 1 Then
                SOL01_JointID = 1
                ValueXX = 0
                ValueYY = 0
                ValueZZ = -ValueMeq
            End If
            If SOL01_JointNum = 2 Then
                SOL01_JointID = 5
                ValueXX = -ValueDeq
                ValueYY = 0
                ValueZZ = 0
            End If
            If SOL01_JointNum = 3 Then
                SOL01_JointID = 6
                ValueXX = 0
                ValueYY = 0
                ValueZZ = 0
            End If
            If SOL01_JointNum = 4 Then
                SOL01_JointID = 7
                ValueXX = ValueLeq
                ValueYY = 0
                ValueZZ = 0
            End If
            ' Only UPDATE is used, so a project lacking a Coordinates row for that joint gets
            ' nothing written and no error.
            Dim sqlString6a1 As String = "UPDATE Coordinates SET X = ?, Y = ? , Z = ?  Where Project_Name = ? AND Joint_ID = ?"
            Dim myCommand7a1 As OleDbCommand
            myCommand7a1 = New OleDbCommand(sqlString6a1, myConn)
            myCommand7a1.CommandType = CommandType.Text
            myCommand7a1.Parameters.AddWithValue("?", ValueXX)
            myCommand7a1.Parameters.AddWithValue("?", ValueYY)
            myCommand7a1.Parameters.AddWithValue("?", ValueZZ)
            myCommand7a1.Parameters.AddWithValue("?", pn)
            myCommand7a1.Parameters.AddWithValue("?", SOL01_JointID)
            myConn.Open()
            myCommand7a1.ExecuteNonQuery()
            myConn.Close()

        Next SOL01_JointNum


        ' Material Table
        MaterialTypeBilin = Nothing
        ' The 3D-BEAM material is row MAT_Num 1. The five texts go into Value1 to Value5
        ' unchanged, with density and temperature fixed at "0".
        MaterialTypeBilin = "3D-BEAM"
        Dim MAT_Num1 As Integer
        MAT_Num1 = 1
        Dim Value24Ec1, Value25Ec1, Value11Ec As Double
        Value1Ec1 = TextBox37.Text
        Value2Ec1 = TextBox38.Text
        Value3Ec = TextBox41.Text
        Value4Ec1 = "0" 'rho
        Value5Ec = "0" 'Temp

        ' Both values come from TextBox40, and Value6 stores their sum. An entry of 2.5 writes
        ' Value6 = "5", Value7 = "2.5" and Value8 = "2.5".
        Value24Ec1 = Val(TextBox40.Text)
        Value25Ec1 = Val(TextBox40.Text)
        Value11Ec = Value24Ec1 + Value25Ec1

        sqlString16 = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"

        myCommand17 = New OleDbCommand(sqlString16, myConn)
        myCommand17.CommandType = CommandType.Text
        myCommand17.Parameters.AddWithValue("?", Value1Ec1)
        myCommand17.Parameters.AddWithValue("?", Value2Ec1)
        myCommand17.Parameters.AddWithValue("?", Value3Ec)
        myCommand17.Parameters.AddWithValue("?", Value4Ec1)
        myCommand17.Parameters.AddWithValue("?", Value5Ec)
        myCommand17.Parameters.AddWithValue("?", CStr(Value11Ec))
        myCommand17.Parameters.AddWithValue("?", CStr(Value24Ec1))
        myCommand17.Parameters.AddWithValue("?", CStr(Value25Ec1))
        myCommand17.Parameters.AddWithValue("?", pn)
        myCommand17.Parameters.AddWithValue("?", MaterialTypeBilin)
        myCommand17.Parameters.AddWithValue("?", CStr(MAT_Num1))
        myConn.Open()
        myCommand17.ExecuteNonQuery()
        myConn.Close()


        'Bilin Material
        MaterialTypeBilin = "HINGE"

        CapBeamNumber = "0"
        GhostJoint = "0"
        JointMyCapBeam = Nothing
        Value4Bilin = Nothing
        Value37Bilin = Nothing
        Value10Bilin = Nothing
        Value11Bilin = Nothing
        Value12Bilin = Nothing
        Value13Bilin = Nothing
        Value14Bilin = Nothing
        Value15Bilin = Nothing
        Value16Bilin = Nothing
        Value9Bilin = Nothing
        Value36Sp = Nothing
        ' MY reads the same TextBox1 as ValueMeq. The hinge values are derived from it and from
        ' row 0 of the inelastic grid: cells 4 (MZ), 5, 6, 7 (NA) and 8.
        MY = CSng(Val(TextBox1.Text))
        Value15Bilin1 = CSng(InelasticDataGridView.Rows(0).Cells(5).Value)
        Value16Bilin1 = CSng(InelasticDataGridView.Rows(0).Cells(6).Value)
        NA = CSng(InelasticDataGridView.Rows(0).Cells(7).Value)
        Value17Bilin = CSng(InelasticDataGridView.Rows(0).Cells(8).Value)
        MZ = CSng(InelasticDataGridView.Rows(0).Cells(4).Value)
        xc = 0.6667
        ' Worked example: MY = 100, MZ = 50, cell5 = 2, NA = 3, cell6 = 400, cell8 = 600. Then
        ' Value5 = 2*(50 - 2500/200) = 75, Value6 = (3 - 2)*50 = 50, Value1 = 125, Value2 = 400/75
        ' = 5.333, Value3 = 200/50 = 4, and Value4Bilin1 = 4/5.333 = 0.75.
        Value5Bilin = Value15Bilin1 * (MZ - MZ * MZ / (2 * MY))
        Value6Bilin = (NA - Value15Bilin1) * MZ
        Value1Bilin = Value5Bilin + Value6Bilin
        ' These are Single divisions, so a zero divisor gives Infinity or NaN rather than an
        ' exception, and that text is what gets stored.
        Value2Bilin = Value16Bilin1 / Value5Bilin
        Value3Bilin = (Value17Bilin - Value16Bilin1) / (Value1Bilin - Value5Bilin)
        Value4Bilin1 = Value3Bilin / Value2Bilin

        ' The Single quotient is converted implicitly to text. In the example above it is 400/2 =
        ' "200", and it is reused later as the elastic stiffness for materials 4 and 5.
        JointMyCapBeam = Value16Bilin1 / Value15Bilin1
        Value4Bilin = InelasticDataGridView.Rows(0).Cells(9).Value
        ' ToString throws if cell 12 is empty. If its text matches none of the four options,
        ' Value37Bilin and Value36Sp stay Nothing and are stored as empty strings.
        If (InelasticDataGridView.Rows(0).Cells(12).Value.ToString) = "No Interaction" Then
            Value37Bilin = "0"
            Value36Sp = "Axial load - moment interaction curve is not considered"
        End If
        If (InelasticDataGridView.Rows(0).Cells(12).Value.ToString) = "Considering only Nominal Moment-Axial Load Interaction" Then
            Value37Bilin = "1"
            Value36Sp = "Axial load - moment interaction curve is considered"
        End If
        If (InelasticDataGridView.Rows(0).Cells(12).Value.ToString) = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            Value37Bilin = "2"
            Value36Sp = "Plastic rotation capacity interaction curve is considered"
        End If
        If (InelasticDataGridView.Rows(0).Cells(12).Value.ToString) = "Considering both Interactions" Then
            Value37Bilin = "3"
            Value36Sp = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If
        Value10Bilin = InelasticDataGridView.Rows(0).Cells(13).Value

        Value11Bilin = InelasticDataGridView.Rows(0).Cells(14).Value
        Value12Bilin = InelasticDataGridView.Rows(0).Cells(15).Value
        Value13Bilin = InelasticDataGridView.Rows(0).Cells(16).Value

        Value14Bilin = InelasticDataGridView.Rows(0).Cells(17).Value

        Value15Bilin = InelasticDataGridView.Rows(0).Cells(18).Value
        Value16Bilin = InelasticDataGridView.Rows(0).Cells(19).Value

        Value9Bilin = InelasticDataGridView.Rows(0).Cells(20).Value
        ' MAT_Num 2 and 3 of type HINGE receive identical values from the same grid row.
        For MaterialIDNumberBilin1 = 2 To 3 Step 1
            sqlString16 = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            myCommand9 = New OleDbCommand(sqlString16, myConn)
            myCommand9.CommandType = CommandType.Text
            ' The binding is positional. The parameters fill Value1 to Value7 in order, the
            ' interaction code Value37Bilin goes to Value8, cells 13 to 20 go to Value9 to
            ' Value16, and the description text goes to Value37.
            myCommand9.Parameters.AddWithValue("?", CStr(Value5Bilin))
            myCommand9.Parameters.AddWithValue("?", CStr(Value16Bilin1))
            myCommand9.Parameters.AddWithValue("?", CStr(Value4Bilin1))
            myCommand9.Parameters.AddWithValue("?", CapBeamNumber)
            myCommand9.Parameters.AddWithValue("?", GhostJoint)
            myCommand9.Parameters.AddWithValue("?", JointMyCapBeam)
            ' If(x, "") substitutes an empty string for Nothing, so every placeholder is bound to
            ' a value.
            myCommand9.Parameters.AddWithValue("?", If(Value4Bilin, ""))
            myCommand9.Parameters.AddWithValue("?", If(Value37Bilin, ""))
            myCommand9.Parameters.AddWithValue("?", If(Value10Bilin, ""))
            myCommand9.Parameters.AddWithValue("?", If(Value11Bilin, ""))
            myCommand9.Parameters.AddWithValue("?", If(Value12Bilin, ""))
            myCommand9.Parameters.AddWithValue("?", If(Value13Bilin, ""))
            myCommand9.Parameters.AddWithValue("?", If(Value14Bilin, ""))
            myCommand9.Parameters.AddWithValue("?", If(Value15Bilin, ""))
            myCommand9.Parameters.AddWithValue("?", If(Value16Bilin, ""))
            myCommand9.Parameters.AddWithValue("?", If(Value9Bilin, ""))
            myCommand9.Parameters.AddWithValue("?", If(Value36Sp, ""))
            myCommand9.Parameters.AddWithValue("?", pn)
            myCommand9.Parameters.AddWithValue("?", MaterialTypeBilin)
            myCommand9.Parameters.AddWithValue("?", CStr(MaterialIDNumberBilin1))
            myConn.Open()
            myCommand9.ExecuteNonQuery()
            myConn.Close()
        Next MaterialIDNumberBilin1

        ' MAT_Num 4 to 7 of type IA_BILN are written as elastic properties. Value1 = "0", Value2 =
        ' "0", Value3 = "1", Value4 = the stiffness, Value5 to Value7 = "0", Value8 = "-1", Value9
        ' to Value12 are empty, and Value37 holds the description.
        MaterialTypeBilin = "IA_BILN"
        Value16Ec = Nothing
        Value3Elast = "1"
        Value2Elast = Nothing
        Value5Elast = Nothing

        Value37Bilin = "0"
        Value16Ec = "0"
        'changed to Elastic property
        Value2Elast = JointMyCapBeam
        Value5Elast = "0"
        CapBeamNumber = "0"
        GhostJoint = "0"
        Value4Bilin = "-1"
        Value10Bilin = Nothing
        Value11Bilin = Nothing
        Value12Bilin = Nothing
        Value13Bilin = Nothing
        Value36Sp = "Elastic Material Property"
        ' Value2Elast keeps its last assignment between passes. Materials 4 and 5 therefore get
        ' the computed cell6/cell5 ratio, 6 gets grid cell 11, and 7 gets grid cell 10, in that
        ' order.
        For MaterialIDNumberME_PseudoDof = 4 To 7 Step 1
            If MaterialIDNumberME_PseudoDof = 6 Then   ' For IX axis rotation
                Value2Elast = InelasticDataGridView.Rows(0).Cells(11).Value
            End If
            If MaterialIDNumberME_PseudoDof = 7 Then   ' For IY axis rotation
                Value2Elast = InelasticDataGridView.Rows(0).Cells(10).Value
            End If

            sqlString16 = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            myCommand9Elastic = New OleDbCommand(sqlString16, myConn)
            myCommand9Elastic.CommandType = CommandType.Text
            myCommand9Elastic.Parameters.AddWithValue("?", Value37Bilin)
            myCommand9Elastic.Parameters.AddWithValue("?", Value16Ec)
            myCommand9Elastic.Parameters.AddWithValue("?", Value3Elast)
            myCommand9Elastic.Parameters.AddWithValue("?", If(Value2Elast, ""))
            myCommand9Elastic.Parameters.AddWithValue("?", Value5Elast)
            myCommand9Elastic.Parameters.AddWithValue("?", CapBeamNumber)
            myCommand9Elastic.Parameters.AddWithValue("?", GhostJoint)
            myCommand9Elastic.Parameters.AddWithValue("?", Value4Bilin)
            myCommand9Elastic.Parameters.AddWithValue("?", If(Value10Bilin, ""))
            myCommand9Elastic.Parameters.AddWithValue("?", If(Value11Bilin, ""))
            myCommand9Elastic.Parameters.AddWithValue("?", If(Value12Bilin, ""))
            myCommand9Elastic.Parameters.AddWithValue("?", If(Value13Bilin, ""))
            myCommand9Elastic.Parameters.AddWithValue("?", Value36Sp)
            myCommand9Elastic.Parameters.AddWithValue("?", pn)
            myCommand9Elastic.Parameters.AddWithValue("?", MaterialTypeBilin)
            myCommand9Elastic.Parameters.AddWithValue("?", CStr(MaterialIDNumberME_PseudoDof))
            myConn.Open()
            myCommand9Elastic.ExecuteNonQuery()
            myConn.Close()

        Next MaterialIDNumberME_PseudoDof

        ' Element Table
        JointValueDl = Val(TextBox10.Text) / 2
        ElementTypeEc = "IE3DBEAM"
        For ElementIDEc = 1 To 1 Step 1
            sqlString18 = "UPDATE Element SET Value12 = ? Where Project_Name = ? AND Element_Type = ? AND ELE_Num = ?"
            myCommand19 = New OleDbCommand(sqlString18, myConn)
            myCommand19.CommandType = CommandType.Text
            myCommand19.Parameters.AddWithValue("?", CStr(JointValueDl))
            myCommand19.Parameters.AddWithValue("?", pn)
            myCommand19.Parameters.AddWithValue("?", ElementTypeEc)
            myCommand19.Parameters.AddWithValue("?", CStr(ElementIDEc))
            myConn.Open()
            myCommand19.ExecuteNonQuery()
            myConn.Close()
        Next ElementIDEc

        ' LOAD table Data
        ' we assumed that "STRESS ALONG LOCAL Z AXIS will be selected for all cases"

        Dim Value12Ec1, Value3Ec2 As String
        Dim Value13Ec1 As Double
        Value12Ec1 = Nothing
        Value3Ec2 = Nothing
        ' Joints 5, 6 and 7 take the negated values of TextBox78, TextBox69 and TextBox79 in turn.
        ' An entry of 12 writes "-12" to SOL01_Joint.VALUE.
        For I9 = 5 To 7 Step 1
            If I9 = 5 Then
                Value13Ec1 = -Val(TextBox78.Text)
                Value12Ec1 = Value13Ec1.ToString
                Value3Ec2 = "5"
            End If
            If I9 = 6 Then
                Value13Ec1 = -Val(TextBox69.Text)
                Value12Ec1 = Value13Ec1.ToString
                Value3Ec2 = "6"
            End If
            If I9 = 7 Then
                Value13Ec1 = -Val(TextBox79.Text)
                Value12Ec1 = Value13Ec1.ToString
                Value3Ec2 = "7"
            End If
            sqlString13A = "UPDATE SOL01_Joint SET SOL01_Joint.VALUE = ? Where Project_Name = ? AND Joint_ID = ?"

            myCommand14A = New OleDbCommand(sqlString13A, myConn)
            myCommand14A.CommandType = CommandType.Text
            myCommand14A.Parameters.AddWithValue("?", Value12Ec1)
            myCommand14A.Parameters.AddWithValue("?", pn)
            myCommand14A.Parameters.AddWithValue("?", Value3Ec2)
            myConn.Open()
            myCommand14A.ExecuteNonQuery()
            myConn.Close()
        Next I9
        ' Access SQL "Delete *" removes all of this project's element loads. If a later insert
        ' throws, the table is left with only the rows inserted before the failure.
        sqlString = "Delete * from SOL01_Element Where Project_Name = ?"
        myCommand = New OleDbCommand(sqlString, myConn)
        myCommand.Parameters.AddWithValue("?", pn)
        myConn.Open()
        myCommand.ExecuteNonQuery()
        myConn.Close()


        JointIDNumberDl = Nothing
        ' The single quotes are stored as part of the text itself, as with "'FZ'" in the inserts
        ' below.
        ElementTypeEc = "'CONC'"
        JointValueLoad = Nothing
        JointSOL04_StepEc = Nothing
        Value35Elem = "Force in laocal element's Z direction"
        MyAccessDatabase1DataSetTableAdapters1 = New Instruct.AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter

        ' Each diaphragm becomes one concentrated load with its weight negated from cell 2. A
        ' negative location goes on joint 2 with step (ValueDeq + loc)/ValueDeq, so -5 with
        ' ValueDeq = 20 gives "0.7500". Otherwise it goes on joint 3 with step loc/ValueLeq, so 10
        ' with ValueLeq = 30 gives "0.3333". Validation guarantees every location falls in one
        ' branch.
        For I9 = 0 To NumberofDiaphragms - 1 Step 1
            Dim pp1 As String
            pp1 = DeadLoadDataGridView.Rows(I9).Cells(3).Value.ToString
            If Val(pp1) < 0 Then
                JointIDNumberDl = "2"
                JointValueLoad = (-DeadLoadDataGridView.Rows(I9).Cells(2).Value).ToString
                ' The String pp1 is converted to Double by the addition, so the step is computed
                ' numerically and then formatted with four decimals.
                JointSOL04_StepEc = String.Format("{0:0.0000}", Val((ValueDeq + (pp1)) / (ValueDeq)))


            End If
            ' A location of exactly 0 or exactly ValueLeq also goes on joint 3, with step
            ' "0.0000" or "1.0000".
            If Val(pp1) >= 0 And Val(pp1) <= ValueLeq Then
                'joint of axial load begining point
                JointIDNumberDl = "3"
                JointValueLoad = (-DeadLoadDataGridView.Rows(I9).Cells(2).Value).ToString
                JointSOL04_StepEc = String.Format("{0:0.0000}", Val(pp1) / (ValueLeq))

            End If

            ' The adapter arguments bind by position to the generated Insert signature. They carry
            ' the project, element 1, the joint ID, two zero fields, the load type, label,
            ' direction, description, value and step, and Nothing for the trailing columns.
            MyAccessDatabase1DataSetTableAdapters1.Insert(pn, CInt("1"), CInt(JointIDNumberDl), _
           CInt("0"), CInt("0"), ElementTypeEc, "Concentrated Load", "'FZ'", Value35Elem, _
            JointValueLoad, JointSOL04_StepEc, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, Nothing, _
            Nothing, Nothing)

        Next I9

        ' One uniform load is added for each of joints 2 and 3, using the negated TextBox73 and
        ' TextBox74 values. No step is given.
        ElementTypeEc = "'UNIF'"

        For SOL01_JointNum = 2 To 3 Step 1
            Select Case SOL01_JointNum

                Case Is = 2
                    Value13Ec1 = -Val(TextBox73.Text)
                    JointValueLoad = Value13Ec1.ToString
                Case Is = 3
                    Value13Ec1 = -Val(TextBox74.Text)
                    JointValueLoad = Value13Ec1.ToString
            End Select


            MyAccessDatabase1DataSetTableAdapters1.Insert(pn, CInt("1"), CInt(SOL01_JointNum), _
          CInt("0"), CInt("0"), ElementTypeEc, "Uniform Load", "'FZ'", _
          Value35Elem, JointValueLoad, Nothing, Nothing, _
           Nothing, Nothing, _
           Nothing, Nothing, Nothing, Nothing, Nothing, _
           Nothing, Nothing)
        Next SOL01_JointNum
        SOL04_JointNum = "5"

        ' The raw text of TextBox11 is stored unparsed as the prescribed displacement of SOL04
        ' joint 5.
        SOL04_JointDisp = TextBox11.Text
        sqlString6 = "UPDATE SOL04_Joint SET SOL04_VALUE = ? Where Project_Name = ? AND SOL04_Joint_ID = ?"
        myCommand10 = New OleDbCommand(sqlString6, myConn)
        myCommand10.CommandType = CommandType.Text
        myCommand10.Parameters.AddWithValue("?", SOL04_JointDisp)
        myCommand10.Parameters.AddWithValue("?", pn)
        myCommand10.Parameters.AddWithValue("?", SOL04_JointNum)
        myConn.Open()
        myCommand10.ExecuteNonQuery()
        myConn.Close()


        ' A TextBox11 entry of 0.5 gives "DISP. FROM  0  TO  0.5", with two spaces around each
        ' number. The SOL04Factor_N value comes from ComboBox5.
        SOL04_StepConc = "DISP. FROM  0  TO  " & SOL04_JointDisp
        CapBeamLoad = ComboBox5.Text
        sqlString13 = "UPDATE SOL04_Factor SET SOL04Factor_STEP = ?, SOL04Factor_N = ? Where Project_Name = ?"
        myCommand11 = New OleDbCommand(sqlString13, myConn)
        myCommand11.CommandType = CommandType.Text
        myCommand11.Parameters.AddWithValue("?", SOL04_StepConc)
        myCommand11.Parameters.AddWithValue("?", CapBeamLoad)
        myCommand11.Parameters.AddWithValue("?", pn)
        myConn.Open()
        myCommand11.ExecuteNonQuery()
        Finally
            ' This closes the connection for the final command and after any exception in the Try.
            ' Closing an already closed OleDbConnection raises no error.
            myConn.Close()
        End Try

    End Sub

End Class
