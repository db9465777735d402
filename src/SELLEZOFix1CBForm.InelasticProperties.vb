' Copies one column's record in the Inelastic table of the project database, and saves edits made
' on the form to it. InelasticUpdate1 reads the first 17 values of the selected column from its
' InelasticDataGridView row and the other 88 from the database record. It writes all 105 values
' back to that column, then writes the same set to the column named in TextBox68. InelasticUpdate2
' writes only the 17 on-screen values from the text boxes and ComboBox4 to the TextBox68 column.
' Both use the shared myConn connection, which each step opens and closes so the next step can
' open it again.
Imports System.Data.OleDb

Partial Public Class SELLEZOFix1CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InelasticUpdate2 reads these boxes out of numeric order: TextBox50 and TextBox51 supply A0
    ''' and A1, TextBox66 and TextBox67 supply A2 and A3, and TextBox52 to TextBox55 supply B0 to
    ''' B3.
    ''' </summary>
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Inside InelasticUpdate1, string locals with the same names as these grid columns (C, ALFA,
    ''' ENDI and the rest) hide these fields, so there those names mean database values and not the
    ''' columns.
    ''' </summary>
    Friend WithEvents C As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ALFA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ENDI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PTII As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HCI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BCI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HBI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BBI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRESI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ENDJ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PTIJ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HCJ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BCJ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HBJ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BBJ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRESJ As System.Windows.Forms.DataGridViewTextBoxColumn

    ' this subroutine update the Inelastic table in database ----------------------------------'
    Private Sub InelasticUpdate1()

        ' The form caption is the project name, and it is the Project_Name key in every query
        ' here, so a record is found only when the caption matches the stored name exactly.
        pn = Me.Text

        Dim AA As String
        ' The selected column number is held as text and parsed with Val, which reads only the
        ' leading digits and gives 0 for empty or non-numeric text.
        AA = Dialog33.ComboBox1.Text
        Dim Lp As String
        Lp = Nothing
        Dim Jn As String
        Jn = Nothing
        Dim Mn As String
        Mn = Nothing
        Dim Ju As String
        Ju = Nothing
        Dim Mu As String
        Mu = Nothing
        Dim PRC As String
        PRC = Nothing
        Dim EA As String
        EA = Nothing
        Dim JG As String
        JG = Nothing
        Dim Interaction As String
        Interaction = Nothing
        Dim A0 As String
        A0 = Nothing
        Dim A1 As String
        A1 = Nothing
        Dim A2 As String
        A2 = Nothing
        Dim A3 As String
        A3 = Nothing
        Dim B0 As String
        B0 = Nothing
        Dim B1 As String
        B1 = Nothing
        Dim B2 As String
        B2 = Nothing
        Dim B3 As String
        B3 = Nothing

        Dim PA1 As String
        PA1 = Nothing
        Dim PA2 As String
        PA2 = Nothing
        Dim PA3 As String
        PA3 = Nothing
        Dim PA4 As String
        PA4 = Nothing
        Dim PA5 As String
        PA5 = Nothing
        Dim PA6 As String
        PA6 = Nothing
        Dim PA7 As String
        PA7 = Nothing
        Dim M1 As String
        M1 = Nothing
        Dim M2 As String
        M2 = Nothing
        Dim M3 As String
        M3 = Nothing
        Dim M4 As String
        M4 = Nothing
        Dim M5 As String
        M5 = Nothing
        Dim M6 As String
        M6 = Nothing
        Dim M7 As String
        M7 = Nothing

        Dim PB1 As String
        PB1 = Nothing
        Dim PB2 As String
        PB2 = Nothing
        Dim PB3 As String
        PB3 = Nothing
        Dim PB4 As String
        PB4 = Nothing
        Dim PB5 As String
        PB5 = Nothing
        Dim PB6 As String
        PB6 = Nothing
        Dim PB7 As String
        PB7 = Nothing
        Dim Qp1 As String
        Qp1 = Nothing
        Dim Qp2 As String
        Qp2 = Nothing
        Dim Qp3 As String
        Qp3 = Nothing
        Dim Qp4 As String
        Qp4 = Nothing
        Dim Qp5 As String
        Qp5 = Nothing
        Dim Qp6 As String
        Qp6 = Nothing
        Dim Qp7 As String
        Qp7 = Nothing
        Dim HH As String
        HH = Nothing
        Dim UU As String
        UU = Nothing
        Dim ST As String
        ST = Nothing
        Dim G As String
        G = Nothing
        Dim IREV4 As String
        IREV4 = Nothing
        Dim NLBAR As String
        NLBAR = Nothing
        Dim YS As String
        YS = Nothing
        Dim IREV1 As String
        IREV1 = Nothing
        Dim IREV2 As String
        IREV2 = Nothing
        Dim YSHOOP As String
        YSHOOP = Nothing
        Dim EM As String
        EM = Nothing
        Dim RATIO3 As String
        RATIO3 = Nothing
        Dim PRC_replace As String
        PRC_replace = Nothing
        Dim PHL_replace As String
        PHL_replace = Nothing
        Dim SMAT31 As String
        SMAT31 = Nothing
        Dim NLBARB As String
        NLBARB = Nothing
        Dim SMAT33 As String
        SMAT33 = Nothing
        Dim NLBARS As String
        NLBARS = Nothing
        Dim SMAT35 As String
        SMAT35 = Nothing
        Dim ECU As String
        ECU = Nothing
        Dim ESU As String
        ESU = Nothing
        Dim RHOOPDIA As String
        RHOOPDIA = Nothing
        Dim RHOOPSPA As String
        RHOOPSPA = Nothing
        Dim STRPERIOD As String
        STRPERIOD = Nothing
        Dim SPLICELT As String
        SPLICELT = Nothing
        Dim f1 As String
        f1 = Nothing
        Dim f2 As String
        f2 = Nothing
        Dim f3 As String
        f3 = Nothing
        Dim f4 As String
        f4 = Nothing
        Dim f5 As String
        f5 = Nothing
        Dim f6 As String
        f6 = Nothing
        Dim f7 As String
        f7 = Nothing
        Dim f8 As String
        f8 = Nothing
        Dim f9 As String
        f9 = Nothing
        Dim f10 As String
        f10 = Nothing
        Dim f11 As String
        f11 = Nothing
        Dim f12 As String
        f12 = Nothing
        Dim f13 As String
        f13 = Nothing
        Dim f14 As String
        f14 = Nothing
        Dim ICHOICE3 As String
        ICHOICE3 = Nothing
        Dim VCI As String
        VCI = Nothing
        Dim VCF As String
        VCF = Nothing
        Dim VS As String
        VS = Nothing
        Dim C As String
        C = Nothing
        Dim ALFA As String
        ALFA = Nothing
        Dim ENDI As String
        ENDI = Nothing
        Dim PTII As String
        PTII = Nothing
        Dim HCI As String
        HCI = Nothing
        Dim BCI As String
        BCI = Nothing
        Dim HBI As String
        HBI = Nothing
        Dim BBI As String
        BBI = Nothing
        Dim PRESI As String
        PRESI = Nothing
        Dim ENDJ As String
        ENDJ = Nothing
        Dim PTIJ As String
        PTIJ = Nothing
        Dim HCJ As String
        HCJ = Nothing
        Dim BCJ As String
        BCJ = Nothing
        Dim HBJ As String
        HBJ = Nothing
        Dim BBJ As String
        BBJ = Nothing
        Dim PRESJ As String
        PRESJ = Nothing
        Dim Value1 As String
        ' Every local starts as Nothing, so a field the reader never fills is still Nothing when
        ' the update runs, and it is then bound as an empty string.
        Value1 = Nothing

        '-----------------------------------------'------------------------------------------'
        Lp = InelasticDataGridView.Rows(Val(AA) - 1).Cells(4).Value.ToString
        ' Row index is the column number minus one, so column "3" reads grid row 2. Cells 4 to 20
        ' map in order onto Lp through B3, so changing the grid's column layout shifts every
        ' value. Empty or non-numeric text gives row -1, which the Rows indexer rejects.
        Jn = InelasticDataGridView.Rows(Val(AA) - 1).Cells(5).Value.ToString
        Mn = InelasticDataGridView.Rows(Val(AA) - 1).Cells(6).Value.ToString
        Ju = InelasticDataGridView.Rows(Val(AA) - 1).Cells(7).Value.ToString
        Mu = InelasticDataGridView.Rows(Val(AA) - 1).Cells(8).Value.ToString
        PRC = InelasticDataGridView.Rows(Val(AA) - 1).Cells(9).Value.ToString
        EA = InelasticDataGridView.Rows(Val(AA) - 1).Cells(10).Value.ToString
        JG = InelasticDataGridView.Rows(Val(AA) - 1).Cells(11).Value.ToString
        Interaction = InelasticDataGridView.Rows(Val(AA) - 1).Cells(12).Value.ToString
        A0 = InelasticDataGridView.Rows(Val(AA) - 1).Cells(13).Value.ToString
        A1 = InelasticDataGridView.Rows(Val(AA) - 1).Cells(14).Value.ToString
        A2 = InelasticDataGridView.Rows(Val(AA) - 1).Cells(15).Value.ToString
        A3 = InelasticDataGridView.Rows(Val(AA) - 1).Cells(16).Value.ToString
        B0 = InelasticDataGridView.Rows(Val(AA) - 1).Cells(17).Value.ToString
        B1 = InelasticDataGridView.Rows(Val(AA) - 1).Cells(18).Value.ToString
        B2 = InelasticDataGridView.Rows(Val(AA) - 1).Cells(19).Value.ToString
        B3 = InelasticDataGridView.Rows(Val(AA) - 1).Cells(20).Value.ToString

        '----------------------------'
        Dim mySelectQuery As String = "Select * from Inelastic Where Project_Name = ? AND Col_Num = ?"
        ' OleDb matches ? placeholders by position and not by name, so the project name must be
        ' added before the column number.
        Dim myCommand As New OleDbCommand(mySelectQuery, myConn)
        myCommand.Parameters.AddWithValue("?", pn)
        myCommand.Parameters.AddWithValue("?", AA)
        ' Open is called on a connection that must already be closed; opening an open
        ' OleDbConnection raises InvalidOperationException.
        myConn.Open()
        Dim myReader As OleDbDataReader
        myReader = myCommand.ExecuteReader()

        Try
            ' If several records share this project and column, each pass overwrites the locals
            ' and the last record wins. If none match, the loop never runs and all 88
            ' database-sourced values go out as empty strings.
            While myReader.Read()

                ' A null database field comes back as DBNull, and its ToString is an empty string,
                ' so nulls become "" in the update below.
                PA1 = myReader("PA1").ToString
                PA2 = myReader("PA2").ToString
                PA3 = myReader("PA3").ToString
                PA4 = myReader("PA4").ToString
                PA5 = myReader("PA5").ToString
                PA6 = myReader("PA6").ToString
                PA7 = myReader("PA7").ToString
                PB1 = myReader("PB1").ToString
                PB2 = myReader("PB2").ToString
                PB3 = myReader("PB3").ToString
                PB4 = myReader("PB4").ToString
                PB5 = myReader("PB5").ToString
                PB6 = myReader("PB6").ToString
                PB7 = myReader("PB7").ToString
                M1 = myReader("M1").ToString
                M2 = myReader("M2").ToString
                M3 = myReader("M3").ToString
                M4 = myReader("M4").ToString
                M5 = myReader("M5").ToString
                M6 = myReader("M6").ToString
                M7 = myReader("M7").ToString
                Qp1 = myReader("Qp1").ToString
                Qp2 = myReader("Qp2").ToString
                Qp3 = myReader("Qp3").ToString
                Qp4 = myReader("Qp4").ToString
                Qp5 = myReader("Qp5").ToString
                Qp6 = myReader("Qp6").ToString
                Qp7 = myReader("Qp7").ToString
                HH = myReader("HH").ToString
                UU = myReader("UU").ToString
                ST = myReader("ST").ToString
                G = myReader("G").ToString
                IREV4 = myReader("IREV4").ToString
                NLBAR = myReader("NLBAR").ToString
                YS = myReader("YS").ToString
                IREV1 = myReader("IREV1").ToString
                IREV2 = myReader("IREV2").ToString
                YSHOOP = myReader("YSHOOP").ToString
                EM = myReader("EM").ToString
                RATIO3 = myReader("RATIO3").ToString
                PRC_replace = myReader("PRC_replace").ToString
                PHL_replace = myReader("PHL_replace").ToString
                SMAT31 = myReader("SMAT31").ToString
                NLBARB = myReader("NLBARB").ToString
                SMAT33 = myReader("SMAT33").ToString
                NLBARS = myReader("NLBARS").ToString
                SMAT35 = myReader("SMAT35").ToString
                ECU = myReader("ECU").ToString
                ESU = myReader("ESU").ToString
                RHOOPDIA = myReader("RHOOPDIA").ToString
                RHOOPSPA = myReader("RHOOPSPA").ToString
                STRPERIOD = myReader("STRPERIOD").ToString
                SPLICELT = myReader("SPLICELT").ToString
                f1 = myReader("f1").ToString
                f2 = myReader("f2").ToString
                f3 = myReader("f3").ToString
                f4 = myReader("f4").ToString
                f5 = myReader("f5").ToString
                f6 = myReader("f6").ToString
                f7 = myReader("f7").ToString
                f8 = myReader("f8").ToString
                f9 = myReader("f9").ToString
                f10 = myReader("f10").ToString
                f11 = myReader("f11").ToString
                f12 = myReader("f12").ToString
                f13 = myReader("f13").ToString
                f14 = myReader("f14").ToString
                ICHOICE3 = myReader("ICHOICE3").ToString
                VCI = myReader("VCI").ToString
                VCF = myReader("VCF").ToString
                VS = myReader("VS").ToString
                C = myReader("C").ToString
                ALFA = myReader("ALFA").ToString
                ENDI = myReader("ENDI").ToString
                PTII = myReader("PTII").ToString
                HCI = myReader("HCI").ToString
                BCI = myReader("BCI").ToString
                HBI = myReader("HBI").ToString
                BBI = myReader("BBI").ToString
                PRESI = myReader("PRESI").ToString
                ENDJ = myReader("ENDJ").ToString
                PTIJ = myReader("PTIJ").ToString
                HCJ = myReader("HCJ").ToString
                BCJ = myReader("BCJ").ToString
                HBJ = myReader("HBJ").ToString
                BBJ = myReader("BBJ").ToString
                PRESJ = myReader("PRESJ").ToString
                Value1 = myReader("Value1").ToString


            End While
        Catch myerror As Exception
            ' The bare Throw passes the original exception up with its stack trace, and the
            ' Finally block still closes the reader and connection first.
            Throw
        Finally
            ' The reader is closed before the connection it reads from.
            myReader.Close()
            myConn.Close()
        End Try

        '----------------------------'
        Dim mySqlString As String

        ' The SET list holds 105 columns followed by 2 WHERE placeholders, 107 in all. Because
        ' binding is positional, this column order must match the updateValues array exactly.
        ' Adding or moving a column here without the same change there shifts every later value
        ' into the wrong field.
        mySqlString = "UPDATE Inelastic SET " & "Lp = ?, Jn = ?, Mn = ?" _
        & ", Ju = ?, Mu = ?, PRC = ?" _
        & ", EA = ?, JG = ?, Interaction = ?, A0 = ?" _
        & ", A1 = ?, A2 = ?, A3 = ?, B0 = ?, B1 = ?" _
        & ", B2 = ?, B3 = ?, PA1 = ?, PA2 = ?" _
        & ", PA3 = ?, PA4 = ?, PA5 = ?, PA6 = ?" _
        & ", PA7 = ?, M1 = ?, M2 = ?, M3 = ?" _
        & ", M4 = ?, M5 = ?, M6 = ?, M7 = ?, PB1 = ?" _
        & ", PB2 = ?, PB3 = ?, PB4 = ?, PB5 = ?" _
        & ", PB6 = ?, PB7 = ?, Qp1 = ?, Qp2 = ?" _
        & ", Qp3 = ?, Qp4 = ?, Qp5 = ?, Qp6 = ?" _
        & ", Qp7 = ?, HH = ?, UU = ?, ST = ?" _
        & ", G = ?, IREV4 = ?, NLBAR = ?, YS = ?" _
        & ", IREV1 = ?, IREV2 = ?, YSHOOP = ?, EM = ?" _
        & ", RATIO3 = ?, PRC_replace = ?, PHL_replace = ?" _
        & ", SMAT31 = ?, NLBARB = ?, SMAT33 = ?, NLBARS = ?" _
        & ", SMAT35 = ?, ECU = ?, ESU = ?, RHOOPDIA = ?" _
        & ", RHOOPSPA = ?, STRPERIOD = ?, SPLICELT = ?, f1 = ?" _
        & ", f2 = ?, f3 = ?, f4 = ?, f5 = ?, f6 = ?" _
        & ", f7 = ?, f8 = ?, f9 = ?, f10 = ?, f11 = ?" _
        & ", f12 = ?, f13 = ?, f14 = ?, ICHOICE3 = ?, VCI = ?" _
        & ", VCF = ?, VS = ?, C = ?, ALFA = ?, ENDI = ?" _
        & ", PTII = ?, HCI = ?, BCI = ?, HBI = ?" _
        & ", BBI = ?, PRESI = ?, ENDJ = ?, PTIJ = ?" _
        & ", HCJ = ?, BCJ = ?, HBJ = ?, BBJ = ?" _
        & ", PRESJ = ?, Value1 = ?" _
        & " Where Project_Name = ? AND Col_Num = ?"

        ' Array order mirrors the SET list: the 17 grid values first, then the database values PA1
        ' through Value1, 105 entries in all.
        Dim updateValues As String() = {Lp, Jn, Mn, Ju, Mu, PRC, EA, JG, Interaction, A0, _
            A1, A2, A3, B0, B1, B2, B3, PA1, PA2, PA3, PA4, PA5, PA6, PA7, _
            M1, M2, M3, M4, M5, M6, M7, PB1, PB2, PB3, PB4, PB5, PB6, PB7, _
            Qp1, Qp2, Qp3, Qp4, Qp5, Qp6, Qp7, HH, UU, ST, G, IREV4, NLBAR, YS, _
            IREV1, IREV2, YSHOOP, EM, RATIO3, PRC_replace, PHL_replace, _
            SMAT31, NLBARB, SMAT33, NLBARS, SMAT35, ECU, ESU, RHOOPDIA, RHOOPSPA, STRPERIOD, SPLICELT, _
            f1, f2, f3, f4, f5, f6, f7, f8, f9, f10, f11, f12, f13, f14, _
            ICHOICE3, VCI, VCF, VS, C, ALFA, ENDI, PTII, HCI, BCI, HBI, BBI, PRESI, _
            ENDJ, PTIJ, HCJ, BCJ, HBJ, BBJ, PRESJ, Value1}

        Dim myCommand1 As New OleDbCommand(mySqlString, myConn)
        myCommand1.CommandType = CommandType.Text
        For Each updateValue As String In updateValues
            ' If(updateValue, "") binds an empty string wherever a local is still Nothing, so no
            ' parameter is ever given a null reference.
            myCommand1.Parameters.AddWithValue("?", If(updateValue, ""))
        Next
        ' The two WHERE values are added after all 105 SET values because they come last in the
        ' statement.
        myCommand1.Parameters.AddWithValue("?", pn)
        ' The column number is bound as Val of the combo text turned back into text. For "3" this
        ' is "3", but "03" would be bound as "3", while the earlier select used the text as typed.
        myCommand1.Parameters.AddWithValue("?", CStr(Val(AA)))
        ' The connection was closed after the read, so it is opened again for the first write.
        myConn.Open()
        Try
            ' This first write rewrites the source column's own record. Its first 17 fields take
            ' the grid values, which may hold edits, and the rest are written back as they were
            ' read, with nulls now stored as empty strings.
            myCommand1.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try

        '-----------------------------'
        Dim myCommand2 As New OleDbCommand(mySqlString, myConn)
        myCommand2.CommandType = CommandType.Text
        For Each updateValue As String In updateValues
            myCommand2.Parameters.AddWithValue("?", If(updateValue, ""))
        Next
        myCommand2.Parameters.AddWithValue("?", pn)
        ' The second command reuses the same SET values but targets the column typed in TextBox68.
        ' The whole record of the selected column is copied onto that column, and Project_Name
        ' keeps the copy within the same project.
        myCommand2.Parameters.AddWithValue("?", TextBox68.Text)
        myConn.Open()
        Try
            ' ExecuteNonQuery's count of changed rows is not checked, so a TextBox68 column with
            ' no matching record changes nothing and raises no error.
            myCommand2.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try

    End Sub
    'end of update 1
    Private Sub InelasticUpdate2()

        ' Saves the 17 form fields to the record of the TextBox68 column in this project. Unlike
        ' InelasticUpdate1, it neither reads the grid nor touches the other 88 columns, so those
        ' keep their stored values.
        pn = Me.Text

        Dim Lp As String
        Lp = TextBox42.Text

        Dim Jn As String
        Jn = TextBox43.Text

        Dim Mn As String
        Mn = TextBox44.Text

        Dim Ju As String
        Ju = TextBox45.Text

        Dim Mu As String
        Mu = TextBox46.Text

        Dim PRC As String
        PRC = TextBox47.Text

        Dim EA As String
        EA = TextBox48.Text

        Dim JG As String
        JG = TextBox49.Text

        Dim Interaction As String
        ' Interaction is the only value taken from a combo box; the other 16 come from text boxes.
        Interaction = ComboBox4.Text

        Dim A0 As String
        A0 = TextBox50.Text

        Dim A1 As String
        A1 = TextBox51.Text

        Dim A2 As String
        ' A2 and A3 come from TextBox66 and TextBox67, not from the next boxes in sequence.
        A2 = TextBox66.Text

        Dim A3 As String
        A3 = TextBox67.Text

        Dim B0 As String
        B0 = TextBox52.Text

        Dim B1 As String
        B1 = TextBox53.Text

        Dim B2 As String
        B2 = TextBox54.Text

        Dim B3 As String
        B3 = TextBox55.Text


        '-----------------------------------'
        Dim mySqlString As String

        ' The statement sets only the first 17 columns of the full update, in the same order, so
        ' each ? lines up with its entry in the array below.
        mySqlString = "UPDATE Inelastic SET " & "Lp = ?, Jn = ?, Mn = ?" _
        & ", Ju = ?, Mu = ?, PRC = ?" _
        & ", EA = ?, JG = ?, Interaction = ?, A0 = ?" _
        & ", A1 = ?, A2 = ?, A3 = ?, B0 = ?, B1 = ?" _
        & ", B2 = ?, B3 = ?" _
        & " Where Project_Name = ? AND Col_Num = ?"

        ' The two WHERE values sit at the end of the same array, so they go through the same
        ' empty-string substitution as the SET values. Their place after B3 is what binds them to
        ' Project_Name and Col_Num.
        Dim updateValues As String() = {Lp, Jn, Mn, Ju, Mu, PRC, EA, JG, Interaction, A0, _
            A1, A2, A3, B0, B1, B2, B3, pn, TextBox68.Text}

        Dim myCommand3 As New OleDbCommand(mySqlString, myConn)
        myCommand3.CommandType = CommandType.Text
        For Each updateValue As String In updateValues
            myCommand3.Parameters.AddWithValue("?", If(updateValue, ""))
        Next
        myConn.Open()
        Try
            ' As in the copy step, a TextBox68 value with no matching record updates nothing and
            ' raises no error.
            myCommand3.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try

    End Sub
End Class
