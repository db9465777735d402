Imports System.Data.OleDb

Partial Public Class BCFix4PHForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the bent into the model tables under the project name: the joints and members of
    ''' BCFix4PDHForm's bent without its diagonal braces, so the piles are tied by one row of
    ''' horizontal braces at height L2. A dead load past the cap stops the save before any write.
    ''' </summary>
    Private Sub saveNew()
        pn = Me.Text
        If deadLoadOffCap() Then
            saveNewFail = 1
            Exit Sub
        End If

        Dim L1 As Double = Val(TextBox1.Text)
        Dim L2 As Double = Val(TextBox2.Text)
        Dim S1 As Double = Val(TextBox5.Text)
        ' x of the four pile lines and of the cap's right end.
        Dim x() As Double = {0, 0, 0, 0, 0}
        Dim spans() As TextBox = {TextBox6, TextBox7, TextBox8, TextBox9}
        For k As Integer = 1 To 4
            x(k) = x(k - 1) + Val(spans(k - 1).Text)
        Next
        Dim nn As Integer = DeadLoadDataGridView.RowCount - 1

        Dim projectInfo As New AccessDatabase1DataSetTableAdapters.Project_InfoTableAdapter
        projectInfo.Insert(pn, ModelRichTextBox.Text, TitleRichTextBox.Text, "14", "1", "4", "0", "0", 1, "8", "16", "2", "1", "1", ".TRUE.", "Yes", "1", "APPLY DEAD LOADS AT CAPBEAM", "1", (nn + 5).ToString, "1", "INCREMEMTAL DISPLACEMENT CONTROL AT CAPBEAM", "0", "50000", ComboBox6.Text, ".TRUE.", "Yes", "0")

        ' Joints 1-4 are the pile bases, 5 the overhang end, 6-10 the cap and 11-14 the brace level.
        Dim jx() As Double = {x(0), x(1), x(2), x(3), -S1, x(0), x(1), x(2), x(3), x(4), x(0), x(1), x(2), x(3)}
        Dim coordinates As New AccessDatabase1DataSetTableAdapters.CoordinatesTableAdapter
        For j As Integer = 1 To 14
            Dim z As String = "0"
            If j <= 4 Then z = (-L1).ToString
            If j >= 11 Then z = (-(L1 - L2)).ToString
            coordinates.Insert(pn, j, jx(j - 1).ToString, "0", z, "1", "0", Nothing, Nothing, Nothing, Nothing)
        Next

        Dim cosines As New AccessDatabase1DataSetTableAdapters.CosinesTableAdapter
        cosines.Insert(pn, "1", "0", "0", "0", "1", "0")
        Dim restraints As New AccessDatabase1DataSetTableAdapters.RestraintsTableAdapter
        restraints.Insert(pn, 1, "1", "1", "1", "1", "1", "1", "3", "1")
        restraints.Insert(pn, 5, "1", "1", "0", "1", "0", "1", "0", "0")
        restraints.Insert(pn, 6, "0", "1", "0", "1", "0", "1", "4", "1")
        restraints.Insert(pn, 11, "0", "1", "0", "1", "0", "1", "3", "1")

        ' Material 1 is the cap, 2-3 the inelastic piles, 4-7 elastic and 8 the horizontal braces.
        Dim izz As Double = Val(TextBox40.Text)
        Dim interaction As String = Nothing
        Dim description As String = Nothing
        If ComboBox4.Text = "No Interaction" Then
            interaction = "1"
            description = "Bilinear Material Property"
        End If
        If ComboBox4.Text = "Plastic Moment-Axial Load Interaction" Then
            interaction = "4"
            description = "Reduced Plastic Moment (based on interaction P-My curve)"
        End If
        Dim shape As String = Nothing
        If ComboBox7.SelectedIndex = 0 Or ComboBox7.SelectedIndex = 1 Then shape = "1"
        If ComboBox7.SelectedIndex = 2 Then shape = "2"
        Dim material As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        For m As Integer = 1 To 8
            Dim type As String = "IA_BILN"
            Dim v() As String
            Select Case m
                Case 1
                    type = "3D-BEAM"
                    v = {TextBox37.Text, TextBox38.Text, TextBox41.Text, "0", "0", (izz + izz).ToString, izz.ToString, izz.ToString, Nothing, Nothing, Nothing, Nothing, Nothing}
                Case 2, 3
                    v = {interaction, TextBox43.Text, TextBox44.Text, TextBox45.Text, TextBox46.Text, "-1", "-1", TextBox47.Text, TextBox50.Text, TextBox51.Text, TextBox66.Text, TextBox67.Text, description}
                Case 8
                    type = "BRACE"
                    v = {F1TextBox.Text, F2TextBox.Text, F3TextBox.Text, F4TextBox.Text, shape, F5TextBox.Text, "-1", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing}
                Case Else
                    Dim stiffness As Single = Val(TextBox44.Text) * Val(TextBox45.Text)
                    If m = 6 Then stiffness = 2 * Val(TextBox44.Text) * Val(TextBox45.Text)
                    If m = 7 Then stiffness = Val(TextBox44.Text) * Val(TextBox49.Text)
                    v = {"0", "0", "1", stiffness.ToString, "0", "0", "0", "-1", Nothing, Nothing, Nothing, Nothing, "Elastic Material Property"}
            End Select
            material.Insert(pn, type, m.ToString, v(0), v(1), v(2), v(3), v(4), v(5), v(6), v(7), v(8), v(9), v(10), v(11), Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, v(12), Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' Members 1-4 run from the brace level up to the cap, 5-9 are the cap, 10-13 run from the
        ' bases up to the brace level and 14-16 are the braces.
        Dim ends(,) As Integer = {{11, 6}, {12, 7}, {13, 8}, {14, 9}, {5, 6}, {6, 7}, {7, 8}, {8, 9}, {9, 10}, {1, 11}, {2, 12}, {3, 13}, {4, 14}, {11, 12}, {12, 13}, {13, 14}}
        Dim element As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        For m As Integer = 1 To 16
            Dim j As String = ends(m - 1, 0).ToString
            Dim k As String = ends(m - 1, 1).ToString
            Select Case m
                Case 5 To 9
                    element.Insert(pn, m.ToString, "3D-BEAM", "Member " & m, "1", j, k, "0", "1", "0", "0", "0", "0", "000000", "0", Nothing, Nothing, Nothing, Nothing, Nothing)
                Case 14 To 16
                    element.Insert(pn, m.ToString, "BRACE", "Member " & m, "8", j, k, "1", "1", "0", "1", "0", "0", "0", "0", Nothing, Nothing, Nothing, Nothing, Nothing)
                Case Else
                    ' Only the members that reach the cap take half of D.
                    Dim halfD As Double = 0
                    If m <= 4 Then halfD = Val(TextBox10.Text) / 2
                    element.Insert(pn, m.ToString, "IE3DBEAM", "Member " & m, "2", "3", "4", "5", "6", "7", j, k, "0", "1", "0", "0", halfD.ToString, "0", "0", Nothing)
            End Select
        Next

        ' Loads are stored with their sign reversed.
        Dim jointLoads() As TextBox = {TextBox78, TextBox69, TextBox70, TextBox71, TextBox72, TextBox79}
        Dim jointLoad As New AccessDatabase1DataSetTableAdapters.SOL01_JointTableAdapter
        For j As Integer = 5 To 10
            jointLoad.Insert(pn, "1", j.ToString, "0", "0", "'FZ'", (-Val(jointLoads(j - 5).Text)).ToString, "Force in JCS Z direction")
        Next
        ' A dead load at Ri goes on the cap member that holds it, at the fraction of its length:
        ' member 5 is the overhang from x = -S1, members 6-9 the spans from x = 0.
        Dim elementLoad As New AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        For i As Integer = 0 To nn - 1
            Dim ri As Double = DeadLoadDataGridView.Rows(i).Cells(3).Value
            Dim member As Integer = 5
            Dim ratio As Double = (S1 + ri) / S1
            If ri >= 0 Then
                member = 6
                While member < 9 AndAlso ri > x(member - 5)
                    member += 1
                End While
                ratio = (ri - x(member - 6)) / (x(member - 5) - x(member - 6))
            End If
            elementLoad.Insert(pn, 1, member, 0, 0, "'CONC'", "Concentrated Load", "'FZ'", "Force in local element's Z direction", (-DeadLoadDataGridView.Rows(i).Cells(2).Value).ToString, String.Format("{0:0.0000}", ratio), Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next
        Dim uniformLoads() As TextBox = {TextBox73, TextBox74, TextBox75, TextBox76, TextBox77}
        For member As Integer = 5 To 9
            elementLoad.Insert(pn, 1, member, 0, 0, "'UNIF'", "Uniform Load", "'FZ'", "Force in local element's Z direction", (-Val(uniformLoads(member - 5).Text)).ToString, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' The output lists joint 5 in X, then every member.
        Dim output As New AccessDatabase1DataSetTableAdapters.SOL04_OutputOptTableAdapter
        output.Insert(pn, "'JOINT FX'", "JCS X Translation of a specific Joint", "5", "11", "0", "0", "0", Nothing, "No")
        For m As Integer = 1 To 16
            output.Insert(pn, "'ELE     '", "Element Data", m.ToString, (11 + m).ToString, "0", "0", "0", Nothing, "No")
        Next
        ' The pushover pulls joint 5 in X up to the displacement in TextBox11.
        Dim sol04Joint As New AccessDatabase1DataSetTableAdapters.SOL04_JointTableAdapter
        sol04Joint.Insert(pn, "1", "5", "0", "0", "'FX'", "Force in JCS X direction", TextBox11.Text)
        Dim factor As New AccessDatabase1DataSetTableAdapters.SOL04_FactorTableAdapter
        factor.Insert(pn, "DISP. FROM 0 TO " & TextBox11.Text, "1", "0", "0", ComboBox5.Text)
    End Sub

    ''' <summary>
    ''' Writes the model tables of a saved project again from the form: its old rows are deleted
    ''' and saveNew writes them anew. A dead load past the cap stops it before any write.
    ''' </summary>
    Private Sub saveOld()
        pn = Me.Text
        If deadLoadOffCap() Then
            saveOldFail = 1
            Exit Sub
        End If
        For Each table As String In New String() {"Project_Info", "Coordinates", "Cosines", "Restraints", "Material", "Element", "SOL01_Joint", "SOL01_Element", "SOL04_OutputOpt", "SOL04_Joint", "SOL04_Factor"}
            Dim cmd As New OleDbCommand("Delete * from " & table & " Where Project_Name = ?", myConn)
            cmd.Parameters.AddWithValue("?", pn)
            myConn.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                myConn.Close()
            End Try
        Next
        saveNew()
    End Sub

    ''' <summary>
    ''' True, after a message, when a dead load's location Ri lies past the cap's right end or
    ''' before the overhang's end.
    ''' </summary>
    Private Function deadLoadOffCap() As Boolean
        Dim capLength As Double = Val(TextBox6.Text) + Val(TextBox7.Text) + Val(TextBox8.Text) + Val(TextBox9.Text)
        For i As Integer = 0 To DeadLoadDataGridView.RowCount - 2
            Dim ri As Double = DeadLoadDataGridView.Rows(i).Cells(3).Value
            If ri > capLength Or ri < -Val(TextBox5.Text) Then
                MsgBox("                            The value of Location Ri on 'Dead Load' page must lie between " & -Val(TextBox5.Text) & " and " & capLength & ".  Please change the value and try again!                               ", MsgBoxStyle.Information)
                Return True
            End If
        Next
        Return False
    End Function

End Class
