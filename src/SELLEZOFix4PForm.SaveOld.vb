' Validates the dead-load and moment inputs on this form and then writes the model definition for
' the project named by the form caption into the OleDb database. The checks run first and set
' saveOldFail with an early exit, so rejected input leaves every table untouched. The writes then
' run in a fixed order through the shared myConn connection, which is opened and closed around
' each statement: project info, joint coordinates, material rows, element values and joint loads,
' then SOL01_Element is cleared and refilled through a table adapter, and last come the SOL04
' joint and factor rows. Each statement commits on its own, so an exception partway leaves the
' earlier tables updated, while the Finally block only makes sure myConn ends closed.
Partial Public Class SELLEZOFix4PForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TextBox50, TextBox51, TextBox66 and TextBox67 feed Value9 to Value12 of bilinear material
    ''' rows 2 and 3. TextBox49 is the second factor of the moment for elastic material row 7 and
    ''' must be numeric before a save can go ahead.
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
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Failure is reported only through saveOldFail and a message box. A database or conversion
    ''' exception leaves the method after the Finally block has closed the connection, because there
    ''' is no Catch.
    ''' </summary>
    Private Sub saveOld()
        Try
        ' The form caption is used as the project name. Every UPDATE, the DELETE and each adapter
        ' insert key on it, so a caption that matches no Project_Name row makes the updates change
        ' nothing.
        pn = Me.Text

        ' Depth places joints 1 to 4 at Z = -Depth. Val returns 0 for text that does not start
        ' with a number, so an empty box gives 0 instead of an error.
        Dim Depth As Double = Val(TextBox1.Text) 'w_Dead_Load on page 3

        Dim Model As String
        Dim Title As String 'model, title, and maxeld on page 3
        Dim Joint_ID As Int32
        Dim Coor_Num As Integer
        Dim Coor_X, Coor_Y, Coor_Z As String
        Dim beam_range As String 'tapered and coordiates for page 4
        Dim MATNum As String
        Dim Material_Type As String
        Dim NCI As Integer
        Dim Mat_Value1, Mat_Value2, Mat_Value3, Mat_Value4, Mat_Value5 As String
        ' Span0 is the length left of the origin, out to joint 5. Span1 to Span4 are the
        ' successive lengths to the right, and their running sums give the X positions of joints 7
        ' to 10.
        Dim Span0 As Double = Val(TextBox5.Text)
        Dim Span1 As Double = Val(TextBox6.Text)
        Dim Span2 As Double = Val(TextBox7.Text)
        Dim Span3 As Double = Val(TextBox8.Text)
        Dim Span4 As Double = Val(TextBox9.Text)
        Dim Val6 As Double
        Dim Val7 As Double
        Dim Val8 As Double
        Dim Value36, Value37, Value38, Value39, Value310, Value311, Value312, Value313, Value314, Value315 As String
        Dim Value317 As Integer
        Dim Value318, Value319, Value320, Value321, Value322, Value323, Value324 As String

        Dim SOL01_Joint_ID As Integer
        Dim SOL01_Value As String

        Dim SOL01Constraint_TVAL, SOL01Constraint_RDOF, SOL01Constraint_RVAL As String

        Dim SOL06_Joint_ID As Integer
        Dim SOL06_Step As String
        Dim SOL06_Name As String 'name for element variables

        Dim Element_ID As Integer
        Dim Element_Type As String

        Dim Load_ID As Integer
        Dim Load_IDO As Integer
        Dim Load_Type1 As String
        Dim Location_Ri As Double
        Dim Load_Location As Double
        Dim RY_value As Double
        Dim XsTextBox_Text As Double = Val(XsTextBox.Text)
        Dim EsTextBox_Text As Double = Val(EsTextBox.Text)
        ' RowCount minus one leaves out the grid's last row, so both dead-load loops read rows 0
        ' to RowCount-2. With 4 grid rows, 3 loads are read.
        Dim RowNum As Integer = DeadLoadDataGridView.RowCount - 1
        Dim ReduceMoment As Single

        'DEAD LOAD
        For Load_IDO = 0 To RowNum - 1
            ' CDbl throws on an empty or non-numeric cell. That leaves through the Finally block
            ' before any write.
            Location_Ri = CDbl(DeadLoadDataGridView.Rows(Load_IDO).Cells(3).Value)
            ' The upper end is checked against joint 10 at Span1+Span2+Span3+Span4, and the lower
            ' end against joint 5 at -Span0.
            If Location_Ri < -Span0 Then
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be less than " & (-Span0) & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                saveOldFail = 1
                Exit Sub
            End If
            If Location_Ri > Span1 + Span2 + Span3 + Span4 Then
                RY_value = Span1 + Span2 + Span3 + Span4
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be greater than " & RY_value & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                ' Tells the caller the save failed. This check runs before any database write, so
                ' nothing has been changed when it exits. saveOldFail is never
                ' cleared in this method.
                saveOldFail = 1
                Exit Sub
            End If
        Next

        ' These three boxes are checked here because the elastic-material loop multiplies them
        ' with CDbl, which would otherwise fail after earlier tables had already been written.
        If Not IsNumeric(TextBox44.Text) Or Not IsNumeric(TextBox45.Text) Or Not IsNumeric(TextBox49.Text) Then
            MsgBox("                            The moment values must be numbers.  Please change the value and try again!                               ", MsgBoxStyle.Information)
            saveOldFail = 1
            Exit Sub
        End If

        Model = ModelRichTextBox.Text
        Title = TitleRichTextBox.Text
        '***** ....project_info table sub_prog 1
        SOL01_Joint_ID = 11
        SOL01_Value = "1"

        '***** ....project_info table sub_prog 2
        SOL01Constraint_TVAL = "2"
        SOL01Constraint_RDOF = "0"
        SOL01Constraint_RVAL = "1"

        '***** ....project_info table sub_prog 4
        SOL06_Joint_ID = 1
        SOL06_Name = "7"
        SOL06_Step = "9"

        '*****Project_info table support info
        Value36 = "2"
        Value37 = "1"
        Value38 = "1"
        Value39 = ".TRUE."
        Value310 = "Yes"
        Value311 = "1"
        Value312 = "APPLY DEAD LOADS AT MASS CENTER"
        Value322 = "1"

        ' MAXELD counts one SOL01 element load per dead-load row plus the five uniform loads
        ' inserted later. For example, 3 dead-load rows give "8".
        Value317 = RowNum + 5
        Value318 = Value317.ToString
        Value319 = "1"
        Value323 = "INCREMEMTAL DISPLACEMENT CONTROL AT MASS CENTER"
        Value324 = "0"
        Value320 = "50000"
        ' The ComboBox6 text is stored unchanged as SOL04_IWRITE.
        Value321 = ComboBox6.Text
        Value313 = ".TRUE."
        Value314 = "Yes"
        Value315 = "0"

        Dim sqls1 As String = "UPDATE Project_Info SET Model = ?, Title = ?, SOL01_MAXELD = ?, SOL04_IWRITE = ? Where Project_Name = ?"
        Dim cmd_project_info As New OleDb.OleDbCommand(sqls1, myConn)
        cmd_project_info.CommandType = CommandType.Text
        cmd_project_info.Parameters.AddWithValue("@Model", Model)
        cmd_project_info.Parameters.AddWithValue("@Title", Title)
        cmd_project_info.Parameters.AddWithValue("@SOL01_MAXELD", Value318)
        cmd_project_info.Parameters.AddWithValue("@SOL04_IWRITE", Value321)
        cmd_project_info.Parameters.AddWithValue("@Project_Name", pn)
        myConn.Open()
        cmd_project_info.ExecuteNonQuery()
        myConn.Close()

        '*****Update table Coordinates
        Dim Joint_ID1 As String
        Dim Coor_X1, Coor_Y1, Coor_Z1 As String

        Coor_X1 = Nothing
        Coor_Y1 = Nothing
        Coor_Z1 = Nothing
        Coor_Y = "1"
        Coor_Z = "0"
        MATNum = Nothing
        beam_range = Nothing
        Joint_ID1 = Nothing
        Coor_X = Nothing

        ' Each pass sets the X, Y and Z strings for one joint and then updates that joint's row. Y
        ' is always 0 here.
        For Coor_Num = 1 To SOL01_Joint_ID

            ' Joints 1 to 4 sit at Z = -Depth under the X positions of joints 6 to 9. For example,
            ' Depth 3 and Span1 20 put joint 2 at (20, 0, -3).
            If Coor_Num = 1 Then
                Joint_ID = 1
                Coor_X1 = "0"
                Coor_Y1 = "0"
                Coor_Z1 = (-Depth).ToString
            End If
            If Coor_Num = 2 Then
                Joint_ID = 2
                Coor_X1 = Span1.ToString
                Coor_Y1 = "0"
                Coor_Z1 = (-Depth).ToString
            End If
            If Coor_Num = 3 Then
                Joint_ID = 3
                Coor_X1 = (Span1 + Span2).ToString
                Coor_Y1 = "0"
                Coor_Z1 = (-Depth).ToString
            End If
            If Coor_Num = 4 Then
                Joint_ID = 4
                Coor_X1 = (Span1 + Span2 + Span3).ToString
                Coor_Y1 = "0"
                Coor_Z1 = (-Depth).ToString
            End If
            ' Joint 5 is the left end of the line at Z = 0, at -Span0. Joints 6 to 10 follow at 0,
            ' Span1 and the running span sums.
            If Coor_Num = 5 Then
                Joint_ID = 5
                Coor_X1 = (-Span0).ToString
                Coor_Y1 = "0"
                Coor_Z1 = "0"
            End If
            If Coor_Num = 6 Then
                Joint_ID = 6
                Coor_X1 = "0"
                Coor_Y1 = "0"
                Coor_Z1 = "0"
            End If
            If Coor_Num = 7 Then
                Joint_ID = 7
                Coor_X1 = Span1.ToString
                Coor_Y1 = "0"
                Coor_Z1 = "0"
            End If

            If Coor_Num = 8 Then
                Joint_ID = 8
                Coor_X1 = (Span1 + Span2).ToString
                Coor_Y1 = "0"
                Coor_Z1 = "0"
            End If


            If Coor_Num = 9 Then
                Joint_ID = 9
                Coor_X1 = (Span1 + Span2 + Span3).ToString
                Coor_Y1 = "0"
                Coor_Z1 = "0"
            End If
            If Coor_Num = 10 Then
                Joint_ID = 10
                Coor_X1 = (Span1 + Span2 + Span3 + Span4).ToString
                Coor_Y1 = "0"
                Coor_Z1 = "0"
            End If
            ' The eleventh pass writes joint 21, not joint 11. It is placed at the Xs and Es
            ' values, with Xs as X and Es as Z.
            If Coor_Num = 11 Then
                Joint_ID = 21
                Coor_X1 = XsTextBox_Text.ToString
                Coor_Y1 = "0"
                Coor_Z1 = EsTextBox_Text.ToString
            End If

            ' The numbers are parsed back to Double and formatted with the invariant culture, so
            ' the SQL text uses a point as decimal separator. For example, 12.5 gives "X = 12.5"
            ' even under a comma culture. Only the project name is passed as a parameter.
            Dim sqls2 As String = "UPDATE Coordinates SET X = " & CDbl(Coor_X1).ToString(System.Globalization.CultureInfo.InvariantCulture) & ", Y = " & CDbl(Coor_Y1).ToString(System.Globalization.CultureInfo.InvariantCulture) & " , Z = " & CDbl(Coor_Z1).ToString(System.Globalization.CultureInfo.InvariantCulture) & "  Where Project_Name = ? AND Joint_ID = " & Joint_ID & " "
            Dim cmd_coordinates As New OleDb.OleDbCommand(sqls2, myConn)
            cmd_coordinates.CommandType = CommandType.Text
            cmd_coordinates.Parameters.AddWithValue("@Project_Name", pn)
            myConn.Open()
            cmd_coordinates.ExecuteNonQuery()
            myConn.Close()
        Next

        '*****Update table Material
        Material_Type = Nothing
        ' Material row 1 is the 3D-BEAM entry. Its first three values come straight from the text
        ' boxes, and Value4 and Value5 are fixed at 0.
        Material_Type = "3D-BEAM"
        NCI = 1
        Mat_Value1 = TextBox37.Text
        Mat_Value2 = TextBox38.Text
        Mat_Value3 = TextBox41.Text
        Mat_Value4 = "0"
        Mat_Value5 = "0"
        ' Val6 and Val7 both read TextBox40, so Val8 is twice that value. An entry of 0.3 writes
        ' Value6 = 0.6, and Value7 = Value8 = 0.3.
        Val6 = Val(TextBox40.Text)
        Val7 = Val(TextBox40.Text)
        Val8 = Val6 + Val7
        Dim sqlm1 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
        Dim cmd_material As New OleDb.OleDbCommand(sqlm1, myConn)
        cmd_material.CommandType = CommandType.Text
        cmd_material.Parameters.AddWithValue("@Value1", Mat_Value1)
        cmd_material.Parameters.AddWithValue("@Value2", Mat_Value2)
        cmd_material.Parameters.AddWithValue("@Value3", Mat_Value3)
        cmd_material.Parameters.AddWithValue("@Value4", Mat_Value4)
        cmd_material.Parameters.AddWithValue("@Value5", Mat_Value5)
        cmd_material.Parameters.AddWithValue("@Value6", Val8.ToString)
        cmd_material.Parameters.AddWithValue("@Value7", Val6.ToString)
        cmd_material.Parameters.AddWithValue("@Value8", Val7.ToString)
        cmd_material.Parameters.AddWithValue("@Project_Name", pn)
        cmd_material.Parameters.AddWithValue("@Material_Type", Material_Type)
        cmd_material.Parameters.AddWithValue("@MAT_Num", NCI.ToString)
        myConn.Open()
        cmd_material.ExecuteNonQuery()
        myConn.Close()

        '****Update table Material with Bilinear Material Property
        Dim Range As String
        Dim Names As String
        Dim value10 As String
        Dim value11 As String
        Dim value14 As String
        Dim value16 As String
        Dim value19 As String
        Dim value20 As String
        Dim value130 As String
        Dim A As String
        Dim B As String
        Dim C As String
        Dim D As String

        Material_Type = "IA_BILN"
        Range = Nothing
        value11 = Nothing
        value10 = Nothing
        value14 = Nothing
        value16 = Nothing
        value19 = "-1"
        value20 = "-1"
        value130 = Nothing
        A = Nothing
        B = Nothing
        C = Nothing
        D = Nothing
        Names = Nothing

        value11 = TextBox43.Text
        value10 = TextBox44.Text
        value14 = TextBox45.Text
        value16 = TextBox46.Text
        value130 = TextBox47.Text

        ' Any other ComboBox4 text leaves Range and Names as Nothing. The If(...) calls below then
        ' write empty strings instead of null parameters.
        If ComboBox4.Text = "No Interaction" Then

            Range = "1"
            Names = "Bilinear Material Property"
        End If
        If ComboBox4.Text = "Plastic Moment-Axial Load Interaction" Then
            Range = "4"
            Names = "Reduced Plastic Moment (based on interaction P-My curve)"
        End If

        A = TextBox50.Text
        B = TextBox51.Text
        C = TextBox66.Text
        D = TextBox67.Text
        ' MAT_Num 2 and 3 receive identical bilinear values. Value6 and Value7 are fixed at -1.
        For NCI = 2 To 3
            Dim sqlm2 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Dim cmd_Material1 As New OleDb.OleDbCommand(sqlm2, myConn)
            cmd_Material1.CommandType = CommandType.Text
            cmd_Material1.Parameters.AddWithValue("@Value1", If(Range, ""))
            cmd_Material1.Parameters.AddWithValue("@Value2", value11)
            cmd_Material1.Parameters.AddWithValue("@Value3", value10)
            cmd_Material1.Parameters.AddWithValue("@Value4", value14)
            cmd_Material1.Parameters.AddWithValue("@Value5", value16)
            cmd_Material1.Parameters.AddWithValue("@Value6", value19)
            cmd_Material1.Parameters.AddWithValue("@Value7", value20)
            cmd_Material1.Parameters.AddWithValue("@Value8", value130)
            cmd_Material1.Parameters.AddWithValue("@Value9", If(A, ""))
            cmd_Material1.Parameters.AddWithValue("@Value10", If(B, ""))
            cmd_Material1.Parameters.AddWithValue("@Value11", If(C, ""))
            cmd_Material1.Parameters.AddWithValue("@Value12", If(D, ""))
            cmd_Material1.Parameters.AddWithValue("@Value37", If(Names, ""))
            cmd_Material1.Parameters.AddWithValue("@Project_Name", pn)
            cmd_Material1.Parameters.AddWithValue("@Material_Type", Material_Type)
            cmd_Material1.Parameters.AddWithValue("@MAT_Num", NCI.ToString)
            myConn.Open()
            cmd_Material1.ExecuteNonQuery()
            myConn.Close()
        Next

        '****Update table Material with elastic Material Property
        Material_Type = "IA_BILN"
        Range = "0"
        value11 = "0"
        value10 = "1"
        value16 = "0"
        value19 = "0"
        value20 = "0"
        value130 = "-1"
        A = Nothing
        B = Nothing
        C = Nothing
        D = Nothing
        Names = "Elastic Material Property"

        ' Value4 is the product of TextBox44 and a second box. For example, TextBox44 = 2,
        ' TextBox45 = 100 and TextBox49 = 150 give 200 for rows 4 and 5, 400 for row 6 and 300 for
        ' row 7.
        For NCI = 4 To 7
            If NCI = 4 Or NCI = 5 Then
                ReduceMoment = CSng(CDbl(TextBox44.Text) * CDbl(TextBox45.Text))
            End If
            If NCI = 6 Then
                ReduceMoment = CSng(2 * CDbl(TextBox44.Text) * CDbl(TextBox45.Text))
            End If
            If NCI = 7 Then
                ReduceMoment = CSng(CDbl(TextBox44.Text) * CDbl(TextBox49.Text))
            End If
            ' The product passes through Single first, so large or long decimal values are rounded
            ' to Single precision before they are turned into text.
            value14 = ReduceMoment.ToString

            Dim sqlm3 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Dim cmd_Material7 As New OleDb.OleDbCommand(sqlm3, myConn)
            cmd_Material7.CommandType = CommandType.Text
            cmd_Material7.Parameters.AddWithValue("@Value1", If(Range, ""))
            cmd_Material7.Parameters.AddWithValue("@Value2", value11)
            cmd_Material7.Parameters.AddWithValue("@Value3", value10)
            cmd_Material7.Parameters.AddWithValue("@Value4", value14)
            cmd_Material7.Parameters.AddWithValue("@Value5", value16)
            cmd_Material7.Parameters.AddWithValue("@Value6", value19)
            cmd_Material7.Parameters.AddWithValue("@Value7", value20)
            cmd_Material7.Parameters.AddWithValue("@Value8", value130)
            cmd_Material7.Parameters.AddWithValue("@Value9", If(A, ""))
            cmd_Material7.Parameters.AddWithValue("@Value10", If(B, ""))
            cmd_Material7.Parameters.AddWithValue("@Value11", If(C, ""))
            cmd_Material7.Parameters.AddWithValue("@Value12", If(D, ""))
            cmd_Material7.Parameters.AddWithValue("@Value37", If(Names, ""))
            cmd_Material7.Parameters.AddWithValue("@Project_Name", pn)
            cmd_Material7.Parameters.AddWithValue("@Material_Type", Material_Type)
            cmd_Material7.Parameters.AddWithValue("@MAT_Num", NCI.ToString)
            myConn.Open()
            cmd_Material7.ExecuteNonQuery()
            myConn.Close()
        Next

        '*****Update Element table
        Dim Value1Ele1 As Double
        ' Half of TextBox10 goes into Value12 of IE3DBEAM elements 1 to 4. For example, 30 writes
        ' "15".
        Value1Ele1 = Val(TextBox10.Text) / 2
        Element_Type = "IE3DBEAM"
        For Element_ID = 1 To 4
            Dim sqlL3 As String = "UPDATE Element SET Value12 = ? Where Project_Name = ? AND Element_Type = ? AND ELE_Num = ?"
            Dim cmdL3 As New OleDb.OleDbCommand(sqlL3, myConn)
            cmdL3.CommandType = CommandType.Text
            cmdL3.Parameters.AddWithValue("@Value12", Value1Ele1.ToString)
            cmdL3.Parameters.AddWithValue("@Project_Name", pn)
            cmdL3.Parameters.AddWithValue("@Element_Type", Element_Type)
            cmdL3.Parameters.AddWithValue("@ELE_Num", Element_ID.ToString)
            myConn.Open()
            cmdL3.ExecuteNonQuery()
            myConn.Close()
        Next

        '*****Update table SOL01_Joint for Apply load distribution 1
        Dim CompValue1 As String
        Dim CompNum1 As String
        CompValue1 = Nothing
        CompNum1 = Nothing
        ' Joints 5 to 10 take the negated values of TextBox78, TextBox69 to TextBox72 and
        ' TextBox79, in that order. For example, 12 is stored as "-12".
        For Load_IDO = 5 To 10
            If Load_IDO = 5 Then
                CompValue1 = (-Val(TextBox78.Text)).ToString
                CompNum1 = "5"
            End If
            If Load_IDO = 6 Then
                CompValue1 = (-Val(TextBox69.Text)).ToString
                CompNum1 = "6"
            End If
            If Load_IDO = 7 Then
                CompValue1 = (-Val(TextBox70.Text)).ToString
                CompNum1 = "7"
            End If
            If Load_IDO = 8 Then
                CompValue1 = (-Val(TextBox71.Text)).ToString
                CompNum1 = "8"
            End If
            If Load_IDO = 9 Then
                CompValue1 = (-Val(TextBox72.Text)).ToString
                CompNum1 = "9"
            End If
            If Load_IDO = 10 Then
                CompValue1 = (-Val(TextBox79.Text)).ToString
                CompNum1 = "10"

            End If
            Dim sqlJ1 As String = "UPDATE SOL01_Joint SET SOL01_Joint.VALUE = ? Where Project_Name = ? AND Joint_ID = ?"
            Dim cmdJ1 As New OleDb.OleDbCommand(sqlJ1, myConn)
            cmdJ1.CommandType = CommandType.Text
            cmdJ1.Parameters.AddWithValue("@VALUE", CompValue1)
            cmdJ1.Parameters.AddWithValue("@Project_Name", pn)
            cmdJ1.Parameters.AddWithValue("@Joint_ID", CompNum1)
            myConn.Open()
            cmdJ1.ExecuteNonQuery()
            myConn.Close()
        Next


        '*****Delete table Element
        Dim sqls3 As String = "Delete * from SOL01_Element Where Project_Name = ?"
        Dim cmd_element_d As New OleDb.OleDbCommand(sqls3, myConn)
        cmd_element_d.Parameters.AddWithValue("@Project_Name", pn)
        myConn.Open()
        cmd_element_d.ExecuteNonQuery()
        myConn.Close()


        '*****Add values to table SOL01_element for concentrated load distribution 1 on page 5
        Dim Load_Type_FZ As String
        Dim Load_Code_ID, Load_Code_Value As String
        ' The single quotes are part of the stored text, as they are for 'FZ' and 'UNIF'.
        Load_Type1 = "'CONC'"
        Load_Code_ID = Nothing
        Load_Code_Value = Nothing
        Load_Type_FZ = "Force in laocal element's Z direction"

        Dim cupc1 As New Instruct.AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        ' Each dead-load row is placed on one of elements 5 to 9 by comparing its location with
        ' the span boundaries. Load_Code_Value is the position within that element as a fraction
        ' with four decimals.
        For Load_IDO = 0 To RowNum - 1
            Load_Location = CDbl(Me.DeadLoadDataGridView.Rows.Item(Load_IDO).Cells(3).Value)
            ' For a location left of the origin the fraction is measured from joint 5. For
            ' example, Span0 = 10 and a location of -4 give element 5 at 0.6000.
            If Load_Location < 0 Then
                Load_ID = 5
                ' The magnitude in cell 2 is stored negated, matching the sign used for the joint
                ' loads above.
                Load_Code_ID = (-Me.DeadLoadDataGridView.Rows.Item(Load_IDO).Cells(2).Value).ToString
                Load_Code_Value = (String.Format("{0:0.0000}", ((Span0 + Load_Location) / Span0)))
            End If
            ' For example, Span1 = 20 and a location of 5 give element 6 at 0.2500. A location
            ' exactly on a boundary goes to the element that starts there.
            If Load_Location >= 0 And Load_Location < Span1 Then
                Load_ID = 6
                Load_Code_ID = (-Me.DeadLoadDataGridView.Rows.Item(Load_IDO).Cells(2).Value).ToString
                Load_Code_Value = (String.Format("{0:0.0000}", (Load_Location / Span1)))
            End If
            If Load_Location >= Span1 And Load_Location < Span1 + Span2 Then
                Load_ID = 7
                Load_Code_ID = (-Me.DeadLoadDataGridView.Rows.Item(Load_IDO).Cells(2).Value).ToString
                Load_Code_Value = (String.Format("{0:0.0000}", ((Load_Location - Span1) / Span2)))
            End If
            If Load_Location >= Span1 + Span2 And Load_Location < Span1 + Span2 + Span3 Then
                Load_ID = 8
                Load_Code_ID = (-Me.DeadLoadDataGridView.Rows.Item(Load_IDO).Cells(2).Value).ToString
                Load_Code_Value = (String.Format("{0:0.0000}", ((Load_Location - Span1 - Span2) / Span3)))
            End If
            ' Only this last range includes its upper end, so a load at the far end maps to
            ' element 9 at 1.0000.
            If Load_Location >= Span1 + Span2 + Span3 And Load_Location <= Span1 + Span2 + Span3 + Span4 Then
                Load_ID = 9
                Load_Code_ID = (-Me.DeadLoadDataGridView.Rows.Item(Load_IDO).Cells(2).Value).ToString
                Load_Code_Value = (String.Format("{0:0.0000}", ((Load_Location - Span1 - Span2 - Span3) / Span4)))
            End If

            cupc1.Insert(pn, 1, Load_ID, 0, 0, Load_Type1, "Concentrated Load", "'FZ'", Load_Type_FZ, Load_Code_ID, Load_Code_Value, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' *****Add values to table SOL01_element for uniform load distribution 1 on page 5
        Load_Type1 = "'UNIF'"
        ' Elements 5 to 9 each get one uniform load from TextBox73 to TextBox77, negated. For
        ' example, 2.5 is stored as "-2.5".
        For Load_IDO = 5 To 9
            Select Case Load_IDO
                Case 5
                    Load_Code_ID = (-Val(TextBox73.Text)).ToString
                Case 6
                    Load_Code_ID = (-Val(TextBox74.Text)).ToString
                Case 7
                    Load_Code_ID = (-Val(TextBox75.Text)).ToString
                Case 8
                    Load_Code_ID = (-Val(TextBox76.Text)).ToString
                Case 9
                    Load_Code_ID = (-Val(TextBox77.Text)).ToString
            End Select
            ' The loop counter is used directly as the element ID. The fraction column is left
            ' Nothing because a uniform load has no position.
            cupc1.Insert(pn, 1, Load_IDO, 0, 0, Load_Type1, "Uniform Load", "'FZ'", Load_Type_FZ, Load_Code_ID, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        '*****Dead Load page 3 for deadload update table SOL04_Joint and SOL04_Factor
        Dim SOL04_Joint_ID As String
        Dim SOL04_Value As String
        ' Joint 21 is the same joint written on the eleventh coordinate pass. TextBox11 is stored
        ' as its value and also ends the step text below.
        SOL04_Joint_ID = "21"
        SOL04_Value = TextBox11.Text
        Dim sqls4 As String = "UPDATE SOL04_Joint SET SOL04_VALUE = ? Where Project_Name = ? AND SOL04_Joint_ID = ?"
        Dim cmdS4 As New OleDb.OleDbCommand(sqls4, myConn)
        cmdS4.CommandType = CommandType.Text
        cmdS4.Parameters.AddWithValue("@SOL04_VALUE", SOL04_Value)
        cmdS4.Parameters.AddWithValue("@Project_Name", pn)
        cmdS4.Parameters.AddWithValue("@SOL04_Joint_ID", SOL04_Joint_ID)
        myConn.Open()
        cmdS4.ExecuteNonQuery()
        myConn.Close()

        Dim SOL04_STEP As String
        ' For example, TextBox11 = "5" gives "DISP. FROM  0  TO  5", with the double spaces kept.
        SOL04_STEP = "DISP. FROM  0  TO  " & SOL04_Value
        Dim SOL04_N As String = ComboBox5.Text
        Dim sqlf4 As String = "UPDATE SOL04_Factor SET SOL04Factor_STEP = ?, SOL04Factor_N = ? Where Project_Name = ?"
        Dim cmdf4 As New OleDb.OleDbCommand(sqlf4, myConn)
        cmdf4.CommandType = CommandType.Text
        cmdf4.Parameters.AddWithValue("@SOL04Factor_STEP", SOL04_STEP)
        cmdf4.Parameters.AddWithValue("@SOL04Factor_N", SOL04_N)
        cmdf4.Parameters.AddWithValue("@Project_Name", pn)
        myConn.Open()
        cmdf4.ExecuteNonQuery()
        myConn.Close()

        Finally
            ' This runs on every exit, including the validation Exit Sub paths, so an exception
            ' thrown between Open and Close still leaves myConn closed.
            If myConn.State = ConnectionState.Open Then myConn.Close()
        End Try
    End Sub
End Class
