' Writes the model shown on the form back into the project's OleDb database, using the form
' caption as the project name in every WHERE clause. saveOld first checks each dead-load location
' against the span limits. On a bad value it shows a message, sets saveOldFail to 1 and returns
' before anything is written. It then runs a fixed sequence of UPDATEs in this order: project
' info, joint coordinates, material rows built from the six rows of InelasticDataGridView and
' InelasticDataGridView1, element and joint values, a rebuild of the SOL01_Element load rows, and
' the displacement-control entries. All statements share the myConn field, which is opened just
' before each execution and closed just after it.
Imports System.Data.OleDb

Partial Public Class BCFlex6CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Most writes are UPDATEs, so they change only rows that already exist for the project. If no
    ''' Coordinates, Material, Element or joint row matches, ExecuteNonQuery affects nothing and no
    ''' error is raised. Each statement commits on its own, with no enclosing transaction. If an
    ''' exception is thrown partway through, the writes made before it stay in the database.
    ''' </summary>
    Private Sub saveOld()
        ' The form caption is the project key for every statement below. Changing the caption
        ' before saving points all of them at a different project.
        pn = Me.Text
        ' Val reads only the leading number and ignores the rest, so "12.5m" gives 12.5 and an
        ' empty box gives 0. It always uses '.' as the decimal point, whatever the culture.
        Dim L1 = Val(TextBox1.Text)
        Dim L2 = Val(TextBox2.Text)
        Dim L3 = Val(TextBox3.Text)
        Dim L4 = Val(TextBox4.Text)
        Dim L5 = Val(L5TextBox.Text)
        Dim L6 = Val(L6TextBox.Text)
        Dim S1 = Val(TextBox5.Text)
        Dim S2 = Val(TextBox6.Text)
        Dim S3 = Val(TextBox7.Text)
        Dim S4 = Val(TextBox8.Text)
        Dim S5 = Val(TextBox9.Text)
        Dim S6 = Val(S6TextBox.Text)
        Dim S7 = Val(S7TextBox.Text)
        ' The last grid row is left out of both the check and the load rows built later. With 4
        ' grid rows, deadloadnum is 3 and rows 0 to 2 are used.
        Dim deadloadnum = DeadLoadDataGridView.RowCount - 1
        For i = 0 To deadloadnum - 1
            Select Case CDbl(DeadLoadDataGridView.Rows(i).Cells(3).Value)
                ' The limit is the sum of the six segment lengths, which is also the x
                ' coordinate given to joint 18 below. With segments 10, 12, 15, 15, 8 and 6
                ' the limit is 66, and a location of exactly 66 passes. A location left of
                ' -S1 is refused too.
                Case Is < -S1
                    MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be less than " & -S1 & ".  Please change the value and try again!                               ", vbInformation)
                    ' This method only ever sets saveOldFail to 1. It never clears the flag on
                    ' success, so the flag reports a failure from any call that has not been
                    ' cleared elsewhere.
                    saveOldFail = 1
                    Exit Sub
                Case Is > S2 + S3 + S4 + S5 + S6 + S7
                    Dim maxRi = S2 + S3 + S4 + S5 + S6 + S7
                    MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be greater than " & maxRi & ".  Please change the value and try again!                               ", vbInformation)
                    saveOldFail = 1
                    Exit Sub
            End Select
        Next
        Dim cdTitle, cdModel As String
        cdModel = Me.ModelRichTextBox.Text
        cdTitle = Me.TitleRichTextBox.Text

        ' The number 14 sets how many joints the coordinate loop writes. Each pass n picks one
        ' joint, so changing the number without adding a matching branch leaves the coordinates
        ' from the previous pass in place.
        Dim s01_num_of_solution As String = "14"
        Dim active_set_no As String = "1"
        Dim num_of_maximum_increments As String = "3"
        Dim decrement_a_and_b As String = "0"
        Dim increment_a_and_b As String = "0"
        Dim num_of_increments_per_print_step As String = "1"
        Dim maximum_net_residuals_force As String = "43"
        Dim maximum_iterations_per_iteration As String = "19"
        Dim output_every As String = "2"
        Dim echo_every As String = "1"
        Dim type_of_executioin_path As String = "1"
        Dim include As String = ".TRUE."
        Dim include_name As String = "Yes"
        Dim interaction_include As String = "1"
        Dim interaction_include_name As String = "APPLY DEAD LOADS AT CAPBEAM"
        Dim num_of_steps As String = "1"
        ' This equals the number of SOL01_Element rows rebuilt further down: one concentrated load
        ' per dead-load row plus seven uniform loads on elements 7 to 13. With 3 dead-load rows it
        ' is "10".
        Dim y_grav As String = (deadloadnum + 7).ToString
        Dim label_start_at As String = "1"
        Dim solution_name As String = "INCREMEMTAL DISPLACEMENT CONTROL AT CAPBEAM"
        Dim step_Inc As String = "0"
        Dim maximum_displacements As String = "50000"
        Dim print_interval As String = ComboBox6.Text
        Dim include6 As String = ".TRUE."
        Dim include_name6 As String = "Yes"
        Dim type_of_arc_length As String = "0"
        ' OleDb matches "?" placeholders by position, not by name. The value array below must list
        ' the SET values first and then the WHERE values, in the same order as the SQL.
        Dim sSqlProject As String = "UPDATE Project_Info SET Model = ?, " & _
            "Title = ?, " & _
            "SOL01_MAXELD = ? , " & _
           "SOL04_IWRITE = ?  Where Project_Name = ? "
        Dim madd1 As New OleDbCommand(sSqlProject, myConn)
        madd1.CommandType = CommandType.Text
        For Each pv As Object In New Object() {cdModel, cdTitle, y_grav, print_interval, pn}
            ' Any Nothing in the array is sent as an empty string rather than a null parameter.
            ' Blank grid cells and unset strings therefore reach the database as "".
            madd1.Parameters.AddWithValue("?", If(pv, ""))
        Next
        ' myConn must be closed when this line runs, because Open on an already open connection
        ' throws. Every block in this method keeps that rule by closing right after its own
        ' ExecuteNonQuery.
        myConn.Open()
        madd1.ExecuteNonQuery()
        myConn.Close()
        Dim xFlex, yFlex, zFlex As String
        xFlex = Nothing
        yFlex = Nothing
        zFlex = Nothing
        Dim m_num As String = "1"
        Dim s04_joint_id As String = "0"
        Dim v1_FX As String = Nothing
        Dim v2_MT As String = Nothing
        Dim v3_MB As String = Nothing
        Dim name1 As String = Nothing
        Dim jointnum As Integer
        ' Joints 12 to 17 sit at z = 0 at the cumulative segment ends. Joints 1 to 6 share
        ' those x values and sit L1 to L6 below them. Joint 11 is at x = -S1 and
        ' joint 18 at the full length. With segments 10 and 12, joints 3 and 14 both get x =
        ' 22, and joint 3 gets z = -L3. Joints 7 to 10 are not written here.
        For n As Integer = 1 To CInt(s01_num_of_solution)
            ' Assigning the Double results to the String variables xFlex, yFlex and zFlex turns
            ' them into text in the current culture's number format. The database receives those
            ' strings.
            If n = 1 Then
                jointnum = 1
                xFlex = 0
                yFlex = 0
                zFlex = -L1
            End If
            If n = 2 Then
                jointnum = 2
                xFlex = S2
                yFlex = 0
                zFlex = -L2
            End If
            If n = 3 Then
                jointnum = 3
                xFlex = S2 + S3
                yFlex = 0
                zFlex = -L3
            End If
            If n = 4 Then
                jointnum = 4
                xFlex = S2 + S3 + S4
                yFlex = 0
                zFlex = -L4
            End If
            If n = 5 Then
                jointnum = 5
                xFlex = S2 + S3 + S4 + S5
                yFlex = 0
                zFlex = -L5
            End If
            If n = 6 Then
                jointnum = 6
                xFlex = S2 + S3 + S4 + S5 + S6
                yFlex = 0
                zFlex = -L6
            End If
            If n = 7 Then
                jointnum = 11
                xFlex = -S1
                yFlex = 0
                zFlex = 0
            End If
            If n = 8 Then
                jointnum = 12
                xFlex = 0
                yFlex = 0
                zFlex = 0
            End If
            If n = 9 Then
                jointnum = 13
                xFlex = S2
                yFlex = 0
                zFlex = 0
            End If
            If n = 10 Then
                jointnum = 14
                xFlex = S2 + S3
                yFlex = 0
                zFlex = 0
            End If
            If n = 11 Then
                jointnum = 15
                xFlex = S2 + S3 + S4
                yFlex = 0
                zFlex = 0
            End If
            If n = 12 Then
                jointnum = 16
                xFlex = S2 + S3 + S4 + S5
                yFlex = 0
                zFlex = 0
            End If
            If n = 13 Then
                jointnum = 17
                xFlex = S2 + S3 + S4 + S5 + S6
                yFlex = 0
                zFlex = 0
            End If
            If n = 14 Then
                jointnum = 18
                xFlex = S2 + S3 + S4 + S5 + S6 + S7
                yFlex = 0
                zFlex = 0
            End If

            ' Joints are matched by Project_Name and Joint_ID. A joint id with no row in
            ' Coordinates is skipped silently.
            Dim sSql11 As String = "UPDATE Coordinates SET X = ?, Y = ? , Z = ?" & _
             "  Where Project_Name = ? AND Joint_ID = ? "
            Dim madd11s = New OleDbCommand(sSql11, myConn)
            madd11s.CommandType = CommandType.Text
            For Each pv As Object In New Object() {xFlex, yFlex, zFlex, pn, jointnum}
                madd11s.Parameters.AddWithValue("?", If(pv, ""))
            Next
            myConn.Open()
            madd11s.ExecuteNonQuery()
            myConn.Close()
        Next

        Dim mat_type As String = Nothing
        mat_type = "3D-BEAM"
        Dim mat_num As Integer = 1

        ' The three text boxes are stored exactly as typed. Only TextBox40 is parsed with Val.
        Dim L4Pl As String = TextBox37.Text
        Dim L2_mod_db As String = TextBox38.Text
        Dim A_3dbeam As String = TextBox41.Text
        Dim a_trs As String = "0"
        Dim J_trs As String = "0"
        Dim eta_trs1 As Double = Val(TextBox40.Text)
        Dim eta_trs As Double = Val(TextBox40.Text)
        ' Both terms are read from TextBox40, so Fy_trs is twice that value. With 2.5 typed,
        ' Value6 gets "5" and Value7 and Value8 each get "2.5".
        Dim Fy_trs As Double = eta_trs + eta_trs1
        Dim sSql7 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ? Where Project_Name = ?" &
                                 " AND Material_Type = ? AND MAT_Num = ?"
        Dim madd7UPD As New OleDbCommand(sSql7, myConn)
        madd7UPD.CommandType = CommandType.Text
        For Each pv As Object In New Object() {L4Pl, L2_mod_db, A_3dbeam, a_trs, J_trs, CStr(Fy_trs), CStr(eta_trs1), CStr(eta_trs), pn, mat_type, CStr(mat_num)}
            madd7UPD.Parameters.AddWithValue("?", If(pv, ""))
        Next
        myConn.Open()
        madd7UPD.ExecuteNonQuery()
        myConn.Close()
        mat_type = "HINGE"
        Dim a_type As String = "0"
        Dim type_2d As String = "0"
        Dim fc_opt As String = Nothing
        Dim fc As String = Nothing
        Dim selectAxalStatus As String = Nothing
        Dim esh As String = Nothing
        Dim Esec As String = Nothing
        Dim theta_mulu As String = Nothing
        Dim theta_p_plus As String = Nothing
        Dim theta_p_neg As String = Nothing
        Dim ksh_plus As String = Nothing
        Dim theta_pc_pos As String = Nothing
        Dim theta_pc_neg As String = Nothing
        Dim flagForAxial As String = Nothing
        Dim Lc As Single
        Dim fyxx, fyyy, fyzz, fcu As Single
        Dim fc_mod As Single
        Dim Ki_mod As Single
        ' Lc is half of (L1 minus half of TextBox10). With L1 = 30 and TextBox10 = 4 it is (30 -
        ' 2) / 2 = 14. Later members repeat this with their own L value.
        Lc = (Val(TextBox1.Text) - Val(TextBox10.Text) / 2) / 2
        Dim d1, d2, Mr, Pr As Single
        Dim K As Single
        Dim m As Single
        fyxx = InelasticDataGridView.Rows(0).Cells(5).Value
        fyyy = InelasticDataGridView.Rows(0).Cells(6).Value
        fyzz = InelasticDataGridView.Rows(0).Cells(7).Value
        fcu = InelasticDataGridView.Rows(0).Cells(8).Value
        Pr = InelasticDataGridView.Rows(0).Cells(4).Value
        m = 0.6667
        ' Worked case: fyxx = 100, Pr = 2 and Lc = 14 give Mr = 100 × (2 - 4/28) ≈ 185.7. With
        ' fyzz = 120, d2 = 20 × 2 = 40. With fyyy = 50 and fcu = 80, K = 30/40 = 0.75, Ki_mod ≈
        ' 0.2692, fc_mod ≈ 2.786 and fc_opt = 0.5.
        Mr = fyxx * (Pr - (Pr * Pr) / (2 * Lc))
        d2 = (fyzz - fyxx) * Pr
        d1 = Mr + d2
        Ki_mod = fyyy / Mr
        ' d1 - Mr is just d2, so K = (fcu - fyyy) / ((fyzz - fyxx) × Pr). If fyzz equals fyxx, or
        ' Pr or Lc is 0, the Single divisions give infinity or NaN rather than an error, and that
        ' value is written as text.
        K = (fcu - fyyy) / (d1 - Mr)
        fc_mod = K / Ki_mod
        fc_opt = fyyy / fyxx
        fc = InelasticDataGridView.Rows(0).Cells(9).Value
        ' Cell 12 must not be empty, because ToString on a missing value throws. If its text
        ' matches none of the four choices, selectAxalStatus and flagForAxial keep their earlier
        ' values. For row 0 those are Nothing, which is saved as "". For later rows they are "0"
        ' and "Elastic Material Property", left over from the previous IA_BILN block.
        If (InelasticDataGridView.Rows(0).Cells(12).Value.ToString() = "No Interaction") Then
            selectAxalStatus = "0"
            flagForAxial = "Axial load - moment interaction curve is not considered"
        End If
        If (InelasticDataGridView.Rows(0).Cells(12).Value.ToString() = "Considering only Nominal Moment-Axial Load Interaction") Then
            selectAxalStatus = "1"
            flagForAxial = "Axial load - moment interaction curve is considered"
        End If
        If (InelasticDataGridView.Rows(0).Cells(12).Value.ToString() = "Considering only Plastic Rotation Capacity-Axial Load Interaction") Then
            selectAxalStatus = "2"
            flagForAxial = "Plastic rotation capacity interaction curve is considered"
        End If
        If (InelasticDataGridView.Rows(0).Cells(12).Value.ToString() = "Considering both Interactions") Then
            selectAxalStatus = "3"
            flagForAxial = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If
        esh = InelasticDataGridView.Rows(0).Cells(13).Value
        Esec = InelasticDataGridView.Rows(0).Cells(14).Value
        theta_mulu = InelasticDataGridView.Rows(0).Cells(15).Value
        theta_p_plus = InelasticDataGridView.Rows(0).Cells(16).Value
        theta_p_neg = InelasticDataGridView.Rows(0).Cells(17).Value
        ksh_plus = InelasticDataGridView.Rows(0).Cells(18).Value
        theta_pc_pos = InelasticDataGridView.Rows(0).Cells(19).Value
        theta_pc_neg = InelasticDataGridView.Rows(0).Cells(20).Value
        ' Both HINGE materials of a member get identical values. Grid row r feeds HINGE numbers
        ' 2+6r and 3+6r and IA_BILN numbers 4+6r to 7+6r. Row 0 gives 2 and 3, then 4 to 7.
        For mat_num = 2 To 3 Step 1
            Dim sSql1 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?," &
                                         " Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ?" &
                                         " AND Material_Type = ? AND MAT_Num = ?"
            Dim madd1UPD As New OleDbCommand(sSql1, myConn)
            madd1UPD.CommandType = CommandType.Text
            ' There are 20 values here: 17 for the SET columns, with Value37 taking flagForAxial,
            ' then the three WHERE keys. Adding a column means inserting its value at the matching
            ' position.
            For Each pv As Object In New Object() {CStr(Mr), CStr(fyyy), CStr(fc_mod), a_type, type_2d, fc_opt, fc, selectAxalStatus, esh, Esec, theta_mulu,
                                                   theta_p_plus, theta_p_neg, ksh_plus, theta_pc_pos, theta_pc_neg, flagForAxial, pn, mat_type, CStr(mat_num)}
                madd1UPD.Parameters.AddWithValue("?", If(pv, ""))
            Next
            myConn.Open()
            madd1UPD.ExecuteNonQuery()
            myConn.Close()
        Next
        mat_type = "IA_BILN"
        Dim Species As String
        Species = Nothing
        Dim flagForType_2d As String
        flagForType_2d = "1"
        Dim locat, internal As String
        locat = Nothing
        internal = Nothing
        ' These resets override the HINGE values above for the elastic rows. Value8 is fixed at
        ' "-1", and Value9 to Value12 are sent as "" because they are Nothing.
        selectAxalStatus = "0"
        Species = "0"
        ' fc_opt, the fyyy/fyxx ratio, goes to the first two IA_BILN rows of the member. The third
        ' row takes cell 11 instead and the fourth takes cell 10.
        locat = fc_opt
        internal = "0"
        a_type = "0"
        type_2d = "0"
        fc = "-1"
        esh = Nothing
        Esec = Nothing
        theta_mulu = Nothing
        theta_p_plus = Nothing
        flagForAxial = "Elastic Material Property"
        For mat_num = 4 To 7 Step 1
            ' The change to locat stays in effect for the next pass. Material 7 then replaces it
            ' with cell 10, and the next member's block resets locat to fc_opt.
            If mat_num = 6 Then
                locat = InelasticDataGridView.Rows(0).Cells(11).Value
            End If
            If mat_num = 7 Then
                locat = InelasticDataGridView.Rows(0).Cells(10).Value
            End If
            Dim sSql1 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?," &
                                         " Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ?" &
                                         " AND Material_Type = ? AND MAT_Num = ?"
            Dim madd2 As New OleDbCommand(sSql1, myConn)
            madd2.CommandType = CommandType.Text
            For Each pv As Object In New Object() {selectAxalStatus, Species, flagForType_2d, locat, internal, a_type, type_2d, fc, esh,
                                                   Esec, theta_mulu, theta_p_plus, flagForAxial, pn, mat_type, CStr(mat_num)}
                madd2.Parameters.AddWithValue("?", If(pv, ""))
            Next
            myConn.Open()
            madd2.ExecuteNonQuery()
            myConn.Close()
        Next
        mat_type = "HINGE"
        ' This repeats the member-1 steps for grid row 1, using L2 for Lc and materials 8 to 13.
        ' The values computed for member 1 are all overwritten here.
        Lc = (Val(TextBox2.Text) - Val(TextBox10.Text) / 2) / 2
        fyxx = InelasticDataGridView.Rows(1).Cells(5).Value
        fyyy = InelasticDataGridView.Rows(1).Cells(6).Value
        fyzz = InelasticDataGridView.Rows(1).Cells(7).Value
        fcu = InelasticDataGridView.Rows(1).Cells(8).Value
        Pr = InelasticDataGridView.Rows(1).Cells(4).Value
        m = 0.6667
        Mr = fyxx * (Pr - (Pr * Pr) / (2 * Lc))
        d2 = (fyzz - fyxx) * Pr
        d1 = Mr + d2
        Ki_mod = fyyy / Mr
        K = (fcu - fyyy) / (d1 - Mr)
        fc_mod = K / Ki_mod
        fc_opt = fyyy / fyxx
        fc = InelasticDataGridView.Rows(1).Cells(9).Value
        If (InelasticDataGridView.Rows(1).Cells(12).Value.ToString() = "No Interaction") Then
            selectAxalStatus = "0"
            flagForAxial = "Axial load - moment interaction curve is not considered"
        End If
        If (InelasticDataGridView.Rows(1).Cells(12).Value.ToString() = "Considering only Nominal Moment-Axial Load Interaction") Then
            selectAxalStatus = "1"
            flagForAxial = "Axial load - moment interaction curve is considered"
        End If
        If (InelasticDataGridView.Rows(1).Cells(12).Value.ToString() = "Considering only Plastic Rotation Capacity-Axial Load Interaction") Then
            selectAxalStatus = "2"
            flagForAxial = "Plastic rotation capacity interaction curve is considered"
        End If
        If (InelasticDataGridView.Rows(1).Cells(12).Value.ToString() = "Considering both Interactions") Then
            selectAxalStatus = "3"
            flagForAxial = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If
        esh = InelasticDataGridView.Rows(1).Cells(13).Value
        Esec = InelasticDataGridView.Rows(1).Cells(14).Value
        theta_mulu = InelasticDataGridView.Rows(1).Cells(15).Value
        theta_p_plus = InelasticDataGridView.Rows(1).Cells(16).Value
        theta_p_neg = InelasticDataGridView.Rows(1).Cells(17).Value
        ksh_plus = InelasticDataGridView.Rows(1).Cells(18).Value
        theta_pc_pos = InelasticDataGridView.Rows(1).Cells(19).Value
        theta_pc_neg = InelasticDataGridView.Rows(1).Cells(20).Value
        For mat_num = 8 To 9 Step 1
            Dim sSql1 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?," &
                                         " Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ?" &
                                         " AND Material_Type = ? AND MAT_Num = ?"
            Dim madd1UPD As New OleDbCommand(sSql1, myConn)
            madd1UPD.CommandType = CommandType.Text
            For Each pv As Object In New Object() {CStr(Mr), CStr(fyyy), CStr(fc_mod), a_type, type_2d, fc_opt, fc, selectAxalStatus, esh, Esec, theta_mulu,
                                                   theta_p_plus, theta_p_neg, ksh_plus, theta_pc_pos, theta_pc_neg, flagForAxial, pn, mat_type, CStr(mat_num)}
                madd1UPD.Parameters.AddWithValue("?", If(pv, ""))
            Next
            myConn.Open()
            madd1UPD.ExecuteNonQuery()
            myConn.Close()
        Next
        mat_type = "IA_BILN"
        selectAxalStatus = "0"
        Species = "0"
        locat = fc_opt
        internal = "0"
        a_type = "0"
        type_2d = "0"
        fc = "-1"
        esh = Nothing
        Esec = Nothing
        theta_mulu = Nothing
        theta_p_plus = Nothing
        flagForAxial = "Elastic Material Property"
        For mat_num = 10 To 13 Step 1
            If mat_num = 12 Then
                locat = InelasticDataGridView.Rows(1).Cells(11).Value
            End If
            If mat_num = 13 Then
                locat = InelasticDataGridView.Rows(1).Cells(10).Value
            End If
            Dim sSql1 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?," &
                                         " Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ?" &
                                         " AND Material_Type = ? AND MAT_Num = ?"
            Dim madd2 As New OleDbCommand(sSql1, myConn)
            madd2.CommandType = CommandType.Text
            For Each pv As Object In New Object() {selectAxalStatus, Species, flagForType_2d, locat, internal, a_type, type_2d, fc, esh,
                                                   Esec, theta_mulu, theta_p_plus, flagForAxial, pn, mat_type, CStr(mat_num)}
                madd2.Parameters.AddWithValue("?", If(pv, ""))
            Next
            myConn.Open()
            madd2.ExecuteNonQuery()
            myConn.Close()
        Next
        mat_type = "HINGE"
        ' Third member: grid row 2, L3, HINGE 14 and 15, IA_BILN 16 to 19.
        Lc = (Val(TextBox3.Text) - Val(TextBox10.Text) / 2) / 2
        fyxx = InelasticDataGridView.Rows(2).Cells(5).Value
        fyyy = InelasticDataGridView.Rows(2).Cells(6).Value
        fyzz = InelasticDataGridView.Rows(2).Cells(7).Value
        fcu = InelasticDataGridView.Rows(2).Cells(8).Value
        Pr = InelasticDataGridView.Rows(2).Cells(4).Value
        m = 0.6667
        Mr = fyxx * (Pr - (Pr * Pr) / (2 * Lc))
        d2 = (fyzz - fyxx) * Pr
        d1 = Mr + d2
        Ki_mod = fyyy / Mr
        K = (fcu - fyyy) / (d1 - Mr)
        fc_mod = K / Ki_mod
        fc_opt = fyyy / fyxx
        fc = InelasticDataGridView.Rows(2).Cells(9).Value
        If (InelasticDataGridView.Rows(2).Cells(12).Value.ToString() = "No Interaction") Then
            selectAxalStatus = "0"
            flagForAxial = "Axial load - moment interaction curve is not considered"
        End If
        If (InelasticDataGridView.Rows(2).Cells(12).Value.ToString() = "Considering only Nominal Moment-Axial Load Interaction") Then
            selectAxalStatus = "1"
            flagForAxial = "Axial load - moment interaction curve is considered"
        End If
        If (InelasticDataGridView.Rows(2).Cells(12).Value.ToString() = "Considering only Plastic Rotation Capacity-Axial Load Interaction") Then
            selectAxalStatus = "2"
            flagForAxial = "Plastic rotation capacity interaction curve is considered"
        End If
        If (InelasticDataGridView.Rows(2).Cells(12).Value.ToString() = "Considering both Interactions") Then
            selectAxalStatus = "3"
            flagForAxial = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If
        esh = InelasticDataGridView.Rows(2).Cells(13).Value
        Esec = InelasticDataGridView.Rows(2).Cells(14).Value
        theta_mulu = InelasticDataGridView.Rows(2).Cells(15).Value
        theta_p_plus = InelasticDataGridView.Rows(2).Cells(16).Value
        theta_p_neg = InelasticDataGridView.Rows(2).Cells(17).Value
        ksh_plus = InelasticDataGridView.Rows(2).Cells(18).Value
        theta_pc_pos = InelasticDataGridView.Rows(2).Cells(19).Value
        theta_pc_neg = InelasticDataGridView.Rows(2).Cells(20).Value
        For mat_num = 14 To 15 Step 1
            Dim sSql1 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?," &
                                         " Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ?" &
                                         " AND Material_Type = ? AND MAT_Num = ?"
            Dim madd1UPD As New OleDbCommand(sSql1, myConn)
            madd1UPD.CommandType = CommandType.Text
            For Each pv As Object In New Object() {CStr(Mr), CStr(fyyy), CStr(fc_mod), a_type, type_2d, fc_opt, fc, selectAxalStatus, esh, Esec, theta_mulu,
                                                   theta_p_plus, theta_p_neg, ksh_plus, theta_pc_pos, theta_pc_neg, flagForAxial, pn, mat_type, CStr(mat_num)}
                madd1UPD.Parameters.AddWithValue("?", If(pv, ""))
            Next
            myConn.Open()
            madd1UPD.ExecuteNonQuery()
            myConn.Close()
        Next
        mat_type = "IA_BILN"
        selectAxalStatus = "0"
        Species = "0"
        locat = fc_opt
        internal = "0"
        a_type = "0"
        type_2d = "0"
        fc = "-1"
        esh = Nothing
        Esec = Nothing
        theta_mulu = Nothing
        theta_p_plus = Nothing
        flagForAxial = "Elastic Material Property"
        For mat_num = 16 To 19 Step 1
            If mat_num = 18 Then
                locat = InelasticDataGridView.Rows(2).Cells(11).Value
            End If
            If mat_num = 19 Then
                locat = InelasticDataGridView.Rows(2).Cells(10).Value
            End If
            Dim sSql1 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?," &
                                         " Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ?" &
                                         " AND Material_Type = ? AND MAT_Num = ?"
            Dim madd2 As New OleDbCommand(sSql1, myConn)
            madd2.CommandType = CommandType.Text
            For Each pv As Object In New Object() {selectAxalStatus, Species, flagForType_2d, locat, internal, a_type, type_2d, fc, esh,
                                                   Esec, theta_mulu, theta_p_plus, flagForAxial, pn, mat_type, CStr(mat_num)}
                madd2.Parameters.AddWithValue("?", If(pv, ""))
            Next
            myConn.Open()
            madd2.ExecuteNonQuery()
            myConn.Close()
        Next
        mat_type = "HINGE"
        ' Fourth member: grid row 3, L4, HINGE 20 and 21, IA_BILN 22 to 25.
        Lc = (Val(TextBox4.Text) - Val(TextBox10.Text) / 2) / 2
        fyxx = InelasticDataGridView.Rows(3).Cells(5).Value
        fyyy = InelasticDataGridView.Rows(3).Cells(6).Value
        fyzz = InelasticDataGridView.Rows(3).Cells(7).Value
        fcu = InelasticDataGridView.Rows(3).Cells(8).Value
        Pr = InelasticDataGridView.Rows(3).Cells(4).Value
        m = 0.6667
        Mr = fyxx * (Pr - (Pr * Pr) / (2 * Lc))
        d2 = (fyzz - fyxx) * Pr
        d1 = Mr + d2
        Ki_mod = fyyy / Mr
        K = (fcu - fyyy) / (d1 - Mr)
        fc_mod = K / Ki_mod
        fc_opt = fyyy / fyxx
        fc = InelasticDataGridView.Rows(3).Cells(9).Value
        If (InelasticDataGridView.Rows(3).Cells(12).Value.ToString() = "No Interaction") Then
            selectAxalStatus = "0"
            flagForAxial = "Axial load - moment interaction curve is not considered"
        End If
        If (InelasticDataGridView.Rows(3).Cells(12).Value.ToString() = "Considering only Nominal Moment-Axial Load Interaction") Then
            selectAxalStatus = "1"
            flagForAxial = "Axial load - moment interaction curve is considered"
        End If
        If (InelasticDataGridView.Rows(3).Cells(12).Value.ToString() = "Considering only Plastic Rotation Capacity-Axial Load Interaction") Then
            selectAxalStatus = "2"
            flagForAxial = "Plastic rotation capacity interaction curve is considered"
        End If
        If (InelasticDataGridView.Rows(3).Cells(12).Value.ToString() = "Considering both Interactions") Then
            selectAxalStatus = "3"
            flagForAxial = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If
        esh = InelasticDataGridView.Rows(3).Cells(13).Value
        Esec = InelasticDataGridView.Rows(3).Cells(14).Value
        theta_mulu = InelasticDataGridView.Rows(3).Cells(15).Value
        theta_p_plus = InelasticDataGridView.Rows(3).Cells(16).Value
        theta_p_neg = InelasticDataGridView.Rows(3).Cells(17).Value
        ksh_plus = InelasticDataGridView.Rows(3).Cells(18).Value
        theta_pc_pos = InelasticDataGridView.Rows(3).Cells(19).Value
        theta_pc_neg = InelasticDataGridView.Rows(3).Cells(20).Value
        For mat_num = 20 To 21 Step 1
            Dim sSql1 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?," &
                                         " Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ?" &
                                         " AND Material_Type = ? AND MAT_Num = ?"
            Dim madd1UPD As New OleDbCommand(sSql1, myConn)
            madd1UPD.CommandType = CommandType.Text
            For Each pv As Object In New Object() {CStr(Mr), CStr(fyyy), CStr(fc_mod), a_type, type_2d, fc_opt, fc, selectAxalStatus, esh, Esec, theta_mulu,
                                                   theta_p_plus, theta_p_neg, ksh_plus, theta_pc_pos, theta_pc_neg, flagForAxial, pn, mat_type, CStr(mat_num)}
                madd1UPD.Parameters.AddWithValue("?", If(pv, ""))
            Next
            myConn.Open()
            madd1UPD.ExecuteNonQuery()
            myConn.Close()
        Next
        mat_type = "IA_BILN"
        selectAxalStatus = "0"
        Species = "0"
        locat = fc_opt
        internal = "0"
        a_type = "0"
        type_2d = "0"
        fc = "-1"
        esh = Nothing
        Esec = Nothing
        theta_mulu = Nothing
        theta_p_plus = Nothing
        flagForAxial = "Elastic Material Property"
        For mat_num = 22 To 25 Step 1
            If mat_num = 24 Then
                locat = InelasticDataGridView.Rows(3).Cells(11).Value
            End If
            If mat_num = 25 Then
                locat = InelasticDataGridView.Rows(3).Cells(10).Value
            End If
            Dim sSql1 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?," &
                                         " Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ?" &
                                         " AND Material_Type = ? AND MAT_Num = ?"
            Dim madd2 As New OleDbCommand(sSql1, myConn)
            madd2.CommandType = CommandType.Text
            For Each pv As Object In New Object() {selectAxalStatus, Species, flagForType_2d, locat, internal, a_type, type_2d, fc, esh,
                                                   Esec, theta_mulu, theta_p_plus, flagForAxial, pn, mat_type, CStr(mat_num)}
                madd2.Parameters.AddWithValue("?", If(pv, ""))
            Next
            myConn.Open()
            madd2.ExecuteNonQuery()
            myConn.Close()
        Next
        mat_type = "HINGE"
        ' Fifth member: grid row 4, the L5 box, HINGE 26 and 27, IA_BILN 28 to 31.
        Lc = (Val(L5TextBox.Text) - Val(TextBox10.Text) / 2) / 2
        fyxx = InelasticDataGridView.Rows(4).Cells(5).Value
        fyyy = InelasticDataGridView.Rows(4).Cells(6).Value
        fyzz = InelasticDataGridView.Rows(4).Cells(7).Value
        fcu = InelasticDataGridView.Rows(4).Cells(8).Value
        Pr = InelasticDataGridView.Rows(4).Cells(4).Value
        m = 0.6667
        Mr = fyxx * (Pr - (Pr * Pr) / (2 * Lc))
        d2 = (fyzz - fyxx) * Pr
        d1 = Mr + d2
        Ki_mod = fyyy / Mr
        K = (fcu - fyyy) / (d1 - Mr)
        fc_mod = K / Ki_mod
        fc_opt = fyyy / fyxx
        fc = InelasticDataGridView.Rows(4).Cells(9).Value
        If (InelasticDataGridView.Rows(4).Cells(12).Value.ToString() = "No Interaction") Then
            selectAxalStatus = "0"
            flagForAxial = "Axial load - moment interaction curve is not considered"
        End If
        If (InelasticDataGridView.Rows(4).Cells(12).Value.ToString() = "Considering only Nominal Moment-Axial Load Interaction") Then
            selectAxalStatus = "1"
            flagForAxial = "Axial load - moment interaction curve is considered"
        End If
        If (InelasticDataGridView.Rows(4).Cells(12).Value.ToString() = "Considering only Plastic Rotation Capacity-Axial Load Interaction") Then
            selectAxalStatus = "2"
            flagForAxial = "Plastic rotation capacity interaction curve is considered"
        End If
        If (InelasticDataGridView.Rows(4).Cells(12).Value.ToString() = "Considering both Interactions") Then
            selectAxalStatus = "3"
            flagForAxial = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If
        esh = InelasticDataGridView.Rows(4).Cells(13).Value
        Esec = InelasticDataGridView.Rows(4).Cells(14).Value
        theta_mulu = InelasticDataGridView.Rows(4).Cells(15).Value
        theta_p_plus = InelasticDataGridView.Rows(4).Cells(16).Value
        theta_p_neg = InelasticDataGridView.Rows(4).Cells(17).Value
        ksh_plus = InelasticDataGridView.Rows(4).Cells(18).Value
        theta_pc_pos = InelasticDataGridView.Rows(4).Cells(19).Value
        theta_pc_neg = InelasticDataGridView.Rows(4).Cells(20).Value
        For mat_num = 26 To 27 Step 1
            Dim sSql1 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?," &
                                         " Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ?" &
                                         " AND Material_Type = ? AND MAT_Num = ?"
            Dim madd1UPD As New OleDbCommand(sSql1, myConn)
            madd1UPD.CommandType = CommandType.Text
            For Each pv As Object In New Object() {CStr(Mr), CStr(fyyy), CStr(fc_mod), a_type, type_2d, fc_opt, fc, selectAxalStatus, esh, Esec, theta_mulu,
                                                   theta_p_plus, theta_p_neg, ksh_plus, theta_pc_pos, theta_pc_neg, flagForAxial, pn, mat_type, CStr(mat_num)}
                madd1UPD.Parameters.AddWithValue("?", If(pv, ""))
            Next
            myConn.Open()
            madd1UPD.ExecuteNonQuery()
            myConn.Close()
        Next
        mat_type = "IA_BILN"
        selectAxalStatus = "0"
        Species = "0"
        locat = fc_opt
        internal = "0"
        a_type = "0"
        type_2d = "0"
        fc = "-1"
        esh = Nothing
        Esec = Nothing
        theta_mulu = Nothing
        theta_p_plus = Nothing
        flagForAxial = "Elastic Material Property"
        For mat_num = 28 To 31 Step 1
            If mat_num = 30 Then
                locat = InelasticDataGridView.Rows(4).Cells(11).Value
            End If
            If mat_num = 31 Then
                locat = InelasticDataGridView.Rows(4).Cells(10).Value
            End If
            Dim sSql1 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?," &
                                         " Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ?" &
                                         " AND Material_Type = ? AND MAT_Num = ?"
            Dim madd2 As New OleDbCommand(sSql1, myConn)
            madd2.CommandType = CommandType.Text
            For Each pv As Object In New Object() {selectAxalStatus, Species, flagForType_2d, locat, internal, a_type, type_2d, fc, esh,
                                                   Esec, theta_mulu, theta_p_plus, flagForAxial, pn, mat_type, CStr(mat_num)}
                madd2.Parameters.AddWithValue("?", If(pv, ""))
            Next
            myConn.Open()
            madd2.ExecuteNonQuery()
            myConn.Close()
        Next
        mat_type = "HINGE"
        ' Sixth member: grid row 5, the L6 box, HINGE 32 and 33, IA_BILN 34 to 37. The grid must
        ' therefore have at least six rows.
        Lc = (Val(L6TextBox.Text) - Val(TextBox10.Text) / 2) / 2
        fyxx = InelasticDataGridView.Rows(5).Cells(5).Value
        fyyy = InelasticDataGridView.Rows(5).Cells(6).Value
        fyzz = InelasticDataGridView.Rows(5).Cells(7).Value
        fcu = InelasticDataGridView.Rows(5).Cells(8).Value
        Pr = InelasticDataGridView.Rows(5).Cells(4).Value
        m = 0.6667
        Mr = fyxx * (Pr - (Pr * Pr) / (2 * Lc))
        d2 = (fyzz - fyxx) * Pr
        d1 = Mr + d2
        Ki_mod = fyyy / Mr
        K = (fcu - fyyy) / (d1 - Mr)
        fc_mod = K / Ki_mod
        fc_opt = fyyy / fyxx
        fc = InelasticDataGridView.Rows(5).Cells(9).Value
        If (InelasticDataGridView.Rows(5).Cells(12).Value.ToString() = "No Interaction") Then
            selectAxalStatus = "0"
            flagForAxial = "Axial load - moment interaction curve is not considered"
        End If
        If (InelasticDataGridView.Rows(5).Cells(12).Value.ToString() = "Considering only Nominal Moment-Axial Load Interaction") Then
            selectAxalStatus = "1"
            flagForAxial = "Axial load - moment interaction curve is considered"
        End If
        If (InelasticDataGridView.Rows(5).Cells(12).Value.ToString() = "Considering only Plastic Rotation Capacity-Axial Load Interaction") Then
            selectAxalStatus = "2"
            flagForAxial = "Plastic rotation capacity interaction curve is considered"
        End If
        If (InelasticDataGridView.Rows(5).Cells(12).Value.ToString() = "Considering both Interactions") Then
            selectAxalStatus = "3"
            flagForAxial = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If
        esh = InelasticDataGridView.Rows(5).Cells(13).Value
        Esec = InelasticDataGridView.Rows(5).Cells(14).Value
        theta_mulu = InelasticDataGridView.Rows(5).Cells(15).Value
        theta_p_plus = InelasticDataGridView.Rows(5).Cells(16).Value
        theta_p_neg = InelasticDataGridView.Rows(5).Cells(17).Value
        ksh_plus = InelasticDataGridView.Rows(5).Cells(18).Value
        theta_pc_pos = InelasticDataGridView.Rows(5).Cells(19).Value
        theta_pc_neg = InelasticDataGridView.Rows(5).Cells(20).Value
        For mat_num = 32 To 33 Step 1
            Dim sSql1 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?," &
                                         " Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ?" &
                                         " AND Material_Type = ? AND MAT_Num = ?"
            Dim madd1UPD As New OleDbCommand(sSql1, myConn)
            madd1UPD.CommandType = CommandType.Text
            For Each pv As Object In New Object() {CStr(Mr), CStr(fyyy), CStr(fc_mod), a_type, type_2d, fc_opt, fc, selectAxalStatus, esh, Esec, theta_mulu,
                                                   theta_p_plus, theta_p_neg, ksh_plus, theta_pc_pos, theta_pc_neg, flagForAxial, pn, mat_type, CStr(mat_num)}
                madd1UPD.Parameters.AddWithValue("?", If(pv, ""))
            Next
            myConn.Open()
            madd1UPD.ExecuteNonQuery()
            myConn.Close()
        Next
        mat_type = "IA_BILN"
        selectAxalStatus = "0"
        Species = "0"
        locat = fc_opt
        internal = "0"
        a_type = "0"
        type_2d = "0"
        fc = "-1"
        esh = Nothing
        Esec = Nothing
        theta_mulu = Nothing
        theta_p_plus = Nothing
        flagForAxial = "Elastic Material Property"
        For mat_num = 34 To 37 Step 1
            If mat_num = 36 Then
                locat = InelasticDataGridView.Rows(5).Cells(11).Value
            End If
            If mat_num = 37 Then
                locat = InelasticDataGridView.Rows(5).Cells(10).Value
            End If
            Dim sSql1 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?," &
                                         " Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ?" &
                                         " AND Material_Type = ? AND MAT_Num = ?"
            Dim madd2 As New OleDbCommand(sSql1, myConn)
            madd2.CommandType = CommandType.Text
            For Each pv As Object In New Object() {selectAxalStatus, Species, flagForType_2d, locat, internal, a_type, type_2d, fc, esh,
                                                   Esec, theta_mulu, theta_p_plus, flagForAxial, pn, mat_type, CStr(mat_num)}
                madd2.Parameters.AddWithValue("?", If(pv, ""))
            Next
            myConn.Open()
            madd2.ExecuteNonQuery()
            myConn.Close()
        Next
        ' This writes POINT materials 38 to 43, one for each of rows 0 to 5 of
        ' InelasticDataGridView1. Cells 88, 89 and 90 go to Value1, Value3 and Value5, so row 2,
        ' for example, updates material 40.
        mat_type = "POINT"
        mat_num = 38
        For i = 0 To 5
            Dim max_m, max_v, max_t As Double
            max_m = InelasticDataGridView1.Rows(i).Cells(88).Value
            max_v = InelasticDataGridView1.Rows(i).Cells(89).Value
            max_t = InelasticDataGridView1.Rows(i).Cells(90).Value
            Dim sSql1 As String = "UPDATE Material SET Value1 = ?, Value3 = ?, Value5 = ? Where Project_Name = ?" &
                                         " AND Material_Type = ? AND MAT_Num = ?"
            Dim madd1UPD As New OleDbCommand(sSql1, myConn)
            madd1UPD.CommandType = CommandType.Text
            For Each pv As Object In New Object() {CStr(max_m), CStr(max_v), CStr(max_t), pn, mat_type, CStr(mat_num)}
                madd1UPD.Parameters.AddWithValue("?", If(pv, ""))
            Next
            myConn.Open()
            madd1UPD.ExecuteNonQuery()
            myConn.Close()
            mat_num = mat_num + 1
        Next
        Dim now_m As Double
        ' Half of TextBox10 is the same offset subtracted from each L when computing Lc. With 4
        ' typed, elements 1 to 6 all get Value12 = "2".
        now_m = Val(TextBox10.Text) / 2
        Dim ELE_type As String = "IE3DBEAM"
        For i = 1 To 6
            Dim sSql1 As String = "UPDATE Element SET Value12 = ? Where Project_Name = ?" &
                                         " AND Element_Type = ? AND ELE_Num = ?"
            Dim madd1UPD As New OleDbCommand(sSql1, myConn)
            madd1UPD.CommandType = CommandType.Text
            For Each pv As Object In New Object() {CStr(now_m), pn, ELE_type, CStr(i)}
                madd1UPD.Parameters.AddWithValue("?", If(pv, ""))
            Next
            myConn.Open()
            madd1UPD.ExecuteNonQuery()
            myConn.Close()
        Next
        Dim joint_value As String = Nothing
        Dim joint_id As String = Nothing
        ' Loop index i writes joint i + 4, so 7 to 14 cover joints 11 to 18. Each value is the
        ' negated number from its box: 12 becomes "-12", and an empty box gives "0".
        For i = 7 To 14
            If i = 7 Then
                joint_value = (-Val(TextBox78.Text)).ToString
                joint_id = "11"
            End If
            If i = 8 Then
                joint_value = (-Val(TextBox69.Text)).ToString
                joint_id = "12"
            End If
            If i = 9 Then
                joint_value = (-Val(TextBox70.Text)).ToString
                joint_id = "13"
            End If
            If i = 10 Then
                joint_value = (-Val(TextBox71.Text)).ToString
                joint_id = "14"
            End If
            If i = 11 Then
                joint_value = (-Val(TextBox72.Text)).ToString
                joint_id = "15"
            End If
            If i = 12 Then
                joint_value = (-Val(C5TextBox.Text)).ToString
                joint_id = "16"
            End If
            If i = 13 Then
                joint_value = (-Val(C6TextBox.Text)).ToString
                joint_id = "17"
            End If
            If i = 14 Then
                joint_value = (-Val(TextBox79.Text)).ToString
                joint_id = "18"
            End If
            Dim sSqlJoint As String = "UPDATE SOL01_Joint SET SOL01_Joint.VALUE = ?  Where Project_Name = ?  AND Joint_ID = ?  "
            Dim maddJoint As New OleDbCommand(sSqlJoint, myConn)
            maddJoint.CommandType = CommandType.Text
            For Each pv As Object In New Object() {joint_value, pn, joint_id}
                maddJoint.Parameters.AddWithValue("?", If(pv, ""))
            Next
            myConn.Open()
            maddJoint.ExecuteNonQuery()
            myConn.Close()
        Next
        ' All SOL01_Element rows for the project are removed before the inserts below. Saving
        ' again rebuilds the load list instead of adding duplicates. The "Delete *" form is Access
        ' SQL syntax.
        Dim sSqlDelete As String = "Delete * from SOL01_Element Where Project_Name = ? "
        Dim maddDelete As New OleDbCommand(sSqlDelete, myConn)
        maddDelete.Parameters.AddWithValue("?", If(pn, ""))
        myConn.Open()
        maddDelete.ExecuteNonQuery()
        myConn.Close()
        Dim num1 As Integer
        Dim FX, FTheta As String
        Dim FXX, FYY As String
        FTheta = Nothing
        FX = "'CONC'"
        FXX = Nothing
        FYY = Nothing
        Dim comments As String = "Force in laocal element's Z direction"
        Dim adp11 As AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        adp11 = New AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        num1 = 0
        ' Each dead-load row becomes one concentrated load on the element whose x range contains
        ' its location. Elements 8 to 12 cover half-open ranges [start, end), and element 13 also
        ' takes its right end. FYY is the position as a fraction of that element's length, shown
        ' to four decimals.
        For i = num1 To deadloadnum - 1
            Dim value1 As String = Convert.ToString(DeadLoadDataGridView.Rows(i).Cells(3).Value)
            If Val(value1) < 0 Then
                FTheta = "7"
                ' The load from cell 2 is negated for storage. A magnitude of 30 is stored as
                ' "-30".
                FXX = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString()
                ' Element 7 runs from x = -S1 to 0, so a negative location is
                ' measured from its left end. With S1 = 20 and location -5, FYY = 15
                ' / 20 = 0.7500.
                FYY = String.Format("{0:0.0000}", Val((S1 + CDbl(value1)) / S1))
            End If
            ' Example with S2 = 10 and S3 = 12: location 4 goes to element 8 with FYY 0.4000.
            ' Location 15 goes to element 9 with FYY (15 - 10) / 12 = 0.4167.
            If Val(value1) >= 0 And Val(value1) < S2 Then
                FTheta = "8"
                FXX = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString()
                FYY = String.Format("{0:0.0000}", Val(value1) / S2)
            End If
            If Val(value1) >= S2 And Val(value1) < (S2 + S3) Then
                FTheta = "9"
                FXX = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString()
                FYY = String.Format("{0:0.0000}", (Val(value1) - S2) / S3)
            End If
            If Val(value1) >= (S2 + S3) And Val(value1) < (S2 + S3 + S4) Then
                FTheta = "10"
                FXX = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString()
                FYY = String.Format("{0:0.0000}", (Val(value1) - S2 - S3) / S4)
            End If
            If Val(value1) >= (S2 + S3 + S4) And Val(value1) < (S2 + S3 + S4 + S5) Then
                FTheta = "11"
                FXX = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString()
                FYY = String.Format("{0:0.0000}", (Val(value1) - S2 - S3 - S4) / S5)
            End If
            If Val(value1) >= (S2 + S3 + S4 + S5) And Val(value1) < (S2 + S3 + S4 + S5 + S6) Then
                FTheta = "12"
                FXX = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString()
                FYY = String.Format("{0:0.0000}", (Val(value1) - S2 - S3 - S4 - S5) / S6)
            End If
            ' The closed upper bound puts a load at exactly the full length on element 13 with FYY
            ' 1.0000. The earlier check has already refused anything beyond that length.
            If Val(value1) >= (S2 + S3 + S4 + S5 + S6) And Val(value1) <= (S2 + S3 + S4 + S5 + S6 + S7) Then
                FTheta = "13"
                FXX = (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString()
                FYY = String.Format("{0:0.0000}", (Val(value1) - S2 - S3 - S4 - S5 - S6) / S7)
            End If
            ' FX and "'FZ'" carry their single quotes into the stored text. The element number
            ' comes from FTheta. If a row matched no range, FTheta and the other values would be
            ' those of the previous row.
            adp11.Insert(pn, CInt("1"), CInt(FTheta), CInt("0"), CInt("0"), FX, "Concentrated Load",
                                      "'FZ'", comments, FXX, FYY, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Next

        ' Elements 7 to 13 each get one uniform load from their own box, negated. With TextBox75 =
        ' 1.5, element 9 gets "-1.5". The count of seven is the +7 used in y_grav.
        FX = "'UNIF'"
        For i = 7 To 13
            Select Case i
                Case 7
                    FXX = (-Val(TextBox73.Text)).ToString
                Case 8
                    FXX = (-Val(TextBox74.Text)).ToString
                Case 9
                    FXX = (-Val(TextBox75.Text)).ToString
                Case 10
                    FXX = (-Val(TextBox76.Text)).ToString
                Case 11
                    FXX = (-Val(TextBox77.Text)).ToString
                Case 12
                    FXX = (-Val(W6TextBox.Text)).ToString
                Case 13
                    FXX = (-Val(W7TextBox.Text)).ToString
            End Select
            adp11.Insert(pn, CInt("1"), CInt(i), CInt("0"), CInt("0"), FX, "Uniform Load",
                                  "'FZ'", comments, FXX, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' Displacement control is applied at joint 11, the joint at x = -S1.
        ' TextBox11 is stored as typed, neither passed through Val nor negated.
        Dim s04_joint_id1 As String = "11"
        Dim displacement_value As String = TextBox11.Text
        Dim sSql6SOL04 As String = "UPDATE SOL04_Joint SET SOL04_VALUE = ?  Where Project_Name = ?  AND SOL04_Joint_ID = ?  "
        Dim madd6SOL04 As New OleDbCommand(sSql6SOL04, myConn)
        madd6SOL04.CommandType = CommandType.Text
        For Each pv As Object In New Object() {displacement_value, pn, s04_joint_id1}
            madd6SOL04.Parameters.AddWithValue("?", If(pv, ""))
        Next
        myConn.Open()
        madd6SOL04.ExecuteNonQuery()
        myConn.Close()
        ' The step label embeds the raw text. Typing 3 gives "DISP. FROM  0  TO  3".
        Dim s04_factor_step As String = "DISP. FROM  0  TO  " & displacement_value
        Dim s04_factor_n As String = ComboBox5.Text
        ' The WHERE clause filters only on the project name, so every SOL04_Factor row of the
        ' project gets the same step label and the ComboBox5 value.
        Dim sSql7SOL04 As String = "UPDATE SOL04_Factor SET SOL04Factor_STEP = ?, SOL04Factor_N = ?  Where Project_Name = ?"
        Dim madd7SOL04 As New OleDbCommand(sSql7SOL04, myConn)
        madd7SOL04.CommandType = CommandType.Text
        For Each pv As Object In New Object() {s04_factor_step, s04_factor_n, pn}
            madd7SOL04.Parameters.AddWithValue("?", If(pv, ""))
        Next
        myConn.Open()
        madd7SOL04.ExecuteNonQuery()
        myConn.Close()
    End Sub

End Class
