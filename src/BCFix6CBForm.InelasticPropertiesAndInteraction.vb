Imports System.Data.OleDb
Partial Public Class BCFix6CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The project-name filter that InelasticFill passes to the table adapter.
    ''' </summary>
    Dim pn As String
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        TabControl1.SelectTab(TabPage3)
        ' The tab must be selected first, because a text box on a hidden tab page cannot take
        ' focus.
        TextBox37.Select()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        TabControl1.SelectTab(TabPage2)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        TabControl1.SelectTab(TabPage4)
        TextBox42.Select()
    End Sub
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        TabControl1.SelectTab(TabPage3)
    End Sub
    Private Sub InelasticFill()
        ' Loads only the rows whose project name matches pn, so pn must be set before this runs.
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
    End Sub

    ''' <summary>
    ''' Puts the inelastic values shown in the edit boxes into the current grid row, then writes
    ''' fields 4 to 20 of each of the 6 columns' grid rows (row i is column i + 1) to its
    ''' Inelastic row of this project. The other fields of those rows stay as stored.
    ''' </summary>
    Private Sub InelasticUpdate2()
        pn = Me.Text
        Dim typedValues As String() = {TextBox42.Text, TextBox43.Text, TextBox44.Text, TextBox45.Text, TextBox46.Text, _
            TextBox47.Text, TextBox48.Text, TextBox49.Text, ComboBox4.Text, TextBox50.Text, TextBox51.Text, TextBox66.Text, _
            TextBox67.Text, TextBox52.Text, TextBox53.Text, TextBox54.Text, TextBox55.Text}
        For k As Integer = 0 To 16
            InelasticDataGridView.CurrentRow.Cells(k + 4).Value = typedValues(k)
        Next
        For i As Integer = 0 To 5
            Dim myCommand3 As New OleDbCommand("UPDATE Inelastic SET Lp = ?, Jn = ?, Mn = ?, Ju = ?, Mu = ?, PRC = ?, EA = ?, JG = ?" & _
                ", Interaction = ?, A0 = ?, A1 = ?, A2 = ?, A3 = ?, B0 = ?, B1 = ?, B2 = ?, B3 = ? Where Project_Name = ? AND Col_Num = ?", myConn)
            ' OLE DB binds ? by position: cells 4 to 20 follow the SET list, then the two WHERE values.
            For k As Integer = 4 To 20
                myCommand3.Parameters.AddWithValue("?", InelasticDataGridView.Rows(i).Cells(k).Value.ToString())
            Next
            myCommand3.Parameters.AddWithValue("?", pn)
            myCommand3.Parameters.AddWithValue("?", CStr(i + 1))
            myConn.Open()
            myCommand3.ExecuteNonQuery()
            myConn.Close()
        Next
    End Sub

    ''' <summary>
    ''' Copies every inelastic property of the column picked in Dialog33 onto the column in
    ''' TextBox68 of this project.
    ''' </summary>
    Private Sub InelasticUpdate1()
        pn = Me.Text
        Dim fields As String() = {"Lp", "Jn", "Mn", "Ju", "Mu", "PRC", "EA", "JG", "Interaction", "A0", "A1", "A2", "A3", _
            "B0", "B1", "B2", "B3", "PA1", "PA2", "PA3", "PA4", "PA5", "PA6", "PA7", "M1", "M2", "M3", "M4", "M5", "M6", "M7", _
            "PB1", "PB2", "PB3", "PB4", "PB5", "PB6", "PB7", "Qp1", "Qp2", "Qp3", "Qp4", "Qp5", "Qp6", "Qp7", "HH", "UU", "ST", _
            "G", "IREV4", "NLBAR", "YS", "IREV1", "IREV2", "YSHOOP", "EM", "RATIO3", "PRC_replace", "PHL_replace", "SMAT31", _
            "NLBARB", "SMAT33", "NLBARS", "SMAT35", "ECU", "ESU", "RHOOPDIA", "RHOOPSPA", "STRPERIOD", "SPLICELT", "f1", "f2", _
            "f3", "f4", "f5", "f6", "f7", "f8", "f9", "f10", "f11", "f12", "f13", "f14", "ICHOICE3", "VCI", "VCF", "VS", "C", _
            "ALFA", "ENDI", "PTII", "HCI", "BCI", "HBI", "BBI", "PRESI", "ENDJ", "PTIJ", "HCJ", "BCJ", "HBJ", "BBJ", "PRESJ", "Value1"}
        Dim values As New List(Of Object)
        Dim myCommand As New OleDbCommand("Select * from Inelastic Where Project_Name = ? AND Col_Num = ?", myConn)
        myCommand.Parameters.AddWithValue("?", pn)
        myCommand.Parameters.AddWithValue("?", Dialog33.ComboBox1.Text)
        myConn.Open()
        Dim myReader As OleDbDataReader = myCommand.ExecuteReader()
        Try
            If myReader.Read() Then
                For Each field As String In fields
                    values.Add(myReader(field))
                Next
            End If
        Finally
            myReader.Close()
            myConn.Close()
        End Try
        If values.Count = 0 Then Exit Sub
        Dim myCommand2 As New OleDbCommand("UPDATE Inelastic SET " & String.Join(" = ?, ", fields) & " = ? Where Project_Name = ? AND Col_Num = ?", myConn)
        For Each value As Object In values
            myCommand2.Parameters.AddWithValue("?", value)
        Next
        myCommand2.Parameters.AddWithValue("?", pn)
        myCommand2.Parameters.AddWithValue("?", TextBox68.Text)
        myConn.Open()
        myCommand2.ExecuteNonQuery()
        myConn.Close()
    End Sub

    ''' <summary>
    ''' Copies another column's inelastic data onto the column shown, after saving the values
    ''' typed for every column, and reloads the grid on the same row.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        pn = Me.Text
        Dialog33.ComboBox1.Items.Clear()
        For i As Integer = 1 To 6
            Dialog33.ComboBox1.Items.Add(i)
        Next
        Dialog33.ComboBox1.SelectedIndex = 0
        Dialog33.Text = Me.Text
        Dialog33.ShowDialog()
        If Dialog33.DialogResult = Windows.Forms.DialogResult.OK Then
            If Val(Dialog33.ComboBox1.Text) = Val(TextBox68.Text) Then
                MsgBox("                            Please select another column number !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
            Dim rowIndex As Integer = InelasticDataGridView.CurrentRow.Index
            InelasticUpdate2()
            InelasticUpdate1()
            InelasticTableAdapter.FillByProjectName(AccessDatabase1DataSet.Inelastic, pn)
            InelasticDataGridView.CurrentCell = InelasticDataGridView.Rows(rowIndex).Cells(0)
        End If
    End Sub

    ''' <summary>
    ''' Runs only on a choice the user commits. Index 0 uses neither coefficient set, 1 the A set
    ''' (GroupBox2), 2 the B set (GroupBox4) and 3 both; the values of a set the choice leaves out
    ''' are removed on OK, those of a set it keeps may be reset.
    ''' </summary>
    Private Sub ComboBox4_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectionChangeCommitted
        Dim aBoxes As TextBox() = {TextBox50, TextBox51, TextBox66, TextBox67}
        Dim bBoxes As TextBox() = {TextBox52, TextBox53, TextBox54, TextBox55}
        Select Case ComboBox4.SelectedIndex
            Case 0
                If TextBox50.Text = "" And TextBox52.Text = "" OrElse MsgBox("                            Click 'OK' the values of A0, A1, A2, A3  and/or  B0, B1, B2, B3 will be removed !                               ", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                    For Each t As TextBox In aBoxes.Concat(bBoxes) : t.Text = "" : Next
                    GroupBox2.Enabled = False
                    GroupBox4.Enabled = False
                End If
            Case 1, 2
                Dim kept As TextBox() = If(ComboBox4.SelectedIndex = 1, aBoxes, bBoxes)
                Dim left As TextBox() = If(ComboBox4.SelectedIndex = 1, bBoxes, aBoxes)
                Dim keptNames As String = If(ComboBox4.SelectedIndex = 1, "A0, A1, A2 and A3", "B0, B1, B2 and B3")
                Dim leftNames As String = If(ComboBox4.SelectedIndex = 1, "B0, B1, B2, B3", "A0, A1, A2, A3")
                If left(0).Text <> "" AndAlso MsgBox("                            Click 'OK' the values of " & leftNames & " will be removed !                               ", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                    For Each t As TextBox In left : t.Text = "" : Next
                End If
                GroupBox2.Enabled = (ComboBox4.SelectedIndex = 1)
                GroupBox4.Enabled = (ComboBox4.SelectedIndex = 2)
                If kept(0).Text <> "" AndAlso MsgBox("                            Would you like to reset the values of " & keptNames & " ?                               ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    For Each t As TextBox In kept : t.Text = "" : Next
                End If
            Case 3
                GroupBox2.Enabled = True
                GroupBox4.Enabled = True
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
        Dim i As Integer = If(ComboBox4.Text = "", 0, ComboBox4.SelectedIndex)
        If i < 0 Or i > 3 Then Exit Sub
        GroupBox2.Enabled = (i = 1 Or i = 3)
        GroupBox4.Enabled = (i = 2 Or i = 3)
    End Sub

    ''' <summary>
    ''' Enter moves on to the next field, as Tab does.
    ''' </summary>
    Private Sub TextBox42_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox42.KeyDown, TextBox43.KeyDown, TextBox44.KeyDown, TextBox45.KeyDown, TextBox46.KeyDown, TextBox47.KeyDown, TextBox48.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        Catch ex As Exception
        End Try
    End Sub

End Class
