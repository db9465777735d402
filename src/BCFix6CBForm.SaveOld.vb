Imports Microsoft.Office.Interop.Owc11
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Owc11.ChartShowDataLabelsOptions
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports System.Security.Cryptography

Partial Public Class BCFix6CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the bent frame on this form into the project's Access tables. Every dead-load
    ''' location is checked before anything is written. After that, each statement opens the
    ''' connection, runs, and closes it on its own, with no transaction, so an exception partway
    ''' through leaves all earlier updates stored.
    ''' </summary>
    Private Sub saveOld()
        ' jointId holds the Joint_ID that the Coordinates UPDATE targets. Each step of the
        ' coordinate loop sets it in its own branch, so steps 1 to 6 write joints 1 to 6 and steps
        ' 7 to 14 write joints 11 to 18.
        Dim jointId As Integer

        ' The form caption is the Project_Name key for every statement below. A caption that
        ' matches no project row makes each UPDATE change nothing, without error.
        pn = Me.Text

        Dim KW01, KW03 As String
        Dim KW27, KW30, KW33, KW37, KW41 As String
        Dim KW05, KW66, KW68 As String
        Dim KW71, KW72, KW73, KW74 As String
        Dim Val1, Val2, Val3, Val4, Val5, Val10, Val13, Val14, Val15 As String

        ' Value1 to Value6 are the six column heights read from TextBox1 to TextBox4, L5TextBox
        ' and L6TextBox. Each one becomes the negated Z of one base joint, so a height of 20 puts
        ' that joint at Z = -20. The hinge blocks read the same boxes again to get Dloc.
        Dim Value1, Value2, Value3, Value4, Value5, Value6 As Double
        Dim Match39, Match40, Match41 As Double
        Dim Match42, Match43, Match44 As Double
        Dim hold1, hold2, hold4 As String

        Dim beta1 As Double
        Dim Autotp1 As String
        Dim Values1, ValuesInt As String
        Dim Value4Text, Value5Text As String
        Dim Cell13, Cell14, Cell15, Cell16, Cell17, Cell18, Cell19, Cell20 As String

        ' The hinge quantities are recomputed from scratch for each of the six columns, one grid
        ' row at a time. No arithmetic result carries over from one column to the next; only the
        ' shared text variables do.
        Dim PhiY, MomY, PhiU, MomU, HingeLen, Ratio As Single
        Dim RotY, RotP, RotU, K1, K2, KRatio As Single

        Dim First1, Content1 As String

        ' Val returns 0 for empty text and reads only up to the first character it cannot parse.
        ' It always takes '.' as the decimal point, whatever the current culture is.
        Value1 = Val(TextBox1.Text)
        Value2 = Val(TextBox2.Text)
        Value3 = Val(TextBox3.Text)
        Value4 = Val(TextBox4.Text)
        Value5 = Val(L5TextBox.Text)
        Value6 = Val(L6TextBox.Text)

        Dim N As Integer
        Dim i11 As Integer

        Dim C2 As String
        Dim C3 As String
        Dim C4 As String
        Dim C5 As String
        Dim C6 As String
        Dim C7 As String
        Dim C9 As String
        Dim C10 As String
        Dim C11 As String
        Dim C13 As String

        Dim Dloc As Single
        Dim ElenumAtHinge As Integer
        Dim LoadConstrnt, F1Load As String
        Dim Comment1, Comment2, Comment4 As String

        Dim Alp1, Alp2 As Double

        ' Alp1, Alp2, Alp5, Match39, Match40, Match41 and beta1 are the seven cap-beam spans from
        ' joint 11 to joint 18, in that order. Alp1 lies to the left of joint 12 and the other six
        ' run to the right, so joint 13 sits at Alp2, joint 14 at Alp2 + Alp5, and so on.
        Alp1 = Val(TextBox5.Text)
        Alp2 = Val(TextBox6.Text)

        Dim Alp5 As Double

        Alp5 = Val(TextBox7.Text)
        Match39 = Val(TextBox8.Text)
        Match40 = Val(TextBox9.Text)
        Match41 = Val(S6TextBox.Text)
        ' beta1 is the last span, from joint 17 to joint 18. It completes the total length used by
        ' the location check, by joint 18's X and by the element 13 load range.
        beta1 = Val(S7TextBox.Text)


        ' The last grid row is left out of N and never read. With one row or none, both dead-load
        ' loops run zero times.
        N = Me.DeadLoadDataGridView.RowCount - 1

        ' m1el is the first grid row checked, row 0. With N, the check covers rows 0 to N - 1,
        ' which are the same rows the load loop later turns into concentrated loads.
        Dim m1el As Integer = 0
        Dim m1 As Integer
        Dim ra As Double
        Dim Check4 As Double
        For m1 = m1el To N - 1
            ' Check4 gets the grid cell through an implicit conversion to Double. A cell holding
            ' Nothing becomes 0 and then falls inside the allowed range. Text that is not a number
            ' throws here, before any write.
            Check4 = DeadLoadDataGridView.Rows(m1).Cells(3).Value
            ' Locations are measured from joint 12 at X = 0, so the right end at joint 18 lies at
            ' the sum of all spans plus beta1. The left end at joint 11 lies at -Alp1, and a
            ' negative location down to it is later placed on element 7. On rejection, saveNewFail
            ' is set to 1 and the method returns before any database write.
            If Check4 < -Alp1 Then
                ' The message shows -Alp1 as the lower bound. For example, Alp1 5 rejects any
                ' location below -5.
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be less than " & -Alp1 & ".  Please change the value and try again!                               ", vbInformation)
                saveNewFail = 1
                Exit Sub
            End If
            If Check4 > (Alp2 + Alp5 + Match39 + Match40 + Match41 + beta1) Then
                ' ra is the total beam length to the right of joint 12 and is computed only for
                ' the message. For example, spans 10, 12, 8, 8, 12 and 5 give 55.
                ra = Alp2 + Alp5 + Match39 + Match40 + Match41 + beta1
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be greater than " & ra & ".  Please change the value and try again!                               ", vbInformation)
                saveNewFail = 1
                Exit Sub
            End If
        Next

        ' C5 and C9 are the Model and Title texts. They go to Project_Info as typed, with no
        ' trimming or length check.
        C5 = ModelRichTextBox.Text
        C9 = TitleRichTextBox.Text
        ' Of these constants, C4 is the one read later. It becomes the upper limit of the
        ' coordinate loop through implicit conversion of "14" to Integer.
        C4 = "14"
        C2 = "1"
        C7 = "3"
        C10 = "0"
        C11 = "0"
        C3 = "1"
        C6 = "37"
        C13 = "13"
        Val13 = "2"
        Val14 = "1"
        Val15 = "1"
        KW71 = ".TRUE."
        KW72 = "Yes"
        KW37 = "1"
        Comment2 = "APPLY DEAD LOADS AT CAPBEAM"
        KW30 = "1"
        ' MAXELD counts the element loads written below: one concentrated load per dead-load row
        ' plus seven uniform loads on elements 7 to 13. For example, 3 dead-load rows give 10. If
        ' either insert loop changes its count, this value has to change with it.
        Dim N1 As Integer = N + 7
        ' KW27 carries the element-load count as text into SOL01_MAXELD. For example, N 3 gives N1
        ' 10 and stores "10".
        KW27 = N1.ToString
        KW41 = "1"
        Comment4 = "INCREMEMTAL DISPLACEMENT CONTROL AT CAPBEAM"
        KW73 = "0"
        KW33 = "50000"
        ' KW05 is the ComboBox6 text, stored unchanged as SOL04_IWRITE. An empty selection stores
        ' an empty string.
        KW05 = ComboBox6.Text
        KW66 = ".TRUE."
        KW74 = "Yes"
        KW68 = "0"

        ' OleDb binds each ? by position and ignores the parameter names, so the AddWithValue
        ' calls must stay in the same order as the placeholders. This holds for every statement in
        ' this method.
        Dim sqlinsert As String = "UPDATE Project_Info SET Model = ?, Title = ?, SOL01_MAXELD = ?, SOL04_IWRITE = ? Where Project_Name = ?"
        ' A single UPDATE sets all four Project_Info columns on the row whose Project_Name equals
        ' the form caption.
        Dim SQLcmd99 As New OleDbCommand(sqlinsert, myConn)
        SQLcmd99.CommandType = CommandType.Text
        SQLcmd99.Parameters.AddWithValue("@Model", C5)
        SQLcmd99.Parameters.AddWithValue("@Title", C9)
        SQLcmd99.Parameters.AddWithValue("@SOL01_MAXELD", KW27)
        SQLcmd99.Parameters.AddWithValue("@SOL04_IWRITE", KW05)
        SQLcmd99.Parameters.AddWithValue("@Project_Name", pn)
        ' myConn must be closed when this method starts. Opening a connection that is already open
        ' throws. Each statement here opens it and closes it again.
        myConn.Open()
        SQLcmd99.ExecuteNonQuery()
        ' Closing right after each statement means the next Open starts on a closed connection,
        ' which is the precondition every later block relies on.
        myConn.Close()

        Dim holdp1, holdp2, holdp3, holdp5, holdp6, holdp7, holdp8, holdp9 As String
        Dim X1, Y1, Z1 As String

        ' X1, Y1 and Z1 are strings, so each Double coordinate becomes text when assigned and is
        ' turned back into a Double by CDbl when bound. Each step from 1 to 14 has its own branch,
        ' so no step reuses the previous step's values.
        X1 = Nothing
        Y1 = Nothing
        Z1 = Nothing
        KW01 = "1"
        KW03 = "0"
        holdp6 = Nothing
        holdp7 = Nothing
        holdp8 = Nothing
        holdp9 = Nothing

        ' C4 is the string "14", converted to the loop limit. Steps 1 to 6 write column base
        ' joints 1 to 6 at Z = -height. Steps 7 to 14 write cap-beam joints 11 to 18 at Z = 0.
        ' Joint IDs 7 to 10 are not touched.
        For i11 = 1 To C4
            If (i11 = 1) Then
                jointId = 1
                ' Joint 1 sits directly below joint 12 at X = 0, so the first column starts under
                ' the origin of the cap beam and hangs Value1 below it.
                X1 = 0 : Y1 = 0 : Z1 = -Value1
            End If
            If (i11 = 2) Then
                jointId = 2
                ' Joint 2 shares its X with joint 13. In the same way, each base joint 1 to 6 lies
                ' straight below cap-beam joints 12 to 17 in turn, and only Z differs.
                X1 = Alp2 : Y1 = 0 : Z1 = -Value2
            End If
            If (i11 = 3) Then
                jointId = 3
                X1 = Alp2 + Alp5 : Y1 = 0 : Z1 = -Value3
            End If
            If (i11 = 4) Then
                jointId = 4
                ' X is the running sum of spans from joint 12. For example, Alp2 10, Alp5 12 and
                ' Match39 8 put joint 4 at X = 30.
                X1 = Alp2 + Alp5 + Match39 : Y1 = 0 : Z1 = -Value4
            End If
            If (i11 = 5) Then
                jointId = 5
                X1 = Alp2 + Alp5 + Match39 + Match40 : Y1 = 0 : Z1 = -Value5
            End If
            If (i11 = 6) Then
                jointId = 6
                X1 = Alp2 + Alp5 + Match39 + Match40 + Match41 : Y1 = 0 : Z1 = -Value6
            End If
            If (i11 = 7) Then
                jointId = 11
                ' Joint 11 is the left end of the cap beam, Alp1 to the left of joint 12.
                X1 = -Alp1 : Y1 = 0 : Z1 = 0
            End If
            If (i11 = 8) Then
                jointId = 12
                ' Joint 12 is the origin for every X in this method, including the dead-load
                ' locations checked above and placed on elements below.
                X1 = 0 : Y1 = 0 : Z1 = 0
            End If
            If (i11 = 9) Then
                jointId = 13
                X1 = Alp2 : Y1 = 0 : Z1 = 0
            End If
            If (i11 = 10) Then
                jointId = 14
                X1 = Alp2 + Alp5 : Y1 = 0 : Z1 = 0
            End If
            If (i11 = 11) Then
                jointId = 15
                X1 = Alp2 + Alp5 + Match39 : Y1 = 0 : Z1 = 0
            End If
            If (i11 = 12) Then
                jointId = 16
                X1 = Alp2 + Alp5 + Match39 + Match40 : Y1 = 0 : Z1 = 0
            End If
            If (i11 = 13) Then
                jointId = 17
                X1 = Alp2 + Alp5 + Match39 + Match40 + Match41 : Y1 = 0 : Z1 = 0
            End If
            If (i11 = 14) Then
                jointId = 18
                ' Joint 18 closes the beam at the full length, the same total that bounds the
                ' dead-load locations.
                X1 = Alp2 + Alp5 + Match39 + Match40 + Match41 + beta1 : Y1 = 0 : Z1 = 0
            End If

            ' The command is rebuilt on each pass and only its parameter values change.
            ' Coordinates rows for joints 1 to 6 and 11 to 18 must already exist for the project,
            ' because nothing here inserts them.
            Dim sqlinsert1 As String = "UPDATE Coordinates SET X = ?, Y = ?, Z = ? Where Project_Name = ? AND Joint_ID = ?"
            Dim SQLcmd100 As New OleDbCommand(sqlinsert1, myConn)
            SQLcmd100.CommandType = CommandType.Text
            ' The three coordinates are bound as Double, the project key as String and the joint
            ' as Integer. Each gets the type that AddWithValue infers from the value passed.
            SQLcmd100.Parameters.AddWithValue("@X", CDbl(X1))
            SQLcmd100.Parameters.AddWithValue("@Y", CDbl(Y1))
            SQLcmd100.Parameters.AddWithValue("@Z", CDbl(Z1))
            SQLcmd100.Parameters.AddWithValue("@Project_Name", pn)
            SQLcmd100.Parameters.AddWithValue("@Joint_ID", jointId)
            ' Open and Close run once per joint, fourteen times in this loop, so myConn is closed
            ' again when the loop ends and the Material updates can open it.
            myConn.Open()
            SQLcmd100.ExecuteNonQuery()
            myConn.Close()
        Next

        Dim holdd1 As String
        holdd1 = Nothing
        ' holdd1 is the Material_Type key. It switches among "3D-BEAM", "HINGE" and "IA_BILN"
        ' before each group of material updates.
        holdd1 = "3D-BEAM"
        Dim ModNum As Integer

        ' Val1, Val2 and Val3 are the raw texts of TextBox37, TextBox38 and TextBox41, stored
        ' without Val parsing. Whatever is typed reaches the table, including an empty string.
        Val1 = TextBox37.Text
        Val2 = TextBox38.Text
        Val3 = TextBox41.Text
        ' Value4 and Value5 of the beam material are written as "0" on every save.
        Val4 = "0"
        Val5 = "0"
        ' Match42 and Match43 both read TextBox40, so Value6 is always twice Value7 and Value8.
        ' For example, an entry of 0.5 stores 1, 0.5 and 0.5.
        Match42 = Val(TextBox40.Text)
        Match43 = Val(TextBox40.Text)
        Match44 = Match42 + Match43

        ' Only MAT_Num 1 of type 3D-BEAM is written here. The hinge and bilinear materials follow
        ' from MAT_Num 2 onward.
        ModNum = 1
        ' These are UPDATEs, so Material rows 1 to 37 for this project must already exist. The
        ' affected-row count from ExecuteNonQuery is never checked, so a missing row is skipped
        ' silently.
        Dim sqlinsert2 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
        Dim SQLcmd5 As New OleDbCommand(sqlinsert2, myConn)
        SQLcmd5.CommandType = CommandType.Text
        SQLcmd5.Parameters.AddWithValue("@Value1", Val1)
        SQLcmd5.Parameters.AddWithValue("@Value2", Val2)
        SQLcmd5.Parameters.AddWithValue("@Value3", Val3)
        SQLcmd5.Parameters.AddWithValue("@Value4", Val4)
        SQLcmd5.Parameters.AddWithValue("@Value5", Val5)
        ' The three doubles are converted with CStr, so an entry of 0.25 stores "0.5", "0.25" and
        ' "0.25".
        SQLcmd5.Parameters.AddWithValue("@Value6", CStr(Match44))
        SQLcmd5.Parameters.AddWithValue("@Value7", CStr(Match42))
        SQLcmd5.Parameters.AddWithValue("@Value8", CStr(Match43))
        SQLcmd5.Parameters.AddWithValue("@Project_Name", pn)
        SQLcmd5.Parameters.AddWithValue("@Material_Type", holdd1)
        ' MAT_Num is bound as text. The same CStr(ModNum) key form is used in every Material
        ' update below.
        SQLcmd5.Parameters.AddWithValue("@MAT_Num", CStr(ModNum))
        myConn.Open()
        SQLcmd5.ExecuteNonQuery()
        myConn.Close()

        holdd1 = "HINGE"

        ' Value4Text and Value5Text are "0" in every HINGE row. They are set to "0" again before
        ' each IA_BILN group, where they fill Value6 and Value7.
        Value4Text = "0"
        Value5Text = "0"
        Values1 = Nothing
        Autotp1 = Nothing
        ValuesInt = Nothing
        Cell13 = Nothing
        Cell14 = Nothing
        Cell15 = Nothing
        Cell16 = Nothing
        Cell17 = Nothing
        Cell18 = Nothing
        Cell19 = Nothing
        Cell20 = Nothing
        Content1 = Nothing
        ' Dloc is half of the column height after subtracting half of TextBox10. For example,
        ' height 20 and TextBox10 4 give (20 - 2) / 2 = 9. A Dloc of 0 does not throw; the Single
        ' division below yields an infinite value, which is then stored as text.
        Dloc = (Val(TextBox1.Text) - (Val(TextBox10.Text) / 2)) / 2

        ' Each column reads its own grid row: cell 4 for HingeLen, cells 5 to 8 for PhiY, MomY,
        ' PhiU and MomU, cell 9 for Value7, cells 10 and 11 for IA_BILN Value4, cell 12 for the
        ' interaction label, and cells 13 to 20 for the extra values. CSng turns a cell holding
        ' Nothing into 0, and non-numeric text throws here.
        PhiY = CSng(InelasticDataGridView.Rows(0).Cells(5).Value)
        MomY = CSng(InelasticDataGridView.Rows(0).Cells(6).Value)
        PhiU = CSng(InelasticDataGridView.Rows(0).Cells(7).Value)
        MomU = CSng(InelasticDataGridView.Rows(0).Cells(8).Value)
        ' An empty hinge-length cell gives 0, which makes RotY, RotP and RotU all 0 for this
        ' column.
        HingeLen = CSng(InelasticDataGridView.Rows(0).Cells(4).Value)
        Ratio = 0.6667

        ' Yield rotation over hinge length Lp is PhiY * (Lp - Lp * Lp / (2 * Dloc)). For example,
        ' PhiY 0.0002, Lp 2 and Dloc 9 give 0.0002 * (2 - 4 / 18) = 0.000356.
        RotY = PhiY * (HingeLen - HingeLen * HingeLen / (2 * Dloc))
        ' RotP spreads the curvature beyond yield over the hinge length. For example, PhiU 0.0022,
        ' PhiY 0.0002 and length 2 give 0.002 × 2 = 0.004.
        RotP = (PhiU - PhiY) * HingeLen
        ' RotU adds the plastic part to the yield rotation. With the example numbers, 0.000356 +
        ' 0.004 gives 0.004356.
        RotU = RotY + RotP
        ' RotU - RotY equals RotP, so K2 is the post-yield slope (MomU - MomY) / RotP. KRatio is
        ' that slope divided by the elastic slope MomY / RotY. For example, MomY 5000, MomU 6000,
        ' RotP 0.004 and RotY 0.000356 give K2 250000, K1 about 14.0 million and KRatio about
        ' 0.018.
        K1 = MomY / RotY
        ' When PhiU equals PhiY, RotP is 0 and this Single division gives an infinite or NaN
        ' result rather than an exception. That result is written to Value3 as text.
        K2 = (MomU - MomY) / (RotU - RotY)
        ' KRatio is the value stored as Value3 of both HINGE rows of this column.
        KRatio = K2 / K1

        ' Moment over curvature is the elastic flexural stiffness; 5000 / 0.0002 gives 25,000,000.
        ' It is converted to text here and reused as Value4 of the first two IA_BILN rows of the
        ' same column.
        Values1 = MomY / PhiY
        ' Autotp1 gets cell 9 through implicit conversion to String. The HINGE rows store it as
        ' Value7.
        Autotp1 = InelasticDataGridView.Rows(0).Cells(9).Value

        ' The grid text must equal one of these four labels exactly. If none matches, ValuesInt
        ' and Content1 keep their earlier values. For the first column that is Nothing, stored as
        ' an empty string. For later columns it is the "0" and "Elastic Material Property" left by
        ' the previous IA_BILN block. A cell holding Nothing makes ToString throw before this
        ' column is saved.
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "No Interaction" Then
            ValuesInt = "0"
            Content1 = "Axial load - moment interaction curve is not considered"
        End If

        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            ValuesInt = "1"
            Content1 = "Axial load - moment interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            ValuesInt = "2"
            Content1 = "Plastic rotation capacity interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering both Interactions" Then
            ValuesInt = "3"
            Content1 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        ' A cell holding Nothing leaves the variable as Nothing, which the If(…, "") calls below
        ' store as an empty string.
        Cell13 = InelasticDataGridView.Rows(0).Cells(13).Value
        Cell14 = InelasticDataGridView.Rows(0).Cells(14).Value
        Cell15 = InelasticDataGridView.Rows(0).Cells(15).Value
        Cell16 = InelasticDataGridView.Rows(0).Cells(16).Value
        Cell17 = InelasticDataGridView.Rows(0).Cells(17).Value
        Cell18 = InelasticDataGridView.Rows(0).Cells(18).Value
        Cell19 = InelasticDataGridView.Rows(0).Cells(19).Value
        Cell20 = InelasticDataGridView.Rows(0).Cells(20).Value

        ' Each column owns six consecutive MAT_Num values after beam material 1: two HINGE rows,
        ' then four IA_BILN rows. Column r (grid row r, counting from 0) uses HINGE 6r + 2 and 6r
        ' + 3, and IA_BILN 6r + 4 to 6r + 7. The last column therefore ends at 37.
        ModNum = 2


        ' Both HINGE rows of a column receive identical values.
        While ModNum < 4
            ' The HINGE UPDATE sets seventeen columns, Value1 to Value16 and then Value37, and the
            ' parameter list below follows that order exactly.
            Dim sqlinsert3 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Dim SQLcmd6 As New OleDbCommand(sqlinsert3, myConn)
            SQLcmd6.CommandType = CommandType.Text
            ' Value1 to Value3 receive RotY, MomY and KRatio as text. With the example numbers
            ' above, that is about 0.000356, 5000 and 0.018, each formatted by CStr.
            SQLcmd6.Parameters.AddWithValue("@Value1", CStr(RotY))
            SQLcmd6.Parameters.AddWithValue("@Value2", CStr(MomY))
            SQLcmd6.Parameters.AddWithValue("@Value3", CStr(KRatio))
            SQLcmd6.Parameters.AddWithValue("@Value4", Value4Text)
            SQLcmd6.Parameters.AddWithValue("@Value5", Value5Text)
            ' Values1 already holds MomY / PhiY as text from its assignment, so it is bound
            ' without CStr.
            SQLcmd6.Parameters.AddWithValue("@Value6", Values1)
            SQLcmd6.Parameters.AddWithValue("@Value7", If(Autotp1, ""))
            SQLcmd6.Parameters.AddWithValue("@Value8", If(ValuesInt, ""))
            SQLcmd6.Parameters.AddWithValue("@Value9", If(Cell13, ""))
            SQLcmd6.Parameters.AddWithValue("@Value10", If(Cell14, ""))
            SQLcmd6.Parameters.AddWithValue("@Value11", If(Cell15, ""))
            SQLcmd6.Parameters.AddWithValue("@Value12", If(Cell16, ""))
            SQLcmd6.Parameters.AddWithValue("@Value13", If(Cell17, ""))
            SQLcmd6.Parameters.AddWithValue("@Value14", If(Cell18, ""))
            SQLcmd6.Parameters.AddWithValue("@Value15", If(Cell19, ""))
            SQLcmd6.Parameters.AddWithValue("@Value16", If(Cell20, ""))
            SQLcmd6.Parameters.AddWithValue("@Value37", If(Content1, ""))
            SQLcmd6.Parameters.AddWithValue("@Project_Name", pn)
            SQLcmd6.Parameters.AddWithValue("@Material_Type", holdd1)
            SQLcmd6.Parameters.AddWithValue("@MAT_Num", CStr(ModNum))
            myConn.Open()
            SQLcmd6.ExecuteNonQuery()
            myConn.Close()
            ' The loop runs twice, for MAT_Num 2 and 3, then leaves ModNum at 4.
            ModNum = ModNum + 1
        End While

        ' The HINGE and IA_BILN blocks share ValuesInt, Autotp1, Content1 and Cell13 to Cell16.
        ' This column's HINGE rows must be written before these resets. Each later column must
        ' re-read its grid row before its own HINGE update, so moving a reset or a read changes
        ' what is stored.
        holdd1 = "IA_BILN"
        hold1 = Nothing
        ' Val10 is "1" in every IA_BILN row of all six columns and is never reassigned.
        Val10 = "1"

        hold2 = Nothing
        hold4 = Nothing
        ' ValuesInt is overwritten with "0" for Value1 of each IA_BILN row, so the interaction
        ' code chosen for the HINGE rows does not carry into this block.
        ValuesInt = "0"
        hold1 = "0"
        ' hold2 starts as this column's MomY / PhiY text. IA_BILN rows 4 and 5 therefore store the
        ' same figure that HINGE rows 2 and 3 stored as Value6.
        hold2 = Values1

        hold4 = "0"
        Value4Text = "0"
        Value5Text = "0"
        ' Autotp1 changes from the grid's cell 9 text to "-1", the Value8 of every IA_BILN row.
        Autotp1 = "-1"
        ' Only Cell13 to Cell16 are cleared, because this UPDATE writes just Value9 to Value12
        ' from them. Cell17 to Cell20 still hold the HINGE values but are not stored by the
        ' IA_BILN query.
        Cell13 = Nothing
        Cell14 = Nothing
        Cell15 = Nothing
        Cell16 = Nothing
        Content1 = "Elastic Material Property"
        ModNum = 4

        ' The loop covers MAT_Num 4 to 7. hold2 changes only on the last two passes, so rows 4 and
        ' 5 keep Values1.
        While ModNum < 8

            ' The first two IA_BILN rows store Values1 in Value4. The third stores grid cell 11
            ' and the fourth stores cell 10 of the same grid row. A cell holding Nothing is
            ' written as an empty string.
            If ModNum = 6 Then
                ' hold2 is a String, so the cell value is converted to text. On the next pass cell
                ' 10 replaces it, so cell 11 reaches only MAT_Num 6.
                hold2 = InelasticDataGridView.Rows(0).Cells(11).Value
            End If
            If ModNum = 7 Then
                hold2 = InelasticDataGridView.Rows(0).Cells(10).Value
            End If
            ' The IA_BILN UPDATE sets thirteen columns, Value1 to Value12 and then Value37. The
            ' parameter order below must match.
            Dim sqlinsert4 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Dim SQLcmd7 As New OleDbCommand(sqlinsert4, myConn)
            SQLcmd7.CommandType = CommandType.Text
            ' Each row binds the code "0", hold1 "0", Val10 "1", hold2, hold4 "0", two "0" texts,
            ' "-1", four cleared cells stored as empty strings, and the "Elastic Material
            ' Property" text.
            SQLcmd7.Parameters.AddWithValue("@Value1", ValuesInt)
            SQLcmd7.Parameters.AddWithValue("@Value2", hold1)
            SQLcmd7.Parameters.AddWithValue("@Value3", Val10)
            SQLcmd7.Parameters.AddWithValue("@Value4", If(hold2, ""))
            SQLcmd7.Parameters.AddWithValue("@Value5", hold4)
            SQLcmd7.Parameters.AddWithValue("@Value6", Value4Text)
            SQLcmd7.Parameters.AddWithValue("@Value7", Value5Text)
            SQLcmd7.Parameters.AddWithValue("@Value8", Autotp1)
            SQLcmd7.Parameters.AddWithValue("@Value9", If(Cell13, ""))
            SQLcmd7.Parameters.AddWithValue("@Value10", If(Cell14, ""))
            SQLcmd7.Parameters.AddWithValue("@Value11", If(Cell15, ""))
            SQLcmd7.Parameters.AddWithValue("@Value12", If(Cell16, ""))
            SQLcmd7.Parameters.AddWithValue("@Value37", Content1)
            SQLcmd7.Parameters.AddWithValue("@Project_Name", pn)
            SQLcmd7.Parameters.AddWithValue("@Material_Type", holdd1)
            SQLcmd7.Parameters.AddWithValue("@MAT_Num", CStr(ModNum))
            myConn.Open()
            SQLcmd7.ExecuteNonQuery()
            myConn.Close()
            ModNum = ModNum + 1
        End While

        ' From here the same HINGE-then-IA_BILN sequence repeats for grid rows 1 to 5. Each repeat
        ' uses the next column height and a MAT_Num range six higher.
        holdd1 = "HINGE"

        ' The second column uses the same hinge derivation, with height from TextBox2, grid row 1
        ' and MAT_Num 8 to 13.
        Dloc = (Val(TextBox2.Text) - (Val(TextBox10.Text) / 2)) / 2
        ' Rows(1) throws if the grid holds fewer than two rows. The later blocks need rows up to
        ' index 5, so the inelastic grid must have at least six rows for a save to finish.
        PhiY = CSng(InelasticDataGridView.Rows(1).Cells(5).Value)
        MomY = CSng(InelasticDataGridView.Rows(1).Cells(6).Value)
        PhiU = CSng(InelasticDataGridView.Rows(1).Cells(7).Value)
        MomU = CSng(InelasticDataGridView.Rows(1).Cells(8).Value)
        HingeLen = CSng(InelasticDataGridView.Rows(1).Cells(4).Value)
        Ratio = 0.6667

        RotY = PhiY * (HingeLen - HingeLen * HingeLen / (2 * Dloc))
        RotP = (PhiU - PhiY) * HingeLen
        RotU = RotY + RotP
        K1 = MomY / RotY
        K2 = (MomU - MomY) / (RotU - RotY)
        KRatio = K2 / K1

        Values1 = MomY / PhiY
        ' Reading cell 9 replaces the "-1" left by the previous IA_BILN block, so this column's
        ' HINGE rows carry their own Value7.
        Autotp1 = InelasticDataGridView.Rows(1).Cells(9).Value

        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "No Interaction" Then
            ValuesInt = "0"
            Content1 = "Axial load - moment interaction curve is not considered"
        End If

        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            ValuesInt = "1"
            Content1 = "Axial load - moment interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            ValuesInt = "2"
            Content1 = "Plastic rotation capacity interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering both Interactions" Then
            ValuesInt = "3"
            Content1 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        ' Cell13 to Cell20 are all read again here. This replaces the Nothing values that the
        ' previous IA_BILN reset gave to Cell13 to Cell16.
        Cell13 = InelasticDataGridView.Rows(1).Cells(13).Value
        Cell14 = InelasticDataGridView.Rows(1).Cells(14).Value
        Cell15 = InelasticDataGridView.Rows(1).Cells(15).Value
        Cell16 = InelasticDataGridView.Rows(1).Cells(16).Value
        Cell17 = InelasticDataGridView.Rows(1).Cells(17).Value
        Cell18 = InelasticDataGridView.Rows(1).Cells(18).Value
        Cell19 = InelasticDataGridView.Rows(1).Cells(19).Value
        Cell20 = InelasticDataGridView.Rows(1).Cells(20).Value

        ' 6 × 1 + 2 = 8, so the second column's HINGE rows are MAT_Num 8 and 9.
        ModNum = 8

        While ModNum < 10
            Dim sqlinsert3 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Dim SQLcmd6 As New OleDbCommand(sqlinsert3, myConn)
            SQLcmd6.CommandType = CommandType.Text
            SQLcmd6.Parameters.AddWithValue("@Value1", CStr(RotY))
            SQLcmd6.Parameters.AddWithValue("@Value2", CStr(MomY))
            SQLcmd6.Parameters.AddWithValue("@Value3", CStr(KRatio))
            SQLcmd6.Parameters.AddWithValue("@Value4", Value4Text)
            SQLcmd6.Parameters.AddWithValue("@Value5", Value5Text)
            SQLcmd6.Parameters.AddWithValue("@Value6", Values1)
            SQLcmd6.Parameters.AddWithValue("@Value7", If(Autotp1, ""))
            SQLcmd6.Parameters.AddWithValue("@Value8", If(ValuesInt, ""))
            SQLcmd6.Parameters.AddWithValue("@Value9", If(Cell13, ""))
            SQLcmd6.Parameters.AddWithValue("@Value10", If(Cell14, ""))
            SQLcmd6.Parameters.AddWithValue("@Value11", If(Cell15, ""))
            SQLcmd6.Parameters.AddWithValue("@Value12", If(Cell16, ""))
            SQLcmd6.Parameters.AddWithValue("@Value13", If(Cell17, ""))
            SQLcmd6.Parameters.AddWithValue("@Value14", If(Cell18, ""))
            SQLcmd6.Parameters.AddWithValue("@Value15", If(Cell19, ""))
            SQLcmd6.Parameters.AddWithValue("@Value16", If(Cell20, ""))
            SQLcmd6.Parameters.AddWithValue("@Value37", If(Content1, ""))
            SQLcmd6.Parameters.AddWithValue("@Project_Name", pn)
            SQLcmd6.Parameters.AddWithValue("@Material_Type", holdd1)
            SQLcmd6.Parameters.AddWithValue("@MAT_Num", CStr(ModNum))
            myConn.Open()
            SQLcmd6.ExecuteNonQuery()
            myConn.Close()
            ModNum = ModNum + 1
        End While

        holdd1 = "IA_BILN"
        ' As in the first column, ValuesInt, hold1, hold4, Autotp1, Content1 and Cell13 to Cell16
        ' are reset before the IA_BILN rows. hold2 takes the freshly computed Values1.
        ValuesInt = "0"
        hold1 = "0"
        hold2 = Values1
        hold4 = "0"
        Value4Text = "0"
        Value5Text = "0"
        Autotp1 = "-1"
        Cell13 = Nothing
        Cell14 = Nothing
        Cell15 = Nothing
        Cell16 = Nothing
        Content1 = "Elastic Material Property"
        ' 6 × 1 + 4 = 10, so IA_BILN rows 10 to 13 belong to the second column.
        ModNum = 10

        While ModNum < 14
            If ModNum = 12 Then
                ' Cell 11 of row 1 goes to MAT_Num 12 and cell 10 goes to MAT_Num 13.
                hold2 = InelasticDataGridView.Rows(1).Cells(11).Value
            End If
            If ModNum = 13 Then
                hold2 = InelasticDataGridView.Rows(1).Cells(10).Value
            End If
            Dim sqlinsert4 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Dim SQLcmd7 As New OleDbCommand(sqlinsert4, myConn)
            SQLcmd7.CommandType = CommandType.Text
            SQLcmd7.Parameters.AddWithValue("@Value1", ValuesInt)
            SQLcmd7.Parameters.AddWithValue("@Value2", hold1)
            SQLcmd7.Parameters.AddWithValue("@Value3", Val10)
            SQLcmd7.Parameters.AddWithValue("@Value4", If(hold2, ""))
            SQLcmd7.Parameters.AddWithValue("@Value5", hold4)
            SQLcmd7.Parameters.AddWithValue("@Value6", Value4Text)
            SQLcmd7.Parameters.AddWithValue("@Value7", Value5Text)
            SQLcmd7.Parameters.AddWithValue("@Value8", Autotp1)
            SQLcmd7.Parameters.AddWithValue("@Value9", If(Cell13, ""))
            SQLcmd7.Parameters.AddWithValue("@Value10", If(Cell14, ""))
            SQLcmd7.Parameters.AddWithValue("@Value11", If(Cell15, ""))
            SQLcmd7.Parameters.AddWithValue("@Value12", If(Cell16, ""))
            SQLcmd7.Parameters.AddWithValue("@Value37", Content1)
            SQLcmd7.Parameters.AddWithValue("@Project_Name", pn)
            SQLcmd7.Parameters.AddWithValue("@Material_Type", holdd1)
            SQLcmd7.Parameters.AddWithValue("@MAT_Num", CStr(ModNum))
            myConn.Open()
            SQLcmd7.ExecuteNonQuery()
            myConn.Close()
            ModNum = ModNum + 1
        End While

        holdd1 = "HINGE"

        ' The third column uses height from TextBox3, grid row 2 and MAT_Num 14 to 19.
        Dloc = (Val(TextBox3.Text) - (Val(TextBox10.Text) / 2)) / 2
        ' Row 2 supplies the third column. Its Dloc uses TextBox3, the same height stored as joint
        ' 3's Z.
        PhiY = CSng(InelasticDataGridView.Rows(2).Cells(5).Value)
        MomY = CSng(InelasticDataGridView.Rows(2).Cells(6).Value)
        PhiU = CSng(InelasticDataGridView.Rows(2).Cells(7).Value)
        MomU = CSng(InelasticDataGridView.Rows(2).Cells(8).Value)
        HingeLen = CSng(InelasticDataGridView.Rows(2).Cells(4).Value)
        Ratio = 0.6667

        ' A taller column gives a larger Dloc and so cuts less from HingeLen. For example, a
        ' length of 2 with Dloc 9 gives 2 - 4 / 18 ≈ 1.778, and with Dloc 18 gives 2 - 4 / 36 ≈
        ' 1.889.
        RotY = PhiY * (HingeLen - HingeLen * HingeLen / (2 * Dloc))
        RotP = (PhiU - PhiY) * HingeLen
        RotU = RotY + RotP
        K1 = MomY / RotY
        K2 = (MomU - MomY) / (RotU - RotY)
        KRatio = K2 / K1

        Values1 = MomY / PhiY
        Autotp1 = InelasticDataGridView.Rows(2).Cells(9).Value

        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "No Interaction" Then
            ValuesInt = "0"
            Content1 = "Axial load - moment interaction curve is not considered"
        End If

        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            ValuesInt = "1"
            Content1 = "Axial load - moment interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            ValuesInt = "2"
            Content1 = "Plastic rotation capacity interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "Considering both Interactions" Then
            ValuesInt = "3"
            Content1 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        Cell13 = InelasticDataGridView.Rows(2).Cells(13).Value
        Cell14 = InelasticDataGridView.Rows(2).Cells(14).Value
        Cell15 = InelasticDataGridView.Rows(2).Cells(15).Value
        Cell16 = InelasticDataGridView.Rows(2).Cells(16).Value
        Cell17 = InelasticDataGridView.Rows(2).Cells(17).Value
        Cell18 = InelasticDataGridView.Rows(2).Cells(18).Value
        Cell19 = InelasticDataGridView.Rows(2).Cells(19).Value
        Cell20 = InelasticDataGridView.Rows(2).Cells(20).Value

        ' 6 × 2 + 2 = 14, so the third column's HINGE rows are MAT_Num 14 and 15.
        ModNum = 14

        While ModNum < 16
            Dim sqlinsert3 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Dim SQLcmd6 As New OleDbCommand(sqlinsert3, myConn)
            SQLcmd6.CommandType = CommandType.Text
            SQLcmd6.Parameters.AddWithValue("@Value1", CStr(RotY))
            SQLcmd6.Parameters.AddWithValue("@Value2", CStr(MomY))
            SQLcmd6.Parameters.AddWithValue("@Value3", CStr(KRatio))
            SQLcmd6.Parameters.AddWithValue("@Value4", Value4Text)
            SQLcmd6.Parameters.AddWithValue("@Value5", Value5Text)
            SQLcmd6.Parameters.AddWithValue("@Value6", Values1)
            SQLcmd6.Parameters.AddWithValue("@Value7", If(Autotp1, ""))
            SQLcmd6.Parameters.AddWithValue("@Value8", If(ValuesInt, ""))
            SQLcmd6.Parameters.AddWithValue("@Value9", If(Cell13, ""))
            SQLcmd6.Parameters.AddWithValue("@Value10", If(Cell14, ""))
            SQLcmd6.Parameters.AddWithValue("@Value11", If(Cell15, ""))
            SQLcmd6.Parameters.AddWithValue("@Value12", If(Cell16, ""))
            SQLcmd6.Parameters.AddWithValue("@Value13", If(Cell17, ""))
            SQLcmd6.Parameters.AddWithValue("@Value14", If(Cell18, ""))
            SQLcmd6.Parameters.AddWithValue("@Value15", If(Cell19, ""))
            SQLcmd6.Parameters.AddWithValue("@Value16", If(Cell20, ""))
            SQLcmd6.Parameters.AddWithValue("@Value37", If(Content1, ""))
            SQLcmd6.Parameters.AddWithValue("@Project_Name", pn)
            SQLcmd6.Parameters.AddWithValue("@Material_Type", holdd1)
            SQLcmd6.Parameters.AddWithValue("@MAT_Num", CStr(ModNum))
            myConn.Open()
            SQLcmd6.ExecuteNonQuery()
            myConn.Close()
            ModNum = ModNum + 1
        End While

        holdd1 = "IA_BILN"
        ValuesInt = "0"
        hold1 = "0"
        ' hold2 here holds the third column's MomY / PhiY text, not the second's, because Values1
        ' was recomputed from row 2.
        hold2 = Values1

        hold4 = "0"
        Value4Text = "0"
        Value5Text = "0"
        Autotp1 = "-1"
        Cell13 = Nothing
        Cell14 = Nothing
        Cell15 = Nothing
        Cell16 = Nothing
        Content1 = "Elastic Material Property"
        ' 6 × 2 + 4 = 16, so this block covers MAT_Num 16 to 19.
        ModNum = 16

        While ModNum < 20
            If ModNum = 18 Then
                hold2 = InelasticDataGridView.Rows(2).Cells(11).Value
            End If
            If ModNum = 19 Then
                hold2 = InelasticDataGridView.Rows(2).Cells(10).Value
            End If
            Dim sqlinsert4 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Dim SQLcmd7 As New OleDbCommand(sqlinsert4, myConn)
            SQLcmd7.CommandType = CommandType.Text
            SQLcmd7.Parameters.AddWithValue("@Value1", ValuesInt)
            SQLcmd7.Parameters.AddWithValue("@Value2", hold1)
            SQLcmd7.Parameters.AddWithValue("@Value3", Val10)
            SQLcmd7.Parameters.AddWithValue("@Value4", If(hold2, ""))
            SQLcmd7.Parameters.AddWithValue("@Value5", hold4)
            SQLcmd7.Parameters.AddWithValue("@Value6", Value4Text)
            SQLcmd7.Parameters.AddWithValue("@Value7", Value5Text)
            SQLcmd7.Parameters.AddWithValue("@Value8", Autotp1)
            SQLcmd7.Parameters.AddWithValue("@Value9", If(Cell13, ""))
            SQLcmd7.Parameters.AddWithValue("@Value10", If(Cell14, ""))
            SQLcmd7.Parameters.AddWithValue("@Value11", If(Cell15, ""))
            SQLcmd7.Parameters.AddWithValue("@Value12", If(Cell16, ""))
            SQLcmd7.Parameters.AddWithValue("@Value37", Content1)
            SQLcmd7.Parameters.AddWithValue("@Project_Name", pn)
            SQLcmd7.Parameters.AddWithValue("@Material_Type", holdd1)
            SQLcmd7.Parameters.AddWithValue("@MAT_Num", CStr(ModNum))
            myConn.Open()
            SQLcmd7.ExecuteNonQuery()
            myConn.Close()
            ModNum = ModNum + 1
        End While

        holdd1 = "HINGE"

        ' The fourth column uses height from TextBox4, grid row 3 and MAT_Num 20 to 25.
        Dloc = (Val(TextBox4.Text) - (Val(TextBox10.Text) / 2)) / 2

        ' Row 3 and TextBox4 feed the fourth column. Joint 4's Z came from the same box.
        PhiY = CSng(InelasticDataGridView.Rows(3).Cells(5).Value)
        MomY = CSng(InelasticDataGridView.Rows(3).Cells(6).Value)
        PhiU = CSng(InelasticDataGridView.Rows(3).Cells(7).Value)
        MomU = CSng(InelasticDataGridView.Rows(3).Cells(8).Value)
        HingeLen = CSng(InelasticDataGridView.Rows(3).Cells(4).Value)
        Ratio = 0.6667

        RotY = PhiY * (HingeLen - HingeLen * HingeLen / (2 * Dloc))
        RotP = (PhiU - PhiY) * HingeLen
        RotU = RotY + RotP
        K1 = MomY / RotY
        K2 = (MomU - MomY) / (RotU - RotY)
        KRatio = K2 / K1

        ' For example, MomY 4000 and PhiY 0.0001 give 40,000,000. It is stored as text in HINGE
        ' Value6 and in IA_BILN Value4 of MAT_Num 22 and 23.
        Values1 = MomY / PhiY
        Autotp1 = InelasticDataGridView.Rows(3).Cells(9).Value

        If InelasticDataGridView.Rows(3).Cells(12).Value.ToString = "No Interaction" Then
            ValuesInt = "0"
            Content1 = "Axial load - moment interaction curve is not considered"
        End If

        If InelasticDataGridView.Rows(3).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            ValuesInt = "1"
            Content1 = "Axial load - moment interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(3).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            ValuesInt = "2"
            Content1 = "Plastic rotation capacity interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(3).Cells(12).Value.ToString = "Considering both Interactions" Then
            ValuesInt = "3"
            Content1 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        Cell13 = InelasticDataGridView.Rows(3).Cells(13).Value
        Cell14 = InelasticDataGridView.Rows(3).Cells(14).Value
        Cell15 = InelasticDataGridView.Rows(3).Cells(15).Value
        Cell16 = InelasticDataGridView.Rows(3).Cells(16).Value
        Cell17 = InelasticDataGridView.Rows(3).Cells(17).Value
        Cell18 = InelasticDataGridView.Rows(3).Cells(18).Value
        Cell19 = InelasticDataGridView.Rows(3).Cells(19).Value
        Cell20 = InelasticDataGridView.Rows(3).Cells(20).Value

        ' 6 × 3 + 2 = 20, so the fourth column's HINGE rows are MAT_Num 20 and 21.
        ModNum = 20

        While ModNum < 22
            Dim sqlinsert3 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Dim SQLcmd6 As New OleDbCommand(sqlinsert3, myConn)
            SQLcmd6.CommandType = CommandType.Text
            SQLcmd6.Parameters.AddWithValue("@Value1", CStr(RotY))
            SQLcmd6.Parameters.AddWithValue("@Value2", CStr(MomY))
            SQLcmd6.Parameters.AddWithValue("@Value3", CStr(KRatio))
            SQLcmd6.Parameters.AddWithValue("@Value4", Value4Text)
            SQLcmd6.Parameters.AddWithValue("@Value5", Value5Text)
            SQLcmd6.Parameters.AddWithValue("@Value6", Values1)
            SQLcmd6.Parameters.AddWithValue("@Value7", If(Autotp1, ""))
            SQLcmd6.Parameters.AddWithValue("@Value8", If(ValuesInt, ""))
            SQLcmd6.Parameters.AddWithValue("@Value9", If(Cell13, ""))
            SQLcmd6.Parameters.AddWithValue("@Value10", If(Cell14, ""))
            SQLcmd6.Parameters.AddWithValue("@Value11", If(Cell15, ""))
            SQLcmd6.Parameters.AddWithValue("@Value12", If(Cell16, ""))
            SQLcmd6.Parameters.AddWithValue("@Value13", If(Cell17, ""))
            SQLcmd6.Parameters.AddWithValue("@Value14", If(Cell18, ""))
            SQLcmd6.Parameters.AddWithValue("@Value15", If(Cell19, ""))
            SQLcmd6.Parameters.AddWithValue("@Value16", If(Cell20, ""))
            SQLcmd6.Parameters.AddWithValue("@Value37", If(Content1, ""))
            SQLcmd6.Parameters.AddWithValue("@Project_Name", pn)
            SQLcmd6.Parameters.AddWithValue("@Material_Type", holdd1)
            SQLcmd6.Parameters.AddWithValue("@MAT_Num", CStr(ModNum))
            myConn.Open()
            SQLcmd6.ExecuteNonQuery()
            myConn.Close()
            ModNum = ModNum + 1
        End While
        holdd1 = "IA_BILN"

        ValuesInt = "0"
        hold1 = "0"
        hold2 = Values1

        hold4 = "0"
        Value4Text = "0"
        Value5Text = "0"
        Autotp1 = "-1"
        Cell13 = Nothing
        Cell14 = Nothing
        Cell15 = Nothing
        Cell16 = Nothing
        Content1 = "Elastic Material Property"
        ' 6 × 3 + 4 = 22, and the block stops before 26.
        ModNum = 22

        While ModNum < 26
            If ModNum = 24 Then
                hold2 = InelasticDataGridView.Rows(3).Cells(11).Value
            End If
            If ModNum = 25 Then
                hold2 = InelasticDataGridView.Rows(3).Cells(10).Value
            End If
            Dim sqlinsert4 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Dim SQLcmd7 As New OleDbCommand(sqlinsert4, myConn)
            SQLcmd7.CommandType = CommandType.Text
            SQLcmd7.Parameters.AddWithValue("@Value1", ValuesInt)
            SQLcmd7.Parameters.AddWithValue("@Value2", hold1)
            SQLcmd7.Parameters.AddWithValue("@Value3", Val10)
            SQLcmd7.Parameters.AddWithValue("@Value4", If(hold2, ""))
            SQLcmd7.Parameters.AddWithValue("@Value5", hold4)
            SQLcmd7.Parameters.AddWithValue("@Value6", Value4Text)
            SQLcmd7.Parameters.AddWithValue("@Value7", Value5Text)
            SQLcmd7.Parameters.AddWithValue("@Value8", Autotp1)
            SQLcmd7.Parameters.AddWithValue("@Value9", If(Cell13, ""))
            SQLcmd7.Parameters.AddWithValue("@Value10", If(Cell14, ""))
            SQLcmd7.Parameters.AddWithValue("@Value11", If(Cell15, ""))
            SQLcmd7.Parameters.AddWithValue("@Value12", If(Cell16, ""))
            SQLcmd7.Parameters.AddWithValue("@Value37", Content1)
            SQLcmd7.Parameters.AddWithValue("@Project_Name", pn)
            SQLcmd7.Parameters.AddWithValue("@Material_Type", holdd1)
            SQLcmd7.Parameters.AddWithValue("@MAT_Num", CStr(ModNum))
            myConn.Open()
            SQLcmd7.ExecuteNonQuery()

            myConn.Close()
            ModNum = ModNum + 1
        End While

        ' holdd1 returns to HINGE for the fifth column before its rows are written.
        holdd1 = "HINGE"

        ' The fifth column uses height from L5TextBox, grid row 4 and MAT_Num 26 to 31.
        Dloc = (Val(L5TextBox.Text) - (Val(TextBox10.Text) / 2)) / 2

        ' Row 4 and L5TextBox feed the fifth column.
        PhiY = CSng(InelasticDataGridView.Rows(4).Cells(5).Value)
        MomY = CSng(InelasticDataGridView.Rows(4).Cells(6).Value)
        PhiU = CSng(InelasticDataGridView.Rows(4).Cells(7).Value)
        MomU = CSng(InelasticDataGridView.Rows(4).Cells(8).Value)
        HingeLen = CSng(InelasticDataGridView.Rows(4).Cells(4).Value)
        Ratio = 0.6667

        RotY = PhiY * (HingeLen - HingeLen * HingeLen / (2 * Dloc))
        RotP = (PhiU - PhiY) * HingeLen
        RotU = RotY + RotP
        K1 = MomY / RotY
        K2 = (MomU - MomY) / (RotU - RotY)
        KRatio = K2 / K1

        Values1 = MomY / PhiY
        Autotp1 = InelasticDataGridView.Rows(4).Cells(9).Value

        If InelasticDataGridView.Rows(4).Cells(12).Value.ToString = "No Interaction" Then
            ValuesInt = "0"
            Content1 = "Axial load - moment interaction curve is not considered"
        End If

        If InelasticDataGridView.Rows(4).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            ValuesInt = "1"
            Content1 = "Axial load - moment interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(4).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            ValuesInt = "2"
            Content1 = "Plastic rotation capacity interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(4).Cells(12).Value.ToString = "Considering both Interactions" Then
            ValuesInt = "3"
            Content1 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        Cell13 = InelasticDataGridView.Rows(4).Cells(13).Value
        Cell14 = InelasticDataGridView.Rows(4).Cells(14).Value
        Cell15 = InelasticDataGridView.Rows(4).Cells(15).Value
        Cell16 = InelasticDataGridView.Rows(4).Cells(16).Value
        Cell17 = InelasticDataGridView.Rows(4).Cells(17).Value
        Cell18 = InelasticDataGridView.Rows(4).Cells(18).Value
        Cell19 = InelasticDataGridView.Rows(4).Cells(19).Value
        Cell20 = InelasticDataGridView.Rows(4).Cells(20).Value

        ' 6 × 4 + 2 = 26, so the fifth column's HINGE rows are MAT_Num 26 and 27.
        ModNum = 26

        While ModNum < 28
            Dim sqlinsert3 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Dim SQLcmd6 As New OleDbCommand(sqlinsert3, myConn)
            SQLcmd6.CommandType = CommandType.Text
            SQLcmd6.Parameters.AddWithValue("@Value1", CStr(RotY))
            SQLcmd6.Parameters.AddWithValue("@Value2", CStr(MomY))
            SQLcmd6.Parameters.AddWithValue("@Value3", CStr(KRatio))
            SQLcmd6.Parameters.AddWithValue("@Value4", Value4Text)
            SQLcmd6.Parameters.AddWithValue("@Value5", Value5Text)
            SQLcmd6.Parameters.AddWithValue("@Value6", Values1)
            SQLcmd6.Parameters.AddWithValue("@Value7", If(Autotp1, ""))
            SQLcmd6.Parameters.AddWithValue("@Value8", If(ValuesInt, ""))
            SQLcmd6.Parameters.AddWithValue("@Value9", If(Cell13, ""))
            SQLcmd6.Parameters.AddWithValue("@Value10", If(Cell14, ""))
            SQLcmd6.Parameters.AddWithValue("@Value11", If(Cell15, ""))
            SQLcmd6.Parameters.AddWithValue("@Value12", If(Cell16, ""))
            SQLcmd6.Parameters.AddWithValue("@Value13", If(Cell17, ""))
            SQLcmd6.Parameters.AddWithValue("@Value14", If(Cell18, ""))
            SQLcmd6.Parameters.AddWithValue("@Value15", If(Cell19, ""))
            SQLcmd6.Parameters.AddWithValue("@Value16", If(Cell20, ""))
            SQLcmd6.Parameters.AddWithValue("@Value37", If(Content1, ""))
            SQLcmd6.Parameters.AddWithValue("@Project_Name", pn)
            SQLcmd6.Parameters.AddWithValue("@Material_Type", holdd1)
            SQLcmd6.Parameters.AddWithValue("@MAT_Num", CStr(ModNum))
            myConn.Open()
            SQLcmd6.ExecuteNonQuery()

            myConn.Close()
            ModNum = ModNum + 1
        End While


        holdd1 = "IA_BILN"
        ValuesInt = "0"
        hold1 = "0"
        hold2 = Values1
        hold4 = "0"
        Value4Text = "0"
        Value5Text = "0"
        Autotp1 = "-1"
        Cell13 = Nothing
        Cell14 = Nothing
        Cell15 = Nothing
        Cell16 = Nothing
        Content1 = "Elastic Material Property"
        ' 6 × 4 + 4 = 28. Cells 11 and 10 of row 4 go to MAT_Num 30 and 31.
        ModNum = 28

        While ModNum < 32
            If ModNum = 30 Then
                hold2 = InelasticDataGridView.Rows(4).Cells(11).Value
            End If
            If ModNum = 31 Then
                hold2 = InelasticDataGridView.Rows(4).Cells(10).Value
            End If
            Dim sqlinsert4 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Dim SQLcmd7 As New OleDbCommand(sqlinsert4, myConn)
            SQLcmd7.CommandType = CommandType.Text
            SQLcmd7.Parameters.AddWithValue("@Value1", ValuesInt)
            SQLcmd7.Parameters.AddWithValue("@Value2", hold1)
            SQLcmd7.Parameters.AddWithValue("@Value3", Val10)
            SQLcmd7.Parameters.AddWithValue("@Value4", If(hold2, ""))
            SQLcmd7.Parameters.AddWithValue("@Value5", hold4)
            SQLcmd7.Parameters.AddWithValue("@Value6", Value4Text)
            SQLcmd7.Parameters.AddWithValue("@Value7", Value5Text)
            SQLcmd7.Parameters.AddWithValue("@Value8", Autotp1)
            SQLcmd7.Parameters.AddWithValue("@Value9", If(Cell13, ""))
            SQLcmd7.Parameters.AddWithValue("@Value10", If(Cell14, ""))
            SQLcmd7.Parameters.AddWithValue("@Value11", If(Cell15, ""))
            SQLcmd7.Parameters.AddWithValue("@Value12", If(Cell16, ""))
            SQLcmd7.Parameters.AddWithValue("@Value37", Content1)
            SQLcmd7.Parameters.AddWithValue("@Project_Name", pn)
            SQLcmd7.Parameters.AddWithValue("@Material_Type", holdd1)
            SQLcmd7.Parameters.AddWithValue("@MAT_Num", CStr(ModNum))
            myConn.Open()
            SQLcmd7.ExecuteNonQuery()

            myConn.Close()
            ModNum = ModNum + 1
        End While

        holdd1 = "HINGE"

        ' The sixth column uses height from L6TextBox, grid row 5 and MAT_Num 32 to 37.
        Dloc = (Val(L6TextBox.Text) - (Val(TextBox10.Text) / 2)) / 2

        ' Row 5 is the last grid row read. If the grid has no sixth row, the exception is raised
        ' here, after the first five columns' materials are already stored.
        PhiY = CSng(InelasticDataGridView.Rows(5).Cells(5).Value)
        MomY = CSng(InelasticDataGridView.Rows(5).Cells(6).Value)
        PhiU = CSng(InelasticDataGridView.Rows(5).Cells(7).Value)
        MomU = CSng(InelasticDataGridView.Rows(5).Cells(8).Value)
        HingeLen = CSng(InelasticDataGridView.Rows(5).Cells(4).Value)
        Ratio = 0.6667

        RotY = PhiY * (HingeLen - HingeLen * HingeLen / (2 * Dloc))
        RotP = (PhiU - PhiY) * HingeLen
        RotU = RotY + RotP
        K1 = MomY / RotY
        K2 = (MomU - MomY) / (RotU - RotY)
        KRatio = K2 / K1

        Values1 = MomY / PhiY
        Autotp1 = InelasticDataGridView.Rows(5).Cells(9).Value

        If InelasticDataGridView.Rows(5).Cells(12).Value.ToString = "No Interaction" Then
            ValuesInt = "0"
            Content1 = "Axial load - moment interaction curve is not considered"
        End If

        If InelasticDataGridView.Rows(5).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            ValuesInt = "1"
            Content1 = "Axial load - moment interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(5).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            ValuesInt = "2"
            Content1 = "Plastic rotation capacity interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(5).Cells(12).Value.ToString = "Considering both Interactions" Then
            ValuesInt = "3"
            Content1 = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        Cell13 = InelasticDataGridView.Rows(5).Cells(13).Value
        Cell14 = InelasticDataGridView.Rows(5).Cells(14).Value
        Cell15 = InelasticDataGridView.Rows(5).Cells(15).Value
        Cell16 = InelasticDataGridView.Rows(5).Cells(16).Value
        Cell17 = InelasticDataGridView.Rows(5).Cells(17).Value
        Cell18 = InelasticDataGridView.Rows(5).Cells(18).Value
        Cell19 = InelasticDataGridView.Rows(5).Cells(19).Value
        Cell20 = InelasticDataGridView.Rows(5).Cells(20).Value

        ' 6 × 5 + 2 = 32, so the sixth column's HINGE rows are MAT_Num 32 and 33.
        ModNum = 32

        While ModNum < 34
            Dim sqlinsert3 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value13 = ?, Value14 = ?, Value15 = ?, Value16 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Dim SQLcmd6 As New OleDbCommand(sqlinsert3, myConn)
            SQLcmd6.CommandType = CommandType.Text
            SQLcmd6.Parameters.AddWithValue("@Value1", CStr(RotY))
            SQLcmd6.Parameters.AddWithValue("@Value2", CStr(MomY))
            SQLcmd6.Parameters.AddWithValue("@Value3", CStr(KRatio))
            SQLcmd6.Parameters.AddWithValue("@Value4", Value4Text)
            SQLcmd6.Parameters.AddWithValue("@Value5", Value5Text)
            SQLcmd6.Parameters.AddWithValue("@Value6", Values1)
            SQLcmd6.Parameters.AddWithValue("@Value7", If(Autotp1, ""))
            SQLcmd6.Parameters.AddWithValue("@Value8", If(ValuesInt, ""))
            SQLcmd6.Parameters.AddWithValue("@Value9", If(Cell13, ""))
            SQLcmd6.Parameters.AddWithValue("@Value10", If(Cell14, ""))
            SQLcmd6.Parameters.AddWithValue("@Value11", If(Cell15, ""))
            SQLcmd6.Parameters.AddWithValue("@Value12", If(Cell16, ""))
            SQLcmd6.Parameters.AddWithValue("@Value13", If(Cell17, ""))
            SQLcmd6.Parameters.AddWithValue("@Value14", If(Cell18, ""))
            SQLcmd6.Parameters.AddWithValue("@Value15", If(Cell19, ""))
            SQLcmd6.Parameters.AddWithValue("@Value16", If(Cell20, ""))
            SQLcmd6.Parameters.AddWithValue("@Value37", If(Content1, ""))
            SQLcmd6.Parameters.AddWithValue("@Project_Name", pn)
            SQLcmd6.Parameters.AddWithValue("@Material_Type", holdd1)
            SQLcmd6.Parameters.AddWithValue("@MAT_Num", CStr(ModNum))
            myConn.Open()
            SQLcmd6.ExecuteNonQuery()

            myConn.Close()
            ModNum = ModNum + 1
        End While

        holdd1 = "IA_BILN"

        ' This last reset prepares MAT_Num 34 to 37. After this group, no other Material row is
        ' touched.
        ValuesInt = "0"
        hold1 = "0"
        hold2 = Values1
        hold4 = "0"
        Value4Text = "0"
        Value5Text = "0"
        Autotp1 = "-1"
        Cell13 = Nothing
        Cell14 = Nothing
        Cell15 = Nothing
        Cell16 = Nothing
        Content1 = "Elastic Material Property"
        ' 6 × 5 + 4 = 34, and the loop stops before 38.
        ModNum = 34

        While ModNum < 38
            If ModNum = 36 Then
                hold2 = InelasticDataGridView.Rows(5).Cells(11).Value
            End If
            If ModNum = 37 Then
                hold2 = InelasticDataGridView.Rows(5).Cells(10).Value
            End If
            Dim sqlinsert4 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Dim SQLcmd7 As New OleDbCommand(sqlinsert4, myConn)
            SQLcmd7.CommandType = CommandType.Text
            SQLcmd7.Parameters.AddWithValue("@Value1", ValuesInt)
            SQLcmd7.Parameters.AddWithValue("@Value2", hold1)
            SQLcmd7.Parameters.AddWithValue("@Value3", Val10)
            SQLcmd7.Parameters.AddWithValue("@Value4", If(hold2, ""))
            SQLcmd7.Parameters.AddWithValue("@Value5", hold4)
            SQLcmd7.Parameters.AddWithValue("@Value6", Value4Text)
            SQLcmd7.Parameters.AddWithValue("@Value7", Value5Text)
            SQLcmd7.Parameters.AddWithValue("@Value8", Autotp1)
            SQLcmd7.Parameters.AddWithValue("@Value9", If(Cell13, ""))
            SQLcmd7.Parameters.AddWithValue("@Value10", If(Cell14, ""))
            SQLcmd7.Parameters.AddWithValue("@Value11", If(Cell15, ""))
            SQLcmd7.Parameters.AddWithValue("@Value12", If(Cell16, ""))
            SQLcmd7.Parameters.AddWithValue("@Value37", Content1)
            SQLcmd7.Parameters.AddWithValue("@Project_Name", pn)
            SQLcmd7.Parameters.AddWithValue("@Material_Type", holdd1)
            SQLcmd7.Parameters.AddWithValue("@MAT_Num", CStr(ModNum))
            myConn.Open()
            SQLcmd7.ExecuteNonQuery()

            myConn.Close()
            ModNum = ModNum + 1
        End While

        ' Hs is half of TextBox10, the same offset subtracted in every Dloc above. It is stored as
        ' Value12 of beam elements 1 to 6, one per column.
        Dim Hs As Double = (Val(TextBox10.Text) / 2)

        ' First1 is the Element_Type key. Only IE3DBEAM elements 1 to 6 receive Value12 here.
        First1 = "IE3DBEAM"
        ElenumAtHinge = 1
        ' The loop covers element numbers 1 to 6 and writes the same Hs to each. For example,
        ' TextBox10 4 stores "2" on all six.
        While (ElenumAtHinge < 7)
            Dim sqlinsert1 As String = "UPDATE Element SET Value12 = ? Where Project_Name = ? AND Element_Type = ? AND ELE_Num = ?"
            Dim SQLcmd3 As New OleDbCommand(sqlinsert1, myConn)
            SQLcmd3.CommandType = CommandType.Text
            SQLcmd3.Parameters.AddWithValue("@Value12", CStr(Hs))
            SQLcmd3.Parameters.AddWithValue("@Project_Name", pn)
            SQLcmd3.Parameters.AddWithValue("@Element_Type", First1)
            ' ELE_Num is bound as text, built from the loop counter with CStr.
            SQLcmd3.Parameters.AddWithValue("@ELE_Num", CStr(ElenumAtHinge))
            myConn.Open()
            SQLcmd3.ExecuteNonQuery()
            myConn.Close()
            ElenumAtHinge = ElenumAtHinge + 1
        End While

        holdp1 = Nothing
        holdp2 = Nothing
        ' i11 starts again at 7, so i11 + 4 gives joint IDs 11 to 18.
        i11 = 7
        ' These are joint loads for cap-beam joints 11 to 18, entered as magnitudes and stored
        ' negated. Step i11 maps to joint i11 + 4.
        While (i11 < 15)
            If i11 = 7 Then
                ' Check4 is reused as a Double holder, and its ToString gives the stored text. For
                ' example, an entry of 30 stores -30.
                Check4 = -Val(TextBox78.Text)
                holdp1 = Check4.ToString
                holdp2 = "11"
            End If
            If (i11 = 8) Then
                Check4 = -Val(TextBox69.Text)
                holdp1 = Check4.ToString
                holdp2 = "12"
            End If
            If (i11 = 9) Then
                Check4 = -Val(TextBox70.Text)
                holdp1 = Check4.ToString
                holdp2 = "13"
            End If
            If (i11 = 10) Then
                Check4 = -Val(TextBox71.Text)
                holdp1 = Check4.ToString
                holdp2 = "14"
            End If
            If (i11 = 11) Then
                Check4 = -Val(TextBox72.Text)
                holdp1 = Check4.ToString
                holdp2 = "15"
            End If
            If (i11 = 12) Then
                Check4 = -Val(C5TextBox.Text)
                holdp1 = Check4.ToString
                holdp2 = "16"
            End If
            If (i11 = 13) Then
                Check4 = -Val(C6TextBox.Text)
                holdp1 = Check4.ToString
                holdp2 = "17"
            End If
            If (i11 = 14) Then
                Check4 = -Val(TextBox79.Text)
                holdp1 = Check4.ToString
                holdp2 = "18"
            End If

            ' Only the VALUE column is set. Rows for joints 11 to 18 must already exist in
            ' SOL01_Joint for this project.
            Dim sqlinsert1 As String = "UPDATE SOL01_Joint SET SOL01_Joint.VALUE = ? Where Project_Name = ? AND Joint_ID = ?"
            Dim SQLcmd4 As New OleDbCommand(sqlinsert1, myConn)
            SQLcmd4.CommandType = CommandType.Text
            SQLcmd4.Parameters.AddWithValue("@VALUE", holdp1)
            SQLcmd4.Parameters.AddWithValue("@Project_Name", pn)
            ' holdp2 is the joint ID as text, set by the branch for each step. Each step from 7 to
            ' 14 has one.
            SQLcmd4.Parameters.AddWithValue("@Joint_ID", holdp2)
            myConn.Open()
            SQLcmd4.ExecuteNonQuery()
            myConn.Close()
            i11 = i11 + 1
        End While
        ' SOL01_Element rows are added with Insert rather than updated, so the project's existing
        ' rows are removed first. Without this delete, every save would append another full set of
        ' loads.
        Dim sqlDLt As String = "Delete * from SOL01_Element Where Project_Name = ?"
        ' The delete runs before any insert. If an insert fails afterwards, the project keeps only
        ' the loads inserted up to that point.
        Dim SQLcmdDLt As New OleDbCommand(sqlDLt, myConn)
        SQLcmdDLt.Parameters.AddWithValue("@Project_Name", pn)
        myConn.Open()
        SQLcmdDLt.ExecuteNonQuery()
        myConn.Close()


        holdp5 = Nothing
        ' holdp3 is the load-type text for every concentrated row. It is switched to 'UNIF' before
        ' the uniform loads.
        holdp3 = "'CONC'"
        LoadConstrnt = Nothing
        F1Load = Nothing
        ' Comment1 is the same description text on every concentrated and uniform load row.
        Comment1 = "Force in laocal element's Z direction"

        ' The generated table adapter's Insert adds one SOL01_Element row per call. The loops
        ' below call it once for each load.
        Dim AccessDatabase1DataSet4 As New Instruct.AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter()

        Dim m11 As Integer
        Dim Check10 As String
        ' Each dead-load row becomes one concentrated load on the cap-beam element containing its
        ' location (Cells(3)). The negated Cells(2) is the load value, and F1Load is the relative
        ' position along the element, formatted to four decimals.
        For m11 = 0 To N - 1 'Length of dead load table
            ' Check10 is the location as text. ToString throws on a cell holding Nothing, and Val
            ' parses the text again in each range test.
            Check10 = DeadLoadDataGridView.Rows(m11).Cells(3).Value.ToString
            ' Element 7 runs from joint 11 at X = -Alp1 to joint 12 at X = 0, so a location x lies
            ' at the fraction (Alp1 + x) / Alp1 along it. For example, Alp1 5 and x -2 give
            ' 0.6000. The later branches do the same for elements 8 to 13, each measured from that
            ' element's left joint and divided by its own span.
            If (Val(Check10) < 0) Then
                holdp5 = "7"
                ' LoadConstrnt is the negated Cells(2) value as text, so a grid load of 15 stores
                ' -15.
                LoadConstrnt = (-DeadLoadDataGridView.Rows(m11).Cells(2).Value).ToString
                F1Load = String.Format("{0:0.0000}", Val((Alp1 + CDbl(Check10)) / Alp1))
            End If

            ' A load placed exactly on a joint position (0, Alp2, Alp2 + Alp5 and so on) goes to
            ' the element starting at that joint, and a load at the right end goes to element 13.
            If ((Val(Check10) >= 0) And (Val(Check10) < Alp2)) Then
                holdp5 = "8"
                LoadConstrnt = (-DeadLoadDataGridView.Rows(m11).Cells(2).Value).ToString
                ' For example, Alp2 10 and a location of 4 give "0.4000" on element 8.
                F1Load = String.Format("{0:0.0000}", Val(Check10) / Alp2)
            End If

            If ((Val(Check10) >= Alp2) And (Val(Check10) < Alp2 + Alp5)) Then
                holdp5 = "9"
                LoadConstrnt = (-DeadLoadDataGridView.Rows(m11).Cells(2).Value).ToString
                ' For example, Alp2 10, Alp5 12 and a location of 16 give (16 - 10) / 12 = 0.5,
                ' stored as "0.5000" on element 9.
                F1Load = String.Format("{0:0.0000}", (Val(Check10) - Alp2) / Alp5)
            End If

            If ((Val(Check10) >= Alp2 + Alp5) And (Val(Check10) < Alp2 + Alp5 + Match39)) Then
                holdp5 = "10"
                LoadConstrnt = (-DeadLoadDataGridView.Rows(m11).Cells(2).Value).ToString
                ' A location exactly at Alp2 + Alp5, which is joint 14, gives 0.0000 on element 10
                ' rather than 1.0000 on element 9.
                F1Load = String.Format("{0:0.0000}", (Val(Check10) - Alp2 - Alp5) / Match39)
            End If

            If ((Val(Check10) >= Alp2 + Alp5 + Match39) And (Val(Check10) < Alp2 + Alp5 + Match39 + Match40)) Then
                holdp5 = "11"
                LoadConstrnt = (-DeadLoadDataGridView.Rows(m11).Cells(2).Value).ToString
                F1Load = String.Format("{0:0.0000}", (Val(Check10) - Alp2 - Alp5 - Match39) / Match40)
            End If

            ' With spans 10, 12, 8, 8 and 12, this branch takes locations from 38 up to, but not
            ' including, 50.
            If ((Val(Check10) >= Alp2 + Alp5 + Match39 + Match40) And (Val(Check10) < Alp2 + Alp5 + Match39 + Match40 + Match41)) Then
                holdp5 = "12"
                LoadConstrnt = (-DeadLoadDataGridView.Rows(m11).Cells(2).Value).ToString
                F1Load = String.Format("{0:0.0000}", (Val(Check10) - Alp2 - Alp5 - Match39 - Match40) / Match41)
            End If

            ' This is the only test with an inclusive upper bound, so a load at joint 18 lands on
            ' element 13 at position 1.0000. With spans 10, 12, 8, 8, 12 and beta1 5, a location
            ' of 55 gives 5 / 5 = 1.
            If (Val(Check10) >= Alp2 + Alp5 + Match39 + Match40 + Match41) And (Val(Check10) <= Alp2 + Alp5 + Match39 + Match40 + Match41 + beta1) Then
                holdp5 = "13"
                LoadConstrnt = (-DeadLoadDataGridView.Rows(m11).Cells(2).Value).ToString
                F1Load = String.Format("{0:0.0000}", (Val(Check10) - Alp2 - Alp5 - Match39 - Match40 - Match41) / beta1)
            End If
            ' The single quotes in 'CONC' and 'FZ' are part of the stored text. The element number
            ' holdp5 comes from the range tests above.
            AccessDatabase1DataSet4.Insert(pn, CType("1", Integer?), CType(holdp5, Integer?), CType("0", Integer?), CType("0", Integer?), holdp3, "Concentrated Load", "'FZ'", Comment1, LoadConstrnt, F1Load, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Next m11

        ' From here holdp3 marks the uniform rows. The concentrated loop has finished using it.
        holdp3 = "'UNIF'"
        i11 = 7
        Dim CheckVal As Double
        ' This writes one uniform load for each cap-beam element 7 to 13, negated like the joint
        ' loads. Unlike the concentrated loads, these carry no position.
        While i11 < 14
            ' The cases 7 to 13 match every pass, so LoadConstrnt never keeps the last
            ' concentrated load's value.
            Select Case i11
                Case 7
                    CheckVal = -Val(TextBox73.Text)
                    LoadConstrnt = CheckVal.ToString
                Case 8
                    CheckVal = -Val(TextBox74.Text)
                    LoadConstrnt = CheckVal.ToString
                Case 9
                    CheckVal = -Val(TextBox75.Text)
                    LoadConstrnt = CheckVal.ToString
                Case 10
                    CheckVal = -Val(TextBox76.Text)
                    LoadConstrnt = CheckVal.ToString
                Case 11
                    CheckVal = -Val(TextBox77.Text)
                    LoadConstrnt = CheckVal.ToString
                Case 12
                    CheckVal = -Val(W6TextBox.Text)
                    LoadConstrnt = CheckVal.ToString
                Case 13
                    CheckVal = -Val(W7TextBox.Text)
                    LoadConstrnt = CheckVal.ToString
            End Select
            ' The position argument is Nothing for uniform loads. The element number comes
            ' straight from i11.
            AccessDatabase1DataSet4.Insert(pn, CType("1", Integer?), CType(i11, Integer?), CType("0", Integer?), CType("0", Integer?), holdp3, "Uniform Load", "'FZ'", Comment1, LoadConstrnt, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

            i11 = i11 + 1
        End While

        Dim j10, j11 As String

        ' Joint 11 receives the TextBox11 text exactly as typed. The same text ends the step label
        ' written to SOL04_Factor below.
        j10 = "11"
        ' j11 is bound as the typed text, with no Val parsing, unlike the other numeric entries in
        ' this method.
        j11 = TextBox11.Text

        ' The row keyed by SOL04_Joint_ID "11" must already exist for this project, because this
        ' is an UPDATE.
        Dim sqlinsert5 As String = "UPDATE SOL04_Joint SET SOL04_VALUE = ? Where Project_Name = ? AND SOL04_Joint_ID = ?"
        Dim SQLcmd10 As New OleDbCommand(sqlinsert5, myConn)
        SQLcmd10.CommandType = CommandType.Text
        SQLcmd10.Parameters.AddWithValue("@SOL04_VALUE", j11)
        SQLcmd10.Parameters.AddWithValue("@Project_Name", pn)
        SQLcmd10.Parameters.AddWithValue("@SOL04_Joint_ID", j10)
        myConn.Open()
        SQLcmd10.ExecuteNonQuery()
        myConn.Close()

        Dim Com2 As String
        Dim hold10 As String


        ' For example, TextBox11 "2.5" gives "DISP. FROM  0  TO  2.5", with the doubled spaces
        ' kept exactly as written.
        Com2 = "DISP. FROM  0  TO  " & j11

        ' hold10 is the ComboBox5 text, stored unchanged as SOL04Factor_N. An empty selection
        ' stores an empty string.
        hold10 = ComboBox5.Text

        ' This UPDATE filters only by Project_Name, so every SOL04_Factor row of the project
        ' receives the same step label and N.
        Dim sqlinsert6 As String = "UPDATE SOL04_Factor SET SOL04Factor_STEP = ?, SOL04Factor_N = ? Where Project_Name = ?"
        Dim SQLcmd11 As New OleDbCommand(sqlinsert6, myConn)
        SQLcmd11.CommandType = CommandType.Text
        SQLcmd11.Parameters.AddWithValue("@SOL04Factor_STEP", Com2)
        SQLcmd11.Parameters.AddWithValue("@SOL04Factor_N", hold10)
        SQLcmd11.Parameters.AddWithValue("@Project_Name", pn)
        myConn.Open()
        SQLcmd11.ExecuteNonQuery()
        myConn.Close()


    End Sub

End Class
