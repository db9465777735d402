' Manages a cross-section type and two optional coefficient sets, called A and B, for the project
' named by the form's caption. Me.Text is the key for every database query and is copied onto each
' dialog opened here. Button11 reads the stored section type (V1) from the Template table, asks
' for one when it is empty, saves it, then opens the matching section dialog with a summed dead
' load. Button7 and Button13 open the A and B coefficient dialogs. These handlers, the ComboBox4
' handler and the TextBox68 handler all enable GroupBox2 and GroupBox4 from ComboBox4's index.
' Each query opens myConn and closes it again before returning.
Partial Public Class BCFix1CBForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' Passes the TextBox68 value and the section type to Dialog32. After OK it enables only
    ''' GroupBox2 for index 1, or both groups for index 3. Any other index leaves BC as Nothing, so
    ''' the groups stay as they were.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button7.Click
        Dialog32.TextBox15.Text = TextBox68.Text
        Dialog32.TextBox16.Text = V1TextBox.Text
        Dialog32.Text = Me.Text
        Dialog32.ShowDialog()
        If Dialog32.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim BC As String = Nothing
            If ComboBox4.SelectedIndex = 1 Then
                BC = "1"
            End If
            If ComboBox4.SelectedIndex = 3 Then
                BC = "3"
            End If
            If BC = "1" Then
                GroupBox2.Enabled = True
                GroupBox4.Enabled = False
            End If
            If BC = "3" Then
                GroupBox2.Enabled = True
                GroupBox4.Enabled = True
            End If
        End If
    End Sub

    Private Sub Button11_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button11.Click
        Dim PN = Me.Text
        Dim myQuery4 As String = "Select * from Template Where Project_Name = ?"

        Dim myCommand As New OleDb.OleDbCommand(myQuery4, myConn)
        myCommand.Parameters.AddWithValue("?", PN)
        myConn.Open()
        Dim myReader As OleDb.OleDbDataReader = Nothing
        Try
            myReader = myCommand.ExecuteReader
            ' When several rows match, the last row's V1 wins. When no row matches, V1TextBox
            ' keeps its earlier text.
            While myReader.Read
                V1TextBox.Text = myReader.Item("V1")
            End While

        Catch ex As Exception

        Finally
            ' The reader is closed before the connection, including when reading throws.
            If myReader IsNot Nothing Then myReader.Close()
            myConn.Close()
        End Try
        ' An empty V1 means no section type has been chosen yet, so Dialog37 asks for one.
        If V1TextBox.Text = "" Then
            Dialog37.Text = Me.Text
            Dialog37.ShowDialog()
            If Dialog37.DialogResult = Windows.Forms.DialogResult.OK Then
                If Dialog37.RadioButton1.Checked Then
                    ' Cancel exits without setting V1, so nothing is saved and no section dialog
                    ' opens.
                    Dim i As MsgBoxResult = MsgBox("                            Click  'OK'  to  select  Circular  Cross  Section .                               ", MsgBoxStyle.OkCancel)
                    If i = MsgBoxResult.Ok Then
                        V1TextBox.Text = "Circular Section with Steel Rebars"
                        showDialog31()

                    Else
                        Exit Sub
                    End If
                End If
                If Dialog37.RadioButton2.Checked Then
                    Dim i As MsgBoxResult = MsgBox("                            Click  'OK'  to  select  Rectangular  Cross  Section .                               ", MsgBoxStyle.OkCancel)
                    If i = MsgBoxResult.Ok Then
                        V1TextBox.Text = "Rectangular Concrete Section"
                        showDialog36()
                    Else
                        Exit Sub
                    End If

                End If
            End If
        Else

            ' These strings must match the ones written at 64 and 74 exactly; any other stored
            ' value opens no dialog.
            If (V1TextBox.Text = "Circular Section with Steel Rebars") Then
                showDialog31()
            ElseIf (V1TextBox.Text = "Rectangular Concrete Section") Then
                showDialog36()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves V1 first so the chosen section is stored before the dialog opens, then totals the dead
    ''' load in three parts. For example, TextBox69, 78 and 79 holding 1, 2 and 3 give 6.
    ''' TextBox5*TextBox73 + TextBox6*TextBox74 with 2*10 + 0*5 gives 20. Grid rows holding 4 and 5
    ''' in column 2 give 9. Dialog31 then receives 35.
    ''' </summary>
    Private Sub showDialog31()
        saveV1()
        Dim MyDeadLoad4 As Double
        Dim MyDeadLoad6 As Double = CDbl(Val(TextBox69.Text) + Val(TextBox78.Text) + Val(TextBox79.Text))
        Dim MyDeadLoad7 As Double = CDbl(Val(TextBox5.Text) * Val(TextBox73.Text) + Val(TextBox6.Text) * Val(TextBox74.Text))
        Dim iRow As Integer
        For iRow = 0 To DeadLoadDataGridView.RowCount - 1
            ' Each cell value is added through late binding, and column 2 of every grid row
            ' counts.
            MyDeadLoad4 += DeadLoadDataGridView.Rows(iRow).Cells(2).Value
        Next
        ' The Double is converted to text implicitly.
        Dialog31.TextBox16.Text = MyDeadLoad6 + MyDeadLoad7 + MyDeadLoad4
        Dialog31.LTextBox.Text = TextBox1.Text
        Dialog31.TextBox13.Text = "1"
        Dialog31.TextBox14.Text = TextBox68.Text
        Dialog31.Text = Me.Text
        Dialog31.ShowDialog()
    End Sub
    ''' <summary>
    ''' Writes V1TextBox into the V1 column of the Template row whose Project_Name equals the
    ''' caption. OleDb parameters are positional, so the AddWithValue calls must follow the order of
    ''' the ? marks.
    ''' </summary>
    Private Sub saveV1()

        Dim projectName As String = Me.Text

        Dim myQuery As String = "UPDATE Template SET V1 = ? Where Project_Name = ?"
        Dim myCommand As New OleDb.OleDbCommand(myQuery, myConn)
        myCommand.CommandType = CommandType.Text
        myCommand.Parameters.AddWithValue("?", V1TextBox.Text)
        myCommand.Parameters.AddWithValue("?", projectName)
        ' The connection opens before Try. Finally closes it even if ExecuteNonQuery throws, and
        ' the exception still reaches the caller.
        myConn.Open()
        Try
            myCommand.ExecuteNonQuery()

        Finally
            myConn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Works the same way as showDialog31 but fills and shows Dialog36, the rectangular-section
    ''' dialog.
    ''' </summary>
    Private Sub showDialog36()
        saveV1()
        Dim MyDeadLoad4 As Double
        Dim MyDeadLoad6 As Double = CDbl(Val(TextBox69.Text) + Val(TextBox78.Text) + Val(TextBox79.Text))
        Dim MyDeadLoad7 As Double = CDbl(Val(TextBox5.Text) * Val(TextBox73.Text) + Val(TextBox6.Text) * Val(TextBox74.Text))
        Dim iRow As Integer
        For iRow = 0 To DeadLoadDataGridView.RowCount - 1
            MyDeadLoad4 += DeadLoadDataGridView.Rows(iRow).Cells(2).Value
        Next
        Dialog36.TextBox16.Text = MyDeadLoad6 + MyDeadLoad7 + MyDeadLoad4
        Dialog36.LTextBox.Text = TextBox1.Text
        Dialog36.TextBox13.Text = "1"
        Dialog36.TextBox14.Text = TextBox68.Text
        Dialog36.Text = Me.Text
        Dialog36.ShowDialog()
    End Sub

    ''' <summary>
    ''' Mirrors Button7 for Dialog34 and also passes TextBox42. After OK, index 2 enables only
    ''' GroupBox4 and index 3 enables both; any other index changes nothing.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button13.Click
        Dialog34.TextBox15.Text = TextBox68.Text
        Dialog34.TextBox16.Text = V1TextBox.Text
        Dialog34.TextBox31.Text = TextBox42.Text
        Dialog34.Text = Me.Text
        Dialog34.ShowDialog()
        If Dialog34.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim BC As String = Nothing
            If ComboBox4.SelectedIndex = 2 Then
                BC = "2"
            End If
            If ComboBox4.SelectedIndex = 3 Then
                BC = "3"
            End If
            If BC = "2" Then
                GroupBox2.Enabled = False
                GroupBox4.Enabled = True
            End If
            If BC = "3" Then
                GroupBox2.Enabled = True
                GroupBox4.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs only on a choice the user commits. Index 0 uses neither coefficient set, 1 the A set
    ''' (GroupBox2), 2 the B set (GroupBox4) and 3 both; the values of a set the choice leaves out
    ''' are removed on OK, those of a set it keeps may be reset.
    ''' </summary>
    Private Sub ComboBox4_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectionChangeCommitted
        ' The first box of each set is the only one checked when deciding whether that set holds
        ' values.
        Dim aBoxes As TextBox() = {TextBox50, TextBox51, TextBox66, TextBox67}
        Dim bBoxes As TextBox() = {TextBox52, TextBox53, TextBox54, TextBox55}
        Select Case ComboBox4.SelectedIndex
            Case 0
                ' And binds tighter than OrElse, so the prompt appears only when TextBox50 or
                ' TextBox52 has text. Cancel leaves both the values and the groups unchanged.
                If TextBox50.Text = "" And TextBox52.Text = "" OrElse MsgBox("                            Click 'OK' the values of A0, A1, A2, A3  and/or  B0, B1, B2, B3 will be removed !                               ", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                    For Each t As TextBox In aBoxes.Concat(bBoxes) : t.Text = "" : Next
                    GroupBox2.Enabled = False
                    GroupBox4.Enabled = False
                End If
            Case 1, 2
                ' Index 1 keeps the A boxes and clears the B boxes; index 2 swaps the two roles.
                Dim kept As TextBox() = If(ComboBox4.SelectedIndex = 1, aBoxes, bBoxes)
                Dim left As TextBox() = If(ComboBox4.SelectedIndex = 1, bBoxes, aBoxes)
                Dim keptNames As String = If(ComboBox4.SelectedIndex = 1, "A0, A1, A2 and A3", "B0, B1, B2 and B3")
                Dim leftNames As String = If(ComboBox4.SelectedIndex = 1, "B0, B1, B2, B3", "A0, A1, A2, A3")
                If left(0).Text <> "" AndAlso MsgBox("                            Click 'OK' the values of " & leftNames & " will be removed !                               ", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                    For Each t As TextBox In left : t.Text = "" : Next
                End If
                ' The groups switch even if the user declined removal, so the left-out values stay
                ' but cannot be edited.
                GroupBox2.Enabled = (ComboBox4.SelectedIndex = 1)
                GroupBox4.Enabled = (ComboBox4.SelectedIndex = 2)
                ' Answering Yes clears the kept set as well, starting it empty.
                If kept(0).Text <> "" AndAlso MsgBox("                            Would you like to reset the values of " & keptNames & " ?                               ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    For Each t As TextBox In kept : t.Text = "" : Next
                End If
            Case 3
                GroupBox2.Enabled = True
                GroupBox4.Enabled = True
                ' Both groups are enabled before the prompt, so answering No still allows editing
                ' of both sets.
                If (TextBox50.Text <> "" Or TextBox52.Text <> "") AndAlso MsgBox("                            Would you like to reset the values of A0, A1, A2, A3  and/or  B0, B1, B2, B3 ?                               ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    For Each t As TextBox In aBoxes.Concat(bBoxes) : t.Text = "" : Next
                    ' The coefficients worked out in Dialog32 (A set) and Dialog34 (B set) go too.
                    For Each t As TextBox In {Dialog32.TextBox1, Dialog32.TextBox2, Dialog32.TextBox3, Dialog32.TextBox4, Dialog32.TextBox5, Dialog32.TextBox6, Dialog32.TextBox7, _
                            Dialog32.TextBox8, Dialog32.TextBox9, Dialog32.TextBox10, Dialog32.TextBox11, Dialog32.TextBox12, Dialog32.TextBox13, Dialog32.TextBox14, _
                            Dialog34.TextBox1, Dialog34.TextBox2, Dialog34.TextBox3, Dialog34.TextBox4, Dialog34.TextBox5, Dialog34.TextBox6, Dialog34.TextBox7, _
                            Dialog34.TextBox8, Dialog34.TextBox9, Dialog34.TextBox10, Dialog34.TextBox11, Dialog34.TextBox12, Dialog34.TextBox13, Dialog34.TextBox14}
                        t.Text = ""
                    Next
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Another column's row shown: the groups follow its interaction choice, with no prompt.
    ''' </summary>
    Private Sub TextBox68_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox68.TextChanged
        ' An empty combo text counts as index 0, which disables both groups.
        Dim i As Integer = If(ComboBox4.Text = "", 0, ComboBox4.SelectedIndex)
        ' A SelectedIndex of -1 with non-empty text, or anything above 3, leaves the groups
        ' untouched.
        If i < 0 Or i > 3 Then Exit Sub
        ' Index 1 enables A only, 2 enables B only, and 3 enables both.
        GroupBox2.Enabled = (i = 1 Or i = 3)
        GroupBox4.Enabled = (i = 2 Or i = 3)
    End Sub

    ''' <summary>
    ''' Enter moves on to the next field, as Tab does.
    ''' </summary>
    Private Sub TextBox42_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox42.KeyDown, TextBox43.KeyDown, TextBox44.KeyDown, TextBox45.KeyDown, TextBox46.KeyDown, TextBox47.KeyDown, TextBox48.KeyDown
        Try
            ' SendKeys sends Tab to whichever control has focus, and any failure is ignored.
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub

End Class
