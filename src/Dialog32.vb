Imports System.Data.OleDb

''' <summary>
''' Nominal moment-axial load interaction of one concrete column, M = A0 + A1 P + A2 P^2 + A3 P^3.
''' The caller sets the caption to the project name, TextBox15 to the column number and TextBox16
''' to the section type (Template.V1). TextBox1-7 hold the axial loads (PA1-PA7), TextBox8-14 the
''' moments (M1-M7) and f1-f7 what the section program reported for each point. Apply saves them,
''' fits A0-A3 to the seven points and puts them into the project's model form.
''' </summary>
Public Class Dialog32

    Private Shared myConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")

    Private Function box(ByVal name As String) As TextBox
        Return CType(Me.Controls.Find(name, True)(0), TextBox)
    End Function

    Private Sub Dialog32_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cmd As New OleDbCommand("Select * from Inelastic where Project_Name = ? AND Col_Num = ?", myConn)
        cmd.Parameters.AddWithValue("@Project_Name", Me.Text)
        cmd.Parameters.AddWithValue("@Col_Num", TextBox15.Text)
        myConn.Open()
        Dim reader As OleDbDataReader = cmd.ExecuteReader()
        Try
            While reader.Read()
                For i As Integer = 1 To 7
                    box("TextBox" & i).Text = reader("PA" & i).ToString
                    box("TextBox" & (i + 7)).Text = reader("M" & i).ToString
                    box("f" & i & "TextBox").Text = reader("f" & i).ToString
                Next
            End While
        Finally
            reader.Close()
            myConn.Close()
        End Try
        TextBox1.Select()
    End Sub

    ''' <summary>
    ''' Runs the section program for the stored section type (asking for it first when none is
    ''' stored); Dialog31 and Dialog36 fill the seven points of this dialog when TextBox15 is "A".
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim section As String = TextBox16.Text
        If section = "" Then
            Dialog37.Text = Me.Text
            If Dialog37.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
            If Dialog37.RadioButton1.Checked Then section = "Circular Section with Steel Rebars"
            If Dialog37.RadioButton2.Checked Then section = "Rectangular Concrete Section"
        End If
        If section = "Circular Section with Steel Rebars" Then
            Dialog31.TextBox13.Text = "7"
            Dialog31.TextBox14.Text = TextBox15.Text
            Dialog31.TextBox15.Text = "A"
            Dialog31.Text = Me.Text
            Dialog31.ShowDialog()
        ElseIf section = "Rectangular Concrete Section" Then
            Dialog36.TextBox13.Text = "7"
            Dialog36.TextBox14.Text = TextBox15.Text
            Dialog36.TextBox15.Text = "A"
            Dialog36.Text = Me.Text
            Dialog36.ShowDialog()
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        For i As Integer = 1 To 14
            If box("TextBox" & i).Text = "" Then
                MsgBox("                            Missing '" & If(i <= 7, "Axial Load P", "Moment M") & "' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
                box("TextBox" & i).Select()
                Exit Sub
            End If
        Next
        savedata()
        Dim P(6), M(6) As Double
        For i As Integer = 0 To 6
            P(i) = CDbl(box("TextBox" & (i + 1)).Text)
            M(i) = CDbl(box("TextBox" & (i + 8)).Text)
        Next
        Dialog42.setInteraction(Me.Text, fitCubic(P, M))
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub savedata()
        Dim cmd As New OleDbCommand("UPDATE Inelastic SET PA1 = ?, PA2 = ?, PA3 = ?, PA4 = ?, PA5 = ?, PA6 = ?, PA7 = ?, " & _
                                    "M1 = ?, M2 = ?, M3 = ?, M4 = ?, M5 = ?, M6 = ?, M7 = ?, " & _
                                    "f1 = ?, f2 = ?, f3 = ?, f4 = ?, f5 = ?, f6 = ?, f7 = ? Where Project_Name = ? AND Col_Num = ?", myConn)
        For i As Integer = 1 To 14
            cmd.Parameters.AddWithValue("?", box("TextBox" & i).Text)
        Next
        For i As Integer = 1 To 7
            cmd.Parameters.AddWithValue("?", box("f" & i & "TextBox").Text)
        Next
        cmd.Parameters.AddWithValue("?", Me.Text)
        cmd.Parameters.AddWithValue("?", TextBox15.Text)
        myConn.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Least-squares cubic through the points: the normal equations of y = A0 + A1 x + A2 x^2 + A3 x^3,
    ''' solved by Gauss-Jordan elimination with partial pivoting. Returns A0-A3.
    ''' </summary>
    Friend Shared Function fitCubic(ByVal x() As Double, ByVal y() As Double) As Double()
        Dim n(3, 4) As Double
        For i As Integer = 0 To x.Length - 1
            For r As Integer = 0 To 3
                For c As Integer = 0 To 3
                    n(r, c) += x(i) ^ (r + c)
                Next
                n(r, 4) += y(i) * x(i) ^ r
            Next
        Next
        For r As Integer = 0 To 3
            Dim best As Integer = r
            For k As Integer = r + 1 To 3
                If Math.Abs(n(k, r)) > Math.Abs(n(best, r)) Then best = k
            Next
            For c As Integer = 0 To 4
                Dim t As Double = n(r, c) : n(r, c) = n(best, c) : n(best, c) = t
            Next
            For k As Integer = 0 To 3
                If k <> r Then
                    Dim factor As Double = n(k, r) / n(r, r)
                    For c As Integer = r To 4
                        n(k, c) -= factor * n(r, c)
                    Next
                End If
            Next
        Next
        Return New Double() {n(0, 4) / n(0, 0), n(1, 4) / n(1, 1), n(2, 4) / n(2, 2), n(3, 4) / n(3, 3)}
    End Function

    ''' <summary>
    ''' Enter moves to the next field, as in the model forms.
    ''' </summary>
    Private Sub TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown, TextBox2.KeyDown, TextBox3.KeyDown, TextBox4.KeyDown, TextBox5.KeyDown, TextBox6.KeyDown, TextBox7.KeyDown, TextBox8.KeyDown, TextBox9.KeyDown, TextBox10.KeyDown, TextBox11.KeyDown, TextBox12.KeyDown, TextBox13.KeyDown, TextBox14.KeyDown
        If e.KeyCode = Keys.Enter Then Me.SelectNextControl(CType(sender, Control), True, True, True, True)
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
