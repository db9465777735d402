' Copies the inelastic properties of one column of the current project onto another column in the
' Inelastic table, going through OleDb and the shared connection myConn. Button12_Click lets the
' user pick a source column from 1 to 4 in Dialog33 and refuses the column already shown in
' TextBox68. It then calls InelasticUpdate2 to save the form's fields to the current column. Next,
' InelasticUpdate1 merges the source column's grid row with its stored record and writes the
' result to both columns, and finally the grid is refilled. InelasticUpdate1 reads the Dialog33
' selection after the dialog closes, so it must run only after that dialog has been shown.
' Button7_Click separately passes two values to Dialog42 and may enable GroupBox2.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Partial Public Class BCFix4PForm
    Inherits System.Windows.Forms.Form
#Region "Copy Wall column1 Rebar(2 curve(point) model) "
    ''' <summary>
    ''' Copies TextBox46 and TextBox48 into Dialog42 so it opens showing the current values, then
    ''' shows it modally. GroupBox2 is enabled only when the dialog returns OK and ComboBox4 has its
    ''' second entry (index 1) selected. This method never disables GroupBox2.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dialog42.TextBox46.Text = TextBox46.Text
        Dialog42.TextBox48.Text = TextBox48.Text
        ' The dialog title follows the form caption, which the other methods here use as the
        ' project name pn.
        Dialog42.Text = Me.Text
        Dialog42.ShowDialog()
        If Dialog42.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim wc1 As String = Nothing
            ' wc1 stays Nothing for any other index, including -1 when nothing is selected, so the
            ' group box is left as it was.
            If ComboBox4.SelectedIndex = 1 Then wc1 = "1"
            If wc1 = "1" Then
                GroupBox2.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds one full Inelastic record for the source column chosen in Dialog33 and writes it
    ''' twice: first back to that source column, then to the column in TextBox68. The 17 leading
    ''' fields, Lp through B3, come from the source column's grid row. All other fields come from
    ''' the source column's stored record. myConn must be closed on entry.
    ''' </summary>
    Private Sub InelasticUpdate1()
        pn = Me.Text

        ' wd40 is the chosen column as text, for example "3". Val turns it into 3, which is used
        ' both for the grid row and for the Col_Num filter.
        Dim wd40 As String = Dialog33.ComboBox1.Text
        ' The DD7 to DV7 locals take grid cells and the rest take reader fields. Any field that is
        ' not filled because no record matched stays Nothing.
        Dim DD7 As String = Nothing
        Dim DE7 As String = Nothing
        Dim DF7 As String = Nothing
        Dim DG7 As String = Nothing
        Dim DH7 As String = Nothing
        Dim DI7 As String = Nothing
        Dim DJ7 As String = Nothing
        Dim DK7 As String = Nothing
        Dim DL7 As String = Nothing
        Dim DM7 As String = Nothing
        Dim DN7 As String = Nothing
        Dim DO7 As String = Nothing
        Dim DR7 As String = Nothing
        Dim DS7 As String = Nothing
        Dim DT7 As String = Nothing
        Dim DU7 As String = Nothing
        Dim DV7 As String = Nothing
        Dim KA7 As String = Nothing
        Dim KB7 As String = Nothing
        Dim KC7 As String = Nothing
        Dim KD7 As String = Nothing
        Dim KE7 As String = Nothing
        Dim KF7 As String = Nothing
        Dim KG7 As String = Nothing
        Dim KH7 As String = Nothing
        Dim KI7 As String = Nothing
        Dim KJ7 As String = Nothing
        Dim KL7 As String = Nothing
        Dim KM7 As String = Nothing
        Dim KN7 As String = Nothing
        Dim KO7 As String = Nothing
        Dim KP7 As String = Nothing
        Dim KQ7 As String = Nothing
        Dim KR7 As String = Nothing
        Dim KS7 As String = Nothing
        Dim KT7 As String = Nothing
        Dim KU7 As String = Nothing
        Dim KV7 As String = Nothing
        Dim KW7 As String = Nothing
        Dim KX7 As String = Nothing
        Dim FT7 As String = Nothing
        Dim FU7 As String = Nothing
        Dim FV7 As String = Nothing
        Dim FW7 As String = Nothing
        Dim FX7 As String = Nothing
        Dim JQ4 As String = Nothing
        Dim JV4 As String = Nothing
        Dim JU4 As String = Nothing
        Dim JT4 As String = Nothing
        Dim KB4 As String = Nothing
        Dim IX4 As String = Nothing
        Dim LyBA4 As String = Nothing
        Dim KC4 As String = Nothing
        Dim KD4 As String = Nothing
        Dim II4 As String = Nothing
        Dim GW4 As String = Nothing
        Dim IA4 As String = Nothing
        Dim GX4 As String = Nothing
        Dim GY4 As String = Nothing
        Dim HF4 As String = Nothing
        Dim IY4 As String = Nothing
        Dim HG4 As String = Nothing
        Dim IZ4 As String = Nothing
        Dim HH4 As String = Nothing
        Dim GK4 As String = Nothing
        Dim GL4 As String = Nothing
        Dim ID4 As String = Nothing
        Dim IE4 As String = Nothing
        Dim IQ4 As String = Nothing
        Dim IL4 As String = Nothing
        Dim GN4 As String = Nothing
        Dim JW4 As String = Nothing
        Dim JX4 As String = Nothing
        Dim JY4 As String = Nothing
        Dim JZ4 As String = Nothing
        Dim KA4 As String = Nothing
        Dim KB44 As String = Nothing
        Dim KC44 As String = Nothing
        Dim KD44 As String = Nothing
        Dim KE44 As String = Nothing
        Dim KF44 As String = Nothing
        Dim KG44 As String = Nothing
        Dim KH44 As String = Nothing
        Dim KI44 As String = Nothing
        Dim IS4 As String = Nothing
        Dim IB4 As String = Nothing
        Dim IC4 As String = Nothing
        Dim ID44 As String = Nothing
        Dim GZ4 As String = Nothing
        Dim HA4 As String = Nothing
        Dim IH4 As String = Nothing
        Dim KJ44 As String = Nothing
        Dim KK44 As String = Nothing
        Dim LyAT4 As String = Nothing
        Dim LyAW4 As String = Nothing
        Dim LyAV4 As String = Nothing
        Dim GJ4 As String = Nothing
        Dim IK4 As String = Nothing
        Dim KY4 As String = Nothing
        Dim KZ4 As String = Nothing
        Dim LyAX4 As String = Nothing
        Dim LyBD4 As String = Nothing
        Dim LyAY4 As String = Nothing
        Dim GP4 As String = Nothing
        Dim LyBB4 As String = Nothing

        ' The row index is the column number minus one, so the project's grid rows must be in
        ' column order. For example, column 3 reads row 2. Cells 4 to 20 map in order to Lp, Jn,
        ' Mn, Ju, Mu, PRC, EA, JG, Interaction, A0 to A3 and B0 to B3. A missing row or a cell
        ' whose Value is Nothing throws here, before anything is written.
        DD7 = InelasticDataGridView.Rows(Val(wd40) - 1).Cells(4).Value.ToString
        DE7 = InelasticDataGridView.Rows(Val(wd40) - 1).Cells(5).Value.ToString
        DF7 = InelasticDataGridView.Rows(Val(wd40) - 1).Cells(6).Value.ToString
        DG7 = InelasticDataGridView.Rows(Val(wd40) - 1).Cells(7).Value.ToString
        DH7 = InelasticDataGridView.Rows(Val(wd40) - 1).Cells(8).Value.ToString
        DI7 = InelasticDataGridView.Rows(Val(wd40) - 1).Cells(9).Value.ToString
        DJ7 = InelasticDataGridView.Rows(Val(wd40) - 1).Cells(10).Value.ToString
        DK7 = InelasticDataGridView.Rows(Val(wd40) - 1).Cells(11).Value.ToString
        DL7 = InelasticDataGridView.Rows(Val(wd40) - 1).Cells(12).Value.ToString
        DM7 = InelasticDataGridView.Rows(Val(wd40) - 1).Cells(13).Value.ToString
        DN7 = InelasticDataGridView.Rows(Val(wd40) - 1).Cells(14).Value.ToString
        DO7 = InelasticDataGridView.Rows(Val(wd40) - 1).Cells(15).Value.ToString
        DR7 = InelasticDataGridView.Rows(Val(wd40) - 1).Cells(16).Value.ToString
        DS7 = InelasticDataGridView.Rows(Val(wd40) - 1).Cells(17).Value.ToString
        DT7 = InelasticDataGridView.Rows(Val(wd40) - 1).Cells(18).Value.ToString
        DU7 = InelasticDataGridView.Rows(Val(wd40) - 1).Cells(19).Value.ToString
        DV7 = InelasticDataGridView.Rows(Val(wd40) - 1).Cells(20).Value.ToString


        ' OleDb binds each ? by position and ignores the parameter names, so the two AddWithValue
        ' calls must stay in this order.
        Dim SQL As String = "Select * from Inelastic Where Project_Name = ? AND Col_Num = ?"
        Dim cmd As OleDbCommand = New OleDbCommand(SQL, myConn)
        cmd.Parameters.AddWithValue("?", pn)
        cmd.Parameters.AddWithValue("?", wd40)
        ' Opening an OleDbConnection that is already open throws, so every method here opens and
        ' closes myConn around each command.
        myConn.Open()

        Dim reader As OleDbDataReader = cmd.ExecuteReader()
        ' An error while reading is passed on once the reader and connection are closed, so
        ' nothing below is saved.
        Try
            With reader
                ' If several rows match, each one overwrites the locals, so the last row read
                ' wins. DBNull fields become empty strings through ToString.
                Do While .Read()
                    KA7 = reader("PA1").ToString
                    KB7 = reader("PA2").ToString
                    KC7 = reader("PA3").ToString
                    KD7 = reader("PA4").ToString
                    KE7 = reader("PA5").ToString
                    KF7 = reader("PA6").ToString
                    KG7 = reader("PA7").ToString
                    KH7 = reader("PB1").ToString
                    KI7 = reader("PB2").ToString
                    KJ7 = reader("PB3").ToString
                    KL7 = reader("PB4").ToString
                    KM7 = reader("PB5").ToString
                    KN7 = reader("PB6").ToString
                    KO7 = reader("PB7").ToString
                    KP7 = reader("M1").ToString
                    KQ7 = reader("M2").ToString
                    KR7 = reader("M3").ToString
                    KS7 = reader("M4").ToString
                    KT7 = reader("M5").ToString
                    KU7 = reader("M6").ToString
                    KV7 = reader("M7").ToString
                    KW7 = reader("Qp1").ToString
                    KX7 = reader("Qp2").ToString
                    FT7 = reader("Qp3").ToString
                    FU7 = reader("Qp4").ToString
                    FV7 = reader("Qp5").ToString
                    FW7 = reader("Qp6").ToString
                    FX7 = reader("Qp7").ToString
                    JQ4 = reader("HH").ToString
                    JV4 = reader("UU").ToString
                    JU4 = reader("ST").ToString
                    JT4 = reader("G").ToString
                    KB4 = reader("IREV4").ToString
                    IX4 = reader("NLBAR").ToString
                    LyBA4 = reader("YS").ToString
                    KC4 = reader("IREV1").ToString
                    KD4 = reader("IREV2").ToString
                    II4 = reader("YSHOOP").ToString
                    GW4 = reader("EM").ToString
                    IA4 = reader("RATIO3").ToString
                    GX4 = reader("PRC_replace").ToString
                    GY4 = reader("PHL_replace").ToString
                    HF4 = reader("SMAT31").ToString
                    IY4 = reader("NLBARB").ToString
                    HG4 = reader("SMAT33").ToString
                    IZ4 = reader("NLBARS").ToString
                    HH4 = reader("SMAT35").ToString
                    GK4 = reader("ECU").ToString
                    GL4 = reader("ESU").ToString
                    ID4 = reader("RHOOPDIA").ToString
                    IE4 = reader("RHOOPSPA").ToString
                    IQ4 = reader("STRPERIOD").ToString
                    IL4 = reader("SPLICELT").ToString
                    GN4 = reader("f1").ToString
                    JW4 = reader("f2").ToString
                    JX4 = reader("f3").ToString
                    JY4 = reader("f4").ToString
                    JZ4 = reader("f5").ToString
                    KA4 = reader("f6").ToString
                    KB44 = reader("f7").ToString
                    KC44 = reader("f8").ToString
                    KD44 = reader("f9").ToString
                    KE44 = reader("f10").ToString
                    KF44 = reader("f11").ToString
                    KG44 = reader("f12").ToString
                    KH44 = reader("f13").ToString
                    KI44 = reader("f14").ToString
                    IS4 = reader("ICHOICE3").ToString
                    IB4 = reader("VCI").ToString
                    IC4 = reader("VCF").ToString
                    ID44 = reader("VS").ToString
                    GZ4 = reader("C").ToString
                    HA4 = reader("ALFA").ToString
                    IH4 = reader("ENDI").ToString
                    KJ44 = reader("PTII").ToString
                    KK44 = reader("HCI").ToString
                    LyAT4 = reader("BCI").ToString
                    LyAW4 = reader("HBI").ToString
                    LyAV4 = reader("BBI").ToString
                    GJ4 = reader("PRESI").ToString
                    IK4 = reader("ENDJ").ToString
                    KY4 = reader("PTIJ").ToString
                    KZ4 = reader("HCJ").ToString
                    LyAX4 = reader("BCJ").ToString
                    LyBD4 = reader("HBJ").ToString
                    LyAY4 = reader("BBJ").ToString
                    GP4 = reader("PRESJ").ToString
                    LyBB4 = reader("Value1").ToString
                Loop
            End With
        Catch ex As Exception
            Throw
        Finally
            ' The reader is closed before the connection it reads from.
            reader.Close()
            myConn.Close()
        End Try


        ' The SET list holds 105 placeholders followed by the two WHERE placeholders. Its order,
        ' with PA before M, then PB, then Qp, must match updateValues exactly, because binding is
        ' positional.
        Dim sqlx As String = "UPDATE Inelastic SET Lp = ?, Jn = ?, Mn = ?, Ju = ?, Mu = ?, PRC = ?, EA = ?, JG = ?, Interaction = ?, A0 = ?, A1 = ?, A2 = ?, A3 = ?, B0 = ?, B1 = ?, B2 = ?, B3 = ?, PA1 = ?, PA2 = ?, PA3 = ?, PA4 = ?, PA5 = ?, PA6 = ?, PA7 = ?, M1 = ?, M2 = ?, M3 = ?, M4 = ?, M5 = ?, M6 = ?, M7 = ?, PB1 = ?, PB2 = ?, PB3 = ?, PB4 = ?, PB5 = ?, PB6 = ?, PB7 = ?, Qp1 = ?, Qp2 = ?, Qp3 = ?, Qp4 = ?, Qp5 = ?, Qp6 = ?, Qp7 = ?, HH = ?, UU = ?, ST = ?, G = ?, IREV4 = ?, NLBAR = ?, YS = ?, IREV1 = ?, IREV2 = ?, YSHOOP = ?, EM = ?, RATIO3 = ?, PRC_replace = ?, PHL_replace = ?, SMAT31 = ?, NLBARB = ?, SMAT33 = ?, NLBARS = ?, SMAT35 = ?, ECU = ?, ESU = ?, RHOOPDIA = ?, RHOOPSPA = ?, STRPERIOD = ?, SPLICELT = ?, f1 = ?, f2 = ?, f3 = ?, f4 = ?, f5 = ?, f6 = ?, f7 = ?, f8 = ?, f9 = ?, f10 = ?, f11 = ?, f12 = ?, f13 = ?, f14 = ?, ICHOICE3 = ?, VCI = ?, VCF = ?, VS = ?, C = ?, ALFA = ?, ENDI = ?, PTII = ?, HCI = ?, BCI = ?, HBI = ?, BBI = ?, PRESI = ?, ENDJ = ?, PTIJ = ?, HCJ = ?, BCJ = ?, HBJ = ?, BBJ = ?, PRESJ = ?, Value1 = ? Where Project_Name = ? AND Col_Num = ?"
        ' The entries follow the SET order: 17 grid values, 28 PA/M/PB/Qp values, 25 from HH to
        ' SPLICELT, f1 to f14, ICHOICE3 to ALFA, the seven I-end values, the seven J-end values
        ' and Value1.
        Dim updateValues() As String = {DD7, DE7, DF7, DG7, DH7, DI7, DJ7, DK7, DL7, DM7, DN7, DO7, DR7, DS7, DT7, DU7, DV7,
            KA7, KB7, KC7, KD7, KE7, KF7, KG7,
            KP7, KQ7, KR7, KS7, KT7, KU7, KV7,
            KH7, KI7, KJ7, KL7, KM7, KN7, KO7,
            KW7, KX7, FT7, FU7, FV7, FW7, FX7,
            JQ4, JV4, JU4, JT4, KB4, IX4, LyBA4, KC4, KD4, II4, GW4, IA4, GX4, GY4, HF4, IY4, HG4, IZ4, HH4, GK4, GL4, ID4, IE4, IQ4, IL4,
            GN4, JW4, JX4, JY4, JZ4, KA4, KB44, KC44, KD44, KE44, KF44, KG44, KH44, KI44,
            IS4, IB4, IC4, ID44, GZ4, HA4,
            IH4, KJ44, KK44, LyAT4, LyAW4, LyAV4, GJ4,
            IK4, KY4, KZ4, LyAX4, LyBD4, LyAY4, GP4,
            LyBB4}
        Dim cmdx As OleDbCommand = New OleDbCommand(sqlx, myConn)
        cmdx.CommandType = CommandType.Text
        ' Each Nothing becomes an empty string, so every placeholder receives a string and no
        ' parameter is left null.
        For Each updateValue As String In updateValues
            cmdx.Parameters.AddWithValue("?", If(updateValue, ""))
        Next
        cmdx.Parameters.AddWithValue("?", pn)
        ' Matching on CStr(Val(wd40)), for example "3", makes this first statement rewrite the
        ' source column's own row with its grid values plus its stored fields.
        cmdx.Parameters.AddWithValue("?", CStr(Val(wd40)))
        myConn.Open()
        cmdx.ExecuteNonQuery()
        myConn.Close()

        ' A second command with the same SQL and values is used because cmdx already holds its
        ' bound parameters. Only Col_Num differs: it is TextBox68.Text, so the current column
        ' receives the source column's record.
        Dim cmd1 As OleDbCommand = New OleDbCommand(sqlx, myConn)
        cmd1.CommandType = CommandType.Text
        For Each updateValue As String In updateValues
            cmd1.Parameters.AddWithValue("?", If(updateValue, ""))
        Next
        cmd1.Parameters.AddWithValue("?", pn)
        cmd1.Parameters.AddWithValue("?", TextBox68.Text)
        myConn.Open()
        cmd1.ExecuteNonQuery()
        myConn.Close()
    End Sub

    ''' <summary>
    ''' Saves 24 fields from the form's controls into the row for project pn and the current column.
    ''' The other fields of that row are not touched. Like InelasticUpdate1, it needs myConn closed
    ''' on entry.
    ''' </summary>
    Private Sub InelasticUpdate2()
        pn = Me.Text
        ' wd30 is the current column held in TextBox68, so this writes that column of project
        ' pn.
        Dim wd30 As Integer = CInt(Val(TextBox68.Text))

        Dim JV37 As String = Nothing
        Dim JW37 As String = Nothing
        Dim JX37 As String = Nothing
        Dim JY37 As String = Nothing
        Dim KA37 As String = Nothing
        Dim KH37 As String = Nothing
        Dim KK37 As String = Nothing
        Dim KQ37 As String = Nothing
        Dim KT37 As String = Nothing
        Dim KU37 As String = Nothing
        Dim KW37 As String = Nothing
        Dim KX37 As String = Nothing

        Dim JZ37 As String = Nothing
        Dim KB37 As String = Nothing
        Dim KC37 As String = Nothing
        Dim KD37 As String = Nothing
        Dim KL37 As String = Nothing
        Dim KN37 As String = Nothing
        Dim KO37 As String = Nothing
        Dim KR37 As String = Nothing
        Dim KS37 As String = Nothing
        Dim KT137 As String = Nothing
        Dim KU137 As String = Nothing
        Dim KV137 As String = Nothing

        JV37 = TextBox43.Text
        JW37 = TextBox44.Text
        JX37 = TextBox45.Text
        JY37 = TextBox46.Text
        KA37 = TextBox47.Text
        KH37 = TextBox48.Text
        KK37 = TextBox49.Text
        KQ37 = ComboBox4.Text
        KT37 = TextBox50.Text
        KU37 = TextBox51.Text
        KW37 = TextBox66.Text
        KX37 = TextBox67.Text

        JZ37 = F1TextBox.Text
        KB37 = F2TextBox.Text
        KC37 = F3TextBox.Text
        KD37 = F4TextBox.Text
        KN37 = ComboBox7.Text
        KL37 = F5TextBox.Text
        KO37 = F8TextBox.Text
        KR37 = F9TextBox.Text
        KS37 = F10TextBox.Text
        KT137 = F11TextBox.Text
        KU137 = ComboBox8.Text
        KV137 = F12TextBox.Text

        Dim sqlx As String = "UPDATE Inelastic SET Jn = ?, Mn = ?, Ju = ?, Mu = ?, PRC = ?, EA = ?, JG = ?, Interaction = ?, A0 = ?, A1 = ?, A2 = ?, A3 = ?, f1 = ?, f2 = ?, f3 = ?, f4 = ?, f5 = ?, f7 = ?, f8 = ?, f9 = ?, f10 = ?, f11 = ?, f12 = ?, f14 = ? Where Project_Name = ? AND Col_Num = ?"
        ' TextBox43 to TextBox49 map to Jn through JG, ComboBox4 to Interaction, and TextBox50,
        ' 51, 66 and 67 to A0 to A3. F1 to F5 map to f1 to f5, ComboBox7 to f7, F8 to F12 to f8 to
        ' f12, and ComboBox8 to f14, while f6 and f13 are not written. KV137 comes before KU137 so
        ' that ComboBox8's value lands on f14.
        Dim updateValues() As String = {JV37, JW37, JX37, JY37, KA37, KH37, KK37, KQ37, KT37, KU37, KW37, KX37,
            JZ37, KB37, KC37, KD37, KL37, KN37, KO37, KR37, KS37, KT137, KV137, KU137}

        Dim cmdx As OleDbCommand = New OleDbCommand(sqlx, myConn)
        cmdx.CommandType = CommandType.Text
        For Each updateValue As String In updateValues
            cmdx.Parameters.AddWithValue("?", If(updateValue, ""))
        Next
        cmdx.Parameters.AddWithValue("?", pn)
        ' wd30 passed back through ToString matches the Col_Num text form used elsewhere, for
        ' example "2".
        cmdx.Parameters.AddWithValue("?", wd30.ToString)
        myConn.Open()
        cmdx.ExecuteNonQuery()
        myConn.Close()
    End Sub

#End Region

    ''' <summary>
    ''' Asks for a source column and copies its inelastic record onto the column shown in TextBox68,
    ''' then reloads the grid for project pn.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pn = Me.Text

        ' The combo box is cleared first, so repeated clicks do not pile up duplicate entries.
        Dialog33.ComboBox1.Items.Clear()
        Dim wd45, wd45k, wd46 As Integer
        wd45 = 1
        ' The item is added before the test runs, so the list gets 1, 2, 3 and 4. After 4 is
        ' added, wd45 becomes 5 and the loop stops.
        Do
            Dialog33.ComboBox1.Items.Add(wd45)
            wd45 = wd45 + 1
            wd45k = wd45
        Loop While wd45k <= 4
        Dialog33.ComboBox1.SelectedIndex = 0
        Dialog33.Text = Me.Text
        Dialog33.ShowDialog()
        ' The selection is read before DialogResult is checked, but it is used only on OK.
        wd45 = Val(Dialog33.ComboBox1.Text)
        If Dialog33.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Copying a column onto itself is refused and nothing is written. The comparison is
            ' numeric, so the text "2" matches a TextBox68 value of 2.
            If wd45 = Val(TextBox68.Text) Then
                MsgBox("                            Please select another column number !                               ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                Exit Sub
            Else
                ' The current grid row index is saved because the refill below rebinds the grid
                ' and resets its current cell.
                wd46 = Me.InelasticDataGridView.CurrentRow.Index
                ' Form fields are saved to the current column first. InelasticUpdate1 then writes
                ' the source values over that column, so for every field both statements set, the
                ' source column's value is the one that remains.
                InelasticUpdate2()
                InelasticUpdate1()
                ' The refill reloads all of the project's rows, so the grid shows the copied
                ' values and the order InelasticUpdate1 relies on.
                Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
                ' The previous row index is reselected at its first cell. This works only if the
                ' refilled grid still has at least that many rows.
                Me.InelasticDataGridView.CurrentCell = Me.InelasticDataGridView.Rows(wd46).Cells(0)
            End If
        End If
    End Sub

End Class
