Imports System.Data.OleDb
Imports System.Math


Partial Public Class SELLEZOFix4PDHForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    Friend WithEvents Value1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents F5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents F4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents F3TextBox As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Validates the dead-load locations, then updates project info, coordinates, materials,
    ''' elements and loads, and finally the displacement settings. Each step is written in its own
    ''' statement.
    ''' </summary>
    Private Sub saveOld()
        Dim ilocate As Integer
        Dim Joint_Num As Integer
        Dim ss As Single
        ' Every WHERE clause below keys on the form caption, so the caption must equal the stored
        ' Project_Name or no rows are updated.
        pn = Me.Text

        Dim n, tn, sql, Material_Type, Element_Type, maxEld, iWrite As String
        Dim val1, val2, val3, val4, val5, val6, val7, val8, val9, val10, val11, val12, val37 As String
        Dim AddingNewCommand, myCommand, fbaCMmd, mcidCmd As OleDbCommand
        Dim MAT_Num, ELE_Num, Integer2, stepNum As Integer
        Dim m1, n1, r1, rectLen, rectWidth, diameter, skewAngleD, skewAngleF As Double


        'Get Project Info
        m1 = Val(TextBox1.Text)
        n1 = Val(TextBox2.Text)
        r1 = Val(TextBox5.Text)
        rectLen = Val(TextBox6.Text)
        rectWidth = Val(TextBox7.Text)
        diameter = Val(TextBox8.Text)
        skewAngleD = Val(TextBox9.Text)

        ' Get Coordinates

        Dim X2 As Double
        X2 = Val(XsTextBox.Text)
        Dim Y2 As Double
        Y2 = Val(EsTextBox.Text)

        ' Get dead load
        Integer2 = DeadLoadDataGridView.RowCount - 1
        Dim I3 As Integer = 0

        ' Integer2 is RowCount minus one and the loop stops at Integer2 - 1, so the last grid row
        ' is never read. The insert loop below uses the same bound.
        While I3 <= Integer2 - 1
            ' CDbl throws on text that is not numeric. Because this loop runs first, a bad cell
            ' stops the save before anything is written.
            skewAngleF = CDbl(DeadLoadDataGridView.Rows(I3).Cells(3).Value)
            ' The upper limit is the x of joint 10, the far end of the model. For example, 10 + 20
            ' + 20 + 10 rejects any Ri above 60. Only the upper bound is checked here, because
            ' negative Ri values are placed on element 5 later.
            If skewAngleF > rectLen + rectWidth + diameter + skewAngleD Then
                Dim maxbtm As Double = rectLen + rectWidth + diameter + skewAngleD
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be greater than " & maxbtm & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                ' This validation runs before any database write, so a rejected row leaves every
                ' table untouched. saveOldFail is only ever set to 1 in this method and is never
                ' cleared, so the caller has to reset it.
                saveOldFail = 1
                GoTo LL
            End If
            I3 += 1
        End While

        ' Get Project Info
        n = ModelRichTextBox.Text
        tn = TitleRichTextBox.Text

        ' Get SOL 01 Step
        stepNum = 19

        ' The stored count is the number of dead-load rows read plus 5. For example, a grid with
        ' RowCount 4 gives Integer2 = 3 and stores "8".
        maxEld = (Integer2 + 5).ToString
        iWrite = ComboBox6.Text

        ' OLE DB binds ? placeholders by position, not by name. Parameters must be added in the
        ' same order as the placeholders in the SQL text, here and in every later command.
        sql = "UPDATE Project_Info SET Model = ?, Title = ?, SOL01_MAXELD = ?, SOL04_IWRITE = ? Where Project_Name = ?"
        myCommand = New OleDbCommand(sql, myConn)
        myCommand.CommandType = CommandType.Text
        myCommand.Parameters.AddWithValue("@Model", n)
        myCommand.Parameters.AddWithValue("@Title", tn)
        myCommand.Parameters.AddWithValue("@SOL01_MAXELD", maxEld)
        myCommand.Parameters.AddWithValue("@SOL04_IWRITE", iWrite)
        myCommand.Parameters.AddWithValue("@Project_Name", pn)
        ' Each statement opens and closes the shared connection and commits on its own. An
        ' exception partway through leaves the earlier updates in place. Open throws if the
        ' connection is already open, so every Open must be paired with a Close.
        myConn.Open()
        myCommand.ExecuteNonQuery()
        myConn.Close()

        ' Input Coordinates
        Dim xVal, yVal, zVal As Double
        Dim K As Integer
        ' The 19 passes write joints 1 to 18 and then joint 21. Joints 19 and 20 are not touched
        ' here.
        For K = 1 To stepNum
            If K = 1 Then
                Joint_Num = 1
                xVal = 0
                yVal = 0
                zVal = -m1
            End If
            If K = 2 Then
                Joint_Num = 2
                xVal = rectLen
                yVal = 0
                zVal = -m1
            End If
            If K = 3 Then
                Joint_Num = 3
                xVal = rectLen + rectWidth
                yVal = 0
                zVal = -m1
            End If
            If K = 4 Then
                Joint_Num = 4
                xVal = rectLen + rectWidth + diameter
                yVal = 0
                zVal = -m1
            End If
            If K = 5 Then
                Joint_Num = 5
                xVal = -r1
                yVal = 0
                zVal = 0
            End If
            If K = 6 Then
                Joint_Num = 6
                xVal = 0
                yVal = 0
                zVal = 0
            End If
            If K = 7 Then
                Joint_Num = 7
                xVal = rectLen
                yVal = 0
                zVal = 0
            End If
            If K = 8 Then
                Joint_Num = 8
                xVal = rectLen + rectWidth
                yVal = 0
                zVal = 0
            End If
            If K = 9 Then
                Joint_Num = 9
                xVal = rectLen + rectWidth + diameter
                yVal = 0
                zVal = 0
            End If
            If K = 10 Then
                Joint_Num = 10
                xVal = rectLen + rectWidth + diameter + skewAngleD
                yVal = 0
                zVal = 0
            End If
            If K = 11 Then
                Joint_Num = 11
                xVal = 0
                yVal = 0
                zVal = -(m1 - n1)
            End If
            If K = 12 Then
                Joint_Num = 12
                xVal = rectLen
                yVal = 0
                zVal = -(m1 - n1)
            End If
            If K = 13 Then
                Joint_Num = 13
                xVal = rectLen + rectWidth
                yVal = 0
                zVal = -(m1 - n1)
            End If
            If K = 14 Then
                Joint_Num = 14
                xVal = rectLen + rectWidth + diameter
                yVal = 0
                zVal = -(m1 - n1)
            End If
            If K = 15 Then
                Joint_Num = 15
                xVal = rectLen
                yVal = 0
                ' Joints 15 to 18 scale the middle depth by a fraction of the base length. For
                ' example, m1 = 10, n1 = 2, rectLen = 10 and rectWidth = diameter = 20 gives z =
                ' -8 * 40 / 50 = -6.4. If the sum is 0, Double division yields Infinity or NaN
                ' rather than an exception.
                zVal = -(m1 - n1) * (rectWidth + diameter) / (rectLen + rectWidth + diameter)
            End If
            If K = 16 Then
                Joint_Num = 16
                xVal = rectLen
                yVal = 0
                zVal = -(m1 - n1) * rectLen / (rectLen + rectWidth + diameter)
            End If
            If K = 17 Then
                Joint_Num = 17
                xVal = rectLen + rectWidth
                yVal = 0
                zVal = -(m1 - n1) * (rectLen + rectWidth) / (rectLen + rectWidth + diameter)
            End If
            If K = 18 Then
                Joint_Num = 18
                xVal = rectLen + rectWidth
                yVal = 0
                zVal = -(m1 - n1) * diameter / (rectLen + rectWidth + diameter)
            End If
            If K = 19 Then
                ' The last pass maps to Joint_ID 21, not 19, using the XsTextBox and EsTextBox
                ' values. Output_Step below refers to this same joint.
                Joint_Num = 21
                xVal = X2
                yVal = 0
                zVal = Y2
            End If

            ' These are UPDATEs only, so each Coordinates row for the project must already exist.
            ' A missing row is skipped silently because ExecuteNonQuery just affects 0 rows.
            sql = "UPDATE Coordinates SET X = ?, Y = ?, Z = ? Where Project_Name = ? AND Joint_ID = ?"
            myCommand = New OleDbCommand(sql, myConn)
            myCommand.CommandType = CommandType.Text
            myCommand.Parameters.AddWithValue("@X", xVal)
            myCommand.Parameters.AddWithValue("@Y", yVal)
            myCommand.Parameters.AddWithValue("@Z", zVal)
            myCommand.Parameters.AddWithValue("@Project_Name", pn)
            myCommand.Parameters.AddWithValue("@Joint_ID", Joint_Num)
            myConn.Open()
            myCommand.ExecuteNonQuery()
            myConn.Close()
        Next


        ' Input Material
        Material_Type = "3D-BEAM"
        MAT_Num = 1
        val1 = TextBox37.Text
        val2 = TextBox38.Text
        val3 = TextBox41.Text
        val4 = "0"
        val5 = "0"

        Dim a4 As Double = Val(TextBox40.Text)
        Dim b4 As Double = Val(TextBox40.Text)
        Dim c4 As Double = a4 + b4

        sql = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
        AddingNewCommand = New OleDbCommand(sql, myConn)
        AddingNewCommand.CommandType = CommandType.Text
        AddingNewCommand.Parameters.AddWithValue("@Value1", val1)
        AddingNewCommand.Parameters.AddWithValue("@Value2", val2)
        AddingNewCommand.Parameters.AddWithValue("@Value3", val3)
        AddingNewCommand.Parameters.AddWithValue("@Value4", val4)
        AddingNewCommand.Parameters.AddWithValue("@Value5", val5)
        AddingNewCommand.Parameters.AddWithValue("@Value6", c4.ToString)
        AddingNewCommand.Parameters.AddWithValue("@Value7", a4.ToString)
        AddingNewCommand.Parameters.AddWithValue("@Value8", b4.ToString)
        AddingNewCommand.Parameters.AddWithValue("@Project_Name", pn)
        AddingNewCommand.Parameters.AddWithValue("@Material_Type", Material_Type)
        AddingNewCommand.Parameters.AddWithValue("@MAT_Num", MAT_Num.ToString)
        myConn.Open()
        AddingNewCommand.ExecuteNonQuery()
        myConn.Close()

        ' Input Material Interaction
        Material_Type = "IA_BILN"
        val1 = Nothing
        val2 = Nothing
        val3 = Nothing
        val4 = Nothing
        val5 = Nothing
        val6 = "-1"
        val7 = "-1"
        val8 = Nothing
        val9 = Nothing
        val10 = Nothing
        val11 = Nothing
        val12 = Nothing
        val37 = Nothing

        val2 = TextBox43.Text
        val3 = TextBox44.Text
        val4 = TextBox45.Text
        val5 = TextBox46.Text
        val8 = TextBox47.Text

        ' If the combo text matches neither option, val1 and val37 stay Nothing and are written as
        ' empty strings.
        If ComboBox4.Text = "No Interaction" Then
            val1 = "1"
            val37 = "Bilinear Material Property"
        ElseIf ComboBox4.Text = "Plastic Moment-Axial Load Interaction" Then
            val1 = "4"
            val37 = "Reduced Plastic Moment (based on interaction P-My curve)"
        End If
        val9 = TextBox50.Text
        val10 = TextBox51.Text
        val11 = TextBox66.Text
        val12 = TextBox67.Text


        ' Materials 2 and 3 receive identical interaction values.
        For MAT_Num = 2 To 3
            sql = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            AddingNewCommand = New OleDbCommand(sql, myConn)
            AddingNewCommand.CommandType = CommandType.Text
            ' Nothing is replaced by an empty string so that every placeholder receives a value.
            AddingNewCommand.Parameters.AddWithValue("@Value1", If(val1, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value2", If(val2, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value3", If(val3, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value4", If(val4, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value5", If(val5, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value6", If(val6, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value7", If(val7, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value8", If(val8, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value9", If(val9, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value10", If(val10, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value11", If(val11, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value12", If(val12, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value37", If(val37, ""))
            AddingNewCommand.Parameters.AddWithValue("@Project_Name", pn)
            AddingNewCommand.Parameters.AddWithValue("@Material_Type", Material_Type)
            AddingNewCommand.Parameters.AddWithValue("@MAT_Num", MAT_Num.ToString)
            myConn.Open()
            AddingNewCommand.ExecuteNonQuery()
            myConn.Close()

        Next

        ' Input Rest Material
        Material_Type = "IA_BILN"
        val1 = "0"
        val2 = "0"
        val3 = "1"
        val5 = "0"
        val6 = "0"
        val7 = "0"
        val8 = "-1"
        val9 = Nothing
        val10 = Nothing
        val11 = Nothing
        val12 = Nothing
        val37 = "Elastic Material Property"

        ' Based on the MAT's number, but I have to start with 4th
        For MAT_Num = 4 To 7
            If MAT_Num = 4 Or MAT_Num = 5 Then
                ' This multiplies strings, which relies on implicit numeric conversion. Unlike
                ' Val, it throws on non-numeric text, and ss is a Single. For example, 50 and 2
                ' give 100 for materials 4 and 5, 200 for material 6, and 50 times TextBox49 for
                ' material 7.
                ss = TextBox44.Text * TextBox45.Text
            ElseIf MAT_Num = 6 Then
                ss = 2 * TextBox44.Text * TextBox45.Text
            ElseIf MAT_Num = 7 Then
                ss = TextBox44.Text * TextBox49.Text
            End If

            val4 = ss.ToString
            sql = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            AddingNewCommand = New OleDbCommand(sql, myConn)
            AddingNewCommand.CommandType = CommandType.Text
            AddingNewCommand.Parameters.AddWithValue("@Value1", If(val1, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value2", If(val2, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value3", If(val3, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value4", If(val4, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value5", If(val5, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value6", If(val6, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value7", If(val7, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value8", If(val8, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value9", If(val9, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value10", If(val10, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value11", If(val11, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value12", If(val12, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value37", If(val37, ""))
            AddingNewCommand.Parameters.AddWithValue("@Project_Name", pn)
            AddingNewCommand.Parameters.AddWithValue("@Material_Type", Material_Type)
            AddingNewCommand.Parameters.AddWithValue("@MAT_Num", MAT_Num.ToString)
            myConn.Open()
            AddingNewCommand.ExecuteNonQuery()
            myConn.Close()

        Next

        'Input Brace Material
        Material_Type = "BRACE"
        val1 = Nothing
        val2 = Nothing
        val3 = Nothing
        val4 = Nothing
        val5 = Nothing
        val6 = Nothing
        val7 = "-1"
        For MAT_Num = 8 To 9
            If MAT_Num = 8 Then
                val1 = F1TextBox.Text
                val2 = F2TextBox.Text
                val3 = F3TextBox.Text
                val4 = F4TextBox.Text
                ' Indices 0 and 1 both map to code 1 and index 2 maps to code 2. With no
                ' selection, val5 keeps its earlier value: empty for material 8, and material 8's
                ' code for material 9.
                If ComboBox7.SelectedIndex = 0 Then
                    val5 = "1"
                End If

                If ComboBox7.SelectedIndex = 1 Then
                    val5 = "1"
                End If

                If ComboBox7.SelectedIndex = 2 Then
                    val5 = "2"
                End If
                val6 = F5TextBox.Text
            End If
            If MAT_Num = 9 Then
                val1 = F8TextBox.Text
                val2 = F9TextBox.Text
                val3 = F10TextBox.Text
                val4 = F11TextBox.Text
                If ComboBox8.SelectedIndex = 0 Then
                    val5 = "1"
                End If
                If ComboBox8.SelectedIndex = 1 Then
                    val5 = "1"
                End If
                If ComboBox8.SelectedIndex = 2 Then
                    val5 = "2"
                End If
                val6 = F12TextBox.Text
            End If
            sql = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            AddingNewCommand = New OleDbCommand(sql, myConn)
            AddingNewCommand.CommandType = CommandType.Text
            AddingNewCommand.Parameters.AddWithValue("@Value1", If(val1, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value2", If(val2, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value3", If(val3, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value4", If(val4, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value5", If(val5, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value6", If(val6, ""))
            AddingNewCommand.Parameters.AddWithValue("@Value7", If(val7, ""))
            AddingNewCommand.Parameters.AddWithValue("@Project_Name", pn)
            AddingNewCommand.Parameters.AddWithValue("@Material_Type", Material_Type)
            AddingNewCommand.Parameters.AddWithValue("@MAT_Num", MAT_Num.ToString)
            myConn.Open()
            AddingNewCommand.ExecuteNonQuery()
            myConn.Close()
        Next

        'Input Element
        Dim L11 As Double = Val(TextBox10.Text) / 2
        Element_Type = "IE3DBEAM"
        For ELE_Num = 1 To 4
            sql = "UPDATE Element SET Value12 = ? Where Project_Name = ? AND Element_Type = ? AND ELE_Num = ?"
            AddingNewCommand = New OleDbCommand(sql, myConn)
            AddingNewCommand.CommandType = CommandType.Text
            AddingNewCommand.Parameters.AddWithValue("@Value12", L11.ToString)
            AddingNewCommand.Parameters.AddWithValue("@Project_Name", pn)
            AddingNewCommand.Parameters.AddWithValue("@Element_Type", Element_Type)
            AddingNewCommand.Parameters.AddWithValue("@ELE_Num", ELE_Num.ToString)
            myConn.Open()
            AddingNewCommand.ExecuteNonQuery()
            myConn.Close()
        Next


        'Input Force
        Dim aaaa As String = Nothing
        Dim jnum As String = Nothing
        Dim I7 As Integer

        For I7 = 5 To 10
            If I7 = 5 Then
                ' Joint loads are stored with the sign flipped. For example, 25 is stored as
                ' "-25". Joints 5 to 10 read TextBox78, 69, 70, 71, 72 and 79, in that order.
                aaaa = (-Val(TextBox78.Text)).ToString
                jnum = "5"
            End If
            If I7 = 6 Then
                aaaa = (-Val(TextBox69.Text)).ToString
                jnum = "6"
            End If
            If I7 = 7 Then
                aaaa = (-Val(TextBox70.Text)).ToString
                jnum = "7"
            End If
            If I7 = 8 Then
                aaaa = (-Val(TextBox71.Text)).ToString
                jnum = "8"
            End If
            If I7 = 9 Then
                aaaa = (-Val(TextBox72.Text)).ToString
                jnum = "9"
            End If
            If I7 = 10 Then
                aaaa = (-Val(TextBox79.Text)).ToString
                jnum = "10"
            End If

            sql = "UPDATE SOL01_Joint SET SOL01_Joint.VALUE = ? Where Project_Name = ? AND Joint_ID = ?"
            AddingNewCommand = New OleDbCommand(sql, myConn)
            AddingNewCommand.CommandType = CommandType.Text
            AddingNewCommand.Parameters.AddWithValue("@VALUE", aaaa)
            AddingNewCommand.Parameters.AddWithValue("@Project_Name", pn)
            AddingNewCommand.Parameters.AddWithValue("@Joint_ID", jnum)
            myConn.Open()
            AddingNewCommand.ExecuteNonQuery()
            myConn.Close()
        Next

        Dim Command3 As OleDbCommand
        Dim sql3 As String
        ' Old element loads for the project are deleted first, so a repeated save replaces the
        ' concentrated and uniform loads instead of adding to them.
        sql3 = "Delete * from SOL01_Element Where Project_Name = ?"
        Command3 = New OleDbCommand(sql3, myConn)
        Command3.Parameters.AddWithValue("@Project_Name", pn)
        myConn.Open()
        Command3.ExecuteNonQuery()
        myConn.Close()
        Dim I As Integer = 0
        ' The single quotes are part of the stored text, in the same way as with 'FZ' and 'UNIF'.
        Material_Type = "'CONC'"
        Dim AAATest_ele_num As Integer = 5
        Dim One_Value As String = Nothing
        Dim Two_Value As String = Nothing
        Dim V14 As String = "Force in laocal element's Z direction"
        Dim AAATestP As New AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        ' Starting to define Dead Load Value
        While I <= Integer2 - 1
            Dim PPPP As Double = CDbl(DeadLoadDataGridView.Rows(I).Cells(3).Value)

            If PPPP < 0 Then
                ilocate = AAATest_ele_num
                One_Value = (-DeadLoadDataGridView.Rows(I).Cells(2).Value).ToString
                Two_Value = String.Format("{0:0.0000}", (r1 + PPPP) / r1)
            End If


            If PPPP > 0 And PPPP < rectLen Then
                ilocate = AAATest_ele_num + 1
                One_Value = (-DeadLoadDataGridView.Rows(I).Cells(2).Value).ToString
                Two_Value = String.Format("{0:0.0000}", (PPPP) / rectLen)
            End If

            If PPPP > rectLen And PPPP < rectLen + rectWidth Then
                ilocate = AAATest_ele_num + 2
                One_Value = (-DeadLoadDataGridView.Rows(I).Cells(2).Value).ToString
                Two_Value = String.Format("{0:0.0000}", (PPPP - rectLen) / rectWidth)
            End If

            If PPPP > rectLen + rectWidth And PPPP < rectLen + rectWidth + diameter Then
                ilocate = AAATest_ele_num + 3
                One_Value = (-DeadLoadDataGridView.Rows(I).Cells(2).Value).ToString
                Two_Value = String.Format("{0:0.0000}", (PPPP - rectLen - rectWidth) / diameter)
            End If

            If PPPP > rectLen + rectWidth + diameter And PPPP < rectLen + rectWidth + diameter + skewAngleD Then
                ilocate = AAATest_ele_num + 4
                One_Value = (-DeadLoadDataGridView.Rows(I).Cells(2).Value).ToString
                Two_Value = String.Format("{0:0.0000}", (PPPP - rectLen - rectWidth - diameter) / skewAngleD)
            End If
            AAATestP.Insert(pn, 1, ilocate, 0, 0, Material_Type, "Concentrated Load", "'FZ'", V14, One_Value, Two_Value, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
            I = I + 1
        End While

        'Input Uniformly Distributed Load
        Material_Type = "'UNIF'"
        Dim JJ As Integer

        ' Elements 5 to 9 get one uniform load each, which is the same element range the dead
        ' loads are placed on. Values are sign-flipped as with the joint loads.
        For JJ = 5 To 9
            Select Case JJ
                Case 5
                    One_Value = (-Val(TextBox73.Text)).ToString
                Case 6
                    One_Value = (-Val(TextBox74.Text)).ToString
                Case 7
                    One_Value = (-Val(TextBox75.Text)).ToString
                Case 8
                    One_Value = (-Val(TextBox76.Text)).ToString
                Case 9
                    One_Value = (-Val(TextBox77.Text)).ToString
            End Select

            AAATestP.Insert(pn, 1, JJ, 0, 0, Material_Type, "Uniform Load", "'FZ'", V14, One_Value, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        'Input Maximum Displacement
        Dim Output_Step, Output_Value, Sol04_Step, Sol04_N As String
        ' "21" is the Joint_ID whose coordinates come from XsTextBox and EsTextBox.
        Output_Step = "21"
        Output_Value = TextBox11.Text

        sql = "UPDATE SOL04_Joint SET SOL04_VALUE = ? Where Project_Name = ? AND SOL04_Joint_ID = ?"
        mcidCmd = New OleDbCommand(sql, myConn)
        mcidCmd.CommandType = CommandType.Text
        mcidCmd.Parameters.AddWithValue("@SOL04_VALUE", Output_Value)
        mcidCmd.Parameters.AddWithValue("@Project_Name", pn)
        mcidCmd.Parameters.AddWithValue("@SOL04_Joint_ID", Output_Step)
        myConn.Open()
        mcidCmd.ExecuteNonQuery()
        myConn.Close()

        ' Step
        Sol04_Step = "DISP. FROM  0  TO  " & Output_Value

        Sol04_N = ComboBox5.Text

        ' Input SOL 04 Factor
        sql = "UPDATE SOL04_Factor SET SOL04Factor_STEP = ?, SOL04Factor_N = ? Where Project_Name = ?"
        fbaCMmd = New OleDbCommand(sql, myConn)
        fbaCMmd.CommandType = CommandType.Text
        fbaCMmd.Parameters.AddWithValue("@SOL04Factor_STEP", Sol04_Step)
        fbaCMmd.Parameters.AddWithValue("@SOL04Factor_N", Sol04_N)
        fbaCMmd.Parameters.AddWithValue("@Project_Name", pn)
        myConn.Open()
        fbaCMmd.ExecuteNonQuery()
        myConn.Close()
' This is the jump target when validation fails. Everything after the check is skipped.
LL:
    End Sub
End Class
