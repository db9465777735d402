' Copies inelastic-property records between column numbers of one project in the "Inelastic" table
' of an OleDb database, and shows a related dialog. Each row is keyed by Project_Name, which is
' taken from the form caption, and by Col_Num. Button12_Click asks for a source column between 1
' and 4 through Dialog33. It then saves the form's edited fields into column 1 with
' InelasticUpdate2 and refills the grid. InelasticUpdate1 then merges grid values with database
' values for the chosen column and writes the result both to that column and to the column shown
' in TextBox68. Every statement shares the form's myConn connection, which each step opens and
' closes around its own command.
Imports System.Data.OleDb
Partial Public Class SELLEZOFix4PDHForm


    ''' <summary>
    ''' Passes TextBox46, TextBox48 and the form caption to Dialog42 and waits for it modally.
    ''' GroupBox2 is enabled only when the dialog returns OK and ComboBox4's second item (index 1)
    ''' is selected. No path here disables the group box again.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dialog42.TextBox46.Text = TextBox46.Text
        Dialog42.TextBox48.Text = TextBox48.Text
        Dialog42.Text = Me.Text


        Dialog42.ShowDialog()

        If Dialog42.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim Interaction As String

            Interaction = Nothing

            ' Interaction is only a flag here. For any index other than 1 it stays Nothing, and
            ' the group box keeps its current Enabled state.
            If ComboBox4.SelectedIndex = 1 Then
                Interaction = "1"
            End If

            If Interaction = "1" Then
                GroupBox2.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' OleDb binds parameters by position, not by name, so every placeholder is named "?" and the
    ''' order of values must match the order of placeholders in the SQL exactly. A Nothing value is
    ''' sent as an empty string, so values ("A", Nothing) yield the parameters "A" and "".
    ''' </summary>
    Private Shared Sub AddTextParameters(ByVal command As OleDbCommand, ByVal ParamArray values() As String)
        For Each value As String In values
            command.Parameters.AddWithValue("?", If(value, ""))
        Next
    End Sub
    ''' <summary>
    ''' Copies the record of the column chosen in Dialog33 onto the column shown in TextBox68. Lp
    ''' through B3 come from the bound grid and every other field comes from the stored row. It
    ''' relies on Dialog33 still holding its selection after closing, and on the grid having just
    ''' been refilled.
    ''' </summary>
    Private Sub InelasticUpdate1()
        ' The form caption doubles as the project name, which is the first key of every query
        ' below.
        pn = Text
        Dim col As String
        col = Dialog33.ComboBox1.Text

        Dim Lp As String ' Column Height (meter)
        Dim Jn As String ' Distance to the top of beam (meter)
        Dim Mn As String ' Moment at the top of beam (kN-m)
        Dim Ju As String ' Distance to the bottom of the beam (meter)
        Dim Mu As String ' Moment at the bottom of the beam (kN-m)
        Dim PRC As String ' Cross Section
        Dim EA As String ' Member Type
        Dim JG As String ' Load Case
        Dim Interaction As String ' Slab Behavior PDH

        Dim A0, A1, A2, A3 As String
        Dim B0, B1, B2, B3 As String
        Dim PA1, PA2, PA3, PA4, PA5, PA6, PA7 As String
        Dim PB1, PB2, PB3, PB4, PB5, PB6, PB7 As String
        Dim M1, M2, M3, M4, M5, M6, M7 As String
        Dim Qp1, Qp2, Qp3, Qp4, Qp5, Qp6, Qp7 As String
        Dim HH, UU, ST, G, IREV4, NLBAR, YS, IREV1, IREV2, YSHOOP, EM, RATIO3 As String
        Dim PRC_replace, PHL_replace As String
        Dim SMAT31, NLBARB, SMAT33, NLBARS, SMAT35 As String
        Dim ECU, ESU, RHOOPDIA, RHOOPSPA, STRPERIOD, SPLICELT As String
        Dim f1, f2, f3, f4, f5, f6, f7, f8, f9, f10, f11, f12, f13, f14 As String
        Dim ICHOICE3, VCI, VCF, VS, C, ALFA As String
        Dim ENDI, PTII, HCI, BCI, HBI, BBI, PRESI As String
        Dim ENDJ, PTIJ, HCJ, BCJ, HBJ, BBJ, PRESJ As String
        Dim Value1 As String

        Lp = Nothing
        Jn = Nothing
        Mn = Nothing
        Ju = Nothing
        Mu = Nothing
        PRC = Nothing
        EA = Nothing
        JG = Nothing
        Interaction = Nothing

        ' Grid rows are addressed by column number minus one, so column "3" reads row index 2.
        ' This assumes the grid lists the project's columns in order from 1, one row each. Cell
        ' indexes 4 to 20 follow the grid's layout.
        Lp = InelasticDataGridView.Rows(Val(col) - 1).Cells(4).Value.ToString
        Jn = InelasticDataGridView.Rows(Val(col) - 1).Cells(5).Value.ToString
        Mn = InelasticDataGridView.Rows(Val(col) - 1).Cells(6).Value.ToString
        Ju = InelasticDataGridView.Rows(Val(col) - 1).Cells(7).Value.ToString
        Mu = InelasticDataGridView.Rows(Val(col) - 1).Cells(8).Value.ToString
        PRC = InelasticDataGridView.Rows(Val(col) - 1).Cells(9).Value.ToString
        EA = InelasticDataGridView.Rows(Val(col) - 1).Cells(10).Value.ToString
        JG = InelasticDataGridView.Rows(Val(col) - 1).Cells(11).Value.ToString
        Interaction = InelasticDataGridView.Rows(Val(col) - 1).Cells(12).Value.ToString

        A0 = InelasticDataGridView.Rows(Val(col) - 1).Cells(13).Value.ToString
        A1 = InelasticDataGridView.Rows(Val(col) - 1).Cells(14).Value.ToString
        A2 = InelasticDataGridView.Rows(Val(col) - 1).Cells(15).Value.ToString
        A3 = InelasticDataGridView.Rows(Val(col) - 1).Cells(16).Value.ToString

        B0 = InelasticDataGridView.Rows(Val(col) - 1).Cells(17).Value.ToString
        B1 = InelasticDataGridView.Rows(Val(col) - 1).Cells(18).Value.ToString
        B2 = InelasticDataGridView.Rows(Val(col) - 1).Cells(19).Value.ToString
        B3 = InelasticDataGridView.Rows(Val(col) - 1).Cells(20).Value.ToString

        Dim sqlst As String

        sqlst = "Select * from Inelastic Where " & _
        "Project_Name = ? AND Col_Num = ?"

        Dim dbcomm As New OleDb.OleDbCommand(sqlst, myConn)
        ' Values follow the two placeholders in order: project name, then column number text.
        AddTextParameters(dbcomm, pn, col)

        Dim reader As OleDb.OleDbDataReader

        ' Because the connection is opened explicitly, it is closed before a failed ExecuteReader
        ' rethrows its exception.
        myConn.Open()

        ' execute query and load into sql data reader
        Try
            reader = dbcomm.ExecuteReader()
        Catch
            myConn.Close()
            Throw
        End Try

        ' If several rows match, each field keeps the last row's value. If no row matches, the
        ' fields stay Nothing and are later written as empty strings. An exception while reading
        ' is discarded, keeping the fields read so far.
        Try
            While reader.Read

                ' ToString on a DBNull field gives an empty string, so null columns carry over as
                ' "".
                PA1 = reader("PA1").ToString
                PA2 = reader("PA2").ToString
                PA3 = reader("PA3").ToString
                PA4 = reader("PA4").ToString
                PA5 = reader("PA5").ToString
                PA6 = reader("PA6").ToString
                PA7 = reader("PA7").ToString

                PB1 = reader("PB1").ToString
                PB2 = reader("PB2").ToString
                PB3 = reader("PB3").ToString
                PB4 = reader("PB4").ToString
                PB5 = reader("PB5").ToString
                PB6 = reader("PB6").ToString
                PB7 = reader("PB7").ToString

                M1 = reader("M1").ToString
                M2 = reader("M2").ToString
                M3 = reader("M3").ToString
                M4 = reader("M4").ToString
                M5 = reader("M5").ToString
                M6 = reader("M6").ToString
                M7 = reader("M7").ToString

                Qp1 = reader("Qp1").ToString
                Qp2 = reader("Qp2").ToString
                Qp3 = reader("Qp3").ToString
                Qp4 = reader("Qp4").ToString
                Qp5 = reader("Qp5").ToString
                Qp6 = reader("Qp6").ToString
                Qp7 = reader("Qp7").ToString

                HH = reader("HH").ToString
                UU = reader("UU").ToString
                ST = reader("ST").ToString
                G = reader("G").ToString
                IREV4 = reader("IREV4").ToString
                NLBAR = reader("NLBAR").ToString
                YS = reader("YS").ToString
                IREV1 = reader("IREV1").ToString
                IREV2 = reader("IREV2").ToString
                YSHOOP = reader("YSHOOP").ToString
                EM = reader("EM").ToString
                RATIO3 = reader("RATIO3").ToString
                PRC_replace = reader("PRC_replace").ToString
                PHL_replace = reader("PHL_replace").ToString

                SMAT31 = reader("SMAT31").ToString
                NLBARB = reader("NLBARB").ToString
                SMAT33 = reader("SMAT33").ToString
                NLBARS = reader("NLBARS").ToString
                SMAT35 = reader("SMAT35").ToString

                ECU = reader("ECU").ToString
                ESU = reader("ESU").ToString
                RHOOPDIA = reader("RHOOPDIA").ToString
                RHOOPSPA = reader("RHOOPSPA").ToString
                STRPERIOD = reader("STRPERIOD").ToString
                SPLICELT = reader("SPLICELT").ToString

                f1 = reader("f1").ToString
                f2 = reader("f2").ToString
                f3 = reader("f3").ToString
                f4 = reader("f4").ToString
                f5 = reader("f5").ToString
                f6 = reader("f6").ToString
                f7 = reader("f7").ToString
                f8 = reader("f8").ToString
                f9 = reader("f9").ToString
                f10 = reader("f10").ToString
                f11 = reader("f11").ToString
                f12 = reader("f12").ToString
                f13 = reader("f13").ToString
                f14 = reader("f14").ToString

                ICHOICE3 = reader("ICHOICE3").ToString
                VCI = reader("VCI").ToString
                VCF = reader("VCF").ToString
                VS = reader("VS").ToString
                C = reader("C").ToString
                ALFA = reader("ALFA").ToString
                ENDI = reader("ENDI").ToString
                PTII = reader("PTII").ToString
                HCI = reader("HCI").ToString
                BCI = reader("BCI").ToString
                HBI = reader("HBI").ToString
                BBI = reader("BBI").ToString
                PRESI = reader("PRESI").ToString

                ENDJ = reader("ENDJ").ToString
                PTIJ = reader("PTIJ").ToString
                HCJ = reader("HCJ").ToString
                BCJ = reader("BCJ").ToString
                HBJ = reader("HBJ").ToString
                BBJ = reader("BBJ").ToString
                PRESJ = reader("PRESJ").ToString
                Value1 = reader("Value1").ToString
            End While
        Catch ex As Exception

        Finally
            ' close reader and connection once data is completely loaded
            reader.Close()
            ' The reader is closed before the connection so that the two updates below can reopen
            ' myConn.
            myConn.Close()
        End Try

        Dim dbsql As String

        ' The SET list has 105 placeholders followed by the two keys, mirrored position by
        ' position in the AddTextParameters call below. A column added or moved must change in
        ' both places. M1–M7 precede PB1–PB7 in both lists.
        dbsql = "UPDATE Inelastic SET " & _
                "Lp = ?, Jn = ?, Mn = ?, Ju = ?, Mu = ?, " & _
                "PRC = ?, EA = ?, JG = ?, Interaction = ?, " & _
                "A0 = ?, A1 = ?, A2 = ?, A3 = ?, " & _
                "B0 = ?, B1 = ?, B2 = ?, B3 = ?, " & _
                "PA1 = ?, PA2 = ?, PA3 = ?, PA4 = ?, PA5 = ?, PA6 = ?, PA7 = ?, " & _
                "M1 = ?, M2 = ?, M3 = ?, M4 = ?, M5 = ?, M6 = ?, M7 = ?, " & _
                "PB1 = ?, PB2 = ?, PB3 = ?, PB4 = ?, PB5 = ?, PB6 = ?, PB7 = ?, " & _
                "Qp1 = ?, Qp2 = ?, Qp3 = ?, Qp4 = ?, Qp5 = ?, Qp6 = ?, Qp7 = ?, " & _
                "HH = ?, UU = ?, ST = ?, G = ?, IREV4 = ?, NLBAR = ?, YS = ?, " & _
                "IREV1 = ?, IREV2 = ?, YSHOOP = ?, EM = ?, RATIO3 = ?, " & _
                "PRC_replace = ?, PHL_replace = ?, " & _
                "SMAT31 = ?, NLBARB = ?, SMAT33 = ?, NLBARS = ?, SMAT35 = ?, " & _
                "ECU = ?, ESU = ?, RHOOPDIA = ?, RHOOPSPA = ?, STRPERIOD = ?, SPLICELT = ?, " & _
                "f1 = ?, f2 = ?, f3 = ?, f4 = ?, f5 = ?, f6 = ?, f7 = ?, " & _
                "f8 = ?, f9 = ?, f10 = ?, f11 = ?, f12 = ?, f13 = ?, f14 = ?, " & _
                "ICHOICE3 = ?, VCI = ?, VCF = ?, VS = ?, C = ?, ALFA = ?, " & _
                "ENDI = ?, PTII = ?, HCI = ?, BCI = ?, HBI = ?, BBI = ?, PRESI = ?, " & _
                "ENDJ = ?, PTIJ = ?, HCJ = ?, BCJ = ?, HBJ = ?, BBJ = ?, PRESJ = ?, " & _
                "Value1 = ? " & _
                "Where Project_Name = ? AND Col_Num = ?"

        Dim objcmd As New OleDbCommand(dbsql, myConn)

        objcmd.CommandType = CommandType.Text
        ' The key passes through Val and CStr, so "2" becomes 2 and then "2", addressing the same
        ' row the select read.
        AddTextParameters(objcmd, _
            Lp, Jn, Mn, Ju, Mu, _
            PRC, EA, JG, Interaction, _
            A0, A1, A2, A3, _
            B0, B1, B2, B3, _
            PA1, PA2, PA3, PA4, PA5, PA6, PA7, _
            M1, M2, M3, M4, M5, M6, M7, _
            PB1, PB2, PB3, PB4, PB5, PB6, PB7, _
            Qp1, Qp2, Qp3, Qp4, Qp5, Qp6, Qp7, _
            HH, UU, ST, G, IREV4, NLBAR, YS, _
            IREV1, IREV2, YSHOOP, EM, RATIO3, _
            PRC_replace, PHL_replace, _
            SMAT31, NLBARB, SMAT33, NLBARS, SMAT35, _
            ECU, ESU, RHOOPDIA, RHOOPSPA, STRPERIOD, SPLICELT, _
            f1, f2, f3, f4, f5, f6, f7, _
            f8, f9, f10, f11, f12, f13, f14, _
            ICHOICE3, VCI, VCF, VS, C, ALFA, _
            ENDI, PTII, HCI, BCI, HBI, BBI, PRESI, _
            ENDJ, PTIJ, HCJ, BCJ, HBJ, BBJ, PRESJ, _
            Value1, _
            pn, CStr(Val(col)))

        ' This first update writes the merged values back onto the source column's own row.
        myConn.Open()
        Try
            objcmd.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try

        ' The statement text is identical to the one above; only the key value bound below
        ' differs.
        dbsql = "UPDATE Inelastic SET " & _
                "Lp = ?, Jn = ?, Mn = ?, Ju = ?, Mu = ?, " & _
                "PRC = ?, EA = ?, JG = ?, Interaction = ?, " & _
                "A0 = ?, A1 = ?, A2 = ?, A3 = ?, " & _
                "B0 = ?, B1 = ?, B2 = ?, B3 = ?, " & _
                "PA1 = ?, PA2 = ?, PA3 = ?, PA4 = ?, PA5 = ?, PA6 = ?, PA7 = ?, " & _
                "M1 = ?, M2 = ?, M3 = ?, M4 = ?, M5 = ?, M6 = ?, M7 = ?, " & _
                "PB1 = ?, PB2 = ?, PB3 = ?, PB4 = ?, PB5 = ?, PB6 = ?, PB7 = ?, " & _
                "Qp1 = ?, Qp2 = ?, Qp3 = ?, Qp4 = ?, Qp5 = ?, Qp6 = ?, Qp7 = ?, " & _
                "HH = ?, UU = ?, ST = ?, G = ?, IREV4 = ?, NLBAR = ?, YS = ?, " & _
                "IREV1 = ?, IREV2 = ?, YSHOOP = ?, EM = ?, RATIO3 = ?, " & _
                "PRC_replace = ?, PHL_replace = ?, " & _
                "SMAT31 = ?, NLBARB = ?, SMAT33 = ?, NLBARS = ?, SMAT35 = ?, " & _
                "ECU = ?, ESU = ?, RHOOPDIA = ?, RHOOPSPA = ?, STRPERIOD = ?, SPLICELT = ?, " & _
                "f1 = ?, f2 = ?, f3 = ?, f4 = ?, f5 = ?, f6 = ?, f7 = ?, " & _
                "f8 = ?, f9 = ?, f10 = ?, f11 = ?, f12 = ?, f13 = ?, f14 = ?, " & _
                "ICHOICE3 = ?, VCI = ?, VCF = ?, VS = ?, C = ?, ALFA = ?, " & _
                "ENDI = ?, PTII = ?, HCI = ?, BCI = ?, HBI = ?, BBI = ?, PRESI = ?, " & _
                "ENDJ = ?, PTIJ = ?, HCJ = ?, BCJ = ?, HBJ = ?, BBJ = ?, PRESJ = ?, " & _
                "Value1 = ? " & _
                "Where Project_Name = ? AND Col_Num = ?"

        Dim newobjcmd As New OleDbCommand(dbsql, myConn)
        newobjcmd.CommandType = CommandType.Text
        ' The last key is TextBox68.Text, the column the form currently shows, so that row
        ' receives a copy of the source row's values.
        AddTextParameters(newobjcmd, _
            Lp, Jn, Mn, Ju, Mu, _
            PRC, EA, JG, Interaction, _
            A0, A1, A2, A3, _
            B0, B1, B2, B3, _
            PA1, PA2, PA3, PA4, PA5, PA6, PA7, _
            M1, M2, M3, M4, M5, M6, M7, _
            PB1, PB2, PB3, PB4, PB5, PB6, PB7, _
            Qp1, Qp2, Qp3, Qp4, Qp5, Qp6, Qp7, _
            HH, UU, ST, G, IREV4, NLBAR, YS, _
            IREV1, IREV2, YSHOOP, EM, RATIO3, _
            PRC_replace, PHL_replace, _
            SMAT31, NLBARB, SMAT33, NLBARS, SMAT35, _
            ECU, ESU, RHOOPDIA, RHOOPSPA, STRPERIOD, SPLICELT, _
            f1, f2, f3, f4, f5, f6, f7, _
            f8, f9, f10, f11, f12, f13, f14, _
            ICHOICE3, VCI, VCF, VS, C, ALFA, _
            ENDI, PTII, HCI, BCI, HBI, BBI, PRESI, _
            ENDJ, PTIJ, HCJ, BCJ, HBJ, BBJ, PRESJ, _
            Value1, _
            pn, TextBox68.Text)


        ' The previous command has already closed the connection. The Finally block closes it
        ' again even if this update throws.
        myConn.Open()
        Try
            newobjcmd.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Saves the form's editable fields into the project's row whose Col_Num is "1", because
    ''' Counter1 is fixed at 1. Lp, B0–B3, f6, f13 and the other table columns are not in the
    ''' statement and keep their stored values.
    ''' </summary>
    Private Sub InelasticUpdate2()
        pn = Text
        Dim Counter1 As Integer
        Counter1 = 1

        Dim Jn As String ' Distance to the top of beam (meter)
        Dim Mn As String ' Moment at the top of beam (kN-m)
        Dim Ju As String ' Distance to the bottom of the beam (meter)
        Dim Mu As String ' Moment at the bottom of the beam (kN-m)
        Dim PRC As String ' Cross Section
        Dim EA As String ' Member Type
        Dim JG As String ' Load Case
        Dim Interaction As String ' Slab Behavior PDH

        Dim A0, A1, A2, A3 As String
        Dim f1, f2, f3, f4, f5, f7, f8, f9 As String
        Dim f10 As String ' Length of beam parallel to the loading direction (meter)
        Dim f11 As String
        Dim f12 As String ' Length of web parallel to the loading direction  (meter)
        Dim f14 As String

        Jn = Nothing
        Mn = Nothing
        Ju = Nothing
        Mu = Nothing
        PRC = Nothing
        EA = Nothing
        JG = Nothing
        Interaction = Nothing

        Jn = Me.TextBox43.Text
        Mn = Me.TextBox44.Text
        Ju = Me.TextBox45.Text
        Mu = Me.TextBox46.Text
        PRC = Me.TextBox47.Text
        EA = Me.TextBox48.Text
        JG = Me.TextBox49.Text
        ' Stores the combo box's displayed text, whereas Button7_Click tests its SelectedIndex
        ' instead.
        Interaction = Me.ComboBox4.Text

        A0 = Me.TextBox50.Text
        A1 = Me.TextBox51.Text
        A2 = Me.TextBox66.Text
        A3 = Me.TextBox67.Text

        f1 = Me.F1TextBox.Text
        f2 = Me.F2TextBox.Text
        f3 = Me.F3TextBox.Text
        f4 = Me.F4TextBox.Text
        ' f7 and f14 come from combo boxes and the rest from text boxes. Assignment order is
        ' irrelevant, but the order passed to AddTextParameters must match the SQL.
        f7 = Me.ComboBox7.Text
        f5 = Me.F5TextBox.Text
        f8 = Me.F8TextBox.Text
        f9 = Me.F9TextBox.Text
        f10 = Me.F10TextBox.Text
        f11 = Me.F11TextBox.Text
        f14 = Me.ComboBox8.Text
        f12 = Me.F12TextBox.Text

        Dim dbsql As String

        ' There are 24 SET placeholders followed by the two keys. The parameter list below follows
        ' the same order, with f7 after f5 and f14 last.
        dbsql = "UPDATE Inelastic SET " & _
                "Jn = ?, " & _
                "Mn = ?, " & _
                "Ju = ?, " & _
                "Mu = ?, " & _
                "PRC = ?, " & _
                "EA = ?, " & _
                "JG = ?, " & _
                "Interaction = ?, " & _
                "A0 = ?, " & _
                "A1 = ?, " & _
                "A2 = ?, " & _
                "A3 = ?, " & _
               "f1 = ?, " & _
               "f2 = ?, " & _
               "f3 = ?, " & _
               "f4 = ?, " & _
               "f5 = ?, " & _
               "f7 = ?, " & _
               "f8 = ?, " & _
               "f9 = ?, " & _
               "f10 = ?, " & _
               "f11 = ?, " & _
               "f12 = ?, " & _
               "f14 = ? " & _
               "Where Project_Name = ? AND Col_Num = ?"

        Dim objcmd As New OleDbCommand(dbsql, myConn)

        objcmd.CommandType = CommandType.Text
        AddTextParameters(objcmd, _
            Jn, Mn, Ju, Mu, PRC, EA, JG, Interaction, _
            A0, A1, A2, A3, _
            f1, f2, f3, f4, f5, f7, f8, f9, f10, f11, f12, f14, _
            pn, Counter1.ToString)

        myConn.Open()
        Try
            objcmd.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Lets the user pick a source column from 1 to 4 and copies its record onto the column
    ''' currently shown.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pn = Text
        Dialog33.ComboBox1.Items.Clear()

        Dim Counter4 As Integer
        Dim columnnumber As Integer

        Counter4 = 1

        ' Fills the list with 1 through 4, and setting SelectedIndex to 0 below preselects 1.
        While Counter4 <= 4
            Dialog33.ComboBox1.Items.Add(Counter4)
            Counter4 = Counter4 + 1
        End While

        Dialog33.ComboBox1.SelectedIndex = 0

        Dialog33.Text = Me.Text

        Dialog33.ShowDialog()


        ' The selection is read before the result is checked, but it is only used when the dialog
        ' returned OK.
        columnnumber = Val(Dialog33.ComboBox1.Text)


        If Dialog33.DialogResult = Windows.Forms.DialogResult.OK Then

            ' Copying a column onto itself is refused. Choosing 2 while TextBox68 shows "2" shows
            ' the message and changes nothing.
            If columnnumber = Val(TextBox68.Text) Then
                MsgBox("                            Please select another column number !                               ", _
                       MsgBoxStyle.Information)
                Exit Sub
            Else

                ' columnnumber is reused to hold the grid's current row index, because refilling
                ' the dataset rebinds the grid and loses the current cell.
                columnnumber = Me.InelasticDataGridView.CurrentRow.Index

                ' The order matters: the form's edits are saved and the dataset refilled first, so
                ' InelasticUpdate1 reads fresh grid cells. The second refill then shows the copied
                ' data.
                Call InelasticUpdate2()

                Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)

                Call InelasticUpdate1()

                Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)

                ' Restores the selection to the first cell of the row remembered before the
                ' refills.
                Me.InelasticDataGridView.CurrentCell = Me.InelasticDataGridView.Rows(columnnumber).Cells(0)

            End If
        End If
    End Sub
End Class
