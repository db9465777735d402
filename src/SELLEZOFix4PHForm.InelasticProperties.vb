' Adds inelastic-section handling to the form, mainly copying one column's Inelastic record onto
' another column for the current project, with the project name in Me.Text as the key.
' Button12_Click drives the copy. It asks for a source column through Dialog33 and rejects the
' target column held in TextBox68. It then runs InelasticUpdate2 to save the form's edits for
' column 1, refills the grid, and runs InelasticUpdate1 to copy the source column's data into the
' target row. The methods share the pn field, the myConn connection, Dialog33's combo selection
' (which InelasticUpdate1 reads after the dialog has closed) and the grid rows, so the order of
' calls and refills matters. Button7_Click opens Dialog42 with two of the form's values.
Partial Public Class SELLEZOFix4PHForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Seeds Dialog42 with the Mu and EA text boxes and the project title, then shows it modally.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dialog42.TextBox46.Text = TextBox46.Text
        Dialog42.TextBox48.Text = TextBox48.Text
        Dialog42.Text = Me.Text
        Dialog42.ShowDialog()
        ' GroupBox2 is only ever enabled here, never disabled. A Cancel, or any interaction choice
        ' other than index 1, leaves its current state unchanged.
        If Dialog42.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim NLBAREX As String = Nothing
            ' NLBAREX stays Nothing unless the second combo entry is selected, so the following
            ' test is True only for index 1.
            If ComboBox4.SelectedIndex = 1 Then NLBAREX = "1"
            If NLBAREX = "1" Then GroupBox2.Enabled = True
        End If
    End Sub

