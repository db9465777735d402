' Saves the five-pile braced bent model shown on this form to the Access project database, keyed
' by the project name taken from the form caption. saveNew creates every table row for a new
' project through the typed table adapters. saveOld changes an existing project with OleDb UPDATE
' statements on the shared connection myConn, so it can only change rows that saveNew already
' created; the dead-load rows are the exception, as they are deleted and reinserted. Both methods
' read the same boxes, grid and combo boxes and check every dead-load location against the cap
' length before writing anything. A refused location sets the method's own failure flag to 1 and
' returns early.
Imports System.Data.OleDb
Partial Public Class SELLEZOFix5PDHForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Input boxes read by both save methods. TextBox2 is S2, TextBox5 is s10, TextBox6 to TextBox9
    ''' are the spans s5 to s8, TextBox10 is halved for the pile members, and TextBox37 to TextBox41
    ''' together with TextBox50, 51, 66 and 67 fill material values.
    ''' </summary>
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Project name, copied from the form caption at the start of each save. It is written into, or
    ''' matched against, the Project_Name of every row either method touches.
    ''' </summary>
    Dim pn As String
    ' Save data into Access Database

    ''' <summary>
    ''' Writes a new project's model: the 23 joints of the five-pile braced bent (joints 1-5,
    ''' 11-17, 22-31 and the displacement-controlled joint 21), its restraints and the constraint
    ''' that ties the cap joints 11 to 17 to joint 21, 9 materials, 33 members, the dead loads and
    ''' the pushover settings. Dead-load positions are checked first, so a rejected save writes
    ''' nothing.
    ''' </summary>
    Private Sub saveNew()
        ' Taken first so every insert below carries the same name; all rows of the project are
        ' found again by it in saveOld.
        pn = Me.Text
        ' Val reads the leading number of each box and gives 0 when the text starts with no
        ' digits, so a blank span becomes zero instead of an error. Val always treats a period as
        ' the decimal point, whatever the culture.
        Dim S1Val As Double = Val(TextBox1.Text)
        Dim S2Val As Double = Val(TextBox2.Text)
        Dim s5Val As Double = Val(TextBox6.Text)
        Dim s6Val As Double = Val(TextBox7.Text)
        Dim s7Val As Double = Val(TextBox8.Text)
        Dim s8Val As Double = Val(TextBox9.Text)
        Dim s9Val As Double = Val(S6TextBox.Text)
        Dim s10val As Double = Val(TextBox5.Text)
        Dim x10val As Double = Val(XsTextBox.Text)
        Dim E5Val As Double = Val(EsTextBox.Text)
        Dim jointNum, jointValue, ja As Integer

        ' RowCount - 1 leaves out the last grid row, as in saveOld.
        Dim r As Integer = DeadLoadDataGridView.RowCount - 1
        ' Column 3 of each grid row holds the load's location along the cap. CType turns the cell
        ' value into a Double, and a cell holding text that is not a number throws
        ' InvalidCastException before any row is saved.
        Dim dLoc As Double
        ' The limit is the whole cap length from joint 12 to joint 17. Example with spans 10, 10,
        ' 10, 10 and 5: the limit is 45, so location 46 is refused and 45 is accepted, later
        ' landing on member 11.
        For jointValue = 0 To r - 1
            dLoc = CType(DeadLoadDataGridView.Rows(jointValue).Cells(3).Value, Double)
            If dLoc > s5Val + s6Val + s7Val + s8Val + s9Val Then
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be greater than " & s5Val + s6Val + s7Val + s8Val + s9Val & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                ' This is the only place in the method that sets saveNewFail; a run that passes
                ' the check leaves the flag as it was.
                saveNewFail = 1
                Exit Sub
            End If
        Next

        ' 23 joints, 3 restraint rows, 1 constraint, 9 materials and 33 members, as written below.
        ' The element load count is one concentrated load per dead-load row plus six uniform loads.
        Dim da As New AccessDatabase1DataSetTableAdapters.Project_InfoTableAdapter
        ' The value (r + 6) goes in the column that saveOld later updates as SOL01_MAXELD, and
        ' ComboBox6.Text in the one it updates as SOL04_IWRITE; the other values are fixed for
        ' this model. Example: three data rows in the grid give "9".
        da.Insert(pn, ModelRichTextBox.Text, TitleRichTextBox.Text, "23", "1", "3", "0", "1", 1, "9", "33", "2", "1", "1", ".TRUE.", "Yes", "1", "APPLY DEAD LOADS AT MASS CENTER", "1", (r + 6).ToString, "1", "INCREMEMTAL DISPLACEMENT CONTROL AT MASS CENTER", "0", "50000", ComboBox6.Text, ".TRUE.", "Yes", "0")

        '  FILLING THE COORDINATE TABLE
        ' Joints 1-5 lie at depth -S1 and joints 22-26 at -(S1 - S2), at running sums of s5 to s8.
        ' Joints 11-17 lie at depth 0, from -s10 through the sum of s5 to s9. Joints 27-31 sit
        ' between the braces. The 23rd pass writes joint 21 at (Xs, 0, Es).
        Dim xValueNum, zValueNum As Double
        ' Length of the four pile spans, from joint 1 to joint 5; the brace-level depths below
        ' divide by it. If all four spans are zero, Double division gives NaN instead of throwing,
        ' and that text is stored.
        Dim L As Double = s5Val + s6Val + s7Val + s8Val
        Dim da1 As New AccessDatabase1DataSetTableAdapters.CoordinatesTableAdapter
        ' The first Select maps the pass number to a joint and, for the three level rows, its
        ' depth. Passes 18-22 leave the depth to the third Select, and pass 23 is joint 21.
        ' Example: pass 8 gives joint 13 at depth 0.
        For jointValue = 1 To 23
            Select Case jointValue
                Case 1 To 5
                    jointNum = jointValue
                    zValueNum = -S1Val
                Case 6 To 12
                    jointNum = jointValue + 5
                    zValueNum = 0
                Case 13 To 17
                    jointNum = jointValue + 9
                    zValueNum = -(S1Val - S2Val)
                Case 18 To 22
                    jointNum = jointValue + 9
                Case 23
                    jointNum = 21
                    zValueNum = E5Val
            End Select
            ' X follows the pile line the joint stands on, at the running sums of s5 to s8, plus
            ' the two cap ends. Example with spans of 10 and s10 = 5: joint 11 sits at -5, joint
            ' 14 at 20 and joint 16 at 40.
            Select Case jointNum
                Case 1, 12, 22
                    xValueNum = 0
                Case 2, 13, 23, 27, 28
                    xValueNum = s5Val
                Case 3, 14, 24, 29
                    xValueNum = s5Val + s6Val
                Case 4, 15, 25, 30, 31
                    xValueNum = s5Val + s6Val + s7Val
                Case 5, 16, 26
                    xValueNum = L
                Case 11
                    xValueNum = -s10val
                Case 17
                    xValueNum = L + s9Val
                Case 21
                    xValueNum = x10val
            End Select
            ' Joints 27 and 31 lie on the straight line from joint 22 (0, -h) to joint 16 (L, 0),
            ' and joints 28, 29 and 30 lie on the line from joint 12 (0, 0) to joint 26 (L, -h),
            ' where h = S1 - S2. Example with S1 = 30, S2 = 20 and spans of 10: h = 10, 27 is at
            ' (10, -7.5), 28 at (10, -2.5), 29 at (20, -5), 30 at (30, -7.5) and 31 at (30, -2.5).
            Select Case jointNum
                Case 27
                    zValueNum = -(S1Val - S2Val) * (s6Val + s7Val + s8Val) / L
                Case 28
                    zValueNum = -(S1Val - S2Val) * s5Val / L
                Case 29
                    zValueNum = -(S1Val - S2Val) * (s5Val + s6Val) / L
                Case 30
                    zValueNum = -(S1Val - S2Val) * (s5Val + s6Val + s7Val) / L
                Case 31
                    zValueNum = -(S1Val - S2Val) * s8Val / L
            End Select
            ' Joint_ID goes in as a Short, and the coordinates as text in the current culture's
            ' number format. Y is always 0, which keeps the bent in the X-Z plane.
            da1.Insert(pn, CType(jointNum, Short), xValueNum.ToString, "0", zValueNum.ToString, "1", "0", Nothing, Nothing, Nothing, Nothing)
        Next

        Dim da2 As New AccessDatabase1DataSetTableAdapters.CosinesTableAdapter
        da2.Insert(pn, "1", "0", "0", "0", "1", "0")

        '******************************************* restraints tables ******************************************************
        ' The bases 1-5 are fixed, joint 21 takes the row SELLEZOFix4PForm gives it and the brace
        ' level 22-26 is held in the plane. The cap joints 11-17 follow joint 21 through the
        ' constraint.
        Dim da3 As New AccessDatabase1DataSetTableAdapters.RestraintsTableAdapter
        da3.Insert(pn, CShort("1"), "1", "1", "1", "1", "1", "1", "4", "1")
        da3.Insert(pn, CType(21, Short), "1", "1", "0", "1", "0", "1", "0", "0")
        da3.Insert(pn, CType(22, Short), "0", "1", "0", "1", "0", "1", "4", "1")

        Dim da3a As New AccessDatabase1DataSetTableAdapters.ConstraintsTableAdapter
        da3a.Insert(pn, "0", "21", "11", "6", "1")

        '******************************************* material tables ******************************************************
        Dim E1 As Double = Val(TextBox40.Text)
        Dim pr As Double = Val(TextBox40.Text)
        Dim da4 As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Material 1 is the 3D-BEAM row that the cap members 6-11 use. Its first three values are
        ' the texts of TextBox37, 38 and 41 as typed, with no Val conversion.
        da4.Insert(pn, "3D-BEAM", "1", TextBox37.Text, TextBox38.Text, TextBox41.Text, "0", "0", (E1 + pr).ToString, E1.ToString, pr.ToString, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Dim V1Val, V2f As String
        V1Val = Nothing
        V2f = Nothing
        ' ComboBox4 text other than these two choices leaves both values Nothing, so materials 2
        ' and 3 get a null Value1 and a null description.
        If (ComboBox4.Text = "No Interaction") Then
            V1Val = "1"
            V2f = "Bilinear Material Property"
        End If
        If (ComboBox4.Text = "Plastic Moment-Axial Load Interaction") Then
            V1Val = "4"
            V2f = "Reduced Plastic Moment (based on interaction P-My curve)"
        End If
        Dim matDatasheet As Integer
        ' Materials 2 and 3 get identical values from the same boxes; only their numbers differ.
        For matDatasheet = 2 To 3
            da4.Insert(pn, "IA_BILN", matDatasheet.ToString, V1Val, TextBox43.Text, TextBox44.Text, TextBox45.Text, TextBox46.Text, "-1", "-1", TextBox47.Text, TextBox50.Text, TextBox51.Text, TextBox66.Text, TextBox67.Text, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, V2f, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        Dim varValue3 As Single
        For matDatasheet = 4 To 7
            If matDatasheet = 4 Or matDatasheet = 5 Then
                ' The box texts are multiplied as strings, so VB converts them to Double at run
                ' time and keeps the product as a Single. Text that is not a number throws
                ' InvalidCastException here, after the earlier rows are already inserted. Example:
                ' 2 and 3 give 6 for materials 4 and 5, 12 for material 6, and 10 for material 7
                ' when TextBox49 holds 5.
                varValue3 = TextBox44.Text * TextBox45.Text
            End If
            If matDatasheet = 6 Then
                varValue3 = 2 * TextBox44.Text * TextBox45.Text
            End If
            If matDatasheet = 7 Then
                varValue3 = TextBox44.Text * TextBox49.Text
            End If
            da4.Insert(pn, "IA_BILN", matDatasheet.ToString, "0", "0", "1", varValue3.ToString, "0", "0", "0", "-1", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, "Elastic Material Property", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' BRACE 8 is the diagonal bracing (F1-F5, ComboBox7) and BRACE 9 the horizontal one
        ' (F8-F12, ComboBox8). Indexes 0 and 1 both give 1; with no selection V5e keeps its
        ' earlier value.
        Dim V5e As String = Nothing
        If ComboBox7.SelectedIndex = 0 Or ComboBox7.SelectedIndex = 1 Then V5e = "1"
        If ComboBox7.SelectedIndex = 2 Then V5e = "2"
        ' F1 to F4 go in as typed, followed by V5e and then F5.
        da4.Insert(pn, "BRACE", "8", F1TextBox.Text, F2TextBox.Text, F3TextBox.Text, F4TextBox.Text, V5e, F5TextBox.Text, "-1", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        If ComboBox8.SelectedIndex = 0 Or ComboBox8.SelectedIndex = 1 Then V5e = "1"
        If ComboBox8.SelectedIndex = 2 Then V5e = "2"
        da4.Insert(pn, "BRACE", "9", F8TextBox.Text, F9TextBox.Text, F10TextBox.Text, F11TextBox.Text, V5e, F12TextBox.Text, "-1", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        '******************************************* Elements tables ******************************************************
        ' Members 1-5 join joints 22, 28, 29, 31 and 26 to the cap joints 12-16; only they take
        ' half of TextBox10, the value saveOld updates.
        Dim diru As Double = Val(TextBox10.Text) / 2
        Dim elenum As Integer
        Dim da15 As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        ' ja walks the cap joints 12 to 16 as each member's second joint, while jointNum takes the
        ' first joint from the fixed list. Each member also carries the values 2 to 7, the same
        ' range as the IA_BILN materials above.
        ja = 12
        For elenum = 1 To 5
            If elenum = 1 Then jointNum = 22
            If elenum = 2 Then jointNum = 28
            If elenum = 3 Then jointNum = 29
            If elenum = 4 Then jointNum = 31
            If elenum = 5 Then jointNum = 26
            da15.Insert(pn, elenum.ToString, "IE3DBEAM", "Member " & elenum, "2", "3", "4", "5", "6", "7", jointNum.ToString, ja.ToString, "0", "1", "0", "0", diru.ToString, "0", "0", Nothing)
            ja = ja + 1
        Next

        ' Members 6-11 form the cap beam, from joints 11-12 up to 16-17.
        jointNum = 11
        ja = 12
        For elenum = 6 To 11
            ' Cap members use material 1 and run from joint n to n + 1. Member 6 spans 11-12
            ' (length s10), and members 7 to 11 span s5, s6, s7, s8 and s9 up to joint 17.
            da15.Insert(pn, elenum.ToString, "3D-BEAM", "Member " & elenum, "1", jointNum.ToString, ja.ToString, "0", "1", "0", "0", "0", "0", "000000", "0", Nothing, Nothing, Nothing, Nothing, Nothing)
            jointNum = jointNum + 1
            ja = ja + 1
        Next

        ' Members 12-21 take their first joints from this list and their second joints from 22
        ' upward: 1-22, 2-23, ... 23-27, 27-28, 24-29, 25-30 and 30-31.
        ja = 22
        For elenum = 12 To 21
            If elenum = 12 Then jointNum = 1
            If elenum = 13 Then jointNum = 2
            If elenum = 14 Then jointNum = 3
            If elenum = 15 Then jointNum = 4
            If elenum = 16 Then jointNum = 5
            If elenum = 17 Then jointNum = 23
            If elenum = 18 Then jointNum = 27
            If elenum = 19 Then jointNum = 24
            If elenum = 20 Then jointNum = 25
            If elenum = 21 Then jointNum = 30
            ' These IE3DBEAM members carry 0 in the place where members 1-5 carry diru, so the
            ' TextBox10 value reaches only the top pile segments.
            da15.Insert(pn, elenum.ToString, "IE3DBEAM", "Member " & elenum, "2", "3", "4", "5", "6", "7", jointNum.ToString, ja.ToString, "0", "1", "0", "0", "0", "0", "0", Nothing)
            ja = ja + 1
        Next

        ' Braces 22-29 use material 8 and braces 30-33 use material 9.
        Dim matID As String = Nothing
        ' Members 22-25 run 12-28-29-30-26 and members 26-29 run 22-27-29-31-16, the two diagonals
        ' whose joints the coordinate pass put on straight lines. Members 30-33 run along the
        ' brace level from joint 22 to joint 26.
        For elenum = 22 To 33
            If elenum = 22 Then matID = "8" : jointNum = 12 : ja = 28
            If elenum = 23 Then matID = "8" : jointNum = 28 : ja = 29
            If elenum = 24 Then matID = "8" : jointNum = 29 : ja = 30
            If elenum = 25 Then matID = "8" : jointNum = 30 : ja = 26
            If elenum = 26 Then matID = "8" : jointNum = 22 : ja = 27
            If elenum = 27 Then matID = "8" : jointNum = 27 : ja = 29
            If elenum = 28 Then matID = "8" : jointNum = 29 : ja = 31
            If elenum = 29 Then matID = "8" : jointNum = 31 : ja = 16
            If elenum = 30 Then matID = "9" : jointNum = 22 : ja = 23
            If elenum = 31 Then matID = "9" : jointNum = 23 : ja = 24
            If elenum = 32 Then matID = "9" : jointNum = 24 : ja = 25
            If elenum = 33 Then matID = "9" : jointNum = 25 : ja = 26
            da15.Insert(pn, elenum.ToString, "BRACE", "Member " & elenum, matID, jointNum.ToString, ja.ToString, "1", "1", "0", "1", "0", "0", "0", "0", Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        '==============================================================
        '  Write SOL01_Joint Section
        ' Joint loads go on the cap joints 11-17, each stored negated.
        Dim VariSol1 As String = Nothing
        Dim da24 As New AccessDatabase1DataSetTableAdapters.SOL01_JointTableAdapter
        ' Joint 11 reads TextBox78, joints 12-15 read TextBox69 to 72, joint 16 reads C5TextBox
        ' and joint 17 reads TextBox79. Example: 50 typed in TextBox70 is stored as -50 on joint
        ' 13, and a box with no number gives a zero load.
        For jointNum = 11 To 17
            If jointNum = 11 Then VariSol1 = (-Val(TextBox78.Text)).ToString
            If jointNum = 12 Then VariSol1 = (-Val(TextBox69.Text)).ToString
            If jointNum = 13 Then VariSol1 = (-Val(TextBox70.Text)).ToString
            If jointNum = 14 Then VariSol1 = (-Val(TextBox71.Text)).ToString
            If jointNum = 15 Then VariSol1 = (-Val(TextBox72.Text)).ToString
            If jointNum = 16 Then VariSol1 = (-Val(C5TextBox.Text)).ToString
            If jointNum = 17 Then VariSol1 = (-Val(TextBox79.Text)).ToString
            da24.Insert(pn, "1", jointNum.ToString, "0", "0", "'FZ'", VariSol1, "Force in JCS Z direction")
        Next

        '  Write SOL01_Element Section
        ' Each dead load goes on the cap member that holds it, at the fraction of its length:
        ' member 6 for a negative location, members 7-11 for the spans s5 to s9.
        Dim actionValue, faxValue As String
        actionValue = Nothing
        faxValue = Nothing
        Dim iqmainjoint As Integer
        Dim varComment As String = "Force in laocal element's Z direction"
        Dim da25 As New AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        ' Example with s10 = 5 and spans of 10: location -2 goes on member 6 at (5 - 2) / 5 =
        ' 0.6000, location 4 on member 7 at 0.4000, and location 40 on member 11 at 0.0000. Each
        ' band starts where the last one ends, so a location exactly at a pile goes to the member
        ' on its right.
        For jointValue = 0 To r - 1
            dLoc = CType(DeadLoadDataGridView.Rows(jointValue).Cells(3).Value, Double)
            ' A negative location is measured from joint 11 at -s10, so the fraction is taken from
            ' the member's start. The load value from column 2 is negated like the joint loads.
            If dLoc < 0 Then
                iqmainjoint = 6
                actionValue = (-DeadLoadDataGridView.Rows(jointValue).Cells(2).Value).ToString()
                faxValue = String.Format("{0:0.0000}", (s10val + dLoc) / (s10val))
            End If
            If dLoc >= 0 And dLoc < s5Val Then
                iqmainjoint = 7
                actionValue = (-DeadLoadDataGridView.Rows(jointValue).Cells(2).Value).ToString()
                faxValue = String.Format("{0:0.0000}", (dLoc) / (s5Val))
            End If
            If dLoc >= s5Val And dLoc < s5Val + s6Val Then
                iqmainjoint = 8
                actionValue = (-DeadLoadDataGridView.Rows(jointValue).Cells(2).Value).ToString()
                faxValue = String.Format("{0:0.0000}", (dLoc - s5Val) / (s6Val))
            End If
            If dLoc >= s5Val + s6Val And dLoc < s5Val + s6Val + s7Val Then
                iqmainjoint = 9
                actionValue = (-DeadLoadDataGridView.Rows(jointValue).Cells(2).Value).ToString()
                faxValue = String.Format("{0:0.0000}", (dLoc - s5Val - s6Val) / (s7Val))
            End If
            If dLoc >= s5Val + s6Val + s7Val And dLoc < L Then
                iqmainjoint = 10
                actionValue = (-DeadLoadDataGridView.Rows(jointValue).Cells(2).Value).ToString()
                faxValue = String.Format("{0:0.0000}", (dLoc - s5Val - s6Val - s7Val) / (s8Val))
            End If
            ' The upper bound is inclusive, matching the refusal test at the top, so a location
            ' exactly at the cap end lands on member 11 with fraction 1.0000.
            If dLoc >= L And dLoc <= L + s9Val Then
                iqmainjoint = 11
                actionValue = (-DeadLoadDataGridView.Rows(jointValue).Cells(2).Value).ToString()
                faxValue = String.Format("{0:0.0000}", (dLoc - L) / (s9Val))
            End If
            ' Rows go in grid order, one per dead load, before the six uniform loads.
            da25.Insert(pn, 1, iqmainjoint, 0, 0, "'CONC'", "Concentrated Load", "'FZ'", varComment, actionValue, faxValue, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' One uniform load on each cap member 6-11: the "+ 6" in Project_Info.
        For elenum = 6 To 11
            If elenum = 6 Then actionValue = (-Val(TextBox73.Text)).ToString()
            If elenum = 7 Then actionValue = (-Val(TextBox74.Text)).ToString()
            If elenum = 8 Then actionValue = (-Val(TextBox75.Text)).ToString()
            If elenum = 9 Then actionValue = (-Val(TextBox76.Text)).ToString()
            If elenum = 10 Then actionValue = (-Val(TextBox77.Text)).ToString()
            If elenum = 11 Then actionValue = (-Val(W6TextBox.Text)).ToString()
            da25.Insert(pn, 1, elenum, 0, 0, "'UNIF'", "Uniform Load", "'FZ'", varComment, actionValue, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' Row 1 asks for joint 21 in X, rows 2-34 for members 1-33, numbered 11 to 44.
        Dim da32 As New AccessDatabase1DataSetTableAdapters.SOL04_OutputOptTableAdapter
        For elenum = 1 To 34
            If elenum = 1 Then
                da32.Insert(pn, "'JOINT FX'", "JCS X Translation of a specific Joint", "21", (10 + elenum).ToString, "0", "0", "0", Nothing, "No")
            Else
                ' Output number = 10 + pass. Example: pass 5 asks for member 4 with number 15, and
                ' the last pass asks for member 33 with 44.
                da32.Insert(pn, "'ELE     '", "Element Data", (elenum - 1).ToString, (10 + elenum).ToString, "0", "0", "0", Nothing, "No")
            End If
        Next

        ' The pushover drives joint 21 in JCS X up to the displacement in TextBox11.
        Dim da33 As New AccessDatabase1DataSetTableAdapters.SOL04_JointTableAdapter
        ' Both the joint row and the step text take TextBox11 as typed; saveOld rewrites both.
        ' Example: 12 gives the step text "DISP. FROM 0 TO 12".
        da33.Insert(pn, "1", "21", "0", "0", "'FX'", "Force in JCS X direction", TextBox11.Text)
        Dim da34 As New AccessDatabase1DataSetTableAdapters.SOL04_FactorTableAdapter
        da34.Insert(pn, "DISP. FROM 0 TO " & TextBox11.Text, "1", "0", "0", ComboBox5.Text)

    End Sub

    ''' <summary>
    ''' Changes an existing project to match the form. It checks the dead-load locations, updates
    ''' the project info, coordinates, materials, pile member value, joint loads and pushover
    ''' settings, and replaces every element-load row.
    ''' </summary>
    Private Sub saveOld()
        ' The Try has no Catch, so an exception still reaches the caller. The Finally only closes
        ' the connection, and updates made before the failing statement stay written.
        Try
        pn = Me.Text
        ''  Assing values from userform to vbs variables.
        Dim S1Val As Double
        ' Same inputs and Val conversion as saveNew, so both methods build the same numbers from
        ' the same boxes.
        S1Val = Val(TextBox1.Text)
        Dim S2Val As Double
        S2Val = Val(TextBox2.Text)
        Dim s5Val As Double
        s5Val = Val(TextBox6.Text)
        Dim s6Val As Double
        s6Val = Val(TextBox7.Text)
        Dim s7Val As Double
        s7Val = Val(TextBox8.Text)
        Dim s8Val As Double
        s8Val = Val(TextBox9.Text)
        Dim s9Val As Double
        s9Val = Val(S6TextBox.Text)
        Dim s10val As Double
        s10val = Val(TextBox5.Text)
        Dim x10val As Double
        x10val = Val(XsTextBox.Text)
        Dim E5Val As Double
        E5Val = Val(EsTextBox.Text)

        ' Check for errors in the data input.
        Dim r, Danger As Integer
        ' Grid rows 0 to RowCount - 2 are the ones read both here and in the element-load loop
        ' below.
        r = DeadLoadDataGridView.RowCount - 1
        Danger = 0
        Dim dLoc As Double
        Dim mL, i As Integer
        'Data check not W6 > (S5+S6+S7+S8+S9)
        For i = 0 To r - 1
            dLoc = CType(DeadLoadDataGridView.Rows(i).Cells(3).Value, Double)
            ''          Must be less than S5+S6+S7+S8+S9
            If dLoc > s5Val + s6Val + s7Val + s8Val + s9Val Then
                Dim Ls, varDump As Double
                Ls = s5Val + s6Val + s7Val + s8Val + s9Val
                MsgBox("                            The value of Location Ri on 'Dead Load' page cannot be greater than " & Ls & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                ' The check runs before any database write, so a rejected location leaves the
                ' project unchanged. This method only ever sets saveOldFail to 1, never back to 0.
                saveOldFail = 1
                Exit Sub
            End If
        Next i
        'update project information 
        Dim sModel, sTitle, strSQL As String
        sModel = ModelRichTextBox.Text
        sTitle = TitleRichTextBox.Text
        Dim maxLD As Integer
        ' One concentrated load per grid row plus the six uniform loads written at the end, the
        ' same count saveNew stores. Example: four rows give 10.
        maxLD = r + 6
        Dim iwrite As String
        iwrite = ComboBox6.Text

        Dim VarSOL01_ELEM As Integer
        ' Only bounds the coordinate loop below: 23 passes, one per joint.
        VarSOL01_ELEM = 23
        ' maxLD is an Integer built into the text. OleDb binds ? markers by position, not by name,
        ' so the AddWithValue calls must follow the marker order: Model, Title, SOL04_IWRITE,
        ' Project_Name.
        strSQL = "UPDATE Project_Info SET Model = ?, Title = ?, SOL01_MAXELD = '" & maxLD & "', SOL04_IWRITE = ? Where Project_Name = ?"
        Dim sqlcom As OleDbCommand
        sqlcom = New OleDbCommand(strSQL, myConn)
        sqlcom.CommandType = CommandType.Text
        sqlcom.Parameters.AddWithValue("?", sModel)
        sqlcom.Parameters.AddWithValue("?", sTitle)
        sqlcom.Parameters.AddWithValue("?", iwrite)
        sqlcom.Parameters.AddWithValue("?", pn)
        ' Each statement opens myConn just before ExecuteNonQuery and closes it right after; every
        ' block below follows this pattern.
        myConn.Open()
        sqlcom.ExecuteNonQuery()
        myConn.Close()
        'Filling the values to the input data file
        Dim jointNum, jointValue As Integer
        Dim xValue, yValue, zValue As String
        Dim xValueNum As Double
        Dim yValueNum As Double
        Dim zValueNum As Double
        '  FILLING THE COORDINATE TABLE
        xValue = Nothing
        yValue = Nothing
        zValue = Nothing
        ' Same joint placement as saveNew, written out pass by pass. xValueNum is reused as
        ' scratch for the depth, and every pass sets all three strings, so no value carries over
        ' from the pass before.
        For jointValue = 1 To VarSOL01_ELEM
            If jointValue = 1 Then
                jointNum = 1
                xValue = "0"
                yValue = "0"
                xValueNum = -S1Val
                zValue = xValueNum.ToString()
            End If
            If jointValue = 2 Then
                jointNum = 2
                xValue = s5Val.ToString()
                yValue = "0"
                xValueNum = -S1Val
                zValue = xValueNum.ToString()
            End If
            If jointValue = 3 Then
                jointNum = 3
                xValueNum = s5Val + s6Val
                xValue = xValueNum.ToString()
                yValue = "0"
                xValueNum = -S1Val
                zValue = xValueNum.ToString()
            End If
            If jointValue = 4 Then
                jointNum = 4
                xValueNum = s5Val + s6Val + s7Val
                xValue = xValueNum.ToString()
                yValue = "0"
                xValueNum = -S1Val
                zValue = xValueNum.ToString()
            End If
            If jointValue = 5 Then
                jointNum = 5
                xValueNum = s5Val + s6Val + s7Val + s8Val
                xValue = xValueNum.ToString()
                yValue = "0"
                xValueNum = -S1Val
                zValue = xValueNum.ToString()
            End If
            If jointValue = 6 Then
                jointNum = 11
                xValueNum = -s10val
                xValue = xValueNum.ToString()
                yValue = "0"
                zValue = "0"
            End If

            If jointValue = 7 Then
                jointNum = 12
                xValue = "0"
                yValue = "0"
                zValue = "0"
            End If
            If jointValue = 8 Then
                jointNum = 13
                xValue = s5Val.ToString()
                yValue = "0"
                zValue = "0"
            End If
            If jointValue = 9 Then
                jointNum = 14
                xValueNum = s5Val + s6Val
                xValue = xValueNum.ToString()
                yValue = "0"
                zValue = "0"
            End If
            If jointValue = 10 Then
                jointNum = 15
                xValueNum = s5Val + s6Val + s7Val
                xValue = xValueNum.ToString()
                yValue = "0"
                zValue = "0"
            End If
            If jointValue = 11 Then
                jointNum = 16
                xValueNum = s5Val + s6Val + s7Val + s8Val
                xValue = xValueNum.ToString()
                yValue = "0"
                zValue = "0"
            End If
            If jointValue = 12 Then
                jointNum = 17
                xValueNum = s5Val + s6Val + s7Val + s8Val + s9Val
                xValue = xValueNum.ToString()
                yValue = "0"
                zValue = "0"
            End If
            If jointValue = 13 Then
                jointNum = 22
                xValue = "0"
                yValue = "0"
                xValueNum = -(S1Val - S2Val)
                zValue = xValueNum.ToString()
            End If
            If jointValue = 14 Then
                jointNum = 23
                xValue = s5Val.ToString()
                yValue = "0"
                xValueNum = -(S1Val - S2Val)
                zValue = xValueNum.ToString()
            End If
            If jointValue = 15 Then
                jointNum = 24
                xValueNum = s5Val + s6Val
                xValue = xValueNum.ToString()
                yValue = "0"
                xValueNum = -(S1Val - S2Val)
                zValue = xValueNum.ToString()
            End If
            If jointValue = 16 Then
                jointNum = 25
                xValueNum = s5Val + s6Val + s7Val
                xValue = xValueNum.ToString()
                yValue = "0"
                xValueNum = -(S1Val - S2Val)
                zValue = xValueNum.ToString()
            End If
            If jointValue = 17 Then
                jointNum = 26
                xValueNum = s5Val + s6Val + s7Val + s8Val
                xValue = xValueNum.ToString()
                yValue = "0"
                xValueNum = -(S1Val - S2Val)
                zValue = xValueNum.ToString()
            End If
            If jointValue = 18 Then
                jointNum = 27
                xValue = s5Val.ToString()
                yValue = "0"
                xValueNum = -(S1Val - S2Val) * (s6Val + s7Val + s8Val) / (s5Val + s6Val + s7Val + s8Val)
                zValue = xValueNum.ToString()
            End If
            If jointValue = 19 Then
                jointNum = 28
                xValue = s5Val.ToString()
                yValue = "0"
                xValueNum = -(S1Val - S2Val) * (s5Val) / (s5Val + s6Val + s7Val + s8Val)
                zValue = xValueNum.ToString()
            End If
            If jointValue = 20 Then
                jointNum = 29
                xValueNum = s5Val + s6Val
                xValue = xValueNum.ToString()
                yValue = "0"
                xValueNum = -(S1Val - S2Val) * (s5Val + s6Val) / (s5Val + s6Val + s7Val + s8Val)
                zValue = xValueNum.ToString()

            End If
            If jointValue = 21 Then
                jointNum = 30
                xValueNum = s5Val + s6Val + s7Val
                xValue = xValueNum.ToString()
                yValue = "0"
                xValueNum = -(S1Val - S2Val) * (s5Val + s6Val + s7Val) / (s5Val + s6Val + s7Val + s8Val)
                zValue = xValueNum.ToString()

            End If
            If jointValue = 22 Then
                jointNum = 31
                xValueNum = s5Val + s6Val + s7Val
                xValue = xValueNum.ToString()
                yValue = "0"
                xValueNum = -(S1Val - S2Val) * (s8Val) / (s5Val + s6Val + s7Val + s8Val)
                zValue = xValueNum.ToString()

            End If
            If jointValue = 23 Then
                jointNum = 21
                xValue = x10val.ToString()
                yValue = "0"
                zValue = E5Val.ToString()

            End If
            ' Each coordinate string is parsed back with CDbl in the current culture and written
            ' with InvariantCulture, so the SQL text always uses a period as the decimal point. An
            ' UPDATE that matches no row changes nothing and raises no error.
            strSQL = "UPDATE Coordinates SET X = " & CDbl(xValue).ToString(System.Globalization.CultureInfo.InvariantCulture) & ", Y = " & CDbl(yValue).ToString(System.Globalization.CultureInfo.InvariantCulture) & " , Z = " & CDbl(zValue).ToString(System.Globalization.CultureInfo.InvariantCulture) & "  Where Project_Name = ? AND Joint_ID = " & jointNum & " "
            sqlcom = New OleDbCommand(strSQL, myConn)
            sqlcom.CommandType = CommandType.Text
            sqlcom.Parameters.AddWithValue("?", pn)
            myConn.Open()
            sqlcom.ExecuteNonQuery()
            myConn.Close()
        Next jointValue
        ' Write Material Section 
        Dim MatType As String
        MatType = Nothing
        ' Material 1 is the cap's 3D-BEAM row. Value6 holds E1 + pr, Value7 holds E1 and Value8
        ' holds pr.
        MatType = "3D-BEAM"
        Dim matDatasheet As Integer
        matDatasheet = 1
        Dim V1, V2, V3, V4, V5, V6, V7, V8 As String
        V1 = TextBox37.Text
        V2 = TextBox38.Text
        V3 = TextBox41.Text
        V4 = "0"
        V5 = "0"
        Dim E1 As Double
        E1 = Val(TextBox40.Text)
        Dim pr As Double
        pr = Val(TextBox40.Text)
        Dim dblG As Double
        dblG = E1 + pr
        ' The markers bind in order V1, V2, V3, pn; the numbers between them are written straight
        ' into the text.
        strSQL = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 ='" & V4 & "', Value5 ='" & V5 & "', Value6 ='" & dblG.ToString() & "', Value7 ='" & E1.ToString() & "', Value8 ='" & pr.ToString() & "' Where Project_Name = ? AND Material_Type = '" & MatType & "' AND MAT_Num = '" & matDatasheet.ToString() & "'"
        sqlcom = New OleDbCommand(strSQL, myConn)
        sqlcom.CommandType = CommandType.Text
        sqlcom.Parameters.AddWithValue("?", V1)
        sqlcom.Parameters.AddWithValue("?", V2)
        sqlcom.Parameters.AddWithValue("?", V3)
        sqlcom.Parameters.AddWithValue("?", pn)
        myConn.Open()
        sqlcom.ExecuteNonQuery()
        myConn.Close()

        MatType = "IA_BILN"
        Dim V2a, V2b, V2c, V2d, V3d, V4d, V5d, V6d, V2f As String
        Dim V1Val, V2Val, V3Val, V4Val, V5Val, V6Val, V7Val, V8Val As String
        V1Val = Nothing
        V2Val = Nothing
        V3Val = Nothing
        V4Val = Nothing
        V5Val = Nothing
        V6Val = "-1"
        V7Val = "-1"
        V8Val = Nothing
        V2a = Nothing
        V2b = Nothing
        V2c = Nothing
        V2d = Nothing
        V2f = Nothing
        V2a = TextBox43.Text
        V2b = TextBox44.Text
        V2c = TextBox45.Text
        V2d = TextBox46.Text
        V8Val = TextBox47.Text
        'Value1
        If ComboBox4.Text = "No Interaction" Then
            V1Val = "1"
            V2f = "Bilinear Material Property"
        End If
        If ComboBox4.Text = "Plastic Moment-Axial Load Interaction" Then
            V1Val = "4"
            V2f = "Reduced Plastic Moment (based on interaction P-My curve)"
        End If
        V3d = TextBox50.Text
        V4d = TextBox51.Text
        V5d = TextBox66.Text
        V6d = TextBox67.Text

        For matDatasheet = 2 To 3
            ' Ten ? markers bind in order: Value2-5 from TextBox43-46, Value8 from TextBox47,
            ' Value9-12 from TextBox50, 51, 66 and 67, then the project name. Value1, 6, 7 and 37
            ' are quoted into the text.
            strSQL = "UPDATE Material SET Value1 ='" & V1Val & "', Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?, Value6 ='" & V6Val & "', Value7 ='" & V7Val & "', Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?, Value12 = ?, Value37 ='" & V2f & "' Where Project_Name = ? AND Material_Type = '" & MatType & "' AND MAT_Num = '" & matDatasheet.ToString() & "'"
            sqlcom = New OleDbCommand(strSQL, myConn)
            sqlcom.CommandType = CommandType.Text
            sqlcom.Parameters.AddWithValue("?", V2a)
            sqlcom.Parameters.AddWithValue("?", V2b)
            sqlcom.Parameters.AddWithValue("?", V2c)
            sqlcom.Parameters.AddWithValue("?", V2d)
            sqlcom.Parameters.AddWithValue("?", V8Val)
            sqlcom.Parameters.AddWithValue("?", V3d)
            sqlcom.Parameters.AddWithValue("?", V4d)
            sqlcom.Parameters.AddWithValue("?", V5d)
            sqlcom.Parameters.AddWithValue("?", V6d)
            sqlcom.Parameters.AddWithValue("?", pn)
            myConn.Open()
            sqlcom.ExecuteNonQuery()
            myConn.Close()
        Next matDatasheet
        ' For the elastic materials 4-7 the shared variables are reassigned once here; only V2c
        ' changes from row to row.
        MatType = "IA_BILN"
        V1Val = "0"
        V2a = "0"
        V2b = "1"
        V2d = "0"
        V6Val = "0"
        V7Val = "0"
        V8Val = "-1"
        V3d = Nothing
        V4d = Nothing
        V5d = Nothing
        V6d = Nothing
        V2f = "Elastic Material Property"
        For matDatasheet = 4 To 7
            Dim varValue3 As Single
            If matDatasheet = 4 Or matDatasheet = 5 Then
                ' Same string products as saveNew. A box that is not a number throws here; the
                ' Finally then closes the connection, and materials 1-3 stay updated.
                varValue3 = TextBox44.Text * TextBox45.Text
            End If
            If matDatasheet = 6 Then
                varValue3 = 2 * TextBox44.Text * TextBox45.Text
            End If
            If matDatasheet = 7 Then
                varValue3 = TextBox44.Text * TextBox49.Text
            End If
            V2c = varValue3.ToString()
            ' Every value is quoted into the SQL text; only the project name is a parameter.
            strSQL = "UPDATE Material SET Value1 ='" & V1Val & "', Value2 ='" & V2a & "', Value3 ='" & V2b & "', Value4 ='" & V2c & "', Value5 ='" & V2d & "', Value6 ='" & V6Val & "', Value7 ='" & V7Val & "', Value8 ='" & V8Val & "', Value9 ='" & V3d & "', Value10 ='" & V4d & "', Value11 ='" & V5d & "', Value12 ='" & V6d & "', Value37 ='" & V2f & "' Where Project_Name = ? AND Material_Type = '" & MatType & "' AND MAT_Num = '" & matDatasheet.ToString() & "'"
            sqlcom = New OleDbCommand(strSQL, myConn)
            sqlcom.CommandType = CommandType.Text
            sqlcom.Parameters.AddWithValue("?", pn)
            myConn.Open()
            sqlcom.ExecuteNonQuery()
            myConn.Close()
        Next matDatasheet
        MatType = "BRACE"
        Dim V1f, V2e, V3e, V4e, V5e, V6e As String
        V1f = Nothing
        V2e = Nothing
        V3e = Nothing
        V4e = Nothing
        V5e = Nothing
        V6e = Nothing
        V8Val = "-1"
        ' The texts are reassigned for each material, but V5e is set only for a known selection.
        ' With no ComboBox8 selection, material 9 gets the value set for material 8, and with no
        ' selection in either box V5e stays Nothing.
        For matDatasheet = 8 To 9
            If matDatasheet = 8 Then
                V1f = F1TextBox.Text
                V2e = F2TextBox.Text
                V3e = F3TextBox.Text
                V4e = F4TextBox.Text
                If ComboBox7.SelectedIndex = 0 Then
                    V5e = "1"
                End If
                If ComboBox7.SelectedIndex = 1 Then
                    V5e = "1"
                End If
                If ComboBox7.SelectedIndex = 2 Then
                    V5e = "2"
                End If
                V6e = F5TextBox.Text
            End If
            If matDatasheet = 9 Then
                V1f = F8TextBox.Text
                V2e = F9TextBox.Text
                V3e = F10TextBox.Text
                V4e = F11TextBox.Text
                If ComboBox8.SelectedIndex = 0 Then
                    V5e = "1"
                End If
                If ComboBox8.SelectedIndex = 1 Then
                    V5e = "1"
                End If
                If ComboBox8.SelectedIndex = 2 Then
                    V5e = "2"
                End If
                V6e = F12TextBox.Text
            End If
            ' The markers bind in order Value1-4, Value6, Project_Name; Value5 and Value7 (-1) are
            ' quoted in.
            strSQL = "UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 ='" & V5e & "', Value6 = ?, Value7 ='" & V8Val & "' Where Project_Name = ? AND Material_Type = '" & MatType & "' AND MAT_Num = '" & matDatasheet.ToString() & "'"
            sqlcom = New OleDbCommand(strSQL, myConn)
            sqlcom.CommandType = CommandType.Text
            sqlcom.Parameters.AddWithValue("?", V1f)
            sqlcom.Parameters.AddWithValue("?", V2e)
            sqlcom.Parameters.AddWithValue("?", V3e)
            sqlcom.Parameters.AddWithValue("?", V4e)
            sqlcom.Parameters.AddWithValue("?", V6e)
            sqlcom.Parameters.AddWithValue("?", pn)
            myConn.Open()
            sqlcom.ExecuteNonQuery()
            myConn.Close()
        Next matDatasheet
        'ELEMENT TABLE
        'VALUE12 CHANGE
        Dim diru As Double
        ' Only Value12 of the IE3DBEAM members 1-5 is rewritten. Members 12-21 have the same type
        ' but are left out by ELE_Num, and no other element value changes on this path.
        diru = Val(TextBox10.Text) / 2



        Dim elementtype As String
        Dim elenum As Integer
        ' real table
        elementtype = "IE3DBEAM"
        For elenum = 1 To 5
            strSQL = "UPDATE Element SET Value12 = '" & diru.ToString() & "' Where Project_Name = ? AND Element_Type = '" & elementtype & "' AND ELE_Num = '" & elenum.ToString() & "'"
            sqlcom = New OleDbCommand(strSQL, myConn)
            sqlcom.CommandType = CommandType.Text
            sqlcom.Parameters.AddWithValue("?", pn)
            myConn.Open()
            sqlcom.ExecuteNonQuery()
            myConn.Close()
        Next elenum

        '==============================================================
        '  Write SOL01_Joint Section
        '------------------------------------------------------------------
        Dim VariSol1 As String
        Dim Varsol1Joint, u3 As String
        Dim matnum As Integer
        Dim varSol1Disp As Double
        VariSol1 = Nothing
        Varsol1Joint = Nothing
        ' matnum 6 to 12 stands for joints 11 to 17, so joint = matnum + 5, read from the same
        ' boxes as in saveNew. Example: 30 in TextBox70 becomes -30 on joint 13.
        For matnum = 6 To 12
            If matnum = 6 Then
                varSol1Disp = -Val(TextBox78.Text)
                VariSol1 = varSol1Disp.ToString()
                Varsol1Joint = "11"
            End If
            If matnum = 7 Then
                varSol1Disp = -Val(TextBox69.Text)
                VariSol1 = varSol1Disp.ToString()
                Varsol1Joint = "12"
            End If
            If matnum = 8 Then
                varSol1Disp = -Val(TextBox70.Text)
                VariSol1 = varSol1Disp.ToString()
                Varsol1Joint = "13"
            End If
            If matnum = 9 Then
                varSol1Disp = -Val(TextBox71.Text)
                VariSol1 = varSol1Disp.ToString()
                Varsol1Joint = "14"
            End If
            If matnum = 10 Then
                varSol1Disp = -Val(TextBox72.Text)
                VariSol1 = varSol1Disp.ToString()
                Varsol1Joint = "15"
            End If
            If matnum = 11 Then
                varSol1Disp = -Val(C5TextBox.Text)
                VariSol1 = varSol1Disp.ToString()
                Varsol1Joint = "16"
            End If
            If matnum = 12 Then
                varSol1Disp = -Val(TextBox79.Text)
                VariSol1 = varSol1Disp.ToString()
                Varsol1Joint = "17"
            End If

            ' VALUE is written as quoted text, and Joint_ID is compared as text.
            strSQL = "UPDATE SOL01_Joint SET SOL01_Joint.VALUE = '" & VariSol1 & "' Where Project_Name = ? AND Joint_ID = '" & Varsol1Joint & "'"

            sqlcom = New OleDbCommand(strSQL, myConn)
            sqlcom.CommandType = CommandType.Text
            sqlcom.Parameters.AddWithValue("?", pn)
            myConn.Open()
            sqlcom.ExecuteNonQuery()
            myConn.Close()
        Next matnum
        '=============================================================================
        '  Write SOL01_Element Section
        strSQL = "Delete * from SOL01_Element Where Project_Name = ?"
        Dim SOL01_Element As New OleDbCommand(strSQL, myConn)
        SOL01_Element.Parameters.AddWithValue("?", pn)
        myConn.Open()
        SOL01_Element.ExecuteNonQuery()
        myConn.Close()

        Dim actionValue, faxValue, ftyValue As String
        Dim actionValue2, faxValue2 As String
        Dim varComment As String
        actionValue = Nothing
        actionValue2 = Nothing
        faxValue = Nothing
        faxValue2 = Nothing
        ftyValue = "'CONC'"
        varComment = "Force in laocal element's Z direction"
        Dim intETS1Element As New AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        Dim EL As Integer
        Dim ETS1ElementRow As AccessDatabase1DataSet.SOL01_ElementRow
        Dim iqmainjoint, iqmainjoint2 As Integer
        Dim pload As Double
        ' Same banding as saveNew, with L written out as s5+s6+s7+s8. Example with spans of 10:
        ' location 25 lands on member 9 at (25 - 20) / 10 = 0.5000.
        For EL = 0 To r - 1
            dLoc = CType(DeadLoadDataGridView.Rows(EL).Cells(3).Value, Double)
            If dLoc < 0 Then
                iqmainjoint = 6
                actionValue = (-DeadLoadDataGridView.Rows(EL).Cells(2).Value).ToString()
                faxValue = String.Format("{0:0.0000}", (s10val + dLoc) / (s10val))
            End If
            If dLoc >= 0 And dLoc < s5Val Then
                iqmainjoint = 7
                actionValue = (-DeadLoadDataGridView.Rows(EL).Cells(2).Value).ToString()
                faxValue = String.Format("{0:0.0000}", (dLoc) / (s5Val))

            End If
            If dLoc >= s5Val And dLoc < s5Val + s6Val Then
                iqmainjoint = 8
                actionValue = (-DeadLoadDataGridView.Rows(EL).Cells(2).Value).ToString()
                faxValue = String.Format("{0:0.0000}", (dLoc - s5Val) / (s6Val))
            End If
            If dLoc >= s5Val + s6Val And dLoc < s5Val + s6Val + s7Val Then
                iqmainjoint = 9
                actionValue = (-DeadLoadDataGridView.Rows(EL).Cells(2).Value).ToString()
                faxValue = String.Format("{0:0.0000}", (dLoc - s5Val - s6Val) / (s7Val))
            End If
            If dLoc >= s5Val + s6Val + s7Val And dLoc < s5Val + s6Val + s7Val + s8Val Then
                iqmainjoint = 10
                actionValue = (-DeadLoadDataGridView.Rows(EL).Cells(2).Value).ToString()
                faxValue = String.Format("{0:0.0000}", (dLoc - s5Val - s6Val - s7Val) / (s8Val))
            End If
            If dLoc >= s5Val + s6Val + s7Val + s8Val And dLoc <= s5Val + s6Val + s7Val + s8Val + s9Val Then
                iqmainjoint = 11
                actionValue = (-DeadLoadDataGridView.Rows(EL).Cells(2).Value).ToString()
                faxValue = String.Format("{0:0.0000}", (dLoc - s5Val - s6Val - s7Val - s8Val) / (s9Val))
            End If

            intETS1Element.Insert(pn, 1, iqmainjoint, 0, 0, ftyValue, "Concentrated Load", "'FZ'", varComment, actionValue, faxValue, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Next EL
        ' Six uniform loads follow, one per cap member 6-11, bringing the total to the r + 6 rows
        ' stored as SOL01_MAXELD above.
        ftyValue = "'UNIF'"

        Dim pload2, pload3 As Double
        For EL = 6 To 11
            Select Case EL
                Case 6
                    pload2 = -Val(TextBox73.Text)
                    actionValue = pload2.ToString()

                Case 7
                    pload2 = -Val(TextBox74.Text)
                    actionValue = pload2.ToString()

                Case 8
                    pload2 = -Val(TextBox75.Text)
                    actionValue = pload2.ToString()

                Case 9
                    pload2 = -Val(TextBox76.Text)
                    actionValue = pload2.ToString()

                Case 10
                    pload2 = -Val(TextBox77.Text)
                    actionValue = pload2.ToString()

                Case 11
                    pload3 = -Val(W6TextBox.Text)
                    actionValue = pload3.ToString()
            End Select
            intETS1Element.Insert(pn, 1, EL, 0, 0, ftyValue, "Uniform Load", "'FZ'", varComment, actionValue, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Next EL
        '=============================================================================
        'Write Section
        Dim JtId, varValue, strSQL3 As String
        ' Only the SOL04_Joint row of joint 21 gets the new displacement, taken from TextBox11 as
        ' typed.
        JtId = "21"
        varValue = TextBox11.Text
        strSQL = "UPDATE SOL04_Joint SET SOL04_VALUE = ? Where Project_Name = ? AND SOL04_Joint_ID = '" & JtId & "'"
        Dim SOL04_Joint As New OleDbCommand(strSQL, myConn)
        SOL04_Joint.CommandType = CommandType.Text
        SOL04_Joint.Parameters.AddWithValue("?", varValue)
        SOL04_Joint.Parameters.AddWithValue("?", pn)
        myConn.Open()
        SOL04_Joint.ExecuteNonQuery()
        myConn.Close()
        '======================================================================
        'RECORD: SOL04_Factor

        strSQL = "UPDATE SOL04_Factor SET SOL04Factor_STEP = ?, SOL04Factor_N = ? Where Project_Name = ?"
        Dim SOL04_Factor As New OleDbCommand(strSQL, myConn)
        SOL04_Factor.CommandType = CommandType.Text
        SOL04_Factor.Parameters.AddWithValue("?", "DISP. FROM  0  TO  " & varValue)
        SOL04_Factor.Parameters.AddWithValue("?", ComboBox5.Text)
        SOL04_Factor.Parameters.AddWithValue("?", pn)
        myConn.Open()
        SOL04_Factor.ExecuteNonQuery()
        myConn.Close()

        Finally
            ' Close on an OleDbConnection that is already closed has no effect. This line matters
            ' only when a statement threw between Open and Close.
            myConn.Close()
        End Try
    End Sub
End Class
