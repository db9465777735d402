' Copies the inelastic property set of one column number onto another column within the current
' project, in both the grid and the Inelastic table reached through OleDb. A button handler asks
' for a source column in a modal dialog. It then saves the form's edit fields for grid rows 0 and
' 1, copies the source column's grid values plus its remaining database fields onto the column
' shown in TextBox68, and reloads the grid. All three routines share the form's connection myConn
' and open and close it around each command. Every WHERE clause is keyed by pn, the form caption.
' Parameters are positional, so values must be added in the same order as each statement's
' placeholders.
Imports System.Data.OleDb

Partial Public Class SELLEZOFix2CBForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Adds one unnamed "?" parameter per value, in the order given. OleDb binds these by position
    ''' and not by name, so the value order must match the placeholder order in the command text. A
    ''' Nothing value is replaced by an empty string before it is added, so any field that was never
    ''' read is written as blank text.
    ''' </summary>
    Private Sub AddInelasticParameters(ByVal cmd As OleDbCommand, ByVal ParamArray values() As String)
        For Each value As String In values
            cmd.Parameters.AddWithValue("?", If(value, ""))
        Next
    End Sub


    Private Sub InelasticUpdate1()

        ' pn is a form-level field that the other routines also set. The caption is used as the
        ' project name in every Project_Name filter.
        pn = Me.Text

        ' This is the column number chosen in Dialog33, for example "2". Val("2") - 1 = 1 selects
        ' the second grid row, so grid row i corresponds to column number i + 1.
        Dim dialogstring As String = Dialog33.ComboBox1.Text

        Dim LP, Jn, Mn, Ju, Mu, PRC, EA, JG, Inter, A0, A1, A2, A3, B0, B1, B2, B3 As String
        Dim PA1, PA2, PA3, PA4, PA5, PA6, PA7, PB1, PB2, PB3, PB4, PB5, PB6, PB7 As String
        Dim M1, M2, M3, M4, M5, M6, M7, Qp1, Qp2, Qp3, Qp4, Qp5, Qp6, Qp7, HH, UU, ST, G, IREV4 As String
        Dim NLBAR, YS, IREV1, IREV2, YSHOOP, EM, RATIO3, PRCREPLACE, PHLREPLACE, SMAT31, NLBARB, SMAT33, NLBARS, SMAT35 As String
        Dim ECU, ESU, RHOOPDIA, RHOOPSPA, STRPERIOD, SPLICELT, F1, F2, F3, F4, F5, F6, F7, F8, F9, F10, F11, F12, F13 As String
        Dim F14, ICHOICE3, VCI, VCF, VS, C, ALFA, ENDI, PTII, HCI, BCI, HBI, BBI, PRESI, ENDJ, PTIJ, HCJ, BCJ, HBJ, BBJ, PRESJ, Value1 As String
        ' Jn, Mn, Ju, Mu and PRC are not reset here because they are assigned from the grid before
        ' any use.
        LP = Nothing
        EA = Nothing
        JG = Nothing
        Inter = Nothing
        A0 = Nothing
        A1 = Nothing
        A2 = Nothing
        A3 = Nothing
        B0 = Nothing
        B1 = Nothing
        B2 = Nothing
        B3 = Nothing
        PA1 = Nothing
        PA2 = Nothing
        PA3 = Nothing
        PA4 = Nothing
        PA5 = Nothing
        PA6 = Nothing
        PA7 = Nothing
        M1 = Nothing
        M2 = Nothing
        M3 = Nothing
        M4 = Nothing
        M5 = Nothing
        M6 = Nothing
        M7 = Nothing
        PB1 = Nothing
        PB2 = Nothing
        PB3 = Nothing
        PB4 = Nothing
        PB5 = Nothing
        PB6 = Nothing
        PB7 = Nothing
        Qp1 = Nothing
        Qp2 = Nothing
        Qp3 = Nothing
        Qp4 = Nothing
        Qp5 = Nothing
        Qp6 = Nothing
        Qp7 = Nothing
        HH = Nothing
        UU = Nothing
        ST = Nothing
        G = Nothing
        IREV4 = Nothing
        NLBAR = Nothing
        YS = Nothing
        IREV1 = Nothing
        IREV2 = Nothing
        YSHOOP = Nothing
        EM = Nothing
        RATIO3 = Nothing
        PRCREPLACE = Nothing
        PHLREPLACE = Nothing
        SMAT31 = Nothing
        NLBARB = Nothing
        SMAT33 = Nothing
        NLBARS = Nothing
        SMAT35 = Nothing
        ECU = Nothing
        ESU = Nothing
        RHOOPDIA = Nothing
        RHOOPSPA = Nothing
        STRPERIOD = Nothing
        SPLICELT = Nothing
        F1 = Nothing
        F2 = Nothing
        F3 = Nothing
        F4 = Nothing
        F5 = Nothing
        F6 = Nothing
        F7 = Nothing
        F8 = Nothing
        F9 = Nothing
        F10 = Nothing
        F11 = Nothing
        F12 = Nothing
        F13 = Nothing
        F14 = Nothing
        ICHOICE3 = Nothing
        VCI = Nothing
        VCF = Nothing
        VS = Nothing
        C = Nothing
        ALFA = Nothing
        ENDI = Nothing
        PTII = Nothing
        HCI = Nothing
        BCI = Nothing
        HBI = Nothing
        BBI = Nothing
        PRESI = Nothing
        ENDJ = Nothing
        PTIJ = Nothing
        HCJ = Nothing
        BCJ = Nothing
        HBJ = Nothing
        BBJ = Nothing
        PRESJ = Nothing
        Value1 = Nothing

        ' Cells 4 to 20 hold the 17 grid-visible fields, which map to Lp through B3. They come
        ' from the grid and not from the database; Button12_Click runs InelasticUpdate2 first, so
        ' the database already matches them. Each cell must hold a value, because ToString on a
        ' Nothing value throws.
        LP = InelasticDataGridView.Rows(Val(dialogstring) - 1).Cells(4).Value.ToString()
        Jn = InelasticDataGridView.Rows(Val(dialogstring) - 1).Cells(5).Value.ToString()
        Mn = InelasticDataGridView.Rows(Val(dialogstring) - 1).Cells(6).Value.ToString()
        Ju = InelasticDataGridView.Rows(Val(dialogstring) - 1).Cells(7).Value.ToString()
        Mu = InelasticDataGridView.Rows(Val(dialogstring) - 1).Cells(8).Value.ToString()
        PRC = InelasticDataGridView.Rows(Val(dialogstring) - 1).Cells(9).Value.ToString()
        EA = InelasticDataGridView.Rows(Val(dialogstring) - 1).Cells(10).Value.ToString()
        JG = InelasticDataGridView.Rows(Val(dialogstring) - 1).Cells(11).Value.ToString()
        Inter = InelasticDataGridView.Rows(Val(dialogstring) - 1).Cells(12).Value.ToString()
        A0 = InelasticDataGridView.Rows(Val(dialogstring) - 1).Cells(13).Value.ToString()
        A1 = InelasticDataGridView.Rows(Val(dialogstring) - 1).Cells(14).Value.ToString()
        A2 = InelasticDataGridView.Rows(Val(dialogstring) - 1).Cells(15).Value.ToString()
        A3 = InelasticDataGridView.Rows(Val(dialogstring) - 1).Cells(16).Value.ToString()
        B0 = InelasticDataGridView.Rows(Val(dialogstring) - 1).Cells(17).Value.ToString()
        B1 = InelasticDataGridView.Rows(Val(dialogstring) - 1).Cells(18).Value.ToString()
        B2 = InelasticDataGridView.Rows(Val(dialogstring) - 1).Cells(19).Value.ToString()
        B3 = InelasticDataGridView.Rows(Val(dialogstring) - 1).Cells(20).Value.ToString()

        ' Fetches the fields the grid does not show, for the same project and source column. The
        ' reader column names below must match the table's column names exactly.
        Dim strSQl11 As String = "Select * from Inelastic Where Project_Name = ? AND Col_Num = ?"
        Dim mycmd11 As New OleDbCommand(strSQl11, myConn)
        AddInelasticParameters(mycmd11, pn, dialogstring)

        ' The Finally closes both the reader and the connection even if a read fails. The Catch
        ' only rethrows, so the caller sees the original exception.
        myConn.Open()
        Dim Myreader11 As OleDbDataReader = mycmd11.ExecuteReader()
        ' If no row matches, these fields stay Nothing. They are then written as
        ' empty strings by both updates below. If several rows match, the last one read wins.
        Try
            While Myreader11.Read()
                PA1 = Myreader11("PA1").ToString()
                PA2 = Myreader11("PA2").ToString()
                PA3 = Myreader11("PA3").ToString()
                PA4 = Myreader11("PA4").ToString()
                PA5 = Myreader11("PA5").ToString()
                PA6 = Myreader11("PA6").ToString()
                PA7 = Myreader11("PA7").ToString()
                PB1 = Myreader11("PB1").ToString()
                PB2 = Myreader11("PB2").ToString()
                PB3 = Myreader11("PB3").ToString()
                PB4 = Myreader11("PB4").ToString()
                PB5 = Myreader11("PB5").ToString()
                PB6 = Myreader11("PB6").ToString()
                PB7 = Myreader11("PB7").ToString()
                M1 = Myreader11("M1").ToString()
                M2 = Myreader11("M2").ToString()
                M3 = Myreader11("M3").ToString()
                M4 = Myreader11("M4").ToString()
                M5 = Myreader11("M5").ToString()
                M6 = Myreader11("M6").ToString()
                M7 = Myreader11("M7").ToString()
                Qp1 = Myreader11("Qp1").ToString()
                Qp2 = Myreader11("Qp2").ToString()
                Qp3 = Myreader11("Qp3").ToString()
                Qp4 = Myreader11("Qp4").ToString()
                Qp5 = Myreader11("Qp5").ToString()
                Qp6 = Myreader11("Qp6").ToString()
                Qp7 = Myreader11("Qp7").ToString()
                HH = Myreader11("HH").ToString()
                UU = Myreader11("UU").ToString()
                ST = Myreader11("ST").ToString()
                G = Myreader11("G").ToString()
                IREV4 = Myreader11("IREV4").ToString()
                NLBAR = Myreader11("NLBAR").ToString()
                YS = Myreader11("YS").ToString()
                IREV1 = Myreader11("IREV1").ToString()
                IREV2 = Myreader11("IREV2").ToString()
                YSHOOP = Myreader11("YSHOOP").ToString()
                EM = Myreader11("EM").ToString()
                RATIO3 = Myreader11("RATIO3").ToString()
                PRCREPLACE = Myreader11("PRC_replace").ToString()
                PHLREPLACE = Myreader11("PHL_replace").ToString()
                SMAT31 = Myreader11("SMAT31").ToString()
                NLBARB = Myreader11("NLBARB").ToString()
                SMAT33 = Myreader11("SMAT33").ToString()
                NLBARS = Myreader11("NLBARS").ToString()
                SMAT35 = Myreader11("SMAT35").ToString()
                ECU = Myreader11("ECU").ToString()
                ESU = Myreader11("ESU").ToString()
                RHOOPDIA = Myreader11("RHOOPDIA").ToString()
                RHOOPSPA = Myreader11("RHOOPSPA").ToString()
                STRPERIOD = Myreader11("STRPERIOD").ToString()
                SPLICELT = Myreader11("SPLICELT").ToString()
                F1 = Myreader11("f1").ToString()
                F2 = Myreader11("f2").ToString()
                F3 = Myreader11("f3").ToString()
                F4 = Myreader11("f4").ToString()
                F5 = Myreader11("f5").ToString()
                F6 = Myreader11("f6").ToString()
                F7 = Myreader11("f7").ToString()
                F8 = Myreader11("f8").ToString()
                F9 = Myreader11("f9").ToString()
                F10 = Myreader11("f10").ToString()
                F11 = Myreader11("f11").ToString()
                F12 = Myreader11("f12").ToString()
                F13 = Myreader11("f13").ToString()
                F14 = Myreader11("f14").ToString()
                ICHOICE3 = Myreader11("ICHOICE3").ToString()
                VCI = Myreader11("VCI").ToString()
                VCF = Myreader11("VCF").ToString()
                VS = Myreader11("VS").ToString()
                C = Myreader11("C").ToString()
                ALFA = Myreader11("ALFA").ToString()
                ENDI = Myreader11("ENDI").ToString()
                PTII = Myreader11("PTII").ToString()
                HCI = Myreader11("HCI").ToString()
                BCI = Myreader11("BCI").ToString()
                HBI = Myreader11("HBI").ToString()
                BBI = Myreader11("BBI").ToString()
                PRESI = Myreader11("PRESI").ToString()
                ENDJ = Myreader11("ENDJ").ToString()
                PTIJ = Myreader11("PTIJ").ToString()
                HCJ = Myreader11("HCJ").ToString()
                BCJ = Myreader11("BCJ").ToString()
                HBJ = Myreader11("HBJ").ToString()
                BBJ = Myreader11("BBJ").ToString()
                PRESJ = Myreader11("PRESJ").ToString()
                Value1 = Myreader11("Value1").ToString()
            End While
        Catch ex As Exception
            Throw
        Finally
            Myreader11.Close()
            myConn.Close()
        End Try

        ' The order here must match the SET list in strSQl10 and strSQl12 exactly. There are 105
        ' values, and M1–M7 come before PB1–PB7 in both the array and the statements. The two
        ' WHERE values are appended after them, giving 107 parameters in all.
        Dim setValues As String() = {LP, Jn, Mn, Ju, Mu, PRC, EA, JG, Inter, A0, A1, A2, A3, B0, B1, B2, B3, PA1, PA2, PA3, PA4, PA5, PA6, PA7, M1, M2, M3, M4, M5, M6, M7, PB1, PB2, PB3, PB4, PB5, PB6, PB7, Qp1, Qp2, Qp3, Qp4, Qp5, Qp6, Qp7, HH, UU, ST, G, IREV4, NLBAR, YS, IREV1, IREV2, YSHOOP, EM, RATIO3, PRCREPLACE, PHLREPLACE, SMAT31, NLBARB, SMAT33, NLBARS, SMAT35, ECU, ESU, RHOOPDIA, RHOOPSPA, STRPERIOD, SPLICELT, F1, F2, F3, F4, F5, F6, F7, F8, F9, F10, F11, F12, F13, F14, ICHOICE3, VCI, VCF, VS, C, ALFA, ENDI, PTII, HCI, BCI, HBI, BBI, PRESI, ENDJ, PTIJ, HCJ, BCJ, HBJ, BBJ, PRESJ, Value1}

        ' The first update writes the assembled values back to the source column itself. Its key
        ' is the number normalised through Val, for example "2" becomes 2 and then "2".
        Dim strSQl10 As String = "UPDATE Inelastic SET Lp = ?, Jn = ?, Mn = ?, Ju = ?, Mu = ?, PRC = ?, EA = ?, JG = ?, Interaction = ?, A0 = ?, A1 = ?, A2 = ?, A3 = ?, B0 = ?, B1 = ?, B2 = ?, B3 = ?, PA1 = ?, PA2 = ?, PA3 = ?, PA4 = ?, PA5 = ?, PA6 = ?, PA7 = ?, M1 = ?, M2 = ?, M3 = ?, M4 = ?, M5 = ?, M6 = ?, M7 = ?, PB1 = ?, PB2 = ?, PB3 = ?, PB4 = ?, PB5 = ?, PB6 = ?, PB7 = ?, Qp1 = ?, Qp2 = ?, Qp3 = ?, Qp4 = ?, Qp5 = ?, Qp6 = ?, Qp7 = ?, HH = ?, UU = ?, ST = ?, G = ?, IREV4 = ?, NLBAR = ?, YS = ?, IREV1 = ?, IREV2 = ?, YSHOOP = ?, EM = ?, RATIO3 = ?, PRC_replace = ?, PHL_replace = ?, SMAT31 = ?, NLBARB = ?, SMAT33 = ?, NLBARS = ?, SMAT35 = ?, ECU = ?, ESU = ?, RHOOPDIA = ?, RHOOPSPA = ?, STRPERIOD = ?, SPLICELT = ?, f1 = ?, f2 = ?, f3 = ?, f4 = ?, f5 = ?, f6 = ?, f7 = ?, f8 = ?, f9 = ?, f10 = ?, f11 = ?, f12 = ?, f13 = ?, f14 = ?, ICHOICE3 = ?, VCI = ?, VCF = ?, VS = ?, C = ?, ALFA = ?, ENDI = ?, PTII = ?, HCI = ?, BCI = ?, HBI = ?, BBI = ?, PRESI = ?, ENDJ = ?, PTIJ = ?, HCJ = ?, BCJ = ?, HBJ = ?, BBJ = ?, PRESJ = ?, Value1 = ? Where Project_Name = ? AND Col_Num = ?"
        Dim mycmd10 As New OleDbCommand(strSQl10, myConn)
        mycmd10.CommandType = CommandType.Text
        AddInelasticParameters(mycmd10, setValues)
        ' The WHERE parameters are added last because their placeholders come last in the text.
        AddInelasticParameters(mycmd10, pn, CStr(Val(dialogstring)))

        ' Each command opens and closes the shared connection on its own. The Finally makes sure
        ' it is closed after a failed update, so the next Open does not hit an already-open
        ' connection.
        myConn.Open()
        Try
            mycmd10.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try

        ' The second update applies the same values to the column number in TextBox68, which is
        ' the copy target. Button12_Click only calls this when that number differs from the
        ' source.
        Dim strSQl12 As String = "UPDATE Inelastic SET Lp = ?, Jn = ?, Mn = ?, Ju = ?, Mu = ?, PRC = ?, EA = ?, JG = ?, Interaction = ?, A0 = ?, A1 = ?, A2 = ?, A3 = ?, B0 = ?, B1 = ?, B2 = ?, B3 = ?, PA1 = ?, PA2 = ?, PA3 = ?, PA4 = ?, PA5 = ?, PA6 = ?, PA7 = ?, M1 = ?, M2 = ?, M3 = ?, M4 = ?, M5 = ?, M6 = ?, M7 = ?, PB1 = ?, PB2 = ?, PB3 = ?, PB4 = ?, PB5 = ?, PB6 = ?, PB7 = ?, Qp1 = ?, Qp2 = ?, Qp3 = ?, Qp4 = ?, Qp5 = ?, Qp6 = ?, Qp7 = ?, HH = ?, UU = ?, ST = ?, G = ?, IREV4 = ?, NLBAR = ?, YS = ?, IREV1 = ?, IREV2 = ?, YSHOOP = ?, EM = ?, RATIO3 = ?, PRC_replace = ?, PHL_replace = ?, SMAT31 = ?, NLBARB = ?, SMAT33 = ?, NLBARS = ?, SMAT35 = ?, ECU = ?, ESU = ?, RHOOPDIA = ?, RHOOPSPA = ?, STRPERIOD = ?, SPLICELT = ?, f1 = ?, f2 = ?, f3 = ?, f4 = ?, f5 = ?, f6 = ?, f7 = ?, f8 = ?, f9 = ?, f10 = ?, f11 = ?, f12 = ?, f13 = ?, f14 = ?, ICHOICE3 = ?, VCI = ?, VCF = ?, VS = ?, C = ?, ALFA = ?, ENDI = ?, PTII = ?, HCI = ?, BCI = ?, HBI = ?, BBI = ?, PRESI = ?, ENDJ = ?, PTIJ = ?, HCJ = ?, BCJ = ?, HBJ = ?, BBJ = ?, PRESJ = ?, Value1 = ? Where Project_Name = ? AND Col_Num = ?"
        Dim mycmd12 As New OleDbCommand(strSQl12, myConn)
        mycmd12.CommandType = CommandType.Text
        AddInelasticParameters(mycmd12, setValues)
        ' TextBox68.Text is passed as typed, unlike the source number, which passes through Val.
        AddInelasticParameters(mycmd12, pn, TextBox68.Text)

        myConn.Open()
        Try
            mycmd12.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try

    End Sub


    ''' <summary>
    ''' Pushes the form's edit fields into the current grid row. It then writes the grid-visible
    ''' fields of grid rows 0 and 1 to column numbers 1 and 2 in the table. It must run before
    ''' InelasticUpdate1, which reads those rows back from the grid and the database.
    ''' </summary>
    Private Sub InelasticUpdate2()

        pn = Me.Text

        Dim Dgv1, Dgv2, Dgv3, Dgv4, Dgv5, Dgv6, Dgv7, Dgv8, Dgv9, Dgv10, Dgv11, Dgv12, Dgv13, Dgv14, Dgv15, Dgv16, Dgv17 As String
        ' The control order sets the mapping to cells 4 to 20. ComboBox4 supplies cell 12, which
        ' is the Interaction column. TextBox66 and TextBox67 supply cells 15 and 16, between
        ' TextBox51 and TextBox52.
        Dgv1 = TextBox42.Text
        Dgv2 = TextBox43.Text
        Dgv3 = TextBox44.Text
        Dgv4 = TextBox45.Text
        Dgv5 = TextBox46.Text
        Dgv6 = TextBox47.Text
        Dgv7 = TextBox48.Text
        Dgv8 = TextBox49.Text
        Dgv9 = ComboBox4.Text
        Dgv10 = TextBox50.Text
        Dgv11 = TextBox51.Text
        Dgv12 = TextBox66.Text
        Dgv13 = TextBox67.Text
        Dgv14 = TextBox52.Text
        Dgv15 = TextBox53.Text
        Dgv16 = TextBox54.Text
        Dgv17 = TextBox55.Text

        ' This needs a current row in the grid. Any column the user was editing is updated here
        ' before both rows are saved.
        InelasticDataGridView.CurrentRow.Cells(4).Value = Dgv1
        InelasticDataGridView.CurrentRow.Cells(5).Value = Dgv2
        InelasticDataGridView.CurrentRow.Cells(6).Value = Dgv3
        InelasticDataGridView.CurrentRow.Cells(7).Value = Dgv4
        InelasticDataGridView.CurrentRow.Cells(8).Value = Dgv5
        InelasticDataGridView.CurrentRow.Cells(9).Value = Dgv6
        InelasticDataGridView.CurrentRow.Cells(10).Value = Dgv7
        InelasticDataGridView.CurrentRow.Cells(11).Value = Dgv8
        InelasticDataGridView.CurrentRow.Cells(12).Value = Dgv9
        InelasticDataGridView.CurrentRow.Cells(13).Value = Dgv10
        InelasticDataGridView.CurrentRow.Cells(14).Value = Dgv11
        InelasticDataGridView.CurrentRow.Cells(15).Value = Dgv12
        InelasticDataGridView.CurrentRow.Cells(16).Value = Dgv13
        InelasticDataGridView.CurrentRow.Cells(17).Value = Dgv14
        InelasticDataGridView.CurrentRow.Cells(18).Value = Dgv15
        InelasticDataGridView.CurrentRow.Cells(19).Value = Dgv16
        InelasticDataGridView.CurrentRow.Cells(20).Value = Dgv17

        ' The array is reused for both loop passes, and each slot is overwritten before it is
        ' sent.
        Dim Dgv(19) As String

        ' The loop is fixed to grid rows 0 and 1, matching the two column numbers that
        ' Button12_Click offers. The grid must hold at least two rows whose cells 4 to 20 are not
        ' Nothing.
        For i As Int32 = 0 To 1
            Dgv(0) = InelasticDataGridView.Rows(i).Cells(4).Value.ToString()
            Dgv(1) = InelasticDataGridView.Rows(i).Cells(5).Value.ToString()
            Dgv(2) = InelasticDataGridView.Rows(i).Cells(6).Value.ToString()
            Dgv(3) = InelasticDataGridView.Rows(i).Cells(7).Value.ToString()
            Dgv(4) = InelasticDataGridView.Rows(i).Cells(8).Value.ToString()
            Dgv(5) = InelasticDataGridView.Rows(i).Cells(9).Value.ToString()
            Dgv(6) = InelasticDataGridView.Rows(i).Cells(10).Value.ToString()
            Dgv(7) = InelasticDataGridView.Rows(i).Cells(11).Value.ToString()
            Dgv(8) = InelasticDataGridView.Rows(i).Cells(12).Value.ToString()
            Dgv(9) = InelasticDataGridView.Rows(i).Cells(13).Value.ToString()
            Dgv(10) = InelasticDataGridView.Rows(i).Cells(14).Value.ToString()
            Dgv(11) = InelasticDataGridView.Rows(i).Cells(15).Value.ToString()
            Dgv(12) = InelasticDataGridView.Rows(i).Cells(16).Value.ToString()
            Dgv(13) = InelasticDataGridView.Rows(i).Cells(17).Value.ToString()
            Dgv(14) = InelasticDataGridView.Rows(i).Cells(18).Value.ToString()
            Dgv(15) = InelasticDataGridView.Rows(i).Cells(19).Value.ToString()
            Dgv(16) = InelasticDataGridView.Rows(i).Cells(20).Value.ToString()

            ' Converts the grid row index to a column number: row 0 becomes Col_Num 1 and row 1
            ' becomes Col_Num 2.
            Dim p As Integer = (i + 1)
            Dim strSQl3 As String = "UPDATE Inelastic SET Lp = ?, Jn = ?, Mn = ?, Ju = ?, Mu = ?, PRC = ?, EA = ?, JG = ?, Interaction = ?, A0 = ?, A1 = ?, A2 = ?, A3 = ?, B0 = ?, B1 = ?, B2 = ?, B3 = ? Where Project_Name = ? AND Col_Num = ?"

            Dim mycmd3 As New OleDbCommand(strSQl3, myConn)
            mycmd3.CommandType = CommandType.Text
            ' Passes 17 SET values followed by pn and p, filling the 19 placeholders in order.
            AddInelasticParameters(mycmd3, Dgv(0), Dgv(1), Dgv(2), Dgv(3), Dgv(4), Dgv(5), Dgv(6), Dgv(7), Dgv(8), Dgv(9), Dgv(10), Dgv(11), Dgv(12), Dgv(13), Dgv(14), Dgv(15), Dgv(16), pn, CStr(p))

            myConn.Open()
            Try
                mycmd3.ExecuteNonQuery()
            Finally
                myConn.Close()
            End Try
        Next

    End Sub


    ''' <summary>
    ''' Asks the user which column to copy from, then copies that column's data onto the column
    ''' shown in TextBox68 and refreshes the grid.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click

        pn = Me.Text

        ' Clearing first stops repeated clicks from adding duplicate 1 and 2 entries.
        Dialog33.ComboBox1.Items.Clear()

        For i As Int32 = 1 To 2
            Dialog33.ComboBox1.Items.Add(i)
        Next

        ' Preselecting the first entry means ComboBox1.Text is "1" rather than empty if the user
        ' accepts without choosing.
        Dialog33.ComboBox1.SelectedIndex = 0

        Dialog33.Text = Me.Text

        ' The dialog is modal, so the code below runs only after it closes.
        Dialog33.ShowDialog()

        ' The number is read before the result check. A non-numeric text gives 0 through Val,
        ' which matches no grid row.
        Dim comboString As Integer = Val(Dialog33.ComboBox1.Text)

        If Dialog33.DialogResult = DialogResult.OK Then
            ' Copying a column onto itself is refused. For example, if TextBox68 shows "1" and the
            ' selection is 1, only the message is shown and nothing is written.
            If comboString = Val(TextBox68.Text) Then
                MsgBox("                            Please select another column number !                               ", MsgBoxStyle.Information)
            Else
                ' The row position is saved because the refill below rebinds the grid and would
                ' otherwise move the current position.
                Dim rowsIndex As Integer
                rowsIndex = InelasticDataGridView.CurrentRow.Index
                ' The order is required. InelasticUpdate2 commits the form edits and both grid
                ' rows first, so that InelasticUpdate1 reads current values from both the grid and
                ' the database.
                InelasticUpdate2()
                InelasticUpdate1()
                ' Reloads this project's rows so that the grid shows the copied values.
                Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
                ' Restores the selection to the first cell of the same row. This requires the
                ' refill to return at least rowsIndex + 1 rows.
                InelasticDataGridView.CurrentCell = InelasticDataGridView.Rows(rowsIndex).Cells(0)
            End If
        End If

    End Sub

End Class