#Region "Inelastic Section"

    ''' <summary>
    ''' OleDb binds "?" placeholders by position, not by name, so the values must be passed in
    ''' exactly the order their placeholders appear in the SQL. A Nothing value is stored as an
    ''' empty string rather than as a null parameter.
    ''' </summary>
    Private Sub AddTextParameters(ByVal cmd As OleDb.OleDbCommand, ByVal ParamArray values() As String)
        For Each value As String In values
            ' For example, passing (pn, Cot) to "Project_Name = ? AND Col_Num = ?" binds pn to the
            ' first marker and Cot to the second.
            cmd.Parameters.AddWithValue("?", If(value, ""))
        Next
    End Sub

    ''' <summary>
    ''' Copies the source column chosen in Dialog33 onto the column in TextBox68. Fields Lp through
    ''' B3 come from the grid row, and every other field comes from the database row. The caller
    ''' must refill the grid first so that the grid row reflects the latest saved values.
    ''' </summary>
    Sub InelasticUpdate1()
        pn = Me.Text
        ' Dialog33 is closed by now, so this reads the selection it was left with. That selection
        ' is the source column number, kept as text.
        Dim Cot As String = Dialog33.ComboBox1.Text
        Dim Lp As String = Nothing
        Dim PRC As String = Nothing
        Dim Jn As String = Nothing
        Dim Mn As String = Nothing
        Dim Ju As String = Nothing
        Dim Mu As String = Nothing
        Dim EA As String = Nothing
        Dim JG As String = Nothing
        Dim Interaction As String = Nothing
        Dim A0 As String = Nothing
        Dim A1 As String = Nothing
        Dim A2 As String = Nothing
        Dim A3 As String = Nothing
        Dim B0 As String = Nothing
        Dim B1 As String = Nothing
        Dim B2 As String = Nothing
        Dim B3 As String = Nothing

        Dim PA1 As String = Nothing
        Dim PA2 As String = Nothing
        Dim PA3 As String = Nothing
        Dim PA4 As String = Nothing
        Dim PA5 As String = Nothing
        Dim PA6 As String = Nothing
        Dim PA7 As String = Nothing
        Dim M1 As String = Nothing
        Dim M2 As String = Nothing
        Dim M3 As String = Nothing
        Dim M4 As String = Nothing
        Dim M5 As String = Nothing
        Dim M6 As String = Nothing
        Dim M7 As String = Nothing
        Dim PB1 As String = Nothing
        Dim PB2 As String = Nothing
        Dim PB3 As String = Nothing
        Dim PB4 As String = Nothing
        Dim PB5 As String = Nothing
        Dim PB6 As String = Nothing
        Dim PB7 As String = Nothing
        Dim Qp1 As String = Nothing
        Dim Qp2 As String = Nothing
        Dim Qp3 As String = Nothing
        Dim Qp4 As String = Nothing
        Dim Qp5 As String = Nothing
        Dim Qp6 As String = Nothing
        Dim Qp7 As String = Nothing
        Dim HH As String = Nothing
        Dim UU As String = Nothing
        Dim ST As String = Nothing
        Dim G As String = Nothing
        Dim IREV4 As String = Nothing
        Dim NLBAR As String = Nothing
        Dim YS As String = Nothing
        Dim IREV1 As String = Nothing
        Dim IREV2 As String = Nothing
        Dim YSHOOP As String = Nothing
        Dim EM As String = Nothing
        Dim RATIO3 As String = Nothing
        Dim PRC_replace As String = Nothing
        Dim PHL_replace As String = Nothing
        Dim SMAT31 As String = Nothing
        Dim NLBARB As String = Nothing
        Dim SMAT33 As String = Nothing
        Dim NLBARS As String = Nothing
        Dim SMAT35 As String = Nothing
        Dim ECU As String = Nothing
        Dim ESU As String = Nothing
        Dim RHOOPDIA As String = Nothing
        Dim RHOOPSPA As String = Nothing
        Dim STRPERIOD As String = Nothing
        Dim SPLICELT As String = Nothing
        Dim f1 As String = Nothing
        Dim f2 As String = Nothing
        Dim f3 As String = Nothing
        Dim f4 As String = Nothing
        Dim f5 As String = Nothing
        Dim f6 As String = Nothing
        Dim f7 As String = Nothing
        Dim f8 As String = Nothing
        Dim f9 As String = Nothing
        Dim f10 As String = Nothing
        Dim f11 As String = Nothing
        Dim f12 As String = Nothing
        Dim f13 As String = Nothing
        Dim f14 As String = Nothing
        Dim ICHOICE3 As String = Nothing
        Dim VCI As String = Nothing
        Dim VCF As String = Nothing
        Dim VS As String = Nothing
        Dim C As String = Nothing
        Dim ALFA As String = Nothing
        Dim ENDI As String = Nothing
        Dim PTII As String = Nothing
        Dim HCI As String = Nothing
        Dim BCI As String = Nothing
        Dim HBI As String = Nothing
        Dim BBI As String = Nothing
        Dim PRESI As String = Nothing
        Dim ENDJ As String = Nothing
        Dim PTIJ As String = Nothing
        Dim HCJ As String = Nothing
        Dim BCJ As String = Nothing
        Dim HBJ As String = Nothing
        Dim BBJ As String = Nothing
        Dim PRESJ As String = Nothing
        Dim Value1 As String = Nothing
        ' The grid row index is the column number minus one, for example Cot "3" gives row 2. This
        ' relies on the grid rows being in column order. A DBNull cell yields an empty string,
        ' while a missing row or an empty Cot (Val gives 0, index -1) raises an error.
        Lp = Me.InelasticDataGridView.Item(4, CInt(Val(Cot) - 1)).Value.ToString
        Jn = Me.InelasticDataGridView.Item(5, CInt(Val(Cot) - 1)).Value.ToString
        Mn = Me.InelasticDataGridView.Item(6, CInt(Val(Cot) - 1)).Value.ToString
        Ju = Me.InelasticDataGridView.Item(7, CInt(Val(Cot) - 1)).Value.ToString
        Mu = Me.InelasticDataGridView.Item(8, CInt(Val(Cot) - 1)).Value.ToString
        PRC = Me.InelasticDataGridView.Item(9, CInt(Val(Cot) - 1)).Value.ToString
        EA = Me.InelasticDataGridView.Item(10, CInt(Val(Cot) - 1)).Value.ToString
        JG = Me.InelasticDataGridView.Item(11, CInt(Val(Cot) - 1)).Value.ToString
        Interaction = Me.InelasticDataGridView.Item(12, CInt(Val(Cot) - 1)).Value.ToString
        A0 = Me.InelasticDataGridView.Item(13, CInt(Val(Cot) - 1)).Value.ToString
        A1 = Me.InelasticDataGridView.Item(14, CInt(Val(Cot) - 1)).Value.ToString
        A2 = Me.InelasticDataGridView.Item(15, CInt(Val(Cot) - 1)).Value.ToString
        A3 = Me.InelasticDataGridView.Item(16, CInt(Val(Cot) - 1)).Value.ToString
        B0 = Me.InelasticDataGridView.Item(17, CInt(Val(Cot) - 1)).Value.ToString
        B1 = Me.InelasticDataGridView.Item(18, CInt(Val(Cot) - 1)).Value.ToString
        B2 = Me.InelasticDataGridView.Item(19, CInt(Val(Cot) - 1)).Value.ToString
        B3 = Me.InelasticDataGridView.Item(20, CInt(Val(Cot) - 1)).Value.ToString
        ' Reads the stored record of the source column for the remaining fields that the grid
        ' columns 4–20 do not supply.
        Dim readquery As String = "Select * from Inelastic Where Project_Name = ? AND Col_Num = ?"
        Dim sqlCmd As New OleDb.OleDbCommand(readquery, myConn)
        AddTextParameters(sqlCmd, pn, Cot)
        Dim Dr As OleDb.OleDbDataReader
        ' The connection is opened and closed around each command, so it must be closed on entry
        ' because Open on an already open connection throws.
        myConn.Open()
        Dr = sqlCmd.ExecuteReader
        Try
            ' If several rows match, the last one read wins. If none match, every field stays
            ' Nothing and is written back as an empty string, which blanks those columns.
            While Dr.Read
                PA1 = Dr.Item("PA1").ToString
                PA2 = Dr.Item("PA2").ToString
                PA3 = Dr.Item("PA3").ToString
                PA4 = Dr.Item("PA4").ToString
                PA5 = Dr.Item("PA5").ToString
                PA6 = Dr.Item("PA6").ToString
                PA7 = Dr.Item("PA7").ToString
                PB1 = Dr.Item("PB1").ToString
                PB2 = Dr.Item("PB2").ToString
                PB3 = Dr.Item("PB3").ToString
                PB4 = Dr.Item("PB4").ToString
                PB5 = Dr.Item("PB5").ToString
                PB6 = Dr.Item("PB6").ToString
                PB7 = Dr.Item("PB7").ToString
                M1 = Dr.Item("M1").ToString
                M2 = Dr.Item("M2").ToString
                M3 = Dr.Item("M3").ToString
                M4 = Dr.Item("M4").ToString
                M5 = Dr.Item("M5").ToString
                M6 = Dr.Item("M6").ToString
                M7 = Dr.Item("M7").ToString
                Qp1 = Dr.Item("Qp1").ToString
                Qp2 = Dr.Item("Qp2").ToString
                Qp3 = Dr.Item("Qp3").ToString
                Qp4 = Dr.Item("Qp4").ToString
                Qp5 = Dr.Item("Qp5").ToString
                Qp6 = Dr.Item("Qp6").ToString
                Qp7 = Dr.Item("Qp7").ToString
                HH = Dr.Item("HH").ToString
                UU = Dr.Item("UU").ToString
                ST = Dr.Item("ST").ToString
                G = Dr.Item("G").ToString
                IREV4 = Dr.Item("IREV4").ToString
                NLBAR = Dr.Item("NLBAR").ToString
                YS = Dr.Item("YS").ToString
                IREV1 = Dr.Item("IREV1").ToString
                IREV2 = Dr.Item("IREV2").ToString
                YSHOOP = Dr.Item("YSHOOP").ToString
                EM = Dr.Item("EM").ToString
                RATIO3 = Dr.Item("RATIO3").ToString
                PRC_replace = Dr.Item("PRC_replace").ToString
                PHL_replace = Dr.Item("PHL_replace").ToString
                SMAT31 = Dr.Item("SMAT31").ToString
                NLBARB = Dr.Item("NLBARB").ToString
                SMAT33 = Dr.Item("SMAT33").ToString
                NLBARS = Dr.Item("NLBARS").ToString
                SMAT35 = Dr.Item("SMAT35").ToString
                ECU = Dr.Item("ECU").ToString
                ESU = Dr.Item("ESU").ToString
                RHOOPDIA = Dr.Item("RHOOPDIA").ToString
                RHOOPSPA = Dr.Item("RHOOPSPA").ToString
                STRPERIOD = Dr.Item("STRPERIOD").ToString
                SPLICELT = Dr.Item("SPLICELT").ToString
                f1 = Dr.Item("f1").ToString
                f2 = Dr.Item("f2").ToString
                f3 = Dr.Item("f3").ToString
                f4 = Dr.Item("f4").ToString
                f5 = Dr.Item("f5").ToString
                f6 = Dr.Item("f6").ToString
                f7 = Dr.Item("f7").ToString
                f8 = Dr.Item("f8").ToString
                f9 = Dr.Item("f9").ToString
                f10 = Dr.Item("f10").ToString
                f11 = Dr.Item("f11").ToString
                f12 = Dr.Item("f12").ToString
                f13 = Dr.Item("f13").ToString
                f14 = Dr.Item("f14").ToString
                ICHOICE3 = Dr.Item("ICHOICE3").ToString
                VCI = Dr.Item("VCI").ToString
                VCF = Dr.Item("VCF").ToString
                VS = Dr.Item("VS").ToString
                C = Dr.Item("C").ToString
                ALFA = Dr.Item("ALFA").ToString
                ENDI = Dr.Item("ENDI").ToString
                PTII = Dr.Item("PTII").ToString
                HCI = Dr.Item("HCI").ToString
                BCI = Dr.Item("BCI").ToString
                HBI = Dr.Item("HBI").ToString
                BBI = Dr.Item("BBI").ToString
                PRESI = Dr.Item("PRESI").ToString
                ENDJ = Dr.Item("ENDJ").ToString
                PTIJ = Dr.Item("PTIJ").ToString
                HCJ = Dr.Item("HCJ").ToString
                BCJ = Dr.Item("BCJ").ToString
                HBJ = Dr.Item("HBJ").ToString
                BBJ = Dr.Item("BBJ").ToString
                PRESJ = Dr.Item("PRESJ").ToString
                Value1 = Dr.Item("Value1").ToString
            End While
        Catch myerror As Exception
            Throw
        Finally
            ' Closes the reader before the connection so that the same myConn can be reopened for
            ' the updates below.
            Dr.Close()
            myConn.Close()
        End Try
        ' Sets every listed field. Lp to B3 take the grid values and the rest take the values just
        ' read, so the target row receives a full copy of the source record.
        readquery = "UPDATE Inelastic SET Lp = ?, Jn = ?, Mn = ?, Ju = ?, Mu = ?, PRC = ?, EA = ?, JG = ?, Interaction = ?, A0 = ?, A1 = ?, A2 = ?, A3 = ?, B0 = ?, B1 = ?, B2 = ?, B3 = ?, PA1 = ?, PA2 = ?, PA3 = ?, PA4 = ?, PA5 = ?, PA6 = ?, PA7 = ?, M1 = ?, M2 = ?, M3 = ?, M4 = ?, M5 = ?, M6 = ?, M7 = ?, PB1 = ?, PB2 = ?, PB3 = ?, PB4 = ?, PB5 = ?, PB6 = ?, PB7 = ?, Qp1 = ?, Qp2 = ?, Qp3 = ?, Qp4 = ?, Qp5 = ?, Qp6 = ?, Qp7 = ?, HH = ?, UU = ?, ST = ?, G = ?, IREV4 = ?, NLBAR = ?, YS = ?, IREV1 = ?, IREV2 = ?, YSHOOP = ?, EM = ?, RATIO3 = ?, PRC_replace = ?, PHL_replace = ?, SMAT31 = ?, NLBARB = ?, SMAT33 = ?, NLBARS = ?, SMAT35 = ?, ECU = ?, ESU = ?, RHOOPDIA = ?, RHOOPSPA = ?, STRPERIOD = ?, SPLICELT = ?, f1 = ?, f2 = ?, f3 = ?, f4 = ?, f5 = ?, f6 = ?, f7 = ?, f8 = ?, f9 = ?, f10 = ?, f11 = ?, f12 = ?, f13 = ?, f14 = ?, ICHOICE3 = ?, VCI = ?, VCF = ?, VS = ?, C = ?, ALFA = ?, ENDI = ?, PTII = ?, HCI = ?, BCI = ?, HBI = ?, BBI = ?, PRESI = ?, ENDJ = ?, PTIJ = ?, HCJ = ?, BCJ = ?, HBJ = ?, BBJ = ?, PRESJ = ?, Value1 = ? Where Project_Name = ? AND Col_Num = ?"
        sqlCmd = New OleDb.OleDbCommand(readquery, myConn)
        sqlCmd.CommandType = CommandType.Text
        ' The first pass rewrites the source row itself. CStr(Val(Cot)) normalizes the key text,
        ' for example " 3" becomes "3", so it matches the stored Col_Num text.
        AddTextParameters(sqlCmd, Lp, Jn, Mn, Ju, Mu, PRC, EA, JG, Interaction, A0, A1, A2, A3, B0, B1, B2, B3, PA1, PA2, PA3, PA4, PA5, PA6, PA7, M1, M2, M3, M4, M5, M6, M7, PB1, PB2, PB3, PB4, PB5, PB6, PB7, Qp1, Qp2, Qp3, Qp4, Qp5, Qp6, Qp7, HH, UU, ST, G, IREV4, NLBAR, YS, IREV1, IREV2, YSHOOP, EM, RATIO3, PRC_replace, PHL_replace, SMAT31, NLBARB, SMAT33, NLBARS, SMAT35, ECU, ESU, RHOOPDIA, RHOOPSPA, STRPERIOD, SPLICELT, f1, f2, f3, f4, f5, f6, f7, f8, f9, f10, f11, f12, f13, f14, ICHOICE3, VCI, VCF, VS, C, ALFA, ENDI, PTII, HCI, BCI, HBI, BBI, PRESI, ENDJ, PTIJ, HCJ, BCJ, HBJ, BBJ, PRESJ, Value1, pn, CStr(Val(Cot)))
        myConn.Open()
        Try
            sqlCmd.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try
        '--------------------------------------------------------------------------------------
        sqlCmd = New OleDb.OleDbCommand(readquery, myConn)
        sqlCmd.CommandType = CommandType.Text
        ' readquery still holds the UPDATE text, so this new command repeats the update with
        ' Col_Num set to TextBox68.Text. This writes the same values into the target column. A
        ' fresh command needs its parameters added again in the same order.
        AddTextParameters(sqlCmd, Lp, Jn, Mn, Ju, Mu, PRC, EA, JG, Interaction, A0, A1, A2, A3, B0, B1, B2, B3, PA1, PA2, PA3, PA4, PA5, PA6, PA7, M1, M2, M3, M4, M5, M6, M7, PB1, PB2, PB3, PB4, PB5, PB6, PB7, Qp1, Qp2, Qp3, Qp4, Qp5, Qp6, Qp7, HH, UU, ST, G, IREV4, NLBAR, YS, IREV1, IREV2, YSHOOP, EM, RATIO3, PRC_replace, PHL_replace, SMAT31, NLBARB, SMAT33, NLBARS, SMAT35, ECU, ESU, RHOOPDIA, RHOOPSPA, STRPERIOD, SPLICELT, f1, f2, f3, f4, f5, f6, f7, f8, f9, f10, f11, f12, f13, f14, ICHOICE3, VCI, VCF, VS, C, ALFA, ENDI, PTII, HCI, BCI, HBI, BBI, PRESI, ENDJ, PTIJ, HCJ, BCJ, HBJ, BBJ, PRESJ, Value1, pn, TextBox68.Text)
        myConn.Open()
        Try
            sqlCmd.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Saves the form's inelastic inputs to the row for column 1 of the current project, however
    ''' the source and target columns are set. It writes only the listed fields, so Lp, B0 to B3,
    ''' f6, f13 and all the PA, PB, M and Qp fields keep their stored values.
    ''' </summary>
    Sub InelasticUpdate2()
        pn = Me.Text
        Dim i As Integer
        Dim Jn As String = Nothing
        Dim Mn As String = Nothing
        Dim Ju As String = Nothing
        Dim Mu As String = Nothing
        Dim PRC As String = Nothing
        Dim EA As String = Nothing
        Dim JG As String = Nothing
        Dim Interaction As String = Nothing
        Dim A0 As String = Nothing
        Dim A1 As String = Nothing
        Dim A2 As String = Nothing
        Dim A3 As String = Nothing
        Dim f1 As String = Nothing
        Dim f2 As String = Nothing
        Dim f3 As String = Nothing
        Dim f4 As String = Nothing
        Dim f5 As String = Nothing
        Dim f7 As String = Nothing
        Dim f8 As String = Nothing
        Dim f9 As String = Nothing
        Dim f10 As String = Nothing
        Dim f11 As String = Nothing
        Dim f14 As String = Nothing
        Dim f12 As String = Nothing
        ' The row key is fixed at column 1.
        i = 1
        Jn = TextBox43.Text
        Mn = TextBox44.Text
        Ju = TextBox45.Text
        Mu = TextBox46.Text
        PRC = TextBox47.Text
        EA = TextBox48.Text
        JG = TextBox49.Text
        Interaction = ComboBox4.Text
        A0 = TextBox50.Text
        A1 = TextBox51.Text
        A2 = TextBox66.Text
        A3 = TextBox67.Text
        f1 = F1TextBox.Text
        f2 = F2TextBox.Text
        f3 = F3TextBox.Text
        f4 = F4TextBox.Text
        f7 = ComboBox7.Text
        f5 = F5TextBox.Text
        f8 = F8TextBox.Text
        f9 = F9TextBox.Text
        f10 = F10TextBox.Text
        f11 = F11TextBox.Text
        f14 = ComboBox8.Text
        f12 = F12TextBox.Text
        ' The two concatenated pieces form a single statement. The placeholder order here must
        ' match the argument order passed to AddTextParameters below.
        Dim readquery As String = "UPDATE Inelastic SET Jn = ?, Mn = ?, Ju = ?, Mu = ?, PRC = ?, EA = ?, JG = ?, Interaction = ?, A0 = ?, A1 = ?, A2 = ?, A3 = ?, " & "f1 = ?, f2 = ?, f3 = ?, f4 = ?, f5 = ?, f7 = ?, f8 = ?, f9 = ?, f10 = ?, f11 = ?, f12 = ?, f14 = ? Where Project_Name = ? AND Col_Num = ?"
        Dim sqlCmd As New OleDb.OleDbCommand(readquery, myConn)
        sqlCmd.CommandType = CommandType.Text
        ' The order is the 24 field values first, then pn and "1" for the two WHERE markers. Note
        ' that f12 comes before f14 to match the SQL, not the order of the declarations.
        AddTextParameters(sqlCmd, Jn, Mn, Ju, Mu, PRC, EA, JG, Interaction, A0, A1, A2, A3, f1, f2, f3, f4, f5, f7, f8, f9, f10, f11, f12, f14, pn, i.ToString)
        myConn.Open()
        Try
            sqlCmd.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Entry point for the copy. The order of steps is save, refill, copy, refill, then restore the
    ''' selection.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pn = Me.Text
        ' The choices are always 1 to 4, built as integers and added as combo items.
        Dialog33.ComboBox1.Items.Clear()
        Dim k As Integer
        Dim i As Integer = 1
        For k = 1 To 4
            Dialog33.ComboBox1.Items.Add(i)
            i = i + 1
        Next
        ' Preselects column 1 so that Dialog33.ComboBox1.Text is never empty when InelasticUpdate1
        ' reads it.
        Dialog33.ComboBox1.SelectedIndex = 0
        Dialog33.Text = Me.Text
        Dialog33.ShowDialog()
        ' Parsed before checking DialogResult, but only used on OK. For example, choosing "2"
        ' gives k = 2.
        k = CInt(Val(Dialog33.ComboBox1.Text))
        If Dialog33.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Copying a column onto itself is refused, for example a selection of 2 with TextBox68
            ' showing "2".
            If k = Val(TextBox68.Text) Then
                MsgBox("                            Please select another column number !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' k is reused to remember the grid row that is current now, so it can be reselected
            ' after the refills.
            k = InelasticDataGridView.CurrentRow.Index
            ' Runs first so the form's pending edits for column 1 reach the database before any
            ' copy reads from it.
            InelasticUpdate2()
            ' This refill is needed because InelasticUpdate1 takes Lp to B3 from the grid. Without
            ' it, a source of column 1 would copy the stale grid values instead of the values just
            ' saved.
            Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
            ' Copies the source column's record into the target column using the freshly filled
            ' grid.
            InelasticUpdate1()
            ' Refills again so the grid shows the copied target row.
            Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
            ' Refilling resets the grid's position, so this returns the user to the row they were
            ' on. It assumes the row count has not dropped below k + 1.
            Me.InelasticDataGridView.CurrentCell = Me.InelasticDataGridView.Rows(k).Cells(0)
        End If
    End Sub

#End Region

End Class
