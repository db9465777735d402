Imports System.Data.OleDb

''' <summary>
''' Nominal moment-axial load interaction of a steel pile, M = A0 + A1 P + A2 P^2 + A3 P^3. The
''' caller sets the caption to the project name, TextBox46 to the plastic moment Mp and TextBox48
''' to the axial yield load Py. OK puts the A0-A3 entered here into the project's model form.
''' </summary>
Public Class Dialog42

    Private Shared myConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")

    Private Sub Dialog42_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox50.Text = "" : TextBox51.Text = "" : TextBox66.Text = "" : TextBox67.Text = ""
    End Sub

    ''' <summary>
    ''' Dialog43 picks the bending axis of the W or HP shape. How A0-A3 follow from Mp, Py and that
    ''' axis is stated nowhere in the program, so they are entered in this dialog's boxes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dialog43.Text = Me.Text
        Dialog43.ShowDialog()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If TextBox50.Text <> "" Then
            setInteraction(Me.Text, New Double() {Val(TextBox50.Text), Val(TextBox51.Text), Val(TextBox66.Text), Val(TextBox67.Text)})
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Puts A0-A3 into TextBox50, TextBox51, TextBox66 and TextBox67 of the project's model form,
    ''' the form named by its Template_Type, as Dialog34 does with B0-B3. Zero shows as "0", any
    ''' other value with seven significant digits.
    ''' </summary>
    Friend Shared Sub setInteraction(ByVal projectName As String, ByVal A() As Double)
        Dim f As String = ""
        Dim cmd As New OleDbCommand("Select * from Template Where Project_Name = ?", myConn)
        cmd.Parameters.AddWithValue("@Project_Name", projectName)
        myConn.Open()
        Dim reader As OleDbDataReader = cmd.ExecuteReader()
        Try
            While reader.Read()
                f = reader("Template_Type").ToString & "Form"
            End While
        Finally
            reader.Close()
            myConn.Close()
        End Try
        If f = "Form" OrElse f = "" Then Exit Sub
        Dim frm As Form = CType(CallByName(My.Forms, f, CallType.Get), Form)
        Dim names() As String = {"TextBox50", "TextBox51", "TextBox66", "TextBox67"}
        For i As Integer = 0 To 3
            frm.Controls.Find(names(i), True)(0).Text = If(A(i) = 0, "0", String.Format("{0:0.000000E+00}", A(i)))
        Next
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
