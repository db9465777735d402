Imports System.Data.OleDb

''' <summary>
''' Connection shear failure mode of one column. The caller sets the caption to the project name
''' and TextBox15 to the column number; together they key the Inelastic row whose ENDI..PRESI
''' (column bottom) and ENDJ..PRESJ (column top) values this dialog shows and saves.
''' </summary>
Public Class Dialog40

    Private Shared myConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")

    ''' <summary>
    ''' The text boxes of each end, in column order. A box's name less "TextBox" is its column.
    ''' </summary>
    Private Function endBoxes(ByVal group As GroupBox) As TextBox()
        If group Is GroupBox1 Then Return New TextBox() {PTIITextBox, HCITextBox, BCITextBox, HBITextBox, BBITextBox, PRESITextBox}
        Return New TextBox() {PTIJTextBox, HCJTextBox, BCJTextBox, HBJTextBox, BBJTextBox, PRESJTextBox}
    End Function

    ''' <summary>
    ''' ENDI / ENDJ "1" is Yes and enables the end's values, "0" is No; empty means not chosen yet.
    ''' </summary>
    Private Sub showChoice(ByVal combo As ComboBox, ByVal group As GroupBox, ByVal value As String)
        combo.SelectedIndex = If(value = "1", 0, If(value = "0", 1, -1))
        group.Enabled = (value = "1")
    End Sub

    Private Function choice(ByVal combo As ComboBox) As String
        If combo.SelectedIndex = 0 Then Return "1"
        If combo.SelectedIndex = 1 Then Return "0"
        Return ""
    End Function

    Private Sub Dialog40_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cleared first, so a column with no row shows blanks instead of the previous column's values.
        showChoice(ComboBox1, GroupBox1, "")
        showChoice(ComboBox2, GroupBox2, "")
        For Each box As TextBox In endBoxes(GroupBox1).Concat(endBoxes(GroupBox2))
            box.Text = ""
        Next

        Dim cmd As New OleDbCommand("Select * from Inelastic Where Project_Name = ? AND Col_Num = ?", myConn)
        cmd.Parameters.AddWithValue("@Project_Name", Me.Text)
        cmd.Parameters.AddWithValue("@Col_Num", TextBox15.Text)
        myConn.Open()
        Dim reader As OleDbDataReader = cmd.ExecuteReader()
        Try
            While reader.Read()
                showChoice(ComboBox1, GroupBox1, reader("ENDI").ToString)
                showChoice(ComboBox2, GroupBox2, reader("ENDJ").ToString)
                For Each box As TextBox In endBoxes(GroupBox1).Concat(endBoxes(GroupBox2))
                    box.Text = reader(box.Name.Replace("TextBox", "")).ToString
                Next
            End While
        Finally
            reader.Close()
            myConn.Close()
        End Try
    End Sub

    Private Sub ComboBox1_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectionChangeCommitted
        GroupBox1.Enabled = (ComboBox1.SelectedIndex = 0)
    End Sub

    Private Sub ComboBox2_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectionChangeCommitted
        GroupBox2.Enabled = (ComboBox2.SelectedIndex = 0)
    End Sub

    ''' <summary>
    ''' Writes both ends to the row of this project and column, then returns OK.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim cmd As New OleDbCommand("UPDATE Inelastic SET ENDI = ?, PTII = ?, HCI = ?, BCI = ?, HBI = ?, BBI = ?, PRESI = ?, " & _
                                    "ENDJ = ?, PTIJ = ?, HCJ = ?, BCJ = ?, HBJ = ?, BBJ = ?, PRESJ = ? Where Project_Name = ? AND Col_Num = ?", myConn)
        cmd.Parameters.AddWithValue("@ENDI", choice(ComboBox1))
        For Each box As TextBox In endBoxes(GroupBox1)
            cmd.Parameters.AddWithValue("@" & box.Name, box.Text)
        Next
        cmd.Parameters.AddWithValue("@ENDJ", choice(ComboBox2))
        For Each box As TextBox In endBoxes(GroupBox2)
            cmd.Parameters.AddWithValue("@" & box.Name, box.Text)
        Next
        cmd.Parameters.AddWithValue("@Project_Name", Me.Text)
        cmd.Parameters.AddWithValue("@Col_Num", TextBox15.Text)
        myConn.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter moves to the next field, as in the model forms.
    ''' </summary>
    Private Sub TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PTIITextBox.KeyDown, HCITextBox.KeyDown, BCITextBox.KeyDown, HBITextBox.KeyDown, BBITextBox.KeyDown, PRESITextBox.KeyDown, PTIJTextBox.KeyDown, HCJTextBox.KeyDown, BCJTextBox.KeyDown, HBJTextBox.KeyDown, BBJTextBox.KeyDown, PRESJTextBox.KeyDown
        If e.KeyCode = Keys.Enter Then Me.SelectNextControl(CType(sender, Control), True, True, True, True)
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
