Partial Public Class BCFix5CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes every analysis input on the form to the project database in a fixed order: project
    ''' info, joint coordinates, beam and hinge materials, element offsets, joint loads, element
    ''' loads, then displacement control. There is no transaction, so a failure partway leaves the
    ''' earlier updates in place.
    ''' </summary>
    Private Sub saveOld()

        ' The form caption serves as the project name, and every statement below filters on it.
        pn = Me.Text

        ' Holds the text of each joint coordinate statement. It is rebuilt on every pass of the
        ' joint loop because the coordinates and the joint ID are written into the text itself.
        Dim cmdText As String
        ' A new command object is created for each joint, each one bound to the shared myConn.
        Dim mycmd1 As System.Data.OleDb.OleDbCommand

        ' The joint number compared in the Coordinates WHERE clause. It is set by whichever branch
        ' of the joint loop runs for the current pass.
        Dim jid As Integer

        ' These hinge quantities are Single, so the values worked out from them have Single
        ' precision. They are written with CStr, which uses the current culture's number format.
        Dim Etot, Estrh, FBEnergy, Etotal, elongation2, Eover2, Ehard As Single

        ' L1 to L5 are the lengths placed below the z = 0 line as joints 1 to 5. S1 to S6 are the
        ' horizontal spans. tempy holds one dead-load location at a time during the check.
        Dim L1, L2, L3, L4, L5, S1, S2, S3, S4, S5, S6, tempy As Double
        ' OB is worked out in Double from Val results and narrowed to Single when it is assigned.
        Dim OB As Single
        ' Val reads the leading number and returns 0 for empty or non-numeric text, so a blank box
        ' becomes 0 rather than an error.
        L1 = Val(TextBox1.Text)
        ' L2 to L5 set the z of joints 2 to 5. The hinge blocks read these same text boxes again
        ' through Val to get OB for each grid row.
        L2 = Val(TextBox2.Text)
        L3 = Val(TextBox3.Text)
        L4 = Val(TextBox4.Text)
        L5 = Val(L5TextBox.Text)



        ' inst1 holds each negated load before it becomes text. tempy2 holds a dead-load location
        ' as text for the element search near the end.
        Dim inst1 As Double
        Dim tempy2 As String

        ' mycmd and cmdDelete serve the single delete of the project's SOL01_Element rows.
        Dim mycmd As System.Data.OleDb.OleDbCommand
        Dim cmdDelete As String

        ' S1 is the span left of the origin, and S2 to S6 are the spans that follow to the right.
        ' The joint x coordinates, the location limits and the element picked for each
        ' concentrated load are all built from running sums of these.
        S1 = Val(TextBox5.Text)
        S2 = Val(TextBox6.Text)
        S3 = Val(TextBox7.Text)
        S4 = Val(TextBox8.Text)
        S5 = Val(TextBox9.Text)
        S6 = Val(S6TextBox.Text)


        ' q is the number of dead-load rows treated as data. It serves the check loop, MAXELD and
        ' the concentrated-load inserts.
        Dim q As Integer
        Dim j As Integer
        ' The last grid row is left out here and in the concentrated-load loop; in a grid that
        ' lets users add rows, that row is the empty new row.
        q = DeadLoadDataGridView.RowCount - 1
        ' When the grid holds only its last row, q is 0 and this loop makes no passes.
        For j = 0 To q - 1
            ' The cell value is converted to Double on assignment. A cell whose text cannot
            ' convert throws here, before any database work.
            tempy = DeadLoadDataGridView.Rows(j).Cells(3).Value
            ' A value equal to S2 + S3 + S4 + S5 + S6 passes; with spans of 10, 12, 8, 10 and 5 the
            ' limit is 45. Negative locations down to -S1 (joint 11) are placed on element 6.
            If tempy > S2 + S3 + S4 + S5 + S6 Then
                ' group is the same total of S2 through S6 used in the test, computed again for
                ' the message text.
                Dim group As Double
                group = S2 + S3 + S4 + S5 + S6
                ' The leading and trailing spaces in the string only pad the text shown in the
                ' dialog.
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be greater than " & group & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                ' This check runs before any database write, so on failure nothing is saved. This
                ' method only sets saveOldFail to 1 and never clears it.
                saveOldFail = 1
                ' The jump goes to the label at the end of the method, so only the first failing
                ' row is reported.
                GoTo tempy100

            End If
            ' The lower limit is −S1. With S1 = 5, a location of −5 passes and −5.1 fails.
            If tempy < -S1 Then
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be less than " & -S1 & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                saveOldFail = 1
                GoTo tempy100
            End If
        Next

        Dim CONCID As String
        Dim elety1 As String
        Dim maxstep11 As String
        Dim maxstep21 As String
        Dim maxeld1 As String
        Dim status1001name As String
        Dim status1111 As String
        Dim model1 As String
        Dim title1 As String
        Dim bctype1 As String
        Dim loctype1 As String
        Dim sloadtype1 As String
        Dim pltype1 As String
        Dim eletype1 As String
        Dim totaln1 As String
        Dim totaln12 As String
        Dim load7 As String
        Dim startend1 As String
        Dim loadtype1 As String
        Dim typeloading1 As String
        Dim type2 As String
        Dim typeb As String
        Dim soneload2 As String
        Dim soneload22 As String
        Dim loadcap2 As String
        Dim masterid0 As String
        Dim maxdisp1 As String
        Dim iwrite1 As String
        Dim iteronA As String


        ' The model and title are the full text of the two rich text boxes, stored unchanged in
        ' Project_Info.
        model1 = ModelRichTextBox.Text
        title1 = TitleRichTextBox.Text

        bctype1 = "12"
        loctype1 = "1"
        sloadtype1 = "3"
        pltype1 = "0"
        maxstep11 = "0"
        maxstep21 = "1"
        eletype1 = "31"
        totaln1 = "11"

        type2 = "2"
        typeb = "1"
        totaln12 = "1"
        loadtype1 = ".TRUE."
        soneload2 = "Yes"

        masterid0 = "1"
        status1001name = "APPLY DEAD LOADS AT CAPBEAM"
        typeloading1 = "1"
        ' MAXELD equals the number of SOL01_Element rows this method inserts: q concentrated loads
        ' plus 6 uniform loads. With four dead-load rows it is "10".
        maxeld1 = (q + 6).ToString
        startend1 = "1"
        status1111 = "INCREMEMTAL DISPLACEMENT CONTROL AT CAPBEAM"
        loadcap2 = "0"
        maxdisp1 = "50000"


        '============== Update maxstep in SOL01 and iwrite in SOL04 for column=============================================================================  

        Dim CMDText6 As String

        iteronA = ComboBox6.Text
        iwrite1 = ".TRUE."
        soneload22 = "Yes"
        load7 = "0"

        ' These are UPDATE statements, so they change only rows that already exist for the
        ' project, and a missing row is passed over without error. The same holds for every UPDATE
        ' below.
        CMDText6 = "UPDATE Project_Info SET Model = ?, Title = ?, SOL01_MAXELD = ?, SOL04_IWRITE = ? Where Project_Name = ?"
        Dim mycmd6 As New System.Data.OleDb.OleDbCommand(CMDText6, myConn)

        mycmd6.CommandType = CommandType.Text
        ' OLE DB ignores parameter names and binds "?" placeholders by position. The AddWithValue
        ' calls must stay in the same order as the placeholders, here and in every statement
        ' below.
        mycmd6.Parameters.AddWithValue("?", model1)
        mycmd6.Parameters.AddWithValue("?", title1)
        mycmd6.Parameters.AddWithValue("?", maxeld1)
        ' SOL04_IWRITE takes the ComboBox6 text.
        mycmd6.Parameters.AddWithValue("?", iteronA)
        mycmd6.Parameters.AddWithValue("?", pn)
        ' Each statement opens and closes the shared myConn itself, so the connection must be
        ' closed when this method starts; opening an already open connection throws.
        myConn.Open()
        mycmd6.ExecuteNonQuery()
        myConn.Close()

        '============== Joint coordinates ==============================================================
        Dim xcoord As String = Nothing
        ' The coordinate variables are String although they hold numbers. Each Double becomes text
        ' in the current culture when it is assigned, CDbl reads that text back in the same
        ' culture, and ToString(InvariantCulture) then writes it with a period as the decimal
        ' separator. The number literals in the SQL text therefore do not depend on the machine's
        ' regional settings.
        Dim ycoord As String = Nothing
        Dim zcoord As String = Nothing
        Dim coord1 As String = "1"
        Dim coord2 As String = "0"
        Dim coord3 As String = Nothing
        Dim coord4 As String = Nothing
        Dim coord5 As String = Nothing
        Dim coord6 As String = Nothing
        Dim jn As Integer

        ' bctype1 is "12", converted to a loop count of 12 to match the twelve branches. Passes 1
        ' to 5 write joints 1 to 5; passes 6 to 12 write joints 11 to 17.
        For jn = 1 To bctype1
            ' Joint 1 sits straight below joint 12 at the origin, at depth L1. With L1 = 20 it is
            ' at (0, 0, −20).
            If jn = 1 Then
                jid = 1
                xcoord = 0
                ycoord = 0
                zcoord = -L1
            End If
            If jn = 2 Then
                ' Joints 1 to 5 share x with joints 12 to 16 and sit at z = −L1 through −L5. With
                ' S2 = 10, joint 2 is at (10, 0, −L2) and joint 13 is at (10, 0, 0).
                jid = 2
                xcoord = S2
                ycoord = 0
                zcoord = -L2
            End If
            ' Joint 3 is at x = S2 + S3. With spans of 10 and 12 that is 22, the same x as joint
            ' 14.
            If jn = 3 Then
                jid = 3
                xcoord = S2 + S3
                ycoord = 0
                zcoord = -L3
            End If
            ' Joint 4 is at S2 + S3 + S4. With 10, 12 and 8 it is at 30, below joint 15.
            If jn = 4 Then
                jid = 4
                xcoord = S2 + S3 + S4
                ycoord = 0
                zcoord = -L4
            End If
            ' Joint 5 is at the sum of S2 to S5. With 10, 12, 8 and 10 it is at 40, below joint
            ' 16.
            If jn = 5 Then
                jid = 5
                xcoord = S2 + S3 + S4 + S5
                ycoord = 0
                zcoord = -L5
            End If
            If jn = 6 Then
                ' Joint 11 is at x = −S1, left of joint 12 at the origin. Joint 17 closes the row
                ' at the sum of S2 through S6.
                jid = 11
                xcoord = -S1
                ycoord = 0
                zcoord = 0
            End If
            ' Joint 12 is the origin. Joints 13 to 16 follow at the running sums of S2 to S5, so
            ' the gaps between neighbours are S2, S3, S4 and S5 in turn.
            If jn = 7 Then
                jid = 12
                xcoord = 0
                ycoord = 0
                zcoord = 0
            End If
            If jn = 8 Then
                jid = 13
                xcoord = S2
                ycoord = 0
                zcoord = 0
            End If
            If jn = 9 Then
                jid = 14
                xcoord = S2 + S3
                ycoord = 0
                zcoord = 0
            End If
            If jn = 10 Then
                jid = 15
                xcoord = S2 + S3 + S4
                ycoord = 0
                zcoord = 0
            End If
            If jn = 11 Then
                jid = 16
                xcoord = S2 + S3 + S4 + S5
                ycoord = 0
                zcoord = 0
            End If
            ' No joint written here shares joint 17's x. With spans of 10, 12, 8, 10 and 5 it sits
            ' at x = 45.
            If jn = 12 Then
                jid = 17
                xcoord = S2 + S3 + S4 + S5 + S6
                ycoord = 0
                zcoord = 0
            End If

            ' The coordinates and joint ID are written into the statement text as strings; only
            ' the project name is a parameter.
            cmdText = "UPDATE Coordinates SET X = " & CDbl(xcoord).ToString(System.Globalization.CultureInfo.InvariantCulture) & ", Y = " & CDbl(ycoord).ToString(System.Globalization.CultureInfo.InvariantCulture) & " , Z = " & CDbl(zcoord).ToString(System.Globalization.CultureInfo.InvariantCulture) & "  Where Project_Name = ? AND Joint_ID = " & jid & " "

            ' Twelve separate updates run, one per joint, each in its own open-and-close of
            ' myConn.
            mycmd1 = New System.Data.OleDb.OleDbCommand(cmdText, myConn)
            mycmd1.CommandType = CommandType.Text
            ' This parameter fills the only placeholder, the project name. Joint_ID is compared
            ' against a bare number in the text.
            mycmd1.Parameters.AddWithValue("?", pn)
            myConn.Open()
            mycmd1.ExecuteNonQuery()
            myConn.Close()
        Next

        '================================================================================================
        '=========================material data=====================================
        Dim value3, value5, value6, value7, value8, value9, value10, value11, value12, value13, value14, value15, value16, value30, value31, value32, value36, value37 As String
        Dim cmdText3 As String
        Dim mycmd4 As System.Data.OleDb.OleDbCommand
        Dim Eover, Fyield, Fbreak, Elongation As Single
        Dim mtype As String = Nothing
        Dim e1, e2 As Double
        Dim matnum As Integer
        Dim elongation1 As Double
        Dim beta As Single
        Dim myID31 As String
        Dim myID32 As String
        Dim myID33 As String
        Dim myID34 As String
        Dim myID35 As String
        Dim tz As Integer
        Dim cmdtext310 As String
        Dim mycmd310 As System.Data.OleDb.OleDbCommand


        ' The beam material row is found by Material_Type "3D-BEAM" and MAT_Num 1. Later blocks
        ' reuse mtype for the HINGE and IA_BILN rows.
        mtype = "3D-BEAM"

        matnum = 1

        ' Value1 to Value3 take TextBox37, TextBox38 and TextBox41 as typed, with no Val, so any
        ' text in those boxes is stored unchanged.
        myID31 = TextBox37.Text
        myID32 = TextBox38.Text
        myID33 = TextBox41.Text
        ' Value4 and Value5 of the beam material are always "0".
        myID34 = "0"
        myID35 = "0"
        elongation1 = Val(TextBox40.Text)
        ' Value6 is e1 plus elongation1, both read from TextBox40, so it is twice that entry. An
        ' entry of 0.02 gives 0.04, with 0.02 in Value7 and Value8.
        e1 = Val(TextBox40.Text)
        e2 = elongation1 + e1

        cmdText3 = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"

        mycmd4 = New System.Data.OleDb.OleDbCommand(cmdText3, myConn)
        mycmd4.CommandType = CommandType.Text
        ' Placeholders are filled in statement order: Value1 to Value8 first, then the project
        ' name, the material type and the material number for the WHERE clause.
        mycmd4.Parameters.AddWithValue("?", myID31)
        mycmd4.Parameters.AddWithValue("?", myID32)
        mycmd4.Parameters.AddWithValue("?", myID33)
        mycmd4.Parameters.AddWithValue("?", myID34)
        mycmd4.Parameters.AddWithValue("?", myID35)
        ' CStr writes the Double in the current culture's format, not the invariant format used
        ' for the coordinates. On a machine that uses a comma as the decimal separator, 0.04 is
        ' stored as "0,04".
        mycmd4.Parameters.AddWithValue("?", CStr(e2))
        mycmd4.Parameters.AddWithValue("?", CStr(elongation1))
        mycmd4.Parameters.AddWithValue("?", CStr(e1))
        mycmd4.Parameters.AddWithValue("?", pn)
        mycmd4.Parameters.AddWithValue("?", mtype)
        ' MAT_Num is passed as text, as are the tz counters in the hinge blocks.
        mycmd4.Parameters.AddWithValue("?", CStr(matnum))
        myConn.Open()
        mycmd4.ExecuteNonQuery()
        myConn.Close()

        '=================  Hinge 1 ======================

        mtype = "HINGE"
        ' Value4 and Value5 of every HINGE row are "0".
        value30 = "0"
        value5 = "0"

        ' The hinge values start as Nothing. In this first block, value8 and value37 stay Nothing
        ' when the interaction text matches none of the four strings. The If(…, "") fallbacks then
        ' write them as empty strings.
        value3 = Nothing
        value7 = Nothing
        value8 = Nothing
        value9 = Nothing
        value10 = Nothing
        value11 = Nothing
        value12 = Nothing
        value13 = Nothing
        value14 = Nothing
        value15 = Nothing
        value16 = Nothing

        value37 = Nothing

        ' OB is half of (L1 minus half of TextBox10). With L1 = 20 and TextBox10 = 4 it is (20 −
        ' 2)/2 = 9. When L1 equals half of TextBox10, OB is zero and Etot is not finite. Each
        ' later hinge block uses the next length (TextBox2, TextBox3, TextBox4, then L5TextBox),
        ' paired with grid rows 1 to 4.
        OB = (Val(TextBox1.Text) - Val(TextBox10.Text) / 2) / 2

        ' The five hinge sections read grid rows 0 to 4, so the inelastic grid needs at least five
        ' rows. A missing row or a cell that cannot convert to Single throws here. By then the
        ' project, coordinate and beam material updates have already been written.
        Fyield = InelasticDataGridView.Rows(0).Cells(5).Value
        ' Cells 5 to 8 of the grid row give Fyield, Fbreak, Elongation and Eover, and cell 4 gives
        ' beta. Each one is converted to Single on assignment.
        Fbreak = InelasticDataGridView.Rows(0).Cells(6).Value
        Elongation = InelasticDataGridView.Rows(0).Cells(7).Value
        Eover = InelasticDataGridView.Rows(0).Cells(8).Value


        beta = InelasticDataGridView.Rows(0).Cells(4).Value

        Estrh = 0.6667

        ' Etot = Fyield × (beta − beta²/(2·OB)). With Fyield = 100, beta = 3 and OB = 9 it is 100
        ' × (3 − 9/18) = 250. It becomes Value1 of both HINGE rows, and Ehard later divides by
        ' Fbreak/Etot, so Etot must not be zero.
        Etot = (Fyield * (beta - ((beta * beta) / (2 * OB))))
        ' When Elongation is below Fyield, FBEnergy is negative, and that flips the sign of both
        ' Eover2 and Ehard.
        FBEnergy = (Elongation - Fyield) * beta
        Etotal = Etot + FBEnergy

        elongation2 = Fbreak / Etot
        ' Etotal − Etot is just FBEnergy, so this is (Eover − Fbreak) / ((Elongation − Fyield) ×
        ' beta). When Elongation equals Fyield or beta is zero, the Single division gives infinity
        ' or NaN instead of throwing, and that text is stored.
        Eover2 = (Eover - Fbreak) / (Etotal - Etot)
        ' Ehard = Eover2 × Etot / Fbreak. Continuing the example with Fbreak = 125, Elongation =
        ' 110 and Eover = 150: elongation2 = 0.5, FBEnergy = 30, Eover2 = 25/30 ≈ 0.8333, so Ehard
        ' ≈ 1.6667.
        Ehard = Eover2 / elongation2


        ' mu is Fbreak over Fyield, converted to text; an Fyield of zero gives infinity or NaN
        ' rather than an error.
        value3 = Fbreak / Fyield    'mu


        ' Value7 of the HINGE rows takes cell 9 as text. A cell whose value is Nothing leaves
        ' value7 Nothing, and the fallback in the update writes it as an empty string.
        value7 = InelasticDataGridView.Rows(0).Cells(9).Value

        ' The interaction text must match one of these four strings exactly. If it matches none,
        ' value8 and value37 keep whatever they held before this block. A null cell makes ToString
        ' throw.
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "No Interaction" Then
            value8 = "0"
            value37 = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            value8 = "1"
            value37 = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            value8 = "2"
            value37 = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering both Interactions" Then
            value8 = "3"
            value37 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If


        ' Cells 13 to 20 go to Value9 to Value16 in order, each converted to String on assignment.
        value9 = InelasticDataGridView.Rows(0).Cells(13).Value
        value10 = InelasticDataGridView.Rows(0).Cells(14).Value
        value11 = InelasticDataGridView.Rows(0).Cells(15).Value
        value12 = InelasticDataGridView.Rows(0).Cells(16).Value

        value13 = InelasticDataGridView.Rows(0).Cells(17).Value
        value14 = InelasticDataGridView.Rows(0).Cells(18).Value
        value15 = InelasticDataGridView.Rows(0).Cells(19).Value
        value16 = InelasticDataGridView.Rows(0).Cells(20).Value

        ' Material numbers follow a fixed pattern for grid row r: HINGE rows 2 + 6r and 3 + 6r,
        ' then IA_BILN rows 4 + 6r through 7 + 6r. Row 4 ends at 31. Both HINGE rows of a pair
        ' receive identical values.
        For tz = 2 To 3
            ' The statement names 17 Value columns. The 20 AddWithValue calls below fill those
            ' columns, then the project name, the material type and the material number.
            cmdText3 = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"

            mycmd4 = New System.Data.OleDb.OleDbCommand(cmdText3, myConn)
            mycmd4.CommandType = CommandType.Text
            ' Value1 to Value3 of both HINGE rows are Etot, Fbreak and Ehard. With the worked
            ' numbers above, they are "250", "125" and about 1.6667 in Single precision.
            mycmd4.Parameters.AddWithValue("?", CStr(Etot))
            mycmd4.Parameters.AddWithValue("?", CStr(Fbreak))
            mycmd4.Parameters.AddWithValue("?", CStr(Ehard))
            mycmd4.Parameters.AddWithValue("?", value30)
            mycmd4.Parameters.AddWithValue("?", value5)
            ' value3 is set by a division just above in every hinge block, so the empty-string
            ' fallback never applies to it.
            mycmd4.Parameters.AddWithValue("?", If(value3, ""))
            mycmd4.Parameters.AddWithValue("?", If(value7, ""))
            mycmd4.Parameters.AddWithValue("?", If(value8, ""))
            mycmd4.Parameters.AddWithValue("?", If(value9, ""))
            mycmd4.Parameters.AddWithValue("?", If(value10, ""))
            mycmd4.Parameters.AddWithValue("?", If(value11, ""))
            mycmd4.Parameters.AddWithValue("?", If(value12, ""))
            mycmd4.Parameters.AddWithValue("?", If(value13, ""))
            mycmd4.Parameters.AddWithValue("?", If(value14, ""))
            mycmd4.Parameters.AddWithValue("?", If(value15, ""))
            mycmd4.Parameters.AddWithValue("?", If(value16, ""))
            mycmd4.Parameters.AddWithValue("?", If(value37, ""))
            mycmd4.Parameters.AddWithValue("?", pn)
            mycmd4.Parameters.AddWithValue("?", mtype)
            mycmd4.Parameters.AddWithValue("?", CStr(tz))
            myConn.Open()
            mycmd4.ExecuteNonQuery()
            myConn.Close()
        Next

        '=================  Hinge 2 ======================

        mtype = "IA_BILN"
        value36 = Nothing
        ' value6 is set only here; every later IA_BILN block reuses this "1".
        value6 = "1"
        value31 = Nothing


        value32 = Nothing

        ' Setting value8 to "0" and value37 to "Elastic Material Property" here also leaves those
        ' values in place for the next HINGE block. If that block's interaction text matches none
        ' of the four strings, its HINGE rows get Value8 "0" and Value37 "Elastic Material
        ' Property".
        value8 = "0"
        value36 = "0"
        ' Each IA_BILN block starts from mu (value3) of the HINGE block just above it, so every
        ' HINGE block must run before its IA_BILN block.
        value31 = value3
        value32 = "0"
        value30 = "0"
        value5 = "0"
        value7 = "-1"
        ' Clearing value9 to value12 makes Value9 to Value12 of the IA_BILN rows empty strings
        ' through the If fallbacks. This overwrites the HINGE values those variables held.
        value9 = Nothing
        value10 = Nothing
        value11 = Nothing
        value12 = Nothing

        ' value37 is a fixed description for the IA_BILN rows. It is set before the loop and does
        ' not change inside it.
        value37 = "Elastic Material Property"

        For tz = 4 To 7
            ' value31 is never reset inside the loop, so the ascending order matters. The first
            ' two rows get mu, the third gets cell 11 and the fourth gets cell 10 of the same grid
            ' row.
            If tz = 6 Then
                ' Cell 11 is converted to String on assignment. A cell whose value is Nothing
                ' leaves value31 Nothing, which the fallback writes as an empty string.
                value31 = InelasticDataGridView.Rows(0).Cells(11).Value

            End If
            If tz = 7 Then
                value31 = InelasticDataGridView.Rows(0).Cells(10).Value

            End If
            ' This statement names thirteen Value columns, so sixteen parameters follow.
            cmdText3 = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"

            mycmd4 = New System.Data.OleDb.OleDbCommand(cmdText3, myConn)
            mycmd4.CommandType = CommandType.Text
            ' The variables are not in column order. Value1 to Value8 get value8, value36, value6,
            ' value31, value32, value30, value5 and value7. For the first row of a pair, that is
            ' "0", "0", "1", mu, "0", "0", "0" and "-1".
            mycmd4.Parameters.AddWithValue("?", value8)
            mycmd4.Parameters.AddWithValue("?", value36)
            mycmd4.Parameters.AddWithValue("?", value6)
            mycmd4.Parameters.AddWithValue("?", If(value31, ""))
            mycmd4.Parameters.AddWithValue("?", value32)
            mycmd4.Parameters.AddWithValue("?", value30)
            mycmd4.Parameters.AddWithValue("?", value5)
            mycmd4.Parameters.AddWithValue("?", value7)
            mycmd4.Parameters.AddWithValue("?", If(value9, ""))
            mycmd4.Parameters.AddWithValue("?", If(value10, ""))
            mycmd4.Parameters.AddWithValue("?", If(value11, ""))
            mycmd4.Parameters.AddWithValue("?", If(value12, ""))
            mycmd4.Parameters.AddWithValue("?", value37)
            mycmd4.Parameters.AddWithValue("?", pn)
            mycmd4.Parameters.AddWithValue("?", mtype)
            mycmd4.Parameters.AddWithValue("?", CStr(tz))
            myConn.Open()
            mycmd4.ExecuteNonQuery()
            myConn.Close()
        Next


        '=================  Hinge 3 ======================================
        mtype = "HINGE"
        ' The second hinge pair uses TextBox2 with grid row 1. With TextBox2 = 16 and TextBox10 =
        ' 4, OB = (16 − 2)/2 = 7.
        OB = (Val(TextBox2.Text) - Val(TextBox10.Text) / 2) / 2

        ' Row 1 of the inelastic grid supplies this pair. Its results go to HINGE rows 8 and 9 and
        ' IA_BILN rows 10 to 13.
        Fyield = InelasticDataGridView.Rows(1).Cells(5).Value
        Fbreak = InelasticDataGridView.Rows(1).Cells(6).Value
        Elongation = InelasticDataGridView.Rows(1).Cells(7).Value
        Eover = InelasticDataGridView.Rows(1).Cells(8).Value


        beta = InelasticDataGridView.Rows(1).Cells(4).Value

        Estrh = 0.6667

        ' With beta = 3 and OB = 7, the formula gives Fyield × (3 − 9/14), about 2.357 × Fyield.
        Etot = (Fyield * (beta - ((beta * beta) / (2 * OB))))
        FBEnergy = (Elongation - Fyield) * beta
        Etotal = Etot + FBEnergy

        elongation2 = Fbreak / Etot
        Eover2 = (Eover - Fbreak) / (Etotal - Etot)
        Ehard = Eover2 / elongation2


        value3 = Fbreak / Fyield    'mu


        value7 = InelasticDataGridView.Rows(1).Cells(9).Value

        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "No Interaction" Then
            value8 = "0"
            value37 = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            value8 = "1"
            value37 = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            value8 = "2"
            value37 = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering both Interactions" Then
            value8 = "3"
            value37 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If


        ' Cells 13 to 20 of row 1 refill value9 to value16, replacing the empty values that the
        ' IA_BILN block left in value9 to value12.
        value9 = InelasticDataGridView.Rows(1).Cells(13).Value
        value10 = InelasticDataGridView.Rows(1).Cells(14).Value
        value11 = InelasticDataGridView.Rows(1).Cells(15).Value
        value12 = InelasticDataGridView.Rows(1).Cells(16).Value

        value13 = InelasticDataGridView.Rows(1).Cells(17).Value
        value14 = InelasticDataGridView.Rows(1).Cells(18).Value
        value15 = InelasticDataGridView.Rows(1).Cells(19).Value
        value16 = InelasticDataGridView.Rows(1).Cells(20).Value


        For tz = 8 To 9
            cmdText3 = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"

            mycmd4 = New System.Data.OleDb.OleDbCommand(cmdText3, myConn)
            mycmd4.CommandType = CommandType.Text
            ' HINGE rows 8 and 9 get row 1's Etot, Fbreak and Ehard, both with the same values.
            mycmd4.Parameters.AddWithValue("?", CStr(Etot))
            mycmd4.Parameters.AddWithValue("?", CStr(Fbreak))
            mycmd4.Parameters.AddWithValue("?", CStr(Ehard))
            mycmd4.Parameters.AddWithValue("?", value30)
            mycmd4.Parameters.AddWithValue("?", value5)
            mycmd4.Parameters.AddWithValue("?", If(value3, ""))
            mycmd4.Parameters.AddWithValue("?", If(value7, ""))
            mycmd4.Parameters.AddWithValue("?", If(value8, ""))
            mycmd4.Parameters.AddWithValue("?", If(value9, ""))
            mycmd4.Parameters.AddWithValue("?", If(value10, ""))
            mycmd4.Parameters.AddWithValue("?", If(value11, ""))
            mycmd4.Parameters.AddWithValue("?", If(value12, ""))
            mycmd4.Parameters.AddWithValue("?", If(value13, ""))
            mycmd4.Parameters.AddWithValue("?", If(value14, ""))
            mycmd4.Parameters.AddWithValue("?", If(value15, ""))
            mycmd4.Parameters.AddWithValue("?", If(value16, ""))
            mycmd4.Parameters.AddWithValue("?", If(value37, ""))
            mycmd4.Parameters.AddWithValue("?", pn)
            mycmd4.Parameters.AddWithValue("?", mtype)
            mycmd4.Parameters.AddWithValue("?", CStr(tz))
            myConn.Open()
            mycmd4.ExecuteNonQuery()
            myConn.Close()
        Next


        '=================  Hinge 4 ======================
        mtype = "IA_BILN"
        ' These are the same IA_BILN settings as for the first pair. They are set again because
        ' the HINGE block above replaced value8, value7, value37 and value9 to value12.
        value8 = "0"
        value36 = "0"
        ' value31 starts as this pair's mu, so IA_BILN rows 10 and 11 carry row 1's Fbreak/Fyield.
        value31 = value3
        value32 = "0"
        value30 = "0"
        value5 = "0"
        value7 = "-1"
        value9 = Nothing
        value10 = Nothing
        value11 = Nothing
        value12 = Nothing

        value37 = "Elastic Material Property"

        ' IA_BILN rows 12 and 13 take cells 11 and 10 of grid row 1.
        For tz = 10 To 13
            If tz = 12 Then
                value31 = InelasticDataGridView.Rows(1).Cells(11).Value

            End If
            If tz = 13 Then
                value31 = InelasticDataGridView.Rows(1).Cells(10).Value

            End If
            cmdText3 = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            mycmd4 = New System.Data.OleDb.OleDbCommand(cmdText3, myConn)
            mycmd4.CommandType = CommandType.Text
            mycmd4.Parameters.AddWithValue("?", value8)
            mycmd4.Parameters.AddWithValue("?", value36)
            mycmd4.Parameters.AddWithValue("?", value6)
            mycmd4.Parameters.AddWithValue("?", If(value31, ""))
            mycmd4.Parameters.AddWithValue("?", value32)
            mycmd4.Parameters.AddWithValue("?", value30)
            mycmd4.Parameters.AddWithValue("?", value5)
            mycmd4.Parameters.AddWithValue("?", value7)
            mycmd4.Parameters.AddWithValue("?", If(value9, ""))
            mycmd4.Parameters.AddWithValue("?", If(value10, ""))
            mycmd4.Parameters.AddWithValue("?", If(value11, ""))
            mycmd4.Parameters.AddWithValue("?", If(value12, ""))
            mycmd4.Parameters.AddWithValue("?", value37)
            mycmd4.Parameters.AddWithValue("?", pn)
            mycmd4.Parameters.AddWithValue("?", mtype)
            mycmd4.Parameters.AddWithValue("?", CStr(tz))
            myConn.Open()
            mycmd4.ExecuteNonQuery()
            myConn.Close()
        Next


        '=================  Hinge 5 ======================================
        mtype = "HINGE"
        ' The third pair uses TextBox3 with grid row 2 and writes HINGE rows 14 and 15 and IA_BILN
        ' rows 16 to 19. With TextBox3 = 12 and TextBox10 = 4, OB = (12 − 2)/2 = 5.
        OB = (Val(TextBox3.Text) - Val(TextBox10.Text) / 2) / 2

        ' Row 2's cells 4 to 8 feed the same formulas as in the earlier pairs.
        Fyield = InelasticDataGridView.Rows(2).Cells(5).Value
        Fbreak = InelasticDataGridView.Rows(2).Cells(6).Value
        Elongation = InelasticDataGridView.Rows(2).Cells(7).Value
        Eover = InelasticDataGridView.Rows(2).Cells(8).Value


        beta = InelasticDataGridView.Rows(2).Cells(4).Value

        Estrh = 0.6667

        ' A smaller OB makes the beta² term larger. With beta = 3 and OB = 5, Etot is (3 − 0.9) =
        ' 2.1 times Fyield.
        Etot = (Fyield * (beta - ((beta * beta) / (2 * OB))))
        FBEnergy = (Elongation - Fyield) * beta
        Etotal = Etot + FBEnergy

        elongation2 = Fbreak / Etot
        Eover2 = (Eover - Fbreak) / (Etotal - Etot)
        Ehard = Eover2 / elongation2


        value3 = Fbreak / Fyield    'mu


        value7 = InelasticDataGridView.Rows(2).Cells(9).Value

        ' The codes 0 to 3 in value8 follow the order of these four tests, each paired with its
        ' own description in value37.
        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "No Interaction" Then
            value8 = "0"
            value37 = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            value8 = "1"
            value37 = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            value8 = "2"
            value37 = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "Considering both Interactions" Then
            value8 = "3"
            value37 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If


        value9 = InelasticDataGridView.Rows(2).Cells(13).Value
        value10 = InelasticDataGridView.Rows(2).Cells(14).Value
        value11 = InelasticDataGridView.Rows(2).Cells(15).Value
        value12 = InelasticDataGridView.Rows(2).Cells(16).Value

        value13 = InelasticDataGridView.Rows(2).Cells(17).Value
        value14 = InelasticDataGridView.Rows(2).Cells(18).Value
        value15 = InelasticDataGridView.Rows(2).Cells(19).Value
        value16 = InelasticDataGridView.Rows(2).Cells(20).Value


        For tz = 14 To 15
            cmdText3 = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"

            mycmd4 = New System.Data.OleDb.OleDbCommand(cmdText3, myConn)
            mycmd4.CommandType = CommandType.Text
            ' HINGE rows 14 and 15 get grid row 2's results.
            mycmd4.Parameters.AddWithValue("?", CStr(Etot))
            mycmd4.Parameters.AddWithValue("?", CStr(Fbreak))
            mycmd4.Parameters.AddWithValue("?", CStr(Ehard))
            mycmd4.Parameters.AddWithValue("?", value30)
            mycmd4.Parameters.AddWithValue("?", value5)
            mycmd4.Parameters.AddWithValue("?", If(value3, ""))
            mycmd4.Parameters.AddWithValue("?", If(value7, ""))
            mycmd4.Parameters.AddWithValue("?", If(value8, ""))
            mycmd4.Parameters.AddWithValue("?", If(value9, ""))
            mycmd4.Parameters.AddWithValue("?", If(value10, ""))
            mycmd4.Parameters.AddWithValue("?", If(value11, ""))
            mycmd4.Parameters.AddWithValue("?", If(value12, ""))
            mycmd4.Parameters.AddWithValue("?", If(value13, ""))
            mycmd4.Parameters.AddWithValue("?", If(value14, ""))
            mycmd4.Parameters.AddWithValue("?", If(value15, ""))
            mycmd4.Parameters.AddWithValue("?", If(value16, ""))
            mycmd4.Parameters.AddWithValue("?", If(value37, ""))
            mycmd4.Parameters.AddWithValue("?", pn)
            mycmd4.Parameters.AddWithValue("?", mtype)
            mycmd4.Parameters.AddWithValue("?", CStr(tz))
            myConn.Open()
            mycmd4.ExecuteNonQuery()
            myConn.Close()
        Next


        '=================  Hinge 6 ======================
        mtype = "IA_BILN"
        ' The IA_BILN settings are set again for rows 16 to 19 of grid row 2.
        value8 = "0"
        value36 = "0"
        value31 = value3
        value32 = "0"
        value30 = "0"
        value5 = "0"
        value7 = "-1"
        value9 = Nothing
        value10 = Nothing
        value11 = Nothing
        value12 = Nothing

        value37 = "Elastic Material Property"

        For tz = 16 To 19
            If tz = 18 Then
                ' IA_BILN rows 18 and 19 take cells 11 and 10 of grid row 2.
                value31 = InelasticDataGridView.Rows(2).Cells(11).Value

            End If
            If tz = 19 Then
                value31 = InelasticDataGridView.Rows(2).Cells(10).Value

            End If
            cmdText3 = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            mycmd4 = New System.Data.OleDb.OleDbCommand(cmdText3, myConn)
            mycmd4.CommandType = CommandType.Text
            mycmd4.Parameters.AddWithValue("?", value8)
            mycmd4.Parameters.AddWithValue("?", value36)
            mycmd4.Parameters.AddWithValue("?", value6)
            mycmd4.Parameters.AddWithValue("?", If(value31, ""))
            mycmd4.Parameters.AddWithValue("?", value32)
            mycmd4.Parameters.AddWithValue("?", value30)
            mycmd4.Parameters.AddWithValue("?", value5)
            mycmd4.Parameters.AddWithValue("?", value7)
            mycmd4.Parameters.AddWithValue("?", If(value9, ""))
            mycmd4.Parameters.AddWithValue("?", If(value10, ""))
            mycmd4.Parameters.AddWithValue("?", If(value11, ""))
            mycmd4.Parameters.AddWithValue("?", If(value12, ""))
            mycmd4.Parameters.AddWithValue("?", value37)
            mycmd4.Parameters.AddWithValue("?", pn)
            mycmd4.Parameters.AddWithValue("?", mtype)
            mycmd4.Parameters.AddWithValue("?", CStr(tz))
            myConn.Open()
            mycmd4.ExecuteNonQuery()
            myConn.Close()
        Next


        '=================  Hinge 7 ======================================
        mtype = "HINGE"
        ' The fourth pair uses TextBox4 with grid row 3 and writes HINGE rows 20 and 21 and
        ' IA_BILN rows 22 to 25. If TextBox4 is less than half of TextBox10, OB is negative, and
        ' the beta² term then adds to beta in Etot instead of reducing it.
        OB = (Val(TextBox4.Text) - Val(TextBox10.Text) / 2) / 2

        ' Grid row 3 supplies this pair's inputs from cells 4 to 8.
        Fyield = InelasticDataGridView.Rows(3).Cells(5).Value
        Fbreak = InelasticDataGridView.Rows(3).Cells(6).Value
        Elongation = InelasticDataGridView.Rows(3).Cells(7).Value
        Eover = InelasticDataGridView.Rows(3).Cells(8).Value


        beta = InelasticDataGridView.Rows(3).Cells(4).Value

        Estrh = 0.6667

        Etot = (Fyield * (beta - ((beta * beta) / (2 * OB))))
        FBEnergy = (Elongation - Fyield) * beta
        Etotal = Etot + FBEnergy

        elongation2 = Fbreak / Etot
        Eover2 = (Eover - Fbreak) / (Etotal - Etot)
        Ehard = Eover2 / elongation2


        value3 = Fbreak / Fyield    'mu


        value7 = InelasticDataGridView.Rows(3).Cells(9).Value

        If InelasticDataGridView.Rows(3).Cells(12).Value.ToString = "No Interaction" Then
            value8 = "0"
            value37 = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(3).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            value8 = "1"
            value37 = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(3).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            value8 = "2"
            value37 = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(3).Cells(12).Value.ToString = "Considering both Interactions" Then
            value8 = "3"
            value37 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If


        value9 = InelasticDataGridView.Rows(3).Cells(13).Value
        value10 = InelasticDataGridView.Rows(3).Cells(14).Value
        value11 = InelasticDataGridView.Rows(3).Cells(15).Value
        value12 = InelasticDataGridView.Rows(3).Cells(16).Value

        value13 = InelasticDataGridView.Rows(3).Cells(17).Value
        value14 = InelasticDataGridView.Rows(3).Cells(18).Value
        value15 = InelasticDataGridView.Rows(3).Cells(19).Value
        value16 = InelasticDataGridView.Rows(3).Cells(20).Value

        For tz = 20 To 21
            cmdText3 = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"

            mycmd4 = New System.Data.OleDb.OleDbCommand(cmdText3, myConn)
            mycmd4.CommandType = CommandType.Text
            ' HINGE rows 20 and 21 get grid row 3's results.
            mycmd4.Parameters.AddWithValue("?", CStr(Etot))
            mycmd4.Parameters.AddWithValue("?", CStr(Fbreak))
            mycmd4.Parameters.AddWithValue("?", CStr(Ehard))
            mycmd4.Parameters.AddWithValue("?", value30)
            mycmd4.Parameters.AddWithValue("?", value5)
            mycmd4.Parameters.AddWithValue("?", If(value3, ""))
            mycmd4.Parameters.AddWithValue("?", If(value7, ""))
            mycmd4.Parameters.AddWithValue("?", If(value8, ""))
            mycmd4.Parameters.AddWithValue("?", If(value9, ""))
            mycmd4.Parameters.AddWithValue("?", If(value10, ""))
            mycmd4.Parameters.AddWithValue("?", If(value11, ""))
            mycmd4.Parameters.AddWithValue("?", If(value12, ""))
            mycmd4.Parameters.AddWithValue("?", If(value13, ""))
            mycmd4.Parameters.AddWithValue("?", If(value14, ""))
            mycmd4.Parameters.AddWithValue("?", If(value15, ""))
            mycmd4.Parameters.AddWithValue("?", If(value16, ""))
            mycmd4.Parameters.AddWithValue("?", If(value37, ""))
            mycmd4.Parameters.AddWithValue("?", pn)
            mycmd4.Parameters.AddWithValue("?", mtype)
            mycmd4.Parameters.AddWithValue("?", CStr(tz))
            myConn.Open()
            mycmd4.ExecuteNonQuery()
            myConn.Close()
        Next


        '=================  Hinge 8 ======================
        mtype = "IA_BILN"
        ' The IA_BILN settings are set again for rows 22 to 25.
        value8 = "0"
        value36 = "0"
        value31 = value3
        value32 = "0"
        value30 = "0"
        value5 = "0"
        value7 = "-1"
        value9 = Nothing
        value10 = Nothing
        value11 = Nothing
        value12 = Nothing

        value37 = "Elastic Material Property"

        ' IA_BILN rows 24 and 25 take cells 11 and 10 of grid row 3.
        For tz = 22 To 25
            If tz = 24 Then
                value31 = InelasticDataGridView.Rows(3).Cells(11).Value

            End If
            If tz = 25 Then
                value31 = InelasticDataGridView.Rows(3).Cells(10).Value

            End If
            cmdText3 = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            mycmd4 = New System.Data.OleDb.OleDbCommand(cmdText3, myConn)
            mycmd4.CommandType = CommandType.Text
            mycmd4.Parameters.AddWithValue("?", value8)
            mycmd4.Parameters.AddWithValue("?", value36)
            mycmd4.Parameters.AddWithValue("?", value6)
            mycmd4.Parameters.AddWithValue("?", If(value31, ""))
            mycmd4.Parameters.AddWithValue("?", value32)
            mycmd4.Parameters.AddWithValue("?", value30)
            mycmd4.Parameters.AddWithValue("?", value5)
            mycmd4.Parameters.AddWithValue("?", value7)
            mycmd4.Parameters.AddWithValue("?", If(value9, ""))
            mycmd4.Parameters.AddWithValue("?", If(value10, ""))
            mycmd4.Parameters.AddWithValue("?", If(value11, ""))
            mycmd4.Parameters.AddWithValue("?", If(value12, ""))
            mycmd4.Parameters.AddWithValue("?", value37)
            mycmd4.Parameters.AddWithValue("?", pn)
            mycmd4.Parameters.AddWithValue("?", mtype)
            mycmd4.Parameters.AddWithValue("?", CStr(tz))
            myConn.Open()
            mycmd4.ExecuteNonQuery()
            myConn.Close()
        Next

        '=================  Hinge 9 ======================================
        mtype = "HINGE"
        ' The last hinge pair uses L5TextBox with grid row 4 and writes material numbers 26 to 31.
        OB = (Val(L5TextBox.Text) - Val(TextBox10.Text) / 2) / 2

        Fyield = InelasticDataGridView.Rows(4).Cells(5).Value
        Fbreak = InelasticDataGridView.Rows(4).Cells(6).Value
        Elongation = InelasticDataGridView.Rows(4).Cells(7).Value
        Eover = InelasticDataGridView.Rows(4).Cells(8).Value


        beta = InelasticDataGridView.Rows(4).Cells(4).Value

        Estrh = 0.6667

        ' With L5TextBox = 10, TextBox10 = 4 and beta = 3, OB = 4 and Etot = Fyield × (3 − 9/8) =
        ' 1.875 × Fyield.
        Etot = (Fyield * (beta - ((beta * beta) / (2 * OB))))
        FBEnergy = (Elongation - Fyield) * beta
        Etotal = Etot + FBEnergy

        elongation2 = Fbreak / Etot
        Eover2 = (Eover - Fbreak) / (Etotal - Etot)
        Ehard = Eover2 / elongation2


        value3 = Fbreak / Fyield    'mu


        value7 = InelasticDataGridView.Rows(4).Cells(9).Value

        If InelasticDataGridView.Rows(4).Cells(12).Value.ToString = "No Interaction" Then
            value8 = "0"
            value37 = "Axial load - moment interaction curve is not considered"
        End If
        If InelasticDataGridView.Rows(4).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            value8 = "1"
            value37 = "Axial load - moment interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(4).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            value8 = "2"
            value37 = "Plastic rotation capacity interaction curve is considered"
        End If
        If InelasticDataGridView.Rows(4).Cells(12).Value.ToString = "Considering both Interactions" Then
            value8 = "3"
            value37 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If


        value9 = InelasticDataGridView.Rows(4).Cells(13).Value
        value10 = InelasticDataGridView.Rows(4).Cells(14).Value
        value11 = InelasticDataGridView.Rows(4).Cells(15).Value
        value12 = InelasticDataGridView.Rows(4).Cells(16).Value

        value13 = InelasticDataGridView.Rows(4).Cells(17).Value
        value14 = InelasticDataGridView.Rows(4).Cells(18).Value
        value15 = InelasticDataGridView.Rows(4).Cells(19).Value
        value16 = InelasticDataGridView.Rows(4).Cells(20).Value


        For tz = 26 To 27
            cmdText3 = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"

            mycmd4 = New System.Data.OleDb.OleDbCommand(cmdText3, myConn)
            mycmd4.CommandType = CommandType.Text
            ' HINGE rows 26 and 27 get grid row 4's results.
            mycmd4.Parameters.AddWithValue("?", CStr(Etot))
            mycmd4.Parameters.AddWithValue("?", CStr(Fbreak))
            mycmd4.Parameters.AddWithValue("?", CStr(Ehard))
            mycmd4.Parameters.AddWithValue("?", value30)
            mycmd4.Parameters.AddWithValue("?", value5)
            mycmd4.Parameters.AddWithValue("?", If(value3, ""))
            mycmd4.Parameters.AddWithValue("?", If(value7, ""))
            mycmd4.Parameters.AddWithValue("?", If(value8, ""))
            mycmd4.Parameters.AddWithValue("?", If(value9, ""))
            mycmd4.Parameters.AddWithValue("?", If(value10, ""))
            mycmd4.Parameters.AddWithValue("?", If(value11, ""))
            mycmd4.Parameters.AddWithValue("?", If(value12, ""))
            mycmd4.Parameters.AddWithValue("?", If(value13, ""))
            mycmd4.Parameters.AddWithValue("?", If(value14, ""))
            mycmd4.Parameters.AddWithValue("?", If(value15, ""))
            mycmd4.Parameters.AddWithValue("?", If(value16, ""))
            mycmd4.Parameters.AddWithValue("?", If(value37, ""))
            mycmd4.Parameters.AddWithValue("?", pn)
            mycmd4.Parameters.AddWithValue("?", mtype)
            mycmd4.Parameters.AddWithValue("?", CStr(tz))
            myConn.Open()
            mycmd4.ExecuteNonQuery()
            myConn.Close()
        Next


        '=================  Hinge 10======================
        mtype = "IA_BILN"
        ' The IA_BILN settings are set a last time, for rows 28 to 31.
        value8 = "0"
        value36 = "0"
        value31 = value3
        value32 = "0"
        value30 = "0"
        value5 = "0"
        value7 = "-1"
        value9 = Nothing
        value10 = Nothing
        value11 = Nothing
        value12 = Nothing

        value37 = "Elastic Material Property"

        For tz = 28 To 31
            If tz = 30 Then
                ' IA_BILN rows 30 and 31, the last material rows written, take cells 11 and 10 of
                ' grid row 4.
                value31 = InelasticDataGridView.Rows(4).Cells(11).Value

            End If
            If tz = 31 Then
                value31 = InelasticDataGridView.Rows(4).Cells(10).Value

            End If
            cmdText3 = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            mycmd4 = New System.Data.OleDb.OleDbCommand(cmdText3, myConn)
            mycmd4.CommandType = CommandType.Text
            mycmd4.Parameters.AddWithValue("?", value8)
            mycmd4.Parameters.AddWithValue("?", value36)
            mycmd4.Parameters.AddWithValue("?", value6)
            mycmd4.Parameters.AddWithValue("?", If(value31, ""))
            mycmd4.Parameters.AddWithValue("?", value32)
            mycmd4.Parameters.AddWithValue("?", value30)
            mycmd4.Parameters.AddWithValue("?", value5)
            mycmd4.Parameters.AddWithValue("?", value7)
            mycmd4.Parameters.AddWithValue("?", If(value9, ""))
            mycmd4.Parameters.AddWithValue("?", If(value10, ""))
            mycmd4.Parameters.AddWithValue("?", If(value11, ""))
            mycmd4.Parameters.AddWithValue("?", If(value12, ""))
            mycmd4.Parameters.AddWithValue("?", value37)
            mycmd4.Parameters.AddWithValue("?", pn)
            mycmd4.Parameters.AddWithValue("?", mtype)
            mycmd4.Parameters.AddWithValue("?", CStr(tz))
            myConn.Open()
            mycmd4.ExecuteNonQuery()
            myConn.Close()
        Next


        '==================== Update the IE3DBEAM elements =====
        Dim cmdDeleteR As String
        Dim mycmdR As System.Data.OleDb.OleDbCommand
        Dim rdist As Double

        ' Half of TextBox10, the same half that OB subtracts, goes into Value12 of IE3DBEAM
        ' elements 1 to 5. With TextBox10 = 4 it is 2.
        rdist = Val(TextBox10.Text) / 2

        ' Only Value12 of IE3DBEAM elements 1 to 5 changes. The element type and number pick the
        ' rows.
        elety1 = "IE3DBEAM"
        For i = 1 To 5
            cmdDeleteR = "UPDATE Element SET Value12 = ? Where Project_Name = ? AND Element_Type = ? AND ELE_Num = ?"

            ' Five updates run, one per element, each opening and closing myConn.
            mycmdR = New System.Data.OleDb.OleDbCommand(cmdDeleteR, myConn)
            mycmdR.CommandType = CommandType.Text
            mycmdR.Parameters.AddWithValue("?", CStr(rdist))
            mycmdR.Parameters.AddWithValue("?", pn)
            mycmdR.Parameters.AddWithValue("?", elety1)
            mycmdR.Parameters.AddWithValue("?", CStr(i))
            myConn.Open()
            mycmdR.ExecuteNonQuery()
            myConn.Close()
        Next
        '=====================================================================

        '==============Joint ID for concentrated load====================================================


        Dim jidc As String = Nothing
        ' jidc is the negated load as text and jidc1 is the joint ID. jidc1 is always j + 5, so
        ' passes 6 to 12 cover joints 11 to 17.
        Dim jidc1 As String = Nothing
        For j = 6 To 12
            If j = 6 Then

                ' Joints 11 to 17 take TextBox78, TextBox69 to TextBox72, C5TextBox and TextBox79,
                ' in that order, each negated.
                inst1 = -(Val(TextBox78.Text))
                ' inst1.ToString uses the current culture, so a typed 250 becomes "-250".
                jidc = inst1.ToString

                jidc1 = "11"
            End If

            If j = 7 Then
                ' Joint 12, at the origin, takes TextBox69.
                inst1 = -(Val(TextBox69.Text))
                jidc = inst1.ToString
                jidc1 = "12"
            End If

            If j = 8 Then
                inst1 = -(Val(TextBox70.Text))
                jidc = inst1.ToString
                jidc1 = "13"
            End If

            If j = 9 Then
                inst1 = -(Val(TextBox71.Text))
                jidc = inst1.ToString
                jidc1 = "14"
            End If

            If j = 10 Then
                inst1 = -(Val(TextBox72.Text))
                jidc = inst1.ToString
                jidc1 = "15"
            End If

            If j = 11 Then
                inst1 = -(Val(C5TextBox.Text))
                jidc = inst1.ToString
                jidc1 = "16"
            End If

            If j = 12 Then
                ' Joint 17, at the right end, takes TextBox79.
                inst1 = -(Val(TextBox79.Text))

                jidc = inst1.ToString
                jidc1 = "17"
            End If
            ' The existing SOL01_Joint row of each joint gets the negated value. No rows are
            ' added.
            cmdtext310 = "UPDATE SOL01_Joint SET SOL01_Joint.VALUE = ? Where Project_Name = ? AND Joint_ID = ?"

            mycmd310 = New System.Data.OleDb.OleDbCommand(cmdtext310, myConn)
            mycmd310.CommandType = CommandType.Text
            mycmd310.Parameters.AddWithValue("?", jidc)
            mycmd310.Parameters.AddWithValue("?", pn)
            mycmd310.Parameters.AddWithValue("?", jidc1)



            myConn.Open()

            mycmd310.ExecuteNonQuery()

            myConn.Close()

        Next

        '==================== Delete the SOL01_ELEMENT Table for the interested columbs first =====

        cmdDelete = "Delete * from SOL01_Element Where Project_Name = ?"
        ' All of the project's SOL01_Element rows are removed first, so the inserts below replace
        ' the load list rather than add to it. Without this delete, each save would add another q
        ' + 6 rows.
        mycmd = New System.Data.OleDb.OleDbCommand(cmdDelete, myConn)
        mycmd.Parameters.AddWithValue("?", pn)
        myConn.Open()
        mycmd.ExecuteNonQuery()
        ' From here on, the element rows are absent until the inserts below finish. An exception
        ' in between leaves fewer load rows than MAXELD counts.
        myConn.Close()
        '=====================================================================
        '==============================================================================================================
        Dim OF1 As String = Nothing
        ' OF1 is the element number as text, CVAL the negated load and CRATE the position
        ' fraction. The range tests below set all three.
        Dim CVAL As String
        Dim CRATE As String
        Dim CONCTEXT As String
        ' The single quotes are part of the stored text, as with "'FZ'" in the insert calls.
        CONCID = "'CONC'"       'Concentrated load

        CVAL = Nothing
        CRATE = Nothing
        ' The same description text is stored for both concentrated and uniform loads.
        CONCTEXT = "Force in laocal element's Z direction"
        Dim adapter As Instruct.AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter

        ' Rows are added through the table adapter's Insert, not a command on myConn. The
        ' arguments are the project name, "1", the element number, two "0" fields, the load kind,
        ' its label, "'FZ'", the description, the value and the fraction, with the remaining
        ' arguments Nothing.
        adapter = New Instruct.AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        ' This second pass over the same q rows places each load. The check at the top limits
        ' locations to −S1 through the total span, which is the range these tests cover.
        For j = 0 To q - 1
            ' The location is taken as text and read with Val; a null cell makes ToString throw.
            tempy2 = DeadLoadDataGridView.Rows(j).Cells(3).Value.ToString 'location
            ' Negative locations lie on element 6, which covers the span from joint 11 at −S1 to x
            ' = 0.
            If Val(tempy2) < 0 Then
                OF1 = "6"
                ' The grid load is negated before it is stored, as are the joint loads above and
                ' the uniform loads below.
                CVAL = (-DeadLoadDataGridView.Rows(j).Cells(2).Value).ToString
                ' CRATE is the load's position as a fraction along its element, measured from the
                ' element's start. For a load left of x = 0 with S1 = 5 and location −2, it is (5
                ' − 2)/5 = 0.6, stored as "0.6000".
                CRATE = String.Format("{0:0.0000}", Val((S1 + tempy2) / S1))
            End If

            ' The ranges are half-open, so a location exactly at a boundary goes to the element
            ' that starts there, with fraction 0. With S2 = 10, location 10 goes to element 8 at
            ' "0.0000", not to element 7.
            If Val(tempy2) >= 0 And Val(tempy2) < S2 Then
                OF1 = "7"
                CVAL = (-DeadLoadDataGridView.Rows(j).Cells(2).Value).ToString

                ' Element 7 covers 0 to S2, so location 4 with S2 = 10 gives "0.4000".
                CRATE = String.Format("{0:0.0000}", Val(tempy2) / S2)
            End If

            If Val(tempy2) >= S2 And Val(tempy2) < S2 + S3 Then
                OF1 = "8"
                CVAL = (-DeadLoadDataGridView.Rows(j).Cells(2).Value).ToString
                ' With S2 = 10, S3 = 12 and location 16, the load is on element 8 at (16 − 10)/12
                ' = 0.5, stored as "0.5000".
                CRATE = String.Format("{0:0.0000}", (Val(tempy2) - S2) / S3)
            End If

            If Val(tempy2) >= S2 + S3 And Val(tempy2) < S2 + S3 + S4 Then
                OF1 = "9"
                CVAL = (-DeadLoadDataGridView.Rows(j).Cells(2).Value).ToString
                ' With S2 = 10, S3 = 12, S4 = 8 and location 25, the load lies on element 9 at (25
                ' − 22)/8 = 0.375, stored as "0.3750".
                CRATE = String.Format("{0:0.0000}", (Val(tempy2) - S2 - S3) / S4)
            End If

            If Val(tempy2) >= S2 + S3 + S4 And Val(tempy2) < S2 + S3 + S4 + S5 Then
                OF1 = "10"
                CVAL = (-DeadLoadDataGridView.Rows(j).Cells(2).Value).ToString
                ' With S2 to S5 of 10, 12, 8 and 10 and location 35, element 10 gets (35 − 30)/10
                ' = 0.5.
                CRATE = String.Format("{0:0.0000}", (Val(tempy2) - S2 - S3 - S4) / S5)
            End If

            ' Only this last range includes its end. A location equal to the total span goes to
            ' element 11 at "1.0000": with S6 = 5 and a total of 45, location 45 gives (45 − 40)/5
            ' = 1.
            If Val(tempy2) >= S2 + S3 + S4 + S5 And Val(tempy2) <= S2 + S3 + S4 + S5 + S6 Then
                OF1 = "11"
                CVAL = (-DeadLoadDataGridView.Rows(j).Cells(2).Value).ToString
                CRATE = String.Format("{0:0.0000}", (Val(tempy2) - S2 - S3 - S4 - S5) / S6)
            End If

            ' One insert per dead-load row, so this loop adds exactly q rows, matching the count
            ' in MAXELD.
            adapter.Insert(pn, "1", OF1, "0", "0", CONCID, "Concentrated Load", "'FZ'", CONCTEXT, CVAL, CRATE, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Next


        '======================================================
        CONCID = "'UNIF'"       'Unifrom load
        ' Each pass adds one row, so this loop adds exactly 6 rows, the fixed part of MAXELD.
        For j = 6 To 11
            Select Case j
                Case 6
                    ' Val of an empty box gives 0, so an empty box still adds a uniform-load row.
                    inst1 = -Val(TextBox73.Text)
                    CVAL = inst1.ToString
                Case 7
                    inst1 = -Val(TextBox74.Text)
                    CVAL = inst1.ToString
                Case 8
                    inst1 = -Val(TextBox75.Text)
                    CVAL = inst1.ToString
                Case 9
                    inst1 = -Val(TextBox76.Text)
                    CVAL = inst1.ToString
                Case 10
                    inst1 = -Val(TextBox77.Text)
                    CVAL = inst1.ToString
                Case 11
                    inst1 = -Val(W6TextBox.Text)
                    CVAL = inst1.ToString
            End Select

            ' Uniform loads go on elements 6 to 11 in order, taken from TextBox73 through
            ' TextBox77 and then W6TextBox. They have no CRATE.
            adapter.Insert(pn, "1", j, "0", "0", CONCID, "Uniform Load", "'FZ'", CONCTEXT, CVAL, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Next

        '=============girder displacement solution 4=====================================================================================  

        Dim cmdText10 As String
        ' girderdisp1 is the raw TextBox11 text, used both as the joint value and in the step
        ' text.
        Dim girderdisp1 As String
        Dim mycmd10 As System.Data.OleDb.OleDbCommand
        Dim cmdTextb As String
        Dim cmdText11 As String
        Dim starid1 As String
        Dim mycmd11 As System.Data.OleDb.OleDbCommand
        Dim mtcoef As String

        ' Joint 11 is the joint whose SOL04_Joint value receives the target displacement.
        starid1 = "11"
        ' The target on joint 11 is stored as typed, without Val, and it also feeds the step text
        ' below.
        girderdisp1 = TextBox11.Text
        cmdText10 = "UPDATE SOL04_Joint SET SOL04_VALUE = ? Where Project_Name = ? AND SOL04_Joint_ID = ?"
        mycmd10 = New System.Data.OleDb.OleDbCommand(cmdText10, myConn)
        mycmd10.CommandType = CommandType.Text
        mycmd10.Parameters.AddWithValue("?", girderdisp1)
        mycmd10.Parameters.AddWithValue("?", pn)
        mycmd10.Parameters.AddWithValue("?", starid1)

        myConn.Open()
        mycmd10.ExecuteNonQuery()

        myConn.Close()

        ' The step text keeps the double spaces around 0 and TO; with 3 typed it reads "DISP. FROM
        ' 0  TO  3".
        cmdTextb = "DISP. FROM  0  TO  " & girderdisp1

        ' The ComboBox5 text is stored in SOL04Factor_N exactly as it appears in the box.
        mtcoef = ComboBox5.Text
        ' This updates every SOL04_Factor row of the project with the same step text and the
        ' ComboBox5 text.
        cmdText11 = "UPDATE SOL04_Factor SET SOL04Factor_STEP = ?, SOL04Factor_N = ? Where Project_Name = ?"

        mycmd11 = New System.Data.OleDb.OleDbCommand(cmdText11, myConn)
        mycmd11.CommandType = CommandType.Text
        mycmd11.Parameters.AddWithValue("?", cmdTextb)
        mycmd11.Parameters.AddWithValue("?", mtcoef)
        mycmd11.Parameters.AddWithValue("?", pn)

        myConn.Open()
        mycmd11.ExecuteNonQuery()


        ' This close ends the last database call. Control then falls through to the label at the
        ' end of the method.
        myConn.Close()


' Jump target for a failed dead-load check; every update above it is skipped.
tempy100:

    End Sub

End Class
