Partial Public Class BCFix3CBForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Validates the dead-load locations, then updates the project info, joints, materials 1 to 19,
    ''' elements, restraints, loads and displacement control for the project named by the caption.
    ''' Each statement opens and closes myConn on its own.
    ''' </summary>
    Private Sub saveOld()

        ' LOC is shared by every loop in the method. It indexes grid rows in the two dead-load
        ' loops, counts joints 1 to 8 in the coordinate loop, and later carries joint IDs 5 to 9
        ' and element numbers 4 to 7. jointid holds the database joint for the current coordinate
        ' pass.
        Dim LOC As Integer
        Dim jointid As Integer

        ' The form caption is the project key for every WHERE clause and for the delete. Renaming
        ' the form changes which rows are written.
        pn = Me.Text

        ' Val reads only the leading numeric part of the text, with "." as the decimal point. So
        ' "12.5 ft" gives 12.5, and an empty or non-numeric box gives 0 rather than an error.
        Dim height1 As Double = Val(TextBox1.Text)
        Dim height2 As Double = Val(TextBox2.Text)
        Dim height3 As Double = Val(TextBox3.Text)
        ' capbeamlength is the overhang to the left of X = 0. Joint 5 is placed at -capbeamlength,
        ' and negative load positions are scaled by it.
        Dim capbeamlength As Double = Val(TextBox5.Text)
        ' The three spans add up along X. The piers sit at 0, span1 and span1 + span2, and the
        ' deck ends at span1 + span2 + span3.
        Dim span1 As Double = Val(TextBox6.Text)
        Dim span2 As Double = Val(TextBox7.Text)
        Dim span3 As Double = Val(TextBox8.Text)
        ' Both dead-load loops run to lastrow - 1, so the final grid row is never read or saved.
        Dim lastrow As Integer = DeadLoadDataGridView.RowCount - 1

        Dim deadlocation As Double
        Dim maxlocation As Double
        ' Every location is checked before any database write, so a rejected row leaves the
        ' project data unchanged. Negative locations down to -capbeamlength are allowed and are
        ' later placed on the cap beam. With spans 30, 40 and 30, the upper limit is 100.
        For LOC = 0 To lastrow - 1
            ' CDbl converts the cell using the current culture. The load loop later reads the same
            ' cell through ToString and Val, which always expects "." as the decimal point.
            deadlocation = CDbl(DeadLoadDataGridView.Rows(LOC).Cells(3).Value)
            ' The test is strict, so a location exactly equal to the total length passes. The load
            ' loop later handles it in its inclusive last branch.
            If deadlocation > span1 + span2 + span3 Then
                maxlocation = span1 + span2 + span3
                ' The leading and trailing spaces only widen the message box text.
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be greater than " + CStr(maxlocation) + ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                ' This method only ever sets the flag to 1 and never clears it, so the caller must
                ' reset it before a new attempt.
                saveOldFail = 1
                ' The jump goes to the label at the end of the method, past the Try block, so on
                ' this path neither Open nor the Finally block runs.
                GoTo SaveOldFail
            End If
            ' A location of exactly -capbeamlength passes and maps to relative position 0.0000 on
            ' element 4.
            If deadlocation < -capbeamlength Then
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be less than " + CStr(-capbeamlength) + ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                saveOldFail = 1
                GoTo SaveOldFail
            End If
        Next

        ' Everything from here on runs against the database without a transaction, so if a
        ' statement throws, the writes before it stay. Finally only makes sure myConn is closed
        ' before the exception leaves the method.
        Try
        ' Model and Title are taken verbatim from the rich text boxes, including any line breaks.
        Dim modal As String = ModelRichTextBox.Text
        Dim title As String = TitleRichTextBox.Text

        ' mprint1 is the upper bound of the coordinate loop, so its "8" fixes the number of joints
        ' updated: joints 1 to 3 and 5 to 9.
        Dim mprint1 As String = "8"
        Dim mprint2 As String = "1"
        Dim mprint3 As String = "3"
        Dim mprint4 As String = "0"
        Dim mprint5 As String = "0"

        Dim sysunit As String = "1"
        Dim maxm As String = "19"
        Dim maxe As String = "7"
        Dim dline As String = "2"
        Dim imat As String = "1"
        Dim iinc As String = "1"
        Dim lgdi As String = ".TRUE."
        Dim slgi As String = "Yes"
        Dim ioflg As String = "1"
        Dim title1 As String = "APPLY DEAD LOADS AT CAPBEAM"
        Dim ioflgt As String = "1"
        ' The count is one row per concentrated load plus four uniform loads, matching the rows
        ' inserted into SOL01_Element further down. For example, 6 grid rows give lastrow = 5, so
        ' rows 0 to 4 give 5 concentrated loads, plus elements 4 to 7, for 9 in total.
        Dim maxdl As String = (lastrow + 4).ToString
        Dim incsol As String = "1"
        Dim ititl As String = "INCREMEMTAL DISPLACEMENT CONTROL AT CAPBEAM"
        Dim ioftflg As String = "0"

        Dim iwrite As String = "50000"
        ' The text of ComboBox6 is stored unchanged in SOL04_IWRITE, with no numeric check.
        Dim i01ch As String = ComboBox6.Text

        Dim dyncheck As String = ".TRUE."
        Dim dynchoose As String = "Yes"
        Dim dynfreq As String = "0"

        ' The argument order below must follow the placeholder order: Model, Title, SOL01_MAXELD,
        ' SOL04_IWRITE, then the project name.
        Dim sysprojinf As String = "UPDATE Project_Info SET Model = ?, Title = ?, SOL01_MAXELD = ?, SOL04_IWRITE = ? Where Project_Name = ?"

        ' Every command shares myConn, opens it just before executing and closes it right after.
        ' The connection must therefore be closed on entry, because OleDbConnection.Open throws if
        ' it is already open.
        Dim scriprojinfo As New OleDb.OleDbCommand(sysprojinf, myConn)
        scriprojinfo.CommandType = CommandType.Text
        scriprojinfo.Parameters.AddWithValue("?", modal)
        scriprojinfo.Parameters.AddWithValue("?", title)
        ' maxdl binds to SOL01_MAXELD and i01ch to SOL04_IWRITE, so these two lines depend on the
        ' third and fourth placeholder positions.
        scriprojinfo.Parameters.AddWithValue("?", maxdl)
        scriprojinfo.Parameters.AddWithValue("?", i01ch)
        scriprojinfo.Parameters.AddWithValue("?", pn)
        myConn.Open()
        ' The row count returned by ExecuteNonQuery is discarded. An UPDATE whose WHERE matches no
        ' row for this project changes nothing and raises no error, and the same holds for each
        ' UPDATE below.
        scriprojinfo.ExecuteNonQuery()
        myConn.Close()

        '*****************************************************************************************
        '*                Save Coordinate Data to database                                       *
        '*****************************************************************************************


        Dim X As String = Nothing
        ' X, Y and Z are strings. The numeric assignments below turn the doubles into text, and
        ' CDbl turns them back before formatting, so each coordinate makes a round trip through
        ' current-culture number text.
        Dim Y As String = Nothing
        Dim Z As String = Nothing

        Dim nn As String = "1"

        Dim Code As String = "0"
        Dim restrx As String = Nothing
        Dim restry As String = Nothing
        Dim restrz As String = Nothing
        Dim restrrx As String = Nothing

        '--------------Coordinate------------------------------------
        For LOC = 1 To CInt(mprint1)
            ' Each pass sets one joint. Passes 1 to 3 put the pier bases at X = 0, span1 and span1
            ' + span2 with Z = -height, and passes 4 to 8 put joints 5 to 9 on the deck at Z = 0.
            ' With spans 30, 40, 30 and height2 = 12, joint 2 is (30, 0, -12) and joint 9 is (100,
            ' 0, 0).
            If LOC = 1 Then
                jointid = 1
                X = 0
                Y = 0
                Z = -height1

            End If
            If LOC = 2 Then
                jointid = 2
                X = span1
                Y = 0
                Z = -height2

            End If
            If LOC = 3 Then
                jointid = 3
                X = span1 + span2
                Y = 0
                Z = -height3


            End If
            If LOC = 4 Then
                ' From this pass on, jointid is LOC + 1, so joint 4 is not written by this loop.
                jointid = 5
                X = -capbeamlength
                Y = 0
                Z = 0

            End If
            If LOC = 5 Then
                jointid = 6
                X = 0
                Y = 0
                Z = 0

            End If
            If LOC = 6 Then
                jointid = 7
                X = span1
                Y = 0
                Z = 0

            End If
            If LOC = 7 Then
                jointid = 8
                X = span1 + span2
                Y = 0
                Z = 0

            End If
            If LOC = 8 Then
                jointid = 9
                X = span1 + span2 + span3
                Y = 0
                Z = 0

            End If
            ' The coordinates and the joint ID are written into the SQL text itself. Only the
            ' project name is bound, so this command carries exactly one parameter.
            Dim scrisysjoint As String = "UPDATE Coordinates SET X = " + CDbl(X).ToString(System.Globalization.CultureInfo.InvariantCulture) + ", Y = " + CDbl(Y).ToString(System.Globalization.CultureInfo.InvariantCulture) + " , Z = " + CDbl(Z).ToString(System.Globalization.CultureInfo.InvariantCulture) _
                + "  Where Project_Name = ? AND Joint_ID = " + jointid.ToString + " "

            ' InvariantCulture keeps "." as the decimal separator in the SQL text. A culture that
            ' writes 12,5 would put an extra comma into the SET list and break the statement.
            Dim scriptsysjoint As New OleDb.OleDbCommand(scrisysjoint, myConn)
            scriptsysjoint.CommandType = CommandType.Text
            ' The only "?" in the text is the project name, so exactly one parameter is added.
            scriptsysjoint.Parameters.AddWithValue("?", pn)
            myConn.Open()
            scriptsysjoint.ExecuteNonQuery()
            myConn.Close()

        Next

        '*****************************************************************************************
        '*                Save Material Data to database                                         *
        '*****************************************************************************************

        Dim materialtype As String = Nothing
        Dim materialvalue1 As String
        Dim materialvalue4 As String
        Dim materialvalue5 As String

        ' Only MAT_Num 1 of type 3D-BEAM is updated here. The material number is bound as text,
        ' like the other keys.
        materialtype = "3D-BEAM"
        Dim materialnum As Integer = 1

        ' E, G and RHO go through without Val, so whatever is typed, including an empty box, is
        ' stored as it stands.
        Dim E As String = TextBox37.Text
        Dim G As String = TextBox38.Text
        Dim RHO As String = TextBox41.Text
        ' material1 and material2 fill Value4 and Value5 of the beam row with "0".
        Dim material1 As String = "0"
        Dim material2 As String = "0"
        ' Both lam values read the same text box, so Value6 is twice the entry. For example, 0.05
        ' stores 0.1, 0.05 and 0.05 in Value6, Value7 and Value8.
        Dim lam1 As Double = Val(TextBox40.Text)
        Dim lam2 As Double = Val(TextBox40.Text)
        ' CStr on a Double formats with the current culture, unlike the invariant formatting used
        ' for the coordinates above.
        Dim lam As Double = lam1 + lam2

        Dim scrisysmaterial1 As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?" _
            + ", Value4 = ?, Value5 = ?, Value6 = ?" _
            + ", Value7 = ?, Value8 = ?" _
            + " Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"

        Dim scriptsysmaterial1 As New OleDb.OleDbCommand(scrisysmaterial1, myConn)
        scriptsysmaterial1.CommandType = CommandType.Text
        ' Nothing becomes an empty string, so every placeholder receives a string value.
        For Each paramvalue As String In New String() {E, G, RHO, material1, material2, CStr(lam), CStr(lam1), CStr(lam2), pn, materialtype, materialnum.ToString}
            scriptsysmaterial1.Parameters.AddWithValue("?", If(paramvalue, ""))
        Next
        myConn.Open()
        ' The 11 values bind in order to the 8 SET slots, then the 3 WHERE keys.
        scriptsysmaterial1.ExecuteNonQuery()
        myConn.Close()

        ' From here materialvalue4 and materialvalue5 hold "0". They fill Value4 and Value5 of the
        ' hinge rows and, after the resets, Value6 and Value7 of the IA_BILN rows.
        materialtype = "HINGE"
        materialvalue4 = "0"
        materialvalue5 = "0"
        Dim Agelastic As String = Nothing
        Dim Dtemp As String = Nothing
        Dim Mat_Interact As String = Nothing
        ' rotationhardcoeff is Single like the other hinge results, so CStr writes it with Single
        ' precision, about seven significant digits.
        Dim rotationhardcoeff As Single
        Dim a1 As String = Nothing
        Dim a2 As String = Nothing
        Dim a3 As String = Nothing
        Dim a4 As String = Nothing
        Dim b1 As String = Nothing
        Dim b2 As String = Nothing
        Dim b3 As String = Nothing
        Dim b4 As String = Nothing
        Dim This As String = Nothing
        ' Division binds before subtraction, so this is (height - TextBox10 / 2) / 2. With a
        ' height of 10 and TextBox10 = 2 it gives (10 - 1) / 2 = 4.5. Astar is a divisor in
        ' ayield, so a zero result makes ayield non-finite.
        Dim Astar As Single = (((Val(TextBox1.Text)) - (Val(TextBox10.Text)) / 2) / 2)

        '******************* IE-3DBEAM hinge at node 1*******************************************
        '****************************************************************************************

        Dim fc As Single = InelasticDataGridView.Rows(0).Cells(5).Value
        ' Each hinge reads its grid row by column: 4 dtemp1, 5 fc, 6 ultrotation, 7 fu, 8
        ' ultstrain, 9 Dtemp. Columns 10 and 11 override the last two IA_BILN rows, 12 is the
        ' interaction choice and 13 to 20 are a1 to b4. Cells are converted implicitly to Single.
        ' Rows 0 to 2 must exist, or the index throws after the earlier updates have run.
        Dim ultrotation As Single = InelasticDataGridView.Rows(0).Cells(6).Value
        Dim fu As Single = InelasticDataGridView.Rows(0).Cells(7).Value
        Dim ultstrain As Single = InelasticDataGridView.Rows(0).Cells(8).Value
        Dim dtemp1 As Single = InelasticDataGridView.Rows(0).Cells(4).Value
        Dim alpha As Single = 0.6667
        Dim ayield As Single
        Dim atotal As Single
        Dim alast As Single
        Dim cratio As Single
        Dim b As Single

        ' Worked case with fc = 100, dtemp1 = 2 and Astar = 4.5. ayield = 100 * (2 - 4 / 9) =
        ' 155.56. With fu = 120, alast = 40 and atotal = 195.56, so the denominator of b is just
        ' alast. The values are Single, so a zero divisor yields Infinity or NaN rather than an
        ' exception, and that text is what gets stored.
        ayield = fc * (dtemp1 - dtemp1 * dtemp1 / (2 * Astar))
        alast = (fu - fc) * dtemp1
        atotal = ayield + alast
        ' Continuing the worked case with ultrotation = 0.02 and ultstrain = 0.06: cratio = 0.02 /
        ' 155.56 = 0.0001286, and b = 0.04 / 40 = 0.001.
        cratio = ultrotation / ayield
        ' atotal - ayield equals alast, so fu = fc makes this divisor zero and b non-finite.
        b = (ultstrain - ultrotation) / (atotal - ayield)
        ' rotationhardcoeff equals b * ayield / ultrotation. In the worked case that is 0.001 *
        ' 155.56 / 0.02 = 7.78, and Agelastic below is 0.02 / 100 = 0.0002.
        rotationhardcoeff = b / cratio
        Agelastic = CStr(ultrotation / fc)
        ' Dtemp keeps the cell text as given and fills Value7 of the hinge rows.
        Dtemp = CStr(InelasticDataGridView.Rows(0).Cells(9).Value)

        ' Only these four exact texts set Mat_Interact and This. Any other text leaves the values
        ' from before: Nothing for row 0, which is stored as an empty string. For rows 1 and 2 it
        ' leaves "0" and "Elastic Material Property" from the previous IA_BILN block. An empty
        ' cell makes .ToString throw.
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "No Interaction" Then
            Mat_Interact = "0"
            This = "Axial load - moment interaction curve is not considered"
        End If

        ' The four tests compare against distinct texts, so at most one of them assigns. The match
        ' is exact and case-sensitive.
        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            Mat_Interact = "1"
            This = "Axial load - moment interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            Mat_Interact = "2"
            This = "Plastic rotation capacity interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(0).Cells(12).Value.ToString = "Considering both Interactions" Then
            Mat_Interact = "3"
            This = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        ' a1 to b4 fill Value9 to Value16 of the hinge rows in this order.
        a1 = CStr(InelasticDataGridView.Rows(0).Cells(13).Value)
        a2 = CStr(InelasticDataGridView.Rows(0).Cells(14).Value)
        a3 = CStr(InelasticDataGridView.Rows(0).Cells(15).Value)
        a4 = CStr(InelasticDataGridView.Rows(0).Cells(16).Value)
        b1 = CStr(InelasticDataGridView.Rows(0).Cells(17).Value)
        b2 = CStr(InelasticDataGridView.Rows(0).Cells(18).Value)
        b3 = CStr(InelasticDataGridView.Rows(0).Cells(19).Value)
        b4 = CStr(InelasticDataGridView.Rows(0).Cells(20).Value)

        ' The hinge data from grid row 0 is written twice, to MAT 2 and MAT 3. Rows 1 and 2 fill 8
        ' to 9 and 14 to 15 the same way. Together with the IA_BILN blocks (4 to 7, 10 to 13, 16
        ' to 19) and the beam (MAT 1), this covers material numbers 1 to 19.
        materialnum = 2
        ' The loop runs twice, for MAT_Num 2 and 3, with identical values; only the WHERE key
        ' changes.
        Do Until materialnum > 3

            ' The SQL text and the command are rebuilt on each pass, but the values bound are the
            ' same each time.
            Dim scrisysmaterial3 As String = "UPDATE Material SET Value1 = ?, Value2 = ?" _
                + ", Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?" _
                + ", Value7 = ?" _
                + ", Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?" _
                + ", Value12 = ?, Value13 = ?, Value14 = ?" _
                + ", Value15 = ?, Value16 = ?" _
                + ", Value37 = ?" _
                + " Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"

            Dim scriptsysmaterial3 As New OleDb.OleDbCommand(scrisysmaterial3, myConn)
            scriptsysmaterial3.CommandType = CommandType.Text
            ' OleDb binds "?" by position, not by name. These 20 values are the 17 SET slots in
            ' order, then the three WHERE keys. Adding a column means inserting its value at the
            ' matching place in this array.
            For Each paramvalue As String In New String() {CStr(ayield), CStr(ultrotation), CStr(rotationhardcoeff), materialvalue4, materialvalue5, Agelastic, Dtemp, Mat_Interact, a1, a2, a3, a4, b1, b2, b3, b4, This, pn, materialtype, materialnum.ToString}
                scriptsysmaterial3.Parameters.AddWithValue("?", If(paramvalue, ""))
            Next
            myConn.Open()
            scriptsysmaterial3.ExecuteNonQuery()
            myConn.Close()
            ' materialnum must be advanced after the write, or the Do Until condition would never
            ' become true.
            materialnum = materialnum + 1
        Loop

        ' These resets must come after Agelastic has been computed for the current hinge, because
        ' b5 starts from it. MAT 4 and 5 store ultrotation / fc. MAT 6 and 7 replace it with
        ' Cells(11) and Cells(10) from the same grid row.
        materialtype = "IA_BILN"
        Dim a5 As String = Nothing
        ' materialvalue1 fills Value3 of every IA_BILN row with "1".
        materialvalue1 = "1"
        Dim b5 As String = Nothing
        Dim b6 As String = Nothing
        Mat_Interact = "0"
        a5 = "0"
        ' b5 starts at this hinge's Agelastic, so MAT 4 and 5 get ultrotation / fc. With the
        ' worked numbers that is 0.0002.
        b5 = Agelastic
        b6 = "0"
        materialvalue4 = "0"
        materialvalue5 = "0"
        Dtemp = "-1"
        ' a1 to a4 are cleared, so Value9 to Value12 of the IA_BILN rows are empty. b1 to b4 keep
        ' the hinge values but are not part of this statement.
        a1 = Nothing
        a2 = Nothing
        a3 = Nothing
        a4 = Nothing
        This = "Elastic Material Property"

        materialnum = 4
        Do Until materialnum > 7
            ' Both overrides are checked before the statement is built, and b5 is not reset
            ' between passes. So MAT 6 stores Cells(11) and MAT 7 stores Cells(10).
            If materialnum = 6 Then
                b5 = CStr(InelasticDataGridView.Rows(0).Cells(11).Value)
            End If
            If materialnum = 7 Then
                b5 = CStr(InelasticDataGridView.Rows(0).Cells(10).Value)
            End If


            ' Value13 to Value16 are not in this SET list, so whatever those columns already hold
            ' for MAT 4 to 7 is left as it is.
            Dim scrisysmaterial4 As String = "UPDATE Material SET Value1 = ?, Value2 = ?" _
                + ", Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?" _
                + ", Value7 = ?, Value8 = ?" _
                + ", Value9 = ?, Value10 = ?, Value11 = ?" _
                + ", Value12 = ?" _
                + ", Value37 = ?" _
                + " Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"

            Dim scriptsysmaterial4 As New OleDb.OleDbCommand(scrisysmaterial4, myConn)
            scriptsysmaterial4.CommandType = CommandType.Text
            ' This statement has 13 SET slots plus 3 WHERE keys, so 16 values. Its order differs
            ' from the HINGE statement: Value1 is Mat_Interact, Value3 is the constant "1" and
            ' Value4 is b5. Value9 to Value12 receive a1 to a4, which were set to Nothing above
            ' and are therefore stored as empty strings.
            For Each paramvalue As String In New String() {Mat_Interact, a5, materialvalue1, b5, b6, materialvalue4, materialvalue5, Dtemp, a1, a2, a3, a4, This, pn, materialtype, materialnum.ToString}
                scriptsysmaterial4.Parameters.AddWithValue("?", If(paramvalue, ""))
            Next
            myConn.Open()
            scriptsysmaterial4.ExecuteNonQuery()
            myConn.Close()

            ' Four passes in all: MAT_Num 4, 5, 6 and 7.
            materialnum = materialnum + 1
        Loop

        '*******************IE-3DBEAM hinge at node 2***************************************
        '******************************************************************************************

        materialtype = "HINGE"
        ' Node 2 repeats the node 1 calculation using height2 and grid row 1.
        Astar = (((Val(TextBox2.Text)) - (Val(TextBox10.Text)) / 2) / 2)

        ' From here grid row 1 replaces every value taken from row 0. Because the variables are
        ' reused, any that were not reassigned would keep node 1 data.
        fc = InelasticDataGridView.Rows(1).Cells(5).Value
        ultrotation = InelasticDataGridView.Rows(1).Cells(6).Value
        fu = InelasticDataGridView.Rows(1).Cells(7).Value
        ultstrain = InelasticDataGridView.Rows(1).Cells(8).Value
        dtemp1 = InelasticDataGridView.Rows(1).Cells(4).Value
        alpha = 0.6667

        ' Astar now comes from TextBox2. A different pier height therefore changes ayield for this
        ' node even when the grid values match row 0.
        ayield = fc * (dtemp1 - dtemp1 * dtemp1 / (2 * Astar))
        alast = (fu - fc) * dtemp1
        atotal = ayield + alast
        cratio = ultrotation / ayield
        b = (ultstrain - ultrotation) / (atotal - ayield)
        rotationhardcoeff = b / cratio
        Agelastic = CStr(ultrotation / fc)
        Dtemp = CStr(InelasticDataGridView.Rows(1).Cells(9).Value)

        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "No Interaction" Then
            Mat_Interact = "0"
            This = "Axial load - moment interaction curve is not considered"
        End If

        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            Mat_Interact = "1"
            This = "Axial load - moment interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            Mat_Interact = "2"
            This = "Plastic rotation capacity interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(1).Cells(12).Value.ToString = "Considering both Interactions" Then
            Mat_Interact = "3"
            This = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        ' These overwrite the a1 to a4 values that were cleared for the IA_BILN rows of node 1.
        a1 = CStr(InelasticDataGridView.Rows(1).Cells(13).Value)
        a2 = CStr(InelasticDataGridView.Rows(1).Cells(14).Value)
        a3 = CStr(InelasticDataGridView.Rows(1).Cells(15).Value)
        a4 = CStr(InelasticDataGridView.Rows(1).Cells(16).Value)
        b1 = CStr(InelasticDataGridView.Rows(1).Cells(17).Value)
        b2 = CStr(InelasticDataGridView.Rows(1).Cells(18).Value)
        b3 = CStr(InelasticDataGridView.Rows(1).Cells(19).Value)
        b4 = CStr(InelasticDataGridView.Rows(1).Cells(20).Value)

        ' The node 2 hinge rows are MAT_Num 8 and 9.
        materialnum = 8
        Do Until materialnum > 9

            Dim scrisysmaterial6 As String = "UPDATE Material SET Value1 = ?, Value2 = ?" _
                + ", Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?" _
                 + ", Value7 = ?" _
                 + ", Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?" _
                 + ", Value12 = ?, Value13 = ?, Value14 = ?" _
                 + ", Value15 = ?, Value16 = ?" _
                 + ", Value37 = ?" _
                 + " Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"

            Dim scriptsysmaterial6 As New OleDb.OleDbCommand(scrisysmaterial6, myConn)
            scriptsysmaterial6.CommandType = CommandType.Text
            ' The value order matches the node 1 hinge statement exactly.
            For Each paramvalue As String In New String() {CStr(ayield), CStr(ultrotation), CStr(rotationhardcoeff), materialvalue4, materialvalue5, Agelastic, Dtemp, Mat_Interact, a1, a2, a3, a4, b1, b2, b3, b4, This, pn, materialtype, materialnum.ToString}
                scriptsysmaterial6.Parameters.AddWithValue("?", If(paramvalue, ""))
            Next
            myConn.Open()
            scriptsysmaterial6.ExecuteNonQuery()
            myConn.Close()
            materialnum = materialnum + 1
        Loop

        materialtype = "IA_BILN"
        Mat_Interact = "0"
        a5 = "0"
        ' b5 now takes node 2's Agelastic, replacing the Cells(10) value left over from MAT 7.
        b5 = Agelastic
        b6 = "0"
        materialvalue4 = "0"
        materialvalue5 = "0"
        Dtemp = "-1"
        a1 = Nothing
        a2 = Nothing
        a3 = Nothing
        a4 = Nothing
        This = "Elastic Material Property"

        ' The node 2 IA_BILN rows are MAT_Num 10 to 13. Rows 12 and 13 take Cells(11) and
        ' Cells(10) of grid row 1.
        materialnum = 10
        Do Until materialnum > 13
            If materialnum = 12 Then
                b5 = CStr(InelasticDataGridView.Rows(1).Cells(11).Value)
            End If
            If materialnum = 13 Then
                b5 = CStr(InelasticDataGridView.Rows(1).Cells(10).Value)
            End If

            Dim scrisysmaterial7 As String = "UPDATE Material SET Value1 = ?, Value2 = ?" _
                + ", Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?" _
                + ", Value7 = ?, Value8 = ?" _
                + ", Value9 = ?, Value10 = ?, Value11 = ?" _
                + ", Value12 = ?" _
                + ", Value37 = ?" _
                + " Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"

            Dim scriptsysmaterial7 As New OleDb.OleDbCommand(scrisysmaterial7, myConn)
            scriptsysmaterial7.CommandType = CommandType.Text
            ' The 16 values follow the same order as the node 1 IA_BILN statement.
            For Each paramvalue As String In New String() {Mat_Interact, a5, materialvalue1, b5, b6, materialvalue4, materialvalue5, Dtemp, a1, a2, a3, a4, This, pn, materialtype, materialnum.ToString}
                scriptsysmaterial7.Parameters.AddWithValue("?", If(paramvalue, ""))
            Next
            myConn.Open()
            scriptsysmaterial7.ExecuteNonQuery()
            myConn.Close()

            materialnum = materialnum + 1
        Loop
        '************************ IE-3DBEAM hinge at node 3********************************************
        '**************************************************************************************

        materialtype = "HINGE"
        ' Node 3 repeats it using height3 and grid row 2.
        Astar = (((Val(TextBox3.Text)) - (Val(TextBox10.Text)) / 2) / 2)

        ' Grid row 2 now supplies every hinge input.
        fc = InelasticDataGridView.Rows(2).Cells(5).Value
        ultrotation = InelasticDataGridView.Rows(2).Cells(6).Value
        fu = InelasticDataGridView.Rows(2).Cells(7).Value
        ultstrain = InelasticDataGridView.Rows(2).Cells(8).Value
        dtemp1 = InelasticDataGridView.Rows(2).Cells(4).Value
        alpha = 0.6667

        ' Astar now comes from TextBox3, the third pier height.
        ayield = fc * (dtemp1 - dtemp1 * dtemp1 / (2 * Astar))
        alast = (fu - fc) * dtemp1
        atotal = ayield + alast
        cratio = ultrotation / ayield
        b = (ultstrain - ultrotation) / (atotal - ayield)
        rotationhardcoeff = b / cratio
        ' This Agelastic also seeds b5 for MAT 16 and 17 below.
        Agelastic = CStr(ultrotation / fc)
        Dtemp = CStr(InelasticDataGridView.Rows(2).Cells(9).Value)

        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "No Interaction" Then
            Mat_Interact = "0"
            This = "Axial load - moment interaction curve is not considered"
        End If

        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "Considering only Nominal Moment-Axial Load Interaction" Then
            Mat_Interact = "1"
            This = "Axial load - moment interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "Considering only Plastic Rotation Capacity-Axial Load Interaction" Then
            Mat_Interact = "2"
            This = "Plastic rotation capacity interaction curve is considered"
        End If

        If InelasticDataGridView.Rows(2).Cells(12).Value.ToString = "Considering both Interactions" Then
            Mat_Interact = "3"
            This = "Axial load - moment and plastic rotation capacity interaction curves are considered"
        End If

        a1 = CStr(InelasticDataGridView.Rows(2).Cells(13).Value)
        a2 = CStr(InelasticDataGridView.Rows(2).Cells(14).Value)
        a3 = CStr(InelasticDataGridView.Rows(2).Cells(15).Value)
        a4 = CStr(InelasticDataGridView.Rows(2).Cells(16).Value)
        b1 = CStr(InelasticDataGridView.Rows(2).Cells(17).Value)
        b2 = CStr(InelasticDataGridView.Rows(2).Cells(18).Value)
        b3 = CStr(InelasticDataGridView.Rows(2).Cells(19).Value)
        b4 = CStr(InelasticDataGridView.Rows(2).Cells(20).Value)

        ' The node 3 hinge rows are MAT_Num 14 and 15.
        materialnum = 14
        Do Until materialnum > 15

            Dim scrisysmaterial9 As String = "UPDATE Material SET Value1 = ?, Value2 = ?" _
                + ", Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?" _
                + ", Value7 = ?" _
                + ", Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?" _
                + ", Value12 = ?, Value13 = ?, Value14 = ?" _
                + ", Value15 = ?, Value16 = ?" _
                + ", Value37 = ?" _
                + " Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"

            Dim scriptsysmaterial9 As New OleDb.OleDbCommand(scrisysmaterial9, myConn)
            scriptsysmaterial9.CommandType = CommandType.Text
            For Each paramvalue As String In New String() {CStr(ayield), CStr(ultrotation), CStr(rotationhardcoeff), materialvalue4, materialvalue5, Agelastic, Dtemp, Mat_Interact, a1, a2, a3, a4, b1, b2, b3, b4, This, pn, materialtype, materialnum.ToString}
                scriptsysmaterial9.Parameters.AddWithValue("?", If(paramvalue, ""))
            Next
            myConn.Open()
            scriptsysmaterial9.ExecuteNonQuery()
            myConn.Close()
            materialnum = materialnum + 1
        Loop

        materialtype = "IA_BILN"
        Mat_Interact = "0"
        a5 = "0"
        ' b5 now takes node 3's Agelastic, replacing the value left over from MAT 13.
        b5 = Agelastic
        b6 = "0"
        materialvalue4 = "0"
        materialvalue5 = "0"
        Dtemp = "-1"
        a1 = Nothing
        a2 = Nothing
        a3 = Nothing
        a4 = Nothing
        This = "Elastic Material Property"

        ' MAT_Num 16 to 19 finish the range. Rows 18 and 19 take Cells(11) and Cells(10) of grid
        ' row 2.
        materialnum = 16
        Do Until materialnum > 19
            If materialnum = 18 Then
                b5 = CStr(InelasticDataGridView.Rows(2).Cells(11).Value)
            End If
            If materialnum = 19 Then
                b5 = CStr(InelasticDataGridView.Rows(2).Cells(10).Value)
            End If

            Dim scrisysmaterial10 As String = "UPDATE Material SET Value1 = ?, Value2 = ?" _
            + ", Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?" _
            + ", Value7 = ?, Value8 = ?" _
            + ", Value9 = ?, Value10 = ?, Value11 = ?" _
            + ", Value12 = ?" _
            + ", Value37 = ?" _
            + " Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"

            Dim scriptsysmaterial10 As New OleDb.OleDbCommand(scrisysmaterial10, myConn)
            scriptsysmaterial10.CommandType = CommandType.Text
            For Each paramvalue As String In New String() {Mat_Interact, a5, materialvalue1, b5, b6, materialvalue4, materialvalue5, Dtemp, a1, a2, a3, a4, This, pn, materialtype, materialnum.ToString}
                scriptsysmaterial10.Parameters.AddWithValue("?", If(paramvalue, ""))
            Next
            myConn.Open()
            scriptsysmaterial10.ExecuteNonQuery()
            myConn.Close()

            materialnum = materialnum + 1
        Loop

        '*****************************************************************************************
        '*                Save Element Data to database                                          *
        '*****************************************************************************************


        Dim propertyvalue12 As Double = (Val(TextBox10.Text)) / 2
        ' propertyvalue12 is half of TextBox10, the same half that Astar subtracts from each
        ' height. With TextBox10 = 2, each of elements 1 to 3 gets Value12 = "1".
        Dim eletype As String = "IE3DBEAM"
        Dim elenum As Integer = 1

        Dim scrisyselement As String
        Dim scriptsyselement As OleDb.OleDbCommand

        ' Three passes, one per IE3DBEAM element 1 to 3, and only Value12 is changed.
        Do Until elenum > 3

            scrisyselement = "UPDATE Element SET Value12 = ?" _
                + " Where Project_Name = ? AND Element_Type = ? AND ELE_Num = ?"

            ' A fresh command is created on each pass, so parameters do not pile up across passes.
            scriptsyselement = New OleDb.OleDbCommand(scrisyselement, myConn)
            scriptsyselement.CommandType = CommandType.Text
            scriptsyselement.Parameters.AddWithValue("?", CStr(propertyvalue12))
            scriptsyselement.Parameters.AddWithValue("?", pn)
            scriptsyselement.Parameters.AddWithValue("?", eletype)
            scriptsyselement.Parameters.AddWithValue("?", elenum.ToString)
            myConn.Open()
            scriptsyselement.ExecuteNonQuery()
            myConn.Close()
            elenum = elenum + 1

        Loop

        Dim value As String = Nothing
        Dim Numforce As String = Nothing
        ' forcevalue is reused by the restraint loop and the uniform-load loop, and each case
        ' negates its text box value.
        Dim forcevalue As Double
        '*****************************************************************************************
        '*                Write restrain Values to database                                      *
        '*****************************************************************************************
        '************************** Dis.restraints*************************************************
        LOC = 5
        ' Joints 5 to 9 are the deck joints placed by the coordinate loop. Each gets the negated
        ' value of its text box, so TextBox69 = 2.5 stores "-2.5" for joint 6, and an empty box
        ' stores "0".
        Do Until LOC > 9
            If LOC = 5 Then
                forcevalue = -Val(TextBox78.Text)
                value = forcevalue.ToString
                Numforce = "5"
            End If
            If LOC = 6 Then
                forcevalue = -Val(TextBox69.Text)
                value = forcevalue.ToString
                Numforce = "6"
            End If
            If LOC = 7 Then
                forcevalue = -Val(TextBox70.Text)
                value = forcevalue.ToString
                Numforce = "7"
            End If
            If LOC = 8 Then
                forcevalue = -Val(TextBox71.Text)
                value = forcevalue.ToString
                Numforce = "8"
            End If
            If LOC = 9 Then
                forcevalue = -Val(TextBox79.Text)
                value = forcevalue.ToString
                Numforce = "9"
            End If
            Dim scrisysdisrestr As String = "UPDATE SOL01_Joint SET SOL01_Joint.VALUE = ?" _
                + " Where Project_Name = ? AND Joint_ID = ?"

            Dim scriptsysdisrestr As New OleDb.OleDbCommand(scrisysdisrestr, myConn)
            scriptsysdisrestr.CommandType = CommandType.Text
            ' value comes from Double.ToString in the current culture, and Numforce binds the
            ' joint ID as text.
            scriptsysdisrestr.Parameters.AddWithValue("?", value)
            scriptsysdisrestr.Parameters.AddWithValue("?", pn)
            scriptsysdisrestr.Parameters.AddWithValue("?", Numforce)
            myConn.Open()
            scriptsysdisrestr.ExecuteNonQuery()
            myConn.Close()

            LOC = LOC + 1
        Loop

        '*****************************************************************************************
        '*                Save SOL01_Element Data to database                                    *
        '*****************************************************************************************

        Dim sqlcommand As String = "Delete * from SOL01_Element Where Project_Name = ?"
        ' SOL01_Element rows are inserted rather than updated, so all of this project's rows are
        ' deleted first. Without this step, each save would add another full set of loads.
        Dim sqlscript As New OleDb.OleDbCommand(sqlcommand, myConn)
        sqlscript.Parameters.AddWithValue("?", pn)

        ' Open and Close bracket the delete as for the updates. The inserts below go through the
        ' table adapter instead of this command.
        myConn.Open()
        sqlscript.ExecuteNonQuery()
        myConn.Close()

        Dim loadcode As String = Nothing
        ' The single quotes are part of the stored value, as with "'FZ'" below.
        Dim elementid As String = "'CONC'"
        Dim loadvalue As String = Nothing
        Dim loadvalue1 As String = Nothing
        ' Every load row, concentrated or uniform, is stored with this same title text.
        Dim loadtitle As String = "Force in laocal element's Z direction"
        ' Each Insert call on this table adapter adds one row right away, so no separate save step
        ' follows.
        Dim sol01_element As New AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter()
        Dim loadlocation As String

        '*************************** concentrated *********************************************
        '**************************************************************************************
        For LOC = 0 To lastrow - 1
            ' An empty location cell makes ToString throw here, after all the updates above have
            ' been written.
            loadlocation = DeadLoadDataGridView.Rows(LOC).Cells(3).Value.ToString
            ' The location picks the element and the relative position along it. Negative gives
            ' element 4, [0, span1) element 5, [span1, span1 + span2) element 6 and [span1 +
            ' span2, total] element 7. With spans 30, 40, 30, location 45 gives code 6 and (45 -
            ' 30) / 40 = 0.3750.
            If Val(loadlocation) < 0 Then
                loadcode = "4"
                ' The load from Cells(2) is stored negated in FZ, so an entry of 50 is saved as
                ' -50.
                loadvalue = (-DeadLoadDataGridView.Rows(LOC).Cells(2).Value).ToString
                ' The position is measured from joint 5 at -capbeamlength. With capbeamlength = 5,
                ' location -2 gives (5 - 2) / 5 = 0.6000.
                loadvalue1 = (String.Format("{0:0.0000}", Val((capbeamlength + CDbl(loadlocation)) / capbeamlength)))
            End If

            If (Val(loadlocation) >= 0) And Val(loadlocation) < span1 Then
                loadcode = "5"
                loadvalue = (-DeadLoadDataGridView.Rows(LOC).Cells(2).Value).ToString
                loadvalue1 = (String.Format("{0:0.0000}", (Val(loadlocation) / span1)))
            End If

            If (Val(loadlocation) >= span1) And Val(loadlocation) < (span1 + span2) Then
                loadcode = "6"
                loadvalue = (-DeadLoadDataGridView.Rows(LOC).Cells(2).Value).ToString
                loadvalue1 = (String.Format("{0:0.0000}", ((Val(loadlocation) - span1) / span2)))
            End If

            ' The upper bound is inclusive, so a location equal to the total length is saved as
            ' 1.0000 on element 7.
            If (Val(loadlocation) >= (span1 + span2)) And (Val(loadlocation) <= (span1 + span2 + span3)) Then
                loadcode = "7"
                loadvalue = (-DeadLoadDataGridView.Rows(LOC).Cells(2).Value).ToString
                loadvalue1 = (String.Format("{0:0.0000}", ((Val(loadlocation) - span1 - span2) / span3)))
            End If
            ' The third argument is the element number from the branch above, the tenth is the
            ' negated load and the eleventh is the four-decimal relative position.
            sol01_element.Insert(pn, "1", loadcode, "0", "0", elementid, "Concentrated Load", "'FZ'", loadtitle, loadvalue, loadvalue1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Next

        '*************************** uniform *********************************************
        '**************************************************************************************

        elementid = "'UNIF'"
        ' One uniform load goes on each of elements 4 to 7, the same element numbers used for the
        ' concentrated load codes. LOC is passed as the load code.
        LOC = 4
        ' LOC 4 to 7 selects TextBox73 to TextBox76. Each value is negated, so an entry of 1.2 is
        ' saved as "-1.2".
        Do Until LOC > 7
            Select Case LOC
                Case 4
                    forcevalue = -Val(TextBox73.Text)
                    loadvalue = (forcevalue).ToString
                Case 5
                    forcevalue = -Val(TextBox74.Text)
                    loadvalue = (forcevalue).ToString
                Case 6
                    forcevalue = -Val(TextBox75.Text)
                    loadvalue = (forcevalue).ToString
                Case 7
                    forcevalue = -Val(TextBox76.Text)
                    loadvalue = (forcevalue).ToString
            End Select
            ' A uniform load has no position, so the eleventh argument is Nothing. LOC is passed
            ' as an Integer where the concentrated call passes a string.
            sol01_element.Insert(pn, "1", LOC, "0", "0", elementid, "Uniform Load", "'FZ'", loadtitle, loadvalue, Nothing, Nothing, Nothing, _
            Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

            LOC = LOC + 1
        Loop

        '*****************************************************************************************
        '* Save Processor control parameters Data to database                                    *
        '*****************************************************************************************

        Dim idssystem1 = "5"
        ' TextBox11 is written as raw text to SOL04_Joint row 5, the joint placed at X =
        ' -capbeamlength in the coordinate loop. It is also used in the step label below.
        Dim idssystem2 = TextBox11.Text

        Dim scrisysprocesscon1 As String = "UPDATE SOL04_Joint SET SOL04_VALUE = ?  Where Project_Name = ?  AND SOL04_Joint_ID = ?  "
        Dim scriptsysprocesscon1 As New OleDb.OleDbCommand(scrisysprocesscon1, myConn)
        scriptsysprocesscon1.CommandType = CommandType.Text
        scriptsysprocesscon1.Parameters.AddWithValue("?", idssystem2)
        scriptsysprocesscon1.Parameters.AddWithValue("?", pn)
        scriptsysprocesscon1.Parameters.AddWithValue("?", idssystem1)
        myConn.Open()
        scriptsysprocesscon1.ExecuteNonQuery()
        myConn.Close()

        '***************************incremental solu control********************************

        Dim idssystemsUagain As String = "DISP. FROM  0  TO  " + idssystem2

        ' With TextBox11 = "3", the step label is "DISP. FROM  0  TO  3", with the double spaces
        ' kept. ComboBox5's text goes to SOL04Factor_N unchanged.
        Dim materialvalue2System As String = ComboBox5.Text
        ' This WHERE has only the project key, so every SOL04_Factor row of the project receives
        ' the same step label and count.
        Dim scrisysprocesscon9 As String = "UPDATE SOL04_Factor SET SOL04Factor_STEP = ?" _
            + ", SOL04Factor_N = ? Where Project_Name = ?"
        Dim scriptsysprocesscon9 As New OleDb.OleDbCommand(scrisysprocesscon9, myConn)
        scriptsysprocesscon9.CommandType = CommandType.Text
        scriptsysprocesscon9.Parameters.AddWithValue("?", idssystemsUagain)
        scriptsysprocesscon9.Parameters.AddWithValue("?", materialvalue2System)
        scriptsysprocesscon9.Parameters.AddWithValue("?", pn)
        myConn.Open()
        scriptsysprocesscon9.ExecuteNonQuery()
        myConn.Close()
        Finally
            ' This also runs on success, after the last Close, and closing an OleDbConnection that
            ' is already closed has no effect.
            myConn.Close()
        End Try

' This is the jump target for a rejected dead-load location. All writes above are skipped.
SaveOldFail:   ''''''''''''''''''''''''''''
    End Sub 'End Sub *  save

#End Region
End Class
