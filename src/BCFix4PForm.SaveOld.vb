' Saves the beam model on this form to the project's database through OleDb. saveOld first checks
' every dead-load location against the span from -HO to H1+H2+H3+H4, and only then runs any write.
' It then updates the project settings, the ten joint coordinates, the material rows, the element
' values and the joint loads. Next it rebuilds the element load list and finally writes the SOL04
' displacement settings. Every query is keyed by the project name taken from the form caption. The
' shared connection myConn is opened and closed around each OleDbCommand, so each statement runs
' and is applied on its own.
Imports System.Data.OleDb

Partial Public Class BCFix4PForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Designer-declared boxes and grid columns read here: TextBox50, 51, 66 and 67 fill
    ''' Value9–Value12 of materials 2 and 3, and TextBox49 enters the Value4 product for material 7.
    ''' </summary>
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Inside saveOld, the names Value1 to Value5 refer to local strings declared there, which hide
    ''' these grid column fields for the rest of that method.
    ''' </summary>
    Friend WithEvents Value1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox

    Private Sub saveOld()


        ' The form caption is the project key: every WHERE clause and every inserted element row
        ' uses pn, so rows are found only when the caption matches Project_Name exactly.
        pn = Me.Text

        Dim i As Integer

        Dim a As Single



        Dim n As String

        Dim Load_ELE_ID As Integer


        ' Val returns 0 for blank or non-numeric text, so an empty box gives joints 1–4 a Z of 0
        ' rather than an error.
        Dim GeneralParameters_NUMSEG As Double = Val(TextBox1.Text) '  Load on top of column
        '-----------------------------------------------------------------------------------------------------------------------------------
        '   Beam Page 
        Dim BeamParameters_HO_Main As Double = Val(TextBox5.Text)
        Dim BeamParameters_H1_Main As Double = Val(TextBox6.Text)
        Dim BeamParameters_H2_Main As Double = Val(TextBox7.Text)
        Dim BeamParameters_H3_Main As Double = Val(TextBox8.Text)
        Dim BeamParameters_H4_Main As Double = Val(TextBox9.Text)
        '-----------------------------------------------------------------------------------------------------------------------------------
        '  Dead  load page  Check Error

        Dim dcount As Integer = DeadLoadDataGridView.RowCount - 1
        ' Validation starts at row 0, the same first row that the load-building loop further down
        ' reads.
        Dim saveInt As Integer = 0
        Dim DeadLoadDataGridView_Side_Cell_Value As Double '     'this save depth for concentrated and uniform load, not clogadical loads
        Dim DeadLoadDataGridView_Load_Cell_Value As Double
        Dim Compare_depthe As Double

        ' dcount is RowCount - 1 and the loop runs to dcount - 1, so the grid's final row is never
        ' checked; the load loop below uses the same bound and skips the same row.
        For j As Integer = saveInt To dcount - 1

            ' Column 3 holds the location measured along the beam; its value is converted
            ' implicitly to Double before it is compared.
            DeadLoadDataGridView_Side_Cell_Value = DeadLoadDataGridView.Rows(j).Cells(3).Value
            ' The limit is H1+H2+H3+H4, the X of joint 10. Negative locations down to -HO pass this
            ' check and are later placed on element 5 over the HO span.
            If DeadLoadDataGridView_Side_Cell_Value > BeamParameters_H1_Main + BeamParameters_H2_Main + BeamParameters_H3_Main + BeamParameters_H4_Main Then
                Compare_depthe = BeamParameters_H1_Main + BeamParameters_H2_Main + BeamParameters_H3_Main + BeamParameters_H4_Main
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be greater than " & Compare_depthe & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                ' saveOldFail = 1 marks the save as stopped; because this check comes before every
                ' database command, nothing has been written when the jump to SecondBreak happens.
                saveOldFail = 1
                GoTo SecondBreak
            End If
            ' The lower limit is the negative overhang: with HO = 5, a location of -6 is rejected
            ' and -5 is accepted.
            If DeadLoadDataGridView_Side_Cell_Value < -BeamParameters_HO_Main Then
                Compare_depthe = -BeamParameters_HO_Main
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be less than " & Compare_depthe & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                saveOldFail = 1
                GoTo SecondBreak
            End If
        Next

        'SOl01_CNTL Page---------------------------------------------------------------------------------------------
        Dim modelsave2 As String = ModelRichTextBox.Text()
        Dim titlesave2 As String = TitleRichTextBox.Text()

        Dim SOL01_MAXELD As String '1
        Dim SOL04_IWRITE As String

        ' Equals the number of element load rows inserted further down: dcount concentrated loads
        ' plus five uniform loads on elements 5–9. For example, a grid with RowCount 4 gives
        ' dcount 3 and stores "8".
        SOL01_MAXELD = dcount + 5

        SOL04_IWRITE = ComboBox6.Text


        '--------------------------------------------cuasion codeds - both partition together -----------------------------------------------------
        Dim SavecodeUPDATE As String = "UPDATE Project_Info SET Model = ?, Title = ?, SOL01_MAXELD = ?, SOL04_IWRITE = ? Where Project_Name = ?"
        ' OleDb binds "?" placeholders by position, not by name, so the AddWithValue calls must
        ' stay in the same order as the placeholders in the SQL text.
        Dim cmdSavecodeUPDATE As OleDbCommand = New OleDbCommand(SavecodeUPDATE, myConn)
        cmdSavecodeUPDATE.CommandType = CommandType.Text
        cmdSavecodeUPDATE.Parameters.AddWithValue("?", modelsave2)
        cmdSavecodeUPDATE.Parameters.AddWithValue("?", titlesave2)
        cmdSavecodeUPDATE.Parameters.AddWithValue("?", SOL01_MAXELD)
        cmdSavecodeUPDATE.Parameters.AddWithValue("?", SOL04_IWRITE)
        cmdSavecodeUPDATE.Parameters.AddWithValue("?", pn)
        ' The connection is opened just for this command and closed in Finally even if the update
        ' throws; each later block repeats this pattern on the same shared myConn.
        myConn.Open()
        Try
            cmdSavecodeUPDATE.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try
        '-------------------------------------------------------------------------------------------------------

        Dim JOINT_ID As Integer
        Dim DXX As String = Nothing
        Dim DYY As String = Nothing
        Dim DZZ As String = Nothing

        ' Joints 1–4 sit at Z = -NUMSEG, and joints 5–10 sit at Z = 0. Within each group X steps
        ' through the cumulative H sums. With H1..H4 = 10 and HO = 5, joints 1–4 get X = 0, 10,
        ' 20, 30, and joints 5–10 get X = -5, 0, 10, 20, 30, 40.
        For JOINT_ID = 1 To 10

            If JOINT_ID = 1 Then
                DXX = "0"
                DYY = "0"
                DZZ = (-1 * GeneralParameters_NUMSEG).ToString
            End If

            If JOINT_ID = 2 Then
                DXX = (BeamParameters_H1_Main).ToString
                DYY = "0"
                DZZ = (-1 * GeneralParameters_NUMSEG).ToString
            End If


            If JOINT_ID = 3 Then
                DXX = (BeamParameters_H1_Main + BeamParameters_H2_Main).ToString
                DYY = "0"
                DZZ = (-1 * GeneralParameters_NUMSEG).ToString
            End If

            If JOINT_ID = 4 Then
                DXX = (BeamParameters_H1_Main + BeamParameters_H2_Main + BeamParameters_H3_Main).ToString
                DYY = "0"
                DZZ = (-1 * GeneralParameters_NUMSEG).ToString


            End If

            If JOINT_ID = 5 Then
                DXX = (-1 * BeamParameters_HO_Main).ToString
                DYY = "0"
                DZZ = "0"


            End If

            ' Joint 6 keeps the zero defaults set here. Joints 7–10 then overwrite DXX with their
            ' cumulative offsets.
            If JOINT_ID >= 6 Then
                DXX = "0"
                DYY = "0"
                DZZ = "0"


                If JOINT_ID = 7 Then
                    DXX = (BeamParameters_H1_Main).ToString
                    DYY = "0"
                    DZZ = "0"


                End If

                If JOINT_ID = 8 Then
                    DXX = (BeamParameters_H1_Main + BeamParameters_H2_Main).ToString

                    DYY = "0"
                    DZZ = "0"


                End If

                If JOINT_ID = 9 Then
                    DXX = (BeamParameters_H1_Main + BeamParameters_H2_Main + BeamParameters_H3_Main).ToString

                    DYY = "0"
                    DZZ = "0"


                End If


                If JOINT_ID = 10 Then
                    DXX = (BeamParameters_H1_Main + BeamParameters_H2_Main + BeamParameters_H3_Main + BeamParameters_H4_Main).ToString

                    DYY = "0"
                    DZZ = "0"

                End If


            End If


            ' The coordinates are spliced into the SQL text, so each value is parsed back with
            ' CDbl and rewritten in invariant culture. This keeps a "." decimal separator in the
            ' SQL even when the current culture formats numbers with a comma. Only the project
            ' name is passed as a parameter.
            Dim SavecodeUPDATE15 As String = "UPDATE Coordinates SET X = " & CDbl(DXX).ToString(System.Globalization.CultureInfo.InvariantCulture) & ", Y = " & CDbl(DYY).ToString(System.Globalization.CultureInfo.InvariantCulture) & " , Z = " & CDbl(DZZ).ToString(System.Globalization.CultureInfo.InvariantCulture) & "  Where Project_Name = ? AND Joint_ID = " & JOINT_ID & " "
            Dim cmdSavecodeUPDATE15 As OleDbCommand = New OleDbCommand(SavecodeUPDATE15, myConn)
            cmdSavecodeUPDATE15.CommandType = CommandType.Text
            cmdSavecodeUPDATE15.Parameters.AddWithValue("?", pn)
            myConn.Open()
            Try
                cmdSavecodeUPDATE15.ExecuteNonQuery()
            Finally
                myConn.Close()
            End Try

        Next


        '--------------------Material Page--it is Common Command - both partition together -----------------------------------------------------

        Dim Material_Type As String = Nothing
        Dim MAT_Num As Integer

        ' Material 1 is the single 3D-BEAM row. Value4 and Value5 are always written as "0".
        Material_Type = "3D-BEAM"
        MAT_Num = 1

        Dim Value1 As String = TextBox37.Text
        Dim Value2 As String = TextBox38.Text
        Dim Value3 As String = TextBox41.Text
        Dim Value4 As String = "0"
        Dim Value5 As String = "0"



        Dim Value7 As Double = Val(TextBox40.Text)
        Dim Value8 As Double = Val(TextBox40.Text)
        ' Both Value7 and Value8 read TextBox40, so Value6 is twice that entry: "3" gives 3, 3 and
        ' 6.
        Dim Value6 As Double = Value7 + Value8

        Dim SavecodeMaterial As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
        Dim cmdSavecodeMaterial As OleDbCommand = New OleDbCommand(SavecodeMaterial, myConn)
        cmdSavecodeMaterial.CommandType = CommandType.Text
        cmdSavecodeMaterial.Parameters.AddWithValue("?", Value1)
        cmdSavecodeMaterial.Parameters.AddWithValue("?", Value2)
        cmdSavecodeMaterial.Parameters.AddWithValue("?", Value3)
        cmdSavecodeMaterial.Parameters.AddWithValue("?", Value4)
        cmdSavecodeMaterial.Parameters.AddWithValue("?", Value5)
        cmdSavecodeMaterial.Parameters.AddWithValue("?", Value6.ToString)
        cmdSavecodeMaterial.Parameters.AddWithValue("?", Value7.ToString)
        cmdSavecodeMaterial.Parameters.AddWithValue("?", Value8.ToString)
        cmdSavecodeMaterial.Parameters.AddWithValue("?", pn)
        cmdSavecodeMaterial.Parameters.AddWithValue("?", Material_Type)
        cmdSavecodeMaterial.Parameters.AddWithValue("?", MAT_Num.ToString)
        myConn.Open()
        Try
            cmdSavecodeMaterial.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try
        '-----------------------------------------------------------------------------------------------------------

        Material_Type = "IA_BILN"
        Dim Value1x As String = Nothing
        Dim Value2x As String = Nothing
        Dim Value3x As String = Nothing
        Dim Value4x As String = Nothing
        Dim Value5x As String = Nothing
        Dim Value6x As String = "-1"
        Dim Value7x As String = "-1"
        Dim Value8x As String = Nothing
        Dim Value9x As String = Nothing
        Dim Value10x As String = Nothing
        Dim Value11x As String = Nothing
        Dim Value12x As String = Nothing
        Dim Value37x As String = Nothing

        Value2x = TextBox43.Text
        Value3x = TextBox44.Text
        Value4x = TextBox45.Text
        Value5x = TextBox46.Text
        Value8x = TextBox47.Text
        ' Only these two exact ComboBox4 texts set Value1x and Value37x. Any other text leaves
        ' them Nothing, and the If(…, "") calls below then write empty strings.
        If ComboBox4.Text = "No Interaction" Then
            Value1x = "1"
            Value37x = "Bilinear Material Property"
        End If

        If ComboBox4.Text = "Plastic Moment-Axial Load Interaction" Then
            Value1x = "4"
            Value37x = "Reduced Plastic Moment (based on interaction P-My curve)"
        End If

        Value9x = TextBox50.Text
        Value10x = TextBox51.Text
        Value11x = TextBox66.Text
        Value12x = TextBox67.Text

        ' Materials 2 and 3 receive the same bilinear values in each column; only the MAT_Num key
        ' differs.
        For MAT_Num = 2 To 3
            Dim SavecodeUpdatex As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Dim cmdSavecodeUpdatex As OleDbCommand = New OleDbCommand(SavecodeUpdatex, myConn)
            cmdSavecodeUpdatex.CommandType = CommandType.Text
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", If(Value1x, ""))
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", Value2x)
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", Value3x)
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", Value4x)
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", Value5x)
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", Value6x)
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", Value7x)
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", Value8x)
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", If(Value9x, ""))
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", If(Value10x, ""))
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", If(Value11x, ""))
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", If(Value12x, ""))
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", If(Value37x, ""))
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", pn)
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", Material_Type)
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", MAT_Num.ToString)
            myConn.Open()
            Try
                cmdSavecodeUpdatex.ExecuteNonQuery()
            Finally
                myConn.Close()
            End Try
        Next


        ' Materials 4–7 reuse the same local variables but with fixed elastic settings. Value4 is
        ' the only column computed per material, and Value9–Value12 are cleared to empty strings.
        Material_Type = "IA_BILN"
        Value1x = "0"
        Value2x = "0"
        Value3x = "1"
        Value5x = "0"

        Value6x = "0"
        Value7x = "0"
        Value8x = "-1"
        Value9x = Nothing
        Value10x = Nothing
        Value11x = Nothing
        Value12x = Nothing
        Value37x = "Elastic Material Property"

        ' With TextBox44 = 2, TextBox45 = 3 and TextBox49 = 4, materials 4–7 get Value4 = 6, 6, 12
        ' and 8.
        For MAT_Num = 4 To 7
            If MAT_Num = 4 Or MAT_Num = 5 Then
                ' As with Val used elsewhere, blank or non-numeric entries give 0.
                a = Val(TextBox44.Text) * Val(TextBox45.Text)
            End If

            If MAT_Num = 6 Then
                a = 2 * Val(TextBox44.Text) * Val(TextBox45.Text)
            End If

            If MAT_Num = 7 Then
                a = Val(TextBox44.Text) * Val(TextBox49.Text)
            End If
            ' a is a Single, so its products are stored with Single precision. Value4x, which held
            ' TextBox45 for materials 2–3, is replaced on every pass of this loop.
            Value4x = a.ToString()

            Dim SavecodeUpdatex As String = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 = ?, Value7 = ?, Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 = ? Where Project_Name = ? AND Material_Type = ? AND MAT_Num = ?"
            Dim cmdSavecodeUpdatex As OleDbCommand = New OleDbCommand(SavecodeUpdatex, myConn)
            cmdSavecodeUpdatex.CommandType = CommandType.Text
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", If(Value1x, ""))
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", Value2x)
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", Value3x)
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", Value4x)
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", Value5x)
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", Value6x)
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", Value7x)
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", Value8x)
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", If(Value9x, ""))
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", If(Value10x, ""))
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", If(Value11x, ""))
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", If(Value12x, ""))
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", If(Value37x, ""))
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", pn)
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", Material_Type)
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", MAT_Num.ToString)
            myConn.Open()
            Try
                cmdSavecodeUpdatex.ExecuteNonQuery()
            Finally
                myConn.Close()
            End Try

        Next


        '----------------------rebar sapacing for "concrete" - it is Common Command - both partition together -----------------------------------------------------
        '++++++-----------Element_collasion code--
        Dim value12Insert As Double = Val(TextBox10.Text) / 2
        ' Elements 1–4 of type IE3DBEAM all get Value12 = half of TextBox10; for example, an entry
        ' of 8 stores "4".
        Dim Element_Type As String = "IE3DBEAM"
        Dim ELE_Num As Integer

        For ELE_Num = 1 To 4
            Dim SavecodeUpdatex As String = "UPDATE Element SET Value12 = ? Where Project_Name = ? AND Element_Type = ? AND ELE_Num = ?"
            Dim cmdSavecodeUpdatex As OleDbCommand = New OleDbCommand(SavecodeUpdatex, myConn)
            cmdSavecodeUpdatex.CommandType = CommandType.Text
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", value12Insert.ToString())
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", pn)
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", Element_Type)
            cmdSavecodeUpdatex.Parameters.AddWithValue("?", ELE_Num.ToString)
            myConn.Open()
            Try
                cmdSavecodeUpdatex.ExecuteNonQuery()
            Finally
                myConn.Close()
            End Try

        Next

        '+++++++++++++++++ SOL01_joint Page  0----------------Start-------- Data Error for Case # 5  both partition together 

        '****************Sol01_Joint----------notic second time -------
        Dim SOL01_JointInsertUpdate As String
        Dim SOL01_JointInsertValue As String = Nothing
        Dim SOL01_Joint_ID As String = Nothing


        ' Each of joints 5–10 gets the negated value of its own box; for example, 12 in TextBox69
        ' stores "-12" for joint 6.
        For i = 5 To 10
            If i = 5 Then
                Dim b As Double = -Val(TextBox78.Text)
                SOL01_JointInsertValue = b.ToString()
                SOL01_Joint_ID = "5"
            End If

            If i = 6 Then
                Dim b As Double = -Val(TextBox69.Text)
                SOL01_JointInsertValue = b.ToString()
                SOL01_Joint_ID = "6"
            End If
            If i = 7 Then
                Dim b As Double = -Val(TextBox70.Text)
                SOL01_JointInsertValue = b.ToString()
                SOL01_Joint_ID = "7"
            End If

            If i = 8 Then
                Dim b As Double = -Val(TextBox71.Text)
                SOL01_JointInsertValue = b.ToString()
                SOL01_Joint_ID = "8"
            End If

            If i = 9 Then
                Dim b As Double = -Val(TextBox72.Text)
                SOL01_JointInsertValue = b.ToString()
                SOL01_Joint_ID = "9"
            End If

            If i = 10 Then
                Dim b As Double = -Val(TextBox79.Text)
                SOL01_JointInsertValue = b.ToString()
                SOL01_Joint_ID = "10"
            End If


            SOL01_JointInsertUpdate = "UPDATE SOL01_Joint SET SOL01_Joint.VALUE = ? Where Project_Name = ? AND Joint_ID = ?"
            Dim cmdUPDSOL01 As OleDbCommand = New OleDbCommand(SOL01_JointInsertUpdate, myConn)
            cmdUPDSOL01.CommandType = CommandType.Text
            cmdUPDSOL01.Parameters.AddWithValue("?", If(SOL01_JointInsertValue, ""))
            cmdUPDSOL01.Parameters.AddWithValue("?", pn)
            cmdUPDSOL01.Parameters.AddWithValue("?", If(SOL01_Joint_ID, ""))
            myConn.Open()
            Try
                cmdUPDSOL01.ExecuteNonQuery()
            Finally
                myConn.Close()
            End Try
        Next

        ' All element load rows for the project are deleted first, so each save rebuilds the list
        ' instead of adding to rows from an earlier save.
        n = "Delete * from SOL01_Element Where Project_Name = ?"
        Dim cmduELE As OleDbCommand = New OleDbCommand(n, myConn)
        cmduELE.Parameters.AddWithValue("?", pn)
        myConn.Open()
        Try
            cmduELE.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try
        ' The element type and direction are stored with literal single quotes inside the text,
        ' for example 'CONC'.
        Dim Attb As String = "'CONC'"
        Dim ATT1 As String = Nothing
        Dim ATT3 As String = Nothing
        Dim Att8 As String = "Force in laocal element's Z direction"

        Dim SOL01AT As New AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter

        ' This loop reads the same grid rows that passed validation, so each location here lies
        ' between -HO and the X of joint 10.
        For j As Integer = 0 To dcount - 1
            DeadLoadDataGridView_Load_Cell_Value = DeadLoadDataGridView.Rows(j).Cells(3).Value
            ' A negative location goes to element 5 with the fraction (HO + location) / HO; for
            ' example, HO = 5 and location -2 gives 0.6000.
            If DeadLoadDataGridView_Load_Cell_Value < 0 Then
                Load_ELE_ID = 5
                ATT1 = (-DeadLoadDataGridView.Rows(j).Cells(2).Value).ToString
                ATT3 = (String.Format("{0:0.0000}", (BeamParameters_HO_Main + DeadLoadDataGridView_Load_Cell_Value) / BeamParameters_HO_Main))

            End If
            ' Each element takes locations up to and including its end joint, and element 6 also
            ' takes 0, so every location from 0 to the X of joint 10 matches one branch.
            If DeadLoadDataGridView_Load_Cell_Value >= 0 And DeadLoadDataGridView_Load_Cell_Value <= BeamParameters_H1_Main Then
                Load_ELE_ID = 6
                ATT1 = (-DeadLoadDataGridView.Rows(j).Cells(2).Value).ToString
                ATT3 = String.Format("{0:0.0000}", (DeadLoadDataGridView_Load_Cell_Value) / BeamParameters_H1_Main)


            End If
            ' Each later branch subtracts the spans before it and divides by its own span. With
            ' H1..H4 = 10, location 15 gives element 7 and (15 - 10) / 10 = 0.5000, and location
            ' 40 gives element 9 and 1.0000.
            If DeadLoadDataGridView_Load_Cell_Value > BeamParameters_H1_Main And DeadLoadDataGridView_Load_Cell_Value <= BeamParameters_H1_Main + BeamParameters_H2_Main Then
                Load_ELE_ID = 7
                ATT1 = (-DeadLoadDataGridView.Rows(j).Cells(2).Value).ToString
                ATT3 = String.Format("{0:0.0000}", ((DeadLoadDataGridView_Load_Cell_Value - BeamParameters_H1_Main) / BeamParameters_H2_Main))

            End If

            If DeadLoadDataGridView_Load_Cell_Value > BeamParameters_H1_Main + BeamParameters_H2_Main And DeadLoadDataGridView_Load_Cell_Value <= BeamParameters_H1_Main + BeamParameters_H2_Main + BeamParameters_H3_Main Then
                Load_ELE_ID = 8
                ATT1 = (-DeadLoadDataGridView.Rows(j).Cells(2).Value).ToString
                ATT3 = String.Format("{0:0.0000}", ((DeadLoadDataGridView_Load_Cell_Value - BeamParameters_H1_Main - BeamParameters_H2_Main) / BeamParameters_H3_Main))


            End If
            If DeadLoadDataGridView_Load_Cell_Value > BeamParameters_H1_Main + BeamParameters_H2_Main + BeamParameters_H3_Main And DeadLoadDataGridView_Load_Cell_Value <= BeamParameters_H1_Main + BeamParameters_H2_Main + BeamParameters_H3_Main + BeamParameters_H4_Main Then
                Load_ELE_ID = 9
                ATT1 = (-DeadLoadDataGridView.Rows(j).Cells(2).Value).ToString
                ATT3 = String.Format("{0:0.0000}", ((DeadLoadDataGridView_Load_Cell_Value - BeamParameters_H1_Main - BeamParameters_H2_Main - BeamParameters_H3_Main) / BeamParameters_H4_Main))


            End If
            ' Inserts one concentrated FZ load per grid row. ATT1 is the negated load from column
            ' 2 and ATT3 is the four-decimal fraction along the chosen element.
            SOL01AT.Insert(pn, 1, Load_ELE_ID, 0, 0, Attb, "Concentrated Load", "'FZ'", Att8, ATT1, ATT3, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Next
        'For Love Only         
        Attb = "'UNIF'"
        ' Adds five uniform loads, one for each of elements 5–9, each the negated value of its
        ' box. Together with the concentrated rows, this gives the dcount + 5 rows stored as
        ' SOL01_MAXELD.
        For i = 5 To 9


            Select Case i

                Case 5

                    Dim b As Double = -Val(TextBox73.Text)
                    ATT1 = b.ToString()
                Case 6

                    Dim b As Double = -Val(TextBox74.Text)
                    ATT1 = b.ToString()
                Case 7

                    Dim b As Double = -Val(TextBox75.Text)
                    ATT1 = b.ToString

                Case 8

                    Dim b As Double = -Val(TextBox76.Text)
                    ATT1 = b.ToString

                Case 9

                    Dim b As Double = -Val(TextBox77.Text)
                    ATT1 = b.ToString
            End Select
            ' Uniform rows leave ATT3 as Nothing because the load covers the whole element and
            ' needs no position.
            SOL01AT.Insert(pn, 1, i, 0, 0, Attb, "Uniform Load", "'FZ'", Att8, ATT1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next
        '****************SOL04_Joint----------Joint ----------Start-------- Data Error for Case     both  partition together

        Dim SOL04_JointInsertValue As String
        Dim SOL04_Joint_ID As String

        SOL04_Joint_ID = "5"
        ' The joint 5 value is written as the raw box text, without Val or negation, unlike the
        ' SOL01 joint values above.
        SOL04_JointInsertValue = TextBox11.Text
        Dim SavecodeJoint As String = "UPDATE SOL04_Joint SET SOL04_VALUE = ? Where Project_Name = ? AND SOL04_Joint_ID = ?"
        Dim cmdSavecodeJoint As OleDbCommand = New OleDbCommand(SavecodeJoint, myConn)
        cmdSavecodeJoint.CommandType = CommandType.Text
        cmdSavecodeJoint.Parameters.AddWithValue("?", SOL04_JointInsertValue)
        cmdSavecodeJoint.Parameters.AddWithValue("?", pn)
        cmdSavecodeJoint.Parameters.AddWithValue("?", SOL04_Joint_ID)
        myConn.Open()
        Try
            cmdSavecodeJoint.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try
        'SOL04_Factor------
        Dim saveSOL04Factor_STEP As String = "DISP. FROM  0  TO  " & SOL04_JointInsertValue
        Dim saveSOL04Factor_N As String = ComboBox5.Text()
        Dim SavecodeODBC15X As String = "UPDATE SOL04_Factor SET SOL04Factor_STEP = ?, SOL04Factor_N = ? Where Project_Name = ?"
        Dim cmdSavecodeODBC15X As OleDbCommand = New OleDbCommand(SavecodeODBC15X, myConn)
        cmdSavecodeODBC15X.CommandType = CommandType.Text
        cmdSavecodeODBC15X.Parameters.AddWithValue("?", saveSOL04Factor_STEP)
        cmdSavecodeODBC15X.Parameters.AddWithValue("?", saveSOL04Factor_N)
        cmdSavecodeODBC15X.Parameters.AddWithValue("?", pn)
        myConn.Open()
        Try
            cmdSavecodeODBC15X.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try
' Both validation failures jump here, which skips every write in the method.
SecondBreak:
        Exit Sub
    End Sub
End Class
