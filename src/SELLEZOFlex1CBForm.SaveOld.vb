' Reads the pier cap form's text boxes, combo boxes and grids and writes them into one project's
' rows of an OleDb database: project info, joint coordinates, beam, hinge, spring and point
' materials, one element length, joint loads, element loads and the displacement-control settings.
' The caption is copied into pn first, and every statement filters on it. Dead-load locations are
' checked before anything is written. After that, each statement opens and closes the shared
' myConn around its own execution, except the SOL01_Element inserts, which go through a typed
' table adapter. Most steps are UPDATEs, so the matching rows must already exist for them to
' change anything; SOL01_Element is the one table that is cleared and rebuilt.
Imports System.Data.OleDb

Partial Public Class SELLEZOFlex1CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' On a rejected location the method sets saveOldFail to 1 and returns; nothing in this method
    ''' ever sets it back to 0.
    ''' </summary>
    Private Sub saveOld()

        ' The form caption is the project key, so every UPDATE, DELETE and insert below acts on
        ' the rows whose Project_Name equals the current title text.
        pn = Me.Text

        ' ***************************************************************
        ' *  Step 1: modify the data in Database
        ' * 
        ' * This is done by reading values from different components and use them 
        ' * to modify the values in the tables of the project.
        ' * ***************************************************************

        Dim myParComjoint As OleDbCommand
        Dim myParComMaterial As OleDbCommand
        Dim myParComProJoint As OleDbCommand
        Dim myParComProElement As OleDbCommand
        Dim myParComSOL01Element As OleDbCommand

        ' *******************************************
        ' *  Step1.2.1  Read Data from the form
        ' *******************************************

        Dim Pu As Double ' Input data: axial load
        ' Val reads only the leading numeric part with a period as the decimal mark, so "12.5kN"
        ' gives 12.5 and empty or non-numeric text gives 0.
        Pu = Val(TextBox1.Text)
        ' Pi_X and Pu_X bound the allowed dead-load locations and later become the X coordinates
        ' of joints 5 and 7, on either side of joint 6 at the origin.
        Dim Pi_X As Double = Val(TextBox5.Text)
        Dim Pu_X As Double = Val(TextBox6.Text)

        Dim Pdl As Double ' Dead Load on the Pier Cap
        Dim Hc As Double

        ' The count leaves out the grid's last row; both the validation loop and the
        ' concentrated-load insert loop use this same count.
        Dim nJoint As Integer = DeadLoadDataGridView.RowCount - 1

        Dim kdead As Integer = 0
        Dim Loc_Ri As Double
        Dim Loc_Ri2 As Double
        ' Hc and Pdl become the X and Z coordinates of joint 21; the EsTextBox value is also added
        ' into the hinge axial load further down.
        Hc = Val(XsTextBox.Text)
        Pdl = Val(EsTextBox.Text)

        ' Every location is checked before the first write, so a rejected save leaves all
        ' tables unchanged. A location from -Pi_X to Pu_X passes; negative locations are
        ' stored as load case 2 further down.
        For kSOL01 = 0 To nJoint - 1

            ' The cell value is converted to Double implicitly, so an empty or non-numeric cell
            ' raises a cast error here instead of showing the message.
            Loc_Ri = DeadLoadDataGridView.Rows(kSOL01).Cells(3).Value
            If Loc_Ri < -Pi_X Then
                ' The message shows the negated Pi_X, so Pi_X = 10 reports a lower limit of -10.
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be less than " & -Pi_X & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                saveOldFail = 1
                Exit Sub
            End If

            If Loc_Ri > Pu_X Then
                Loc_Ri2 = Pu_X
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be greater than " & Loc_Ri2 & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                saveOldFail = 1
                Exit Sub
            End If
        Next

        ' *******************************************
        ' *  Step 1.2.1 : Model Data 
        ' * ****************************************

        Dim PS_Model As String         ' OpenSees model section 
        Dim PS_Title As String         ' Description Section
        Dim PS_Solution_STEP As String ' Number of STEP 
        Dim PS_Nodal_DISP As String    ' not used 
        Dim PS_Disp_Cap As String      ' not used 
        Dim PS_CapBeam_SELLEZO As String   ' On:1, Off:0
        Dim PS_DispCtrl_Node As String ' not used 
        Dim PS_DispCtrl_Dir As String  ' not used 
        Dim PS_CorX_include As String  ' not used
        Dim PS_Dead_Load As String     ' not used
        Dim PS_Lateral_Load As String  ' not used
        Dim PS_Num_of_Bent As String   ' not used
        Dim PS_Soil_Spring As String   ' not used
        Dim PS_TL_Option As String     ' not used 
        Dim PS_Spectrum As String      ' not used 
        Dim PS_Column_Length As String ' not used 
        Dim PS_S1_Title As String      ' not used
        Dim PS_Fix_Base As String      ' not used 
        Dim PS_Max_Element As String   ' SOL01_MAXELD
        Dim PS_S2_Step As String       ' not used
        Dim PS_S2_Title As String      ' not used
        Dim PS_Del_Time As String      ' not used 
        Dim PS_Time_Origin As String   ' not used 
        Dim PS_Criterian As String     ' SOL04_IWRITE
        Dim PS_Adjust_K As String      ' not used 
        Dim PS_Ground_MOT As String    ' not used 
        Dim PS_Den_Fac As String       ' not used

        ' strOff0 fills the fourth and fifth arguments of every SOL01_Element insert with "0".
        Const strOff0 As String = "0"

        Dim myCommandString1 As String

        '************ set up information in Pro_info  section
        PS_Model = ModelRichTextBox.Text
        PS_Title = TitleRichTextBox.Text

        '*** set up information in SOL01_SOL04 sections

        PS_Solution_STEP = "5"
        PS_Nodal_DISP = "1"
        PS_Disp_Cap = "3"
        PS_CapBeam_SELLEZO = "0"
        PS_DispCtrl_Node = "1"
        PS_DispCtrl_Dir = "1"
        PS_CorX_include = "7"
        PS_Dead_Load = "3"
        PS_Lateral_Load = "2"
        PS_Num_of_Bent = "1"
        PS_Soil_Spring = "1"
        PS_TL_Option = ".TRUE."
        PS_Spectrum = "Yes"
        PS_Column_Length = "1"
        PS_S1_Title = "APPLY DEAD LOADS AT CAPBEAM"
        PS_Fix_Base = "1"
        ' The count matches the SOL01_Element rows rebuilt below: one concentrated load per
        ' dead-load row plus two uniform loads, so 3 grid rows give "5".
        PS_Max_Element = (nJoint + 2).ToString
        PS_S2_Step = "1"
        PS_S2_Title = "INCREMEMTAL DISPLACEMENT CONTROL AT CAPBEAM"
        PS_Del_Time = "0"
        PS_Time_Origin = "50000"
        PS_Criterian = ComboBox6.Text
        PS_Adjust_K = ".TRUE."
        PS_Ground_MOT = "Yes"
        PS_Den_Fac = "0"


        ' **********Params for DL: Updata the valuei in Pro_info table

        myCommandString1 = "UPDATE Project_Info SET Model = ?, Title = ?, SOL01_MAXELD = ? , SOL04_IWRITE = ? " & _
                      " Where Project_Name = ? "

        ' OleDb matches "?" placeholders by position, not by name, so the AddWithValue calls must
        ' stay in the order of the placeholders in the SQL text.
        myParComjoint = New OleDbCommand(myCommandString1, myConn)
        myParComjoint.Parameters.AddWithValue("?", PS_Model)
        myParComjoint.Parameters.AddWithValue("?", PS_Title)
        myParComjoint.Parameters.AddWithValue("?", PS_Max_Element)
        myParComjoint.Parameters.AddWithValue("?", PS_Criterian)
        myParComjoint.Parameters.AddWithValue("?", pn)

        myParComjoint.CommandType = CommandType.Text
        ' Opening an already open connection throws, so myConn must be closed on entry. An
        ' exception during execution skips the Close and all later steps, while earlier updates
        ' stay written.
        myConn.Open()
        myParComjoint.ExecuteNonQuery()
        myConn.Close()

        ' *******************************************
        ' *  Step 1.2.2 macro joint comes here
        ' * ****************************************
        Dim X_String As String = Nothing
        Dim Y_String As String = Nothing
        Dim Z_String As String = Nothing

        Dim Joint_ID As Integer
        Dim Rx As String = "1"
        Dim Ry As String = "0"
        Dim Rz As String = Nothing
        Dim dx As String = Nothing
        Dim dy As String = Nothing
        Dim dz As String = Nothing

        ' Passes 1 to 5 update joints 1, 5, 6, 7 and 21 in that order; any joint not listed keeps
        ' its stored coordinates.
        For k = 1 To CInt(PS_Solution_STEP)

            If k = 1 Then

                Joint_ID = 1
                ' Assigning a number to these String variables stores current-culture text, and
                ' CDbl reads it back in the same culture before the invariant formatting, so a
                ' comma decimal mark survives the round trip.
                X_String = 0
                Y_String = 0
                ' Joint 1 sits on the vertical axis at Z = -Pu, so TextBox1 = 200 places it at (0,
                ' 0, -200).
                Z_String = -Pu
            End If

            If k = 2 Then

                Joint_ID = 5
                X_String = -Pi_X
                Y_String = 0
                Z_String = 0
            End If

            If k = 3 Then

                Joint_ID = 6
                X_String = 0
                Y_String = 0
                Z_String = 0
            End If

            If k = 4 Then

                Joint_ID = 7
                X_String = Pu_X
                Y_String = 0
                Z_String = 0
            End If

            If k = 5 Then

                ' Joint 21 is the joint that the SOL04_Joint step later assigns the control
                ' displacement to.
                Joint_ID = 21
                X_String = Hc
                Y_String = 0
                Z_String = Pdl
            End If

            ' The coordinates are concatenated into the SQL text in the invariant number format.
            ' Only the project name is passed as a parameter.
            myCommandString1 = "UPDATE Coordinates SET X = " & CDbl(X_String).ToString(System.Globalization.CultureInfo.InvariantCulture) & ", Y = " & CDbl(Y_String).ToString(System.Globalization.CultureInfo.InvariantCulture) & " , Z = " & CDbl(Z_String).ToString(System.Globalization.CultureInfo.InvariantCulture) & "  " & _
                       "Where Project_Name = ? AND Joint_ID = " & Joint_ID & " "

            ' Each pass builds a new command whose only parameter is the project name; the joint
            ' number is written into the SQL text.
            myParComjoint = New OleDbCommand(myCommandString1, myConn)
            myParComjoint.Parameters.AddWithValue("?", pn)

            myParComjoint.CommandType = CommandType.Text '3. Define a command and give it (the SQL string) somewhere to go
            myConn.Open()
            myParComjoint.ExecuteNonQuery()
            myConn.Close()


        Next

        ' *******************************************
        ' *  Step 1.2.3 3D beam material comes here
        ' * ****************************************
        Dim Ele_Type As String
        Dim Ele_Num As Integer

        Ele_Type = Nothing
        Ele_Type = "3D-BEAM"
        Ele_Num = 1

        Dim CapBeam_A, CapBeam_Iy, CapBeam_Iz As String
        Dim CapBeam_f9, CapBeam_f10 As String
        Dim CapBeam_E, CapBeam_G, CapBeam_EG As Double

        ' Area and the two inertias are stored as the raw box text, while E and G below are parsed
        ' with Val and converted back with CStr.
        CapBeam_A = TextBox37.Text
        CapBeam_Iy = TextBox38.Text
        CapBeam_Iz = TextBox41.Text

        CapBeam_f9 = "0"
        CapBeam_f10 = "0"
        CapBeam_E = Val(TextBox40.Text)
        ' E and G are both read from TextBox40, so an entry of 3000 stores Value7 = 3000, Value8 =
        ' 3000 and Value6 = 6000.
        CapBeam_G = Val(TextBox40.Text)
        CapBeam_EG = CapBeam_E + CapBeam_G

        myCommandString1 = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ? " & _
                       "Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"

        myParComMaterial = New OleDbCommand(myCommandString1, myConn)
        myParComMaterial.Parameters.AddWithValue("?", CapBeam_A)
        myParComMaterial.Parameters.AddWithValue("?", CapBeam_Iy)
        myParComMaterial.Parameters.AddWithValue("?", CapBeam_Iz)
        myParComMaterial.Parameters.AddWithValue("?", CapBeam_f9)
        myParComMaterial.Parameters.AddWithValue("?", CapBeam_f10)
        myParComMaterial.Parameters.AddWithValue("?", CStr(CapBeam_EG))
        myParComMaterial.Parameters.AddWithValue("?", CStr(CapBeam_E))
        myParComMaterial.Parameters.AddWithValue("?", CStr(CapBeam_G))
        myParComMaterial.Parameters.AddWithValue("?", pn)
        myParComMaterial.Parameters.AddWithValue("?", Ele_Type)
        ' Material_Type plus MAT_Num select the row, so this statement only touches 3D-BEAM
        ' material 1.
        myParComMaterial.Parameters.AddWithValue("?", CStr(Ele_Num))

        myParComMaterial.CommandType = CommandType.Text '3. Define a command and give it (the SQL string) somewhere to go
        myConn.Open()
        myParComMaterial.ExecuteNonQuery()
        myConn.Close()

        ' *******************************************
        ' *  Step 1.2.4 inelastic hinge material comes here
        ' * ****************************************
        Ele_Type = "HINGE"
        Dim Mat_Zero_A As String = "0"
        Dim Mat_Zero_B As String = "0"
        Dim Mat_Ratio As String = Nothing
        Dim Mat_Flag As String = Nothing
        Dim Mat_Option As String = Nothing
        Dim Mat_Param9 As String = Nothing
        Dim Mat_Param10 As String = Nothing
        Dim Mat_Param11 As String = Nothing
        Dim Mat_Param12 As String = Nothing
        Dim Mat_Param13 As String = Nothing
        Dim Mat_Param14 As String = Nothing
        Dim Mat_Param15 As String = Nothing
        Dim Mat_Param16 As String = Nothing
        Dim Mat_Description As String = Nothing

        ' The hinge axial load is the sum of the TextBox1 and EsTextBox values, parsed again here
        ' rather than reusing Pu and Pdl.
        Dim Hinge_P As Single = CSng(Val(TextBox1.Text) + Val(EsTextBox.Text))
        ' Hinge forces and length come from cells 4 to 8 of the first inelastic grid row; CSng
        ' turns an empty (Nothing) cell into 0.
        Dim Hinge_F1 As Single = CSng(InelasticDataGridView.Rows(0).Cells(5).Value)
        Dim Hinge_F2 As Single = CSng(InelasticDataGridView.Rows(0).Cells(6).Value)
        Dim Hinge_F3 As Single = CSng(InelasticDataGridView.Rows(0).Cells(7).Value)
        Dim Hinge_F4 As Single = CSng(InelasticDataGridView.Rows(0).Cells(8).Value)
        Dim Hinge_Len As Single = CSng(InelasticDataGridView.Rows(0).Cells(4).Value)
        Dim Hinge_Factor As Single = 0.6667F
        ' Worked case: F1 = 2, Len = 10 and P = 50 give Len²/(2P) = 1, so K1 = 2 × (10 − 1) = 18.
        ' With F3 = 3, dK = (3 − 2) × 10 = 10 and K2 = 28.
        Dim Hinge_K1 As Single = Hinge_F1 * (Hinge_Len - Hinge_Len * Hinge_Len / (2.0F * Hinge_P))
        Dim Hinge_dK As Single = (Hinge_F3 - Hinge_F1) * Hinge_Len
        Dim Hinge_K2 As Single = Hinge_K1 + Hinge_dK
        ' Continuing the case with F2 = 100 and F4 = 120: S1 = 100/18 ≈ 5.556 and S2 = 20/10 = 2,
        ' so SRatio ≈ 0.36. Single division by zero, as with P = 0 or F3 = F1, gives infinity or
        ' NaN instead of an error.
        Dim Hinge_S1 As Single = Hinge_F2 / Hinge_K1
        Dim Hinge_S2 As Single = (Hinge_F4 - Hinge_F2) / (Hinge_K2 - Hinge_K1)
        Dim Hinge_SRatio As Single = Hinge_S2 / Hinge_S1

        ' Mat_Ratio is F2/F1 (50 in the case above) and is reused as Value4 for spring materials 4
        ' and 5.
        Mat_Ratio = CStr(Hinge_F2 / Hinge_F1)
        Mat_Flag = CStr(InelasticDataGridView.Rows(0).Cells(9).Value)

        ' ToString is called on cell 12, so the cell must hold a value. Text matching none of the
        ' four options leaves Mat_Option and Mat_Description as Nothing, which are written as
        ' empty strings.
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "No Interaction" Then
            Mat_Option = "0"
            Mat_Description = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            Mat_Option = "1"
            Mat_Description = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            Mat_Option = "2"
            Mat_Description = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering both Interactions" Then
            Mat_Option = "3"
            Mat_Description = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        Mat_Param9 = CStr(InelasticDataGridView.Rows(0).Cells(13).Value)
        Mat_Param10 = CStr(InelasticDataGridView.Rows(0).Cells(14).Value)
        Mat_Param11 = CStr(InelasticDataGridView.Rows(0).Cells(15).Value)
        Mat_Param12 = CStr(InelasticDataGridView.Rows(0).Cells(16).Value)
        Mat_Param13 = CStr(InelasticDataGridView.Rows(0).Cells(17).Value)
        Mat_Param14 = CStr(InelasticDataGridView.Rows(0).Cells(18).Value)
        Mat_Param15 = CStr(InelasticDataGridView.Rows(0).Cells(19).Value)
        Mat_Param16 = CStr(InelasticDataGridView.Rows(0).Cells(20).Value)

        ' Hinge materials 2 and 3 receive identical values; only MAT_Num differs between the two
        ' passes.
        For Ele_Num = 2 To 3

            myCommandString1 = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, " & _
                       "Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? " & _
                       "Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"

            myParComMaterial = New OleDbCommand(myCommandString1, myConn)
            myParComMaterial.Parameters.AddWithValue("?", CStr(Hinge_K1))
            myParComMaterial.Parameters.AddWithValue("?", CStr(Hinge_F2))
            myParComMaterial.Parameters.AddWithValue("?", CStr(Hinge_SRatio))
            myParComMaterial.Parameters.AddWithValue("?", Mat_Zero_A)
            myParComMaterial.Parameters.AddWithValue("?", Mat_Zero_B)
            myParComMaterial.Parameters.AddWithValue("?", Mat_Ratio)
            ' If(x, "") replaces a Nothing string with an empty string, so a parameter value is
            ' always supplied.
            myParComMaterial.Parameters.AddWithValue("?", If(Mat_Flag, ""))
            myParComMaterial.Parameters.AddWithValue("?", If(Mat_Option, ""))
            myParComMaterial.Parameters.AddWithValue("?", If(Mat_Param9, ""))
            myParComMaterial.Parameters.AddWithValue("?", If(Mat_Param10, ""))
            myParComMaterial.Parameters.AddWithValue("?", If(Mat_Param11, ""))
            myParComMaterial.Parameters.AddWithValue("?", If(Mat_Param12, ""))
            myParComMaterial.Parameters.AddWithValue("?", If(Mat_Param13, ""))
            myParComMaterial.Parameters.AddWithValue("?", If(Mat_Param14, ""))
            myParComMaterial.Parameters.AddWithValue("?", If(Mat_Param15, ""))
            myParComMaterial.Parameters.AddWithValue("?", If(Mat_Param16, ""))
            myParComMaterial.Parameters.AddWithValue("?", If(Mat_Description, ""))
            myParComMaterial.Parameters.AddWithValue("?", pn)
            myParComMaterial.Parameters.AddWithValue("?", Ele_Type)
            myParComMaterial.Parameters.AddWithValue("?", CStr(Ele_Num))

            myParComMaterial.CommandType = CommandType.Text
            myConn.Open()
            myParComMaterial.ExecuteNonQuery()
            myConn.Close()

        Next

        ' *******************************************
        ' *  Step 1.2.5 inelastic spring material comes here
        ' * ****************************************
        Ele_Type = "IA_BILN"
        Dim IA_Value2 As String = Nothing
        Dim IA_Value3 As String = "1"
        Dim IA_Value4 As String = Nothing
        Dim IA_Value5 As String = Nothing
        ' Resetting Mat_Option to "0" here is harmless because the hinge rows, which used the
        ' chosen option, are already written.
        Mat_Option = "0"
        IA_Value2 = "0"
        IA_Value4 = Mat_Ratio
        IA_Value5 = "0"
        Mat_Zero_A = "0"
        Mat_Zero_B = "0"
        Mat_Flag = "-1"
        ' Clearing these makes Value9 to Value12 of every spring material an empty string through
        ' the If(x, "") calls.
        Mat_Param9 = Nothing
        Mat_Param10 = Nothing
        Mat_Param11 = Nothing
        Mat_Param12 = Nothing
        Mat_Description = "Elastic Material Property"

        ' Materials 4 and 5 get Mat_Ratio as Value4, 6 gets cell 11 and 7 gets cell 10. The cell
        ' reads overwrite IA_Value4 for all later passes, so 4 and 5 must be written before them.
        For Ele_Num = 4 To 7

            If Ele_Num = 6 Then
                IA_Value4 = CStr(InelasticDataGridView.Rows(0).Cells(11).Value)
            End If
            If Ele_Num = 7 Then
                IA_Value4 = CStr(InelasticDataGridView.Rows(0).Cells(10).Value)
            End If

            myCommandString1 = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, " & _
                       "Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? " & _
                       "Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"

            myParComMaterial = New OleDbCommand(myCommandString1, myConn)
            myParComMaterial.Parameters.AddWithValue("?", Mat_Option)
            myParComMaterial.Parameters.AddWithValue("?", IA_Value2)
            myParComMaterial.Parameters.AddWithValue("?", IA_Value3)
            myParComMaterial.Parameters.AddWithValue("?", If(IA_Value4, ""))
            myParComMaterial.Parameters.AddWithValue("?", IA_Value5)
            myParComMaterial.Parameters.AddWithValue("?", Mat_Zero_A)
            myParComMaterial.Parameters.AddWithValue("?", Mat_Zero_B)
            myParComMaterial.Parameters.AddWithValue("?", Mat_Flag)
            myParComMaterial.Parameters.AddWithValue("?", If(Mat_Param9, ""))
            myParComMaterial.Parameters.AddWithValue("?", If(Mat_Param10, ""))
            myParComMaterial.Parameters.AddWithValue("?", If(Mat_Param11, ""))
            myParComMaterial.Parameters.AddWithValue("?", If(Mat_Param12, ""))
            myParComMaterial.Parameters.AddWithValue("?", Mat_Description)
            myParComMaterial.Parameters.AddWithValue("?", pn)
            myParComMaterial.Parameters.AddWithValue("?", Ele_Type)
            myParComMaterial.Parameters.AddWithValue("?", CStr(Ele_Num))

            myParComMaterial.CommandType = CommandType.Text
            myConn.Open()
            myParComMaterial.ExecuteNonQuery()
            myConn.Close()

        Next

        ' *******************************************
        ' *  Step 1.2.6 Element comes here
        ' * ****************************************
        Dim Eletype_string As String

        ' Value12 of element 1 is half the TextBox10 entry, so 8 stores "4".
        Dim DL_ELLEN_Value As Double = Val(TextBox10.Text) / 2.0
        Eletype_string = "IE3DBEAM"

        ' The loop runs once and only updates IE3DBEAM element 1.
        For Ele_Num = 1 To 1

            myCommandString1 = "UPDATE Element SET Value12 = ? " & _
                   "Where Project_Name = ? AND Element_Type = ? AND ELE_Num = ?"

            myParComProElement = New OleDbCommand(myCommandString1, myConn)
            myParComProElement.Parameters.AddWithValue("?", CStr(DL_ELLEN_Value))
            myParComProElement.Parameters.AddWithValue("?", pn)
            myParComProElement.Parameters.AddWithValue("?", Eletype_string)
            myParComProElement.Parameters.AddWithValue("?", CStr(Ele_Num))

            myParComProElement.CommandType = CommandType.Text
            myConn.Open()
            myParComProElement.ExecuteNonQuery()
            myConn.Close()

        Next

        ' *******************************************
        ' *  Step 1.2.7 SOL01_Joint comes here
        ' * ****************************************
        ' ********************Updata the value in SOL01_Joint table
        Dim SOL01_VALUE As String
        Dim SOL01_Joint_ID As String
        SOL01_VALUE = Nothing
        SOL01_Joint_ID = Nothing

        ' Joints 5, 6 and 7 take the negated values of TextBox78, TextBox69 and TextBox79 in that
        ' order.
        For k = 5 To 7

            If k = 5 Then
                ' Negation makes a positive entry a downward value: 25 is stored as "-25", and
                ' empty text gives 0, stored as "0".
                SOL01_VALUE = (-Val(TextBox78.Text)).ToString
                SOL01_Joint_ID = "5"
            End If

            If k = 6 Then
                SOL01_VALUE = (-Val(TextBox69.Text)).ToString
                SOL01_Joint_ID = "6"
            End If

            If k = 7 Then
                SOL01_VALUE = (-Val(TextBox79.Text)).ToString
                SOL01_Joint_ID = "7"
            End If

            myCommandString1 = "UPDATE SOL01_Joint SET SOL01_Joint.VALUE = ? " & _
                " Where Project_Name = ? " & _
                " AND Joint_ID = ? "

            myParComProJoint = New OleDbCommand(myCommandString1, myConn)
            myParComProJoint.Parameters.AddWithValue("?", SOL01_VALUE)
            myParComProJoint.Parameters.AddWithValue("?", pn)
            myParComProJoint.Parameters.AddWithValue("?", SOL01_Joint_ID)
            myParComProJoint.CommandType = CommandType.Text '3. Define a command and give it (the SQL string) somewhere to go
            myConn.Open()
            myParComProJoint.ExecuteNonQuery()
            myConn.Close()


        Next

        ' *******************************************
        ' *  Step 1.2.8 SOL01_Element comes here
        ' * ****************************************
        ' ********************Updata the value in SOL01_Element table 

        myCommandString1 = "Delete * from SOL01_Element Where Project_Name = ? "

        ' All the project's element loads are deleted before the inserts, so repeated saves do not
        ' pile up rows and the table always ends with the grid's loads plus two uniform loads.
        myParComSOL01Element = New OleDbCommand(myCommandString1, myConn)
        myParComSOL01Element.Parameters.AddWithValue("?", pn)
        myConn.Open()
        myParComSOL01Element.ExecuteNonQuery()
        myConn.Close()

        Dim SOL01_LD As String = Nothing
        ' The single quotes are part of the stored text, as they are in "'FZ'" and "'UNIF'".
        Dim SOL01_DOF As String = "'CONC'"
        Dim SOL01_M_Value As String = Nothing
        Dim SOL01_Q_Value As String = Nothing
        Dim SOL01_N_Value As String = "Force in laocal element's Z direction"
        Dim myAdapter22 As New AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        Dim Dap_string As String

        ' kdead is reused as the row index; row order in the grid becomes insert order.
        For kdead = 0 To nJoint - 1
            Dap_string = DeadLoadDataGridView.Rows(kdead).Cells(3).Value.ToString
            ' Negative locations become load case 2 measured from the left end, and 0 to Pu_X
            ' become case 3 measured from joint 6, so a location of exactly 0 falls into case 3
            ' with a fraction of 0.
            If Val(Dap_string) < 0 Then

                SOL01_LD = "2"
                SOL01_M_Value = (-DeadLoadDataGridView.Rows(kdead).Cells(2).Value).ToString
                ' Adding a String to a Double converts the string to a number, so Pi_X = 10 and
                ' location -4 give (10 − 4)/10, formatted as "0.6000".
                SOL01_Q_Value = String.Format("{0:0.0000}", Val((Pi_X + Dap_string) / (Pi_X)))

            End If
            If Val(Dap_string) >= 0 And Val(Dap_string) <= Pu_X Then

                SOL01_LD = "3"
                SOL01_M_Value = (-DeadLoadDataGridView.Rows(kdead).Cells(2).Value).ToString
                ' The fraction runs from joint 6 toward joint 7: location 3 with Pu_X = 12 gives
                ' "0.2500".
                SOL01_Q_Value = String.Format("{0:0.0000}", Val(Dap_string) / Pu_X)

            End If

            ' Arguments map by position onto the adapter's Insert columns: project, "1", load
            ' case, two zeros, load type, label, "'FZ'", the text label, magnitude, fraction, then
            ' empty columns.
            myAdapter22.Insert(pn, "1", SOL01_LD, strOff0, strOff0, SOL01_DOF, "Concentrated Load", "'FZ'", SOL01_N_Value, SOL01_M_Value, SOL01_Q_Value, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)


        Next

        SOL01_DOF = "'UNIF'"
        Dim CounterDL As Integer
        ' The two uniform loads use CounterDL itself as the load case, case 2 taking TextBox73 and
        ' case 3 taking TextBox74, each negated like the concentrated loads.
        For CounterDL = 2 To 3

            Select Case CounterDL
                Case 2

                    SOL01_M_Value = (-Val(TextBox73.Text)).ToString

                Case 3
                    SOL01_M_Value = (-Val(TextBox74.Text)).ToString

            End Select
            ' No fraction is passed for uniform loads; that argument is Nothing, unlike the
            ' concentrated-load rows.
            myAdapter22.Insert(pn, "1", CounterDL, strOff0, strOff0, SOL01_DOF, "Uniform Load", "'FZ'", SOL01_N_Value, SOL01_M_Value, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Next

        ' *******************************************
        ' *  Step 1.2.9 SOL04_Joint comes here
        ' * ****************************************
        ' ****** DISPLACEMENT CONTROL
        ' ****** updata SOL04_Joint table

        Dim SOL04_Joint_ID, SOL04_Value As String

        SOL04_Joint_ID = "21"
        ' The control displacement is stored as the raw TextBox11 text, not parsed, and is also
        ' embedded in the step text below.
        SOL04_Value = TextBox11.Text


        myCommandString1 = "UPDATE SOL04_Joint SET SOL04_VALUE = ? " & _
               " Where Project_Name = ? " & _
               " AND SOL04_Joint_ID = ? "

        Dim myAdapter24 As OleDbCommand
        myAdapter24 = New OleDbCommand(myCommandString1, myConn)
        myAdapter24.Parameters.AddWithValue("?", SOL04_Value)
        myAdapter24.Parameters.AddWithValue("?", pn)
        myAdapter24.Parameters.AddWithValue("?", SOL04_Joint_ID)
        myAdapter24.CommandType = CommandType.Text '3. Define a command and give it (the SQL string) somewhere to go
        myConn.Open()
        myAdapter24.ExecuteNonQuery()
        myConn.Close()

        ' *******************************************
        ' *  Step 1.2.10 SOL04_FACTOR comes here
        ' * ****************************************
        ' ************** Displacement based incremental factor
        ' ****** Updata SOL04_Factor table 

        Dim SOL04Factor_STEP, SOL04Factor_N As String
        ' An entry of 0.5 produces "DISP. FROM  0  TO  0.5", with two spaces kept around each
        ' number.
        SOL04Factor_STEP = "DISP. FROM  0  TO  " & SOL04_Value
        SOL04Factor_N = ComboBox5.Text

        myCommandString1 = "UPDATE SOL04_Factor SET SOL04Factor_STEP = ?, SOL04Factor_N = ?  Where Project_Name = ?"

        Dim myAdapter25 As OleDbCommand
        myAdapter25 = New OleDbCommand(myCommandString1, myConn)
        myAdapter25.Parameters.AddWithValue("?", SOL04Factor_STEP)
        myAdapter25.Parameters.AddWithValue("?", SOL04Factor_N)
        myAdapter25.Parameters.AddWithValue("?", pn)

        myAdapter25.CommandType = CommandType.Text
        myConn.Open()
        myAdapter25.ExecuteNonQuery()
        myConn.Close()

        ' ****** Foundation springs: POINT material 8 takes kx, kz and kry of the column
        ' ****** (cells 88 to 90 of the Foundation Springs grid) in Value1, Value3 and Value5.
        Dim springs As DataGridViewCellCollection = InelasticDataGridView1.Rows(0).Cells
        ' One command holds all six parameters, filled by the loop below in placeholder order:
        ' three spring values, project name, "POINT" and "8".
        Dim myAdapterPoint As New OleDbCommand("UPDATE Material SET Value1 = ?, Value3 = ?, Value5 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?", myConn)
        ' Concatenating each cell value with "" turns a Nothing cell into an empty string, so
        ' every placeholder receives a value.
        For Each springValue As Object In New Object() {springs(88).Value & "", springs(89).Value & "", springs(90).Value & "", pn, "POINT", "8"}
            myAdapterPoint.Parameters.AddWithValue("?", springValue)
        Next
        myConn.Open()
        myAdapterPoint.ExecuteNonQuery()
        myConn.Close()

    End Sub
End Class
