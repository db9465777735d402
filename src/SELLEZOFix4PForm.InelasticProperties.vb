' Copies the inelastic analysis properties of one column number onto the current column for the
' project named in the form caption, using an Access table through OleDb. The Copy handler asks
' for a source column in Dialog33 and refuses the current column. It then calls InelasticUpdate2
' to save the form's entry fields into the row for column 1, and InelasticUpdate1 to copy the
' source row into the current one, before refilling the grid. All methods share the project name
' pn and the connection myConn, which is opened and closed around each command. A separate button
' opens Dialog42 and can enable GroupBox2 depending on the frame type chosen in ComboBox4.
Imports System.Data.OleDb

Partial Public Class SELLEZOFix4PForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows Dialog42 modally, seeded with this form's TextBox46 and TextBox48 values and caption;
    ''' nothing is copied back from the dialog here.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        'SELLEZO design input B1
        Dialog42.TextBox46.Text = TextBox46.Text
        Dialog42.TextBox48.Text = TextBox48.Text
        Dialog42.Text = Text
        Dialog42.ShowDialog()
        ' After OK, GroupBox2 is enabled only when ComboBox4's second entry (index 1) is selected.
        ' Any other choice, or a cancelled dialog, leaves GroupBox2 as it was, since no branch
        ' disables it.
        If Dialog42.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim xter As String = Nothing
            If ComboBox4.SelectedIndex = 1 Then
                xter = "1"    'Ordinary Moment Frame
            End If
            If xter = "1" Then
                GroupBox2.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies one column's row of the Inelastic table onto the current column's row for project pn.
    ''' The source column number is the text picked in Dialog33.ComboBox1, so this must run after
    ''' that dialog has been confirmed. Values Lp through B3 come from the grid and every other
    ''' field from the database row. The same set is written first to the source row and then to the
    ''' row whose Col_Num is TextBox68.Text.
    ''' </summary>
    Private Sub InelasticUpdate1()

        'UPDATE INELASTIC TABLE 1 (PART 1)

        pn = Text
        ' x1 holds the chosen source column as text, e.g. "3"; it indexes the grid and keys both
        ' the read and the first update.
        Dim x1 As String = Dialog33.ComboBox1.Text
        ' Each String holds one field value; the names carry no meaning, and their pairing with
        ' table fields is fixed only by the read block and the argument order further down.
        Dim x2, x3, x4, x5, x8, x9, x10 As String
        Dim xxx, xxx1, xxx2, xxx3, xxx4, xxx5, xxx6, xxx7, xxx8, xxx9 As String
        Dim yy1, yy3, yy4, yy5, yy6, yy7, yy8, yy10, yy11 As String
        Dim yy13, yy14, yy15, yy16, yy17, yy18, yy19, yy20, yy21, yy22, yy23, yy24 As String
        Dim yy27, yy28, yy29, yy30, yy31, yy32, yy34, yy35, yy38, yy39, yy40, yy41, yy42 As String
        Dim yy47, yy48, yy49, yy50, yy51, yy52, yy53, yy55, yy56, yy63 As String
        Dim yy69, yy70, yy71, yy72, yy73, yy82, yy83, yy84, yy85, yy86, yy89 As String
        Dim yy92, yy93, yy94, yy98, yy99, yy100, yy101, yy102, yy103, yy104, yy105, yy106 As String
        Dim yy107, yy108, yy109, yy110, yy111, yy112, yy113, yy114, yy115, yy116, yy117 As String
        Dim yy118, yy119, yy120, yy121 As String
        Dim a, b, c, d, f, g As String
        Dim cmd11 As OleDbCommand

        ' Grid row Val(x1) - 1 is taken as the source column's row, so the grid must list columns
        ' in Col_Num order starting at 1; for x1 = "3", row index 2 is read. Cells 4 through 20
        ' hold, in order, the values later written to Lp, Jn, Mn, Ju, Mu, PRC, EA, JG,
        ' Interaction, A0 to A3 and B0 to B3.
        x2 = InelasticDataGridView.Rows(Val(x1) - 1).Cells(4).Value.ToString
        yy93 = InelasticDataGridView.Rows(Val(x1) - 1).Cells(5).Value.ToString
        yy3 = InelasticDataGridView.Rows(Val(x1) - 1).Cells(6).Value.ToString
        yy99 = InelasticDataGridView.Rows(Val(x1) - 1).Cells(7).Value.ToString
        yy34 = InelasticDataGridView.Rows(Val(x1) - 1).Cells(8).Value.ToString
        yy4 = InelasticDataGridView.Rows(Val(x1) - 1).Cells(9).Value.ToString
        x8 = InelasticDataGridView.Rows(Val(x1) - 1).Cells(10).Value.ToString
        yy94 = InelasticDataGridView.Rows(Val(x1) - 1).Cells(11).Value.ToString
        yy98 = InelasticDataGridView.Rows(Val(x1) - 1).Cells(12).Value.ToString
        yy22 = InelasticDataGridView.Rows(Val(x1) - 1).Cells(13).Value.ToString
        yy23 = InelasticDataGridView.Rows(Val(x1) - 1).Cells(14).Value.ToString
        yy24 = InelasticDataGridView.Rows(Val(x1) - 1).Cells(15).Value.ToString
        yy21 = InelasticDataGridView.Rows(Val(x1) - 1).Cells(16).Value.ToString
        yy13 = InelasticDataGridView.Rows(Val(x1) - 1).Cells(17).Value.ToString
        yy15 = InelasticDataGridView.Rows(Val(x1) - 1).Cells(18).Value.ToString
        yy14 = InelasticDataGridView.Rows(Val(x1) - 1).Cells(19).Value.ToString
        yy16 = InelasticDataGridView.Rows(Val(x1) - 1).Cells(20).Value.ToString

        Dim cmd10 As OleDbCommand
        Dim dr10 As OleDbDataReader

        ' Fetches every stored field of the source row. The question marks are bound by position,
        ' so the project name must be added before the column number.
        Dim qqq As String = "Select * from Inelastic Where Project_Name = ? AND Col_Num = ?"
        cmd10 = New OleDbCommand(qqq, myConn)
        AddTextParameters(cmd10, pn, x1)

        ' The connection is opened only for this read and closed in the Finally block, since each
        ' later command reopens it.
        myConn.Open()
        dr10 = cmd10.ExecuteReader()
        Try
            ' If several rows match, the last one read supplies the values; if none match, the
            ' variables filled here stay Nothing and are later written as empty strings by
            ' AddTextParameters. Any exception raised while reading is caught without action, so
            ' execution continues to the updates with whatever values were read before it.
            While dr10.Read()
                yy8 = dr10("PA1").ToString
                yy17 = dr10("PA2").ToString
                yy18 = dr10("PA3").ToString
                yy19 = dr10("PA4").ToString
                yy20 = dr10("PA5").ToString
                yy31 = dr10("PA6").ToString
                yy32 = dr10("PA7").ToString
                xxx2 = dr10("PB1").ToString
                xxx5 = dr10("PB2").ToString
                xxx4 = dr10("PB3").ToString
                xxx6 = dr10("PB4").ToString
                x3 = dr10("PB5").ToString
                x4 = dr10("PB6").ToString
                x5 = dr10("PB7").ToString
                yy30 = dr10("M1").ToString
                yy29 = dr10("M2").ToString
                yy28 = dr10("M3").ToString
                yy27 = dr10("M4").ToString
                yy7 = dr10("M5").ToString
                yy6 = dr10("M6").ToString
                yy5 = dr10("M7").ToString
                yy47 = dr10("Qp1").ToString
                yy48 = dr10("Qp2").ToString
                yy49 = dr10("Qp3").ToString
                yy50 = dr10("Qp4").ToString
                yy51 = dr10("Qp5").ToString
                yy52 = dr10("Qp6").ToString
                yy53 = dr10("Qp7").ToString
                yy42 = dr10("HH").ToString
                yy1 = dr10("UU").ToString
                yy101 = dr10("ST").ToString
                yy100 = dr10("G").ToString
                yy102 = dr10("IREV4").ToString
                yy103 = dr10("NLBAR").ToString
                yy104 = dr10("YS").ToString
                yy105 = dr10("IREV1").ToString
                yy106 = dr10("IREV2").ToString
                yy107 = dr10("YSHOOP").ToString
                yy108 = dr10("EM").ToString
                yy109 = dr10("RATIO3").ToString
                yy110 = dr10("PRC_replace").ToString
                yy111 = dr10("PHL_replace").ToString
                yy112 = dr10("SMAT31").ToString
                yy113 = dr10("NLBARB").ToString
                yy114 = dr10("SMAT33").ToString
                yy115 = dr10("NLBARS").ToString
                yy116 = dr10("SMAT35").ToString
                yy118 = dr10("ECU").ToString
                yy117 = dr10("ESU").ToString
                yy120 = dr10("RHOOPDIA").ToString
                yy119 = dr10("RHOOPSPA").ToString
                yy35 = dr10("STRPERIOD").ToString
                yy121 = dr10("SPLICELT").ToString
                yy69 = dr10("f1").ToString
                yy70 = dr10("f2").ToString
                x9 = dr10("f3").ToString
                yy56 = dr10("f4").ToString
                yy55 = dr10("f5").ToString
                yy63 = dr10("f6").ToString
                yy83 = dr10("f7").ToString
                yy84 = dr10("f8").ToString
                yy39 = dr10("f9").ToString
                yy40 = dr10("f10").ToString
                yy41 = dr10("f11").ToString
                yy86 = dr10("f12").ToString
                yy89 = dr10("f13").ToString
                yy85 = dr10("f14").ToString
                yy38 = dr10("ICHOICE3").ToString
                yy71 = dr10("VCI").ToString
                yy72 = dr10("VCF").ToString
                yy73 = dr10("VS").ToString
                yy82 = dr10("C").ToString
                x10 = dr10("ALFA").ToString
                xxx9 = dr10("ENDI").ToString
                yy10 = dr10("PTII").ToString
                a = dr10("HCI").ToString
                xxx1 = dr10("BCI").ToString
                b = dr10("HBI").ToString
                xxx3 = dr10("BBI").ToString
                c = dr10("PRESI").ToString
                xxx8 = dr10("ENDJ").ToString
                yy11 = dr10("PTIJ").ToString
                d = dr10("HCJ").ToString
                xxx7 = dr10("BCJ").ToString
                f = dr10("HBJ").ToString
                xxx = dr10("BBJ").ToString
                g = dr10("PRESJ").ToString
                yy92 = dr10("Value1").ToString
            End While
        Catch ex As Exception
        Finally
            dr10.Close()
            myConn.Close()
        End Try

        ' Rewrites the source row with the combined values, so grid edits to Lp through B3 reach
        ' the database for that column too. The SET list has 105 placeholders followed by the two
        ' in the Where clause, and their order must stay identical to the argument order given to
        ' AddTextParameters.
        Dim ww As String = "UPDATE Inelastic SET Lp = ?, " &
                           "Jn = ?, " &
                           "Mn = ?, " &
                           "Ju = ?, " &
                           "Mu = ?, " &
                           "PRC = ?, " &
                           "EA = ?, " &
                           "JG = ?, " &
                           "Interaction = ?, " &
                           "A0 = ?, " &
                           "A1 = ?, " &
                           "A2 = ?, " &
                           "A3 = ?, " &
                           "B0 = ?, " &
                           "B1 = ?, " &
                           "B2 = ?, " &
                           "B3 = ?, " &
                           "PA1 = ?, " &
                           "PA2 = ?, " &
                           "PA3 = ?, " &
                           "PA4 = ?, " &
                           "PA5 = ?, " &
                           "PA6 = ?, " &
                           "PA7 = ?, " &
                           "M1 = ?, " &
                           "M2 = ?, " &
                           "M3 = ?, " &
                           "M4 = ?, " &
                           "M5 = ?, " &
                           "M6 = ?, " &
                           "M7 = ?, " &
                           "PB1 = ?, " &
                           "PB2 = ?, " &
                           "PB3 = ?, " &
                           "PB4 = ?, " &
                           "PB5 = ?, " &
                           "PB6 = ?, " &
                           "PB7 = ?, " &
                           "Qp1 = ?, " &
                           "Qp2 = ?, " &
                           "Qp3 = ?, " &
                           "Qp4 = ?, " &
                           "Qp5 = ?, " &
                           "Qp6 = ?, " &
                           "Qp7 = ?, " &
                           "HH = ?, " &
                           "UU = ?, " &
                           "ST = ?, " &
                           "G = ?, " &
                           "IREV4 = ?, " &
                           "NLBAR = ?, " &
                           "YS = ?, " &
                           "IREV1 = ?, " &
                           "IREV2 = ?, " &
                           "YSHOOP = ?, " &
                           "EM = ?, " &
                           "RATIO3 = ?, " &
                           "PRC_replace = ?, " &
                           "PHL_replace = ?, " &
                           "SMAT31 = ?, " &
                           "NLBARB = ?, " &
                           "SMAT33 = ?, " &
                           "NLBARS = ?, " &
                           "SMAT35 = ?, " &
                           "ECU = ?, " &
                           "ESU = ?, " &
                           "RHOOPDIA = ?, " &
                           "RHOOPSPA = ?, " &
                           "STRPERIOD = ?, " &
                           "SPLICELT = ?, " &
                           "f1 = ?, " &
                           "f2 = ?, " &
                           "f3 = ?, " &
                           "f4 = ?, " &
                           "f5 = ?, " &
                           "f6 = ?, " &
                           "f7 = ?, " &
                           "f8 = ?, " &
                           "f9 = ?, " &
                           "f10 = ?, " &
                           "f11 = ?, " &
                           "f12 = ?, " &
                           "f13 = ?, " &
                           "f14 = ?, " &
                           "ICHOICE3 = ?, " &
                           "VCI = ?, " &
                           "VCF = ?, " &
                           "VS = ?, " &
                           "C = ?, " &
                           "ALFA = ?, " &
                           "ENDI = ?, " &
                           "PTII = ?, " &
                           "HCI = ?, " &
                           "BCI = ?, " &
                           "HBI = ?, " &
                           "BBI = ?, " &
                           "PRESI = ?, " &
                           "ENDJ = ?, " &
                           "PTIJ = ?, " &
                           "HCJ = ?, " &
                           "BCJ = ?, " &
                           "HBJ = ?, " &
                           "BBJ = ?, " &
                           "PRESJ = ?, " &
                           "Value1 = ? " &
                            "Where Project_Name = ? AND Col_Num = ?"

        ' CommandType.Text marks the statement as plain SQL whose question marks are filled
        ' positionally.
        cmd11 = New OleDbCommand(ww, myConn)
        cmd11.CommandType = CommandType.Text
        ' Arguments follow the SET order one to one, but the variable names do not (M1 receives
        ' yy30 and M7 receives yy5), so reordering either list writes values into the wrong
        ' fields. The final key CStr(Val(x1)) turns the combo text into a number and back, so " 3"
        ' becomes "3".
        AddTextParameters(cmd11, x2, yy93, yy3, yy99, yy34, yy4, x8, yy94, yy98,
                          yy22, yy23, yy24, yy21, yy13, yy15, yy14, yy16,
                          yy8, yy17, yy18, yy19, yy20, yy31, yy32,
                          yy30, yy29, yy28, yy27, yy7, yy6, yy5,
                          xxx2, xxx5, xxx4, xxx6, x3, x4, x5,
                          yy47, yy48, yy49, yy50, yy51, yy52, yy53,
                          yy42, yy1, yy101, yy100, yy102, yy103, yy104, yy105, yy106, yy107, yy108,
                          yy109, yy110, yy111, yy112, yy113, yy114, yy115, yy116, yy118, yy117,
                          yy120, yy119, yy35, yy121,
                          yy69, yy70, x9, yy56, yy55, yy63, yy83, yy84, yy39, yy40, yy41, yy86, yy89, yy85,
                          yy38, yy71, yy72, yy73, yy82, x10,
                          xxx9, yy10, a, xxx1, b, xxx3, c,
                          xxx8, yy11, d, xxx7, f, xxx, g,
                          yy92, pn, CStr(Val(x1)))
        ' The Finally block closes the connection even when ExecuteNonQuery throws; the exception
        ' itself is not caught here, so it reaches the caller and the second update is skipped.
        myConn.Open()
        Try
            cmd11.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try

        'Update current column in inelastic table

        Dim s1 As String = "UPDATE Inelastic SET Lp = ?, " &
                           "Jn = ?, " &
                           "Mn = ?, " &
                           "Ju = ?, " &
                           "Mu = ?, " &
                           "PRC = ?, " &
                           "EA = ?, " &
                           "JG = ?, " &
                           "Interaction = ?, " &
                           "A0 = ?, " &
                           "A1 = ?, " &
                           "A2 = ?, " &
                           "A3 = ?, " &
                           "B0 = ?, " &
                           "B1 = ?, " &
                           "B2 = ?, " &
                           "B3 = ?, " &
                           "PA1 = ?, " &
                           "PA2 = ?, " &
                           "PA3 = ?, " &
                           "PA4 = ?, " &
                           "PA5 = ?, " &
                           "PA6 = ?, " &
                           "PA7 = ?, " &
                           "M1 = ?, " &
                           "M2 = ?, " &
                           "M3 = ?, " &
                           "M4 = ?, " &
                           "M5 = ?, " &
                           "M6 = ?, " &
                           "M7 = ?, " &
                           "PB1 = ?, " &
                           "PB2 = ?, " &
                           "PB3 = ?, " &
                           "PB4 = ?, " &
                           "PB5 = ?, " &
                           "PB6 = ?, " &
                           "PB7 = ?, " &
                           "Qp1 = ?, " &
                           "Qp2 = ?, " &
                           "Qp3 = ?, " &
                           "Qp4 = ?, " &
                           "Qp5 = ?, " &
                           "Qp6 = ?, " &
                           "Qp7 = ?, " &
                           "HH = ?, " &
                           "UU = ?, " &
                           "ST = ?, " &
                           "G = ?, " &
                           "IREV4 = ?, " &
                           "NLBAR = ?, " &
                           "YS = ?, " &
                           "IREV1 = ?, " &
                           "IREV2 = ?, " &
                           "YSHOOP = ?, " &
                           "EM = ?, " &
                           "RATIO3 = ?, " &
                           "PRC_replace = ?, " &
                           "PHL_replace = ?, " &
                           "SMAT31 = ?, " &
                           "NLBARB = ?, " &
                           "SMAT33 = ?, " &
                           "NLBARS = ?, " &
                           "SMAT35 = ?, " &
                           "ECU = ?, " &
                           "ESU = ?, " &
                           "RHOOPDIA = ?, " &
                           "RHOOPSPA = ?, " &
                           "STRPERIOD = ?, " &
                           "SPLICELT = ?, " &
                           "f1 = ?, " &
                           "f2 = ?, " &
                           "f3 = ?, " &
                           "f4 = ?, " &
                           "f5 = ?, " &
                           "f6 = ?, " &
                           "f7 = ?, " &
                           "f8 = ?, " &
                           "f9 = ?, " &
                           "f10 = ?, " &
                           "f11 = ?, " &
                           "f12 = ?, " &
                           "f13 = ?, " &
                           "f14 = ?, " &
                           "ICHOICE3 = ?, " &
                           "VCI = ?, " &
                           "VCF = ?, " &
                           "VS = ?, " &
                           "C = ?, " &
                           "ALFA = ?, " &
                           "ENDI = ?, " &
                           "PTII = ?, " &
                           "HCI = ?, " &
                           "BCI = ?, " &
                           "HBI = ?, " &
                           "BBI = ?, " &
                           "PRESI = ?, " &
                           "ENDJ = ?, " &
                           "PTIJ = ?, " &
                           "HCJ = ?, " &
                           "BCJ = ?, " &
                           "HBJ = ?, " &
                           "BBJ = ?, " &
                           "PRESJ = ?, " &
                           "Value1 = ? " &
                            "Where Project_Name = ? AND Col_Num = ?"


        ' Same statement and values as the first update, now keyed by TextBox68.Text, the current
        ' column number; this second write is the actual copy into the current column.
        cmd11 = New OleDbCommand(s1, myConn)
        cmd11.CommandType = CommandType.Text
        ' Only the last argument differs from the first update's list, so both lists must be
        ' changed together when a field is added.
        AddTextParameters(cmd11, x2, yy93, yy3, yy99, yy34, yy4, x8, yy94, yy98,
                          yy22, yy23, yy24, yy21, yy13, yy15, yy14, yy16,
                          yy8, yy17, yy18, yy19, yy20, yy31, yy32,
                          yy30, yy29, yy28, yy27, yy7, yy6, yy5,
                          xxx2, xxx5, xxx4, xxx6, x3, x4, x5,
                          yy47, yy48, yy49, yy50, yy51, yy52, yy53,
                          yy42, yy1, yy101, yy100, yy102, yy103, yy104, yy105, yy106, yy107, yy108,
                          yy109, yy110, yy111, yy112, yy113, yy114, yy115, yy116, yy118, yy117,
                          yy120, yy119, yy35, yy121,
                          yy69, yy70, x9, yy56, yy55, yy63, yy83, yy84, yy39, yy40, yy41, yy86, yy89, yy85,
                          yy38, yy71, yy72, yy73, yy82, x10,
                          xxx9, yy10, a, xxx1, b, xxx3, c,
                          xxx8, yy11, d, xxx7, f, xxx, g,
                          yy92, pn, TextBox68.Text)

        myConn.Open()

        cmd11.ExecuteNonQuery()
        myConn.Close()

    End Sub

    ''' <summary>
    ''' Saves the form's entry controls into the Inelastic row with Col_Num 1 for project pn,
    ''' whichever column is current. Only Jn to A3 and f1 to f14 except f6 and f13 are written. Lp,
    ''' B0 to B3 and all other fields in that row keep their stored values.
    ''' </summary>
    Private Sub InelasticUpdate2()

        'UPDATE INELASTIC TABLE 1 (PART 2)

        pn = Text
        Dim a, b, c, d, e As String
        Dim yy11 As String
        Dim cmd1 As OleDbCommand

        ' g fixes the target row at column 1; its string form "1" is passed as the Col_Num
        ' parameter.
        Dim g As Integer = 1

        Dim b1, b2, b3, b4, b5, b6, b7, b8, b9, b10, b11, b12, b13, b14 As String
        Dim yy As String = Nothing
        b9 = Nothing
        b12 = Nothing
        b14 = Nothing
        Dim yy1 As String = Nothing
        Dim yy2 As String = Nothing
        Dim yy3 As String = Nothing
        a = Nothing
        b13 = Nothing
        b = Nothing
        c = Nothing
        d = Nothing
        e = Nothing
        b7 = Nothing
        b6 = Nothing
        b8 = Nothing
        b10 = Nothing
        b11 = Nothing
        b5 = Nothing
        b2 = Nothing
        b3 = Nothing
        b4 = Nothing
        b1 = Nothing

        ' Each variable takes the text of one control. Which field it reaches is set by its
        ' position in the argument list below, not by its name; e.g. b9 from TextBox44 goes to Mn
        ' and b13 from ComboBox4 goes to Interaction.
        b1 = TextBox43.Text
        b9 = TextBox44.Text
        b12 = TextBox45.Text
        b14 = TextBox46.Text
        yy = TextBox47.Text
        yy1 = TextBox48.Text
        yy2 = TextBox49.Text
        b13 = ComboBox4.Text
        a = TextBox50.Text
        b = TextBox51.Text
        c = TextBox66.Text
        d = TextBox67.Text
        b7 = F1TextBox.Text
        b6 = F2TextBox.Text
        b8 = F3TextBox.Text
        b10 = F4TextBox.Text
        ' b11 from ComboBox7 is written to f7, and yy11 from ComboBox8 further down goes to f14;
        ' both store the displayed combo text rather than an index.
        b11 = ComboBox7.Text
        b5 = F5TextBox.Text
        b2 = F8TextBox.Text
        b3 = F9TextBox.Text
        b4 = F10TextBox.Text
        e = F11TextBox.Text
        yy11 = ComboBox8.Text
        yy3 = F12TextBox.Text

        ' Twelve property fields and twelve f fields come first, then the two key placeholders; f6
        ' and f13 are absent, so their stored values survive.
        Dim ww2 As String = "UPDATE Inelastic SET " &
                            "Jn = ?, " &
                            "Mn = ?, " &
                            "Ju = ?, " &
                            "Mu = ?, " &
                            "PRC = ?, " &
                            "EA = ?, " &
                            "JG = ?, " &
                            "Interaction = ?, " &
                            "A0 = ?, " &
                            "A1 = ?, " &
                            "A2 = ?, " &
                            "A3 = ?, " &
                            "f1 = ?, " &
                            "f2 = ?, " &
                            "f3 = ?, " &
                            "f4 = ?, " &
                            "f5 = ?, " &
                            "f7 = ?, " &
                            "f8 = ?, " &
                            "f9 = ?, " &
                            "f10 = ?, " &
                            "f11 = ?, " &
                            "f12 = ?, " &
                            "f14 = ? " &
                            "Where Project_Name = ? AND Col_Num = ?"


        cmd1 = New OleDbCommand(ww2, myConn)
        cmd1.CommandType = CommandType.Text
        ' The order pairs with the SET list. b7, b6, b8, b10 and b5 fill f1 to f5 from F1TextBox
        ' to F5TextBox, then b11, b2, b3, b4, e, yy3 and yy11 fill f7 to f12 and f14.
        AddTextParameters(cmd1, b1, b9, b12, b14, yy, yy1, yy2, b13, a, b, c, d,
                          b7, b6, b8, b10, b5, b11, b2, b3, b4, e, yy3, yy11,
                          pn, g.ToString)

        ' The connection is opened and closed directly around this single command.
        myConn.Open()

        cmd1.ExecuteNonQuery()
        myConn.Close()

    End Sub

    ''' <summary>
    ''' Adds each string as a parameter in call order. OleDb binds "?" placeholders by position, so
    ''' the repeated name "?" does not matter and argument order alone decides which field each
    ''' value reaches.
    ''' </summary>
    Private Sub AddTextParameters(ByVal cmd As OleDbCommand, ByVal ParamArray values As String())
        For Each v As String In values
            ' A Nothing value is replaced by an empty string, so fields left unread are stored as
            ' empty text rather than null.
            cmd.Parameters.AddWithValue("?", If(v, ""))
        Next
    End Sub

    ''' <summary>
    ''' Copy handler. It offers column numbers 1 to 4 in Dialog33 and copies the chosen column's
    ''' inelastic data onto the current column held in TextBox68. It then reloads the grid and
    ''' reselects the row that was current.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) ' Copy
        pn = Text

        ' The list is rebuilt on each click so repeated use does not duplicate entries, and the
        ' first entry is preselected so the dialog returns a column number.
        Dialog33.ComboBox1.Items.Clear()

        For qqq = 1 To 4
            Dialog33.ComboBox1.Items.Add(qqq)
        Next

        Dialog33.ComboBox1.SelectedIndex = 0
        Dialog33.Text = Text

        Dialog33.ShowDialog()
        ' Val converts the combo text, e.g. "2" to 2, for comparison with the current column
        ' number in TextBox68.
        Dim x1 As Integer = Val(Dialog33.ComboBox1.Text)
        If Dialog33.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Copying a column onto itself is refused with a message, and nothing is written.
            If x1 = Val(TextBox68.Text) Then
                MsgBox("                            Please select another column number !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' x1 is reused to remember the grid's current row index, so the same row can be
            ' selected again after the refill.
            x1 = Me.InelasticDataGridView.CurrentRow.Index
            ' InelasticUpdate2 runs first. When the source is column 1, the f fields that
            ' InelasticUpdate1 reads from the database already carry the form's entries, while Jn
            ' to A3 still come from the grid, which is refilled only afterwards.
            InelasticUpdate2()
            InelasticUpdate1()
            ' Reloads the Inelastic rows for project pn so the grid shows both updated rows.
            Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
            ' Restores the selection to the remembered row index, on its first cell.
            InelasticDataGridView.CurrentCell = InelasticDataGridView.Rows(x1).Cells(0)
        End If

    End Sub

End Class
