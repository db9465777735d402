' Copies one inelastic column record of the current project (columns are numbered 1 to 6) onto
' another column in the Access table Inelastic, then reloads the grid. Button12_Click asks for the
' source column in Dialog33 and uses TextBox68 as the target. It first calls InelasticUpdate2,
' which saves the 17 grid fields of all six columns, taking the target's fields from the edit
' boxes. It then calls InelasticUpdate1, which merges the source's 17 grid fields with its other
' 88 database fields and writes all 105 to the source row and then to the target row. Every query
' shares the form's myConn, which each step opens and closes in turn, and pn, the project name
' taken from the form caption.
Imports System.Math
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Partial Public Class SELLEZOFix6CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the full record of the source column chosen in Dialog33.ComboBox1 and writes it to
    ''' the source row and then to the row named in TextBox68. The first 17 fields come from the
    ''' grid and the rest from the database.
    ''' </summary>
    Private Sub InelasticUpdate1()
        ' pn is reset from the caption here so that this method does not depend on another method
        ' having set it first.
        pn = Me.Text
        Dim strAccessSelect, Ynewdr9 As String
        Dim prpty1 As OleDbCommand

        ' Holds the column number as text, such as "3". It picks the grid row below, filters the
        ' SELECT and, after passing through Val, filters the first UPDATE.
        Dim strcolumnumber As String = Dialog33.ComboBox1.Text
        Dim Ynewlp, Ynewjn, Ynewmn, Ynewju, Ynewmu, Ynewprc, Ynewea, Ynewjg, Ynewint, Ynewa0, Ynewa1, Ynewa2, Ynewa3, Ynewb0, Ynewb1, Ynewb2, Ynewb3 As String
        ' These start as Nothing so that any field left unread can later be turned into an empty
        ' string by If(Ynewvalue, "").
        Ynewlp = Nothing
        Ynewjn = Nothing
        Ynewmn = Nothing
        Ynewju = Nothing
        Ynewmu = Nothing
        Ynewprc = Nothing
        Ynewea = Nothing
        Ynewjg = Nothing
        Ynewint = Nothing
        Ynewa0 = Nothing
        Ynewa1 = Nothing
        Ynewa2 = Nothing
        Ynewa3 = Nothing
        Ynewb0 = Nothing
        Ynewb1 = Nothing
        Ynewb2 = Nothing
        Ynewb3 = Nothing
        Dim YnewPA1, YnewPA2, YnewPA3, YnewPA4, YnewPA5, YnewPA6, YnewPA7, YnewPB1, YnewPB2, YnewPB3, YnewPB4, YnewPB5, YnewPB6, YnewPB7, YNewM1, YNewM2, YNewM3, YNewM4, YNewM5, YNewM6, YNewM7 As String
        YnewPA1 = Nothing
        YnewPA2 = Nothing
        YnewPA3 = Nothing
        YnewPA4 = Nothing
        YnewPA5 = Nothing
        YnewPA6 = Nothing
        YnewPA7 = Nothing
        YNewM1 = Nothing
        YNewM2 = Nothing
        YNewM3 = Nothing
        YNewM4 = Nothing
        YNewM5 = Nothing
        YNewM6 = Nothing
        YNewM7 = Nothing
        YnewPB1 = Nothing
        YnewPB2 = Nothing
        YnewPB3 = Nothing
        YnewPB4 = Nothing
        YnewPB5 = Nothing
        YnewPB6 = Nothing
        YnewPB7 = Nothing
        Dim YnewQp1, YnewQp2, YnewQp3, YnewQp4, YnewQp5, YnewQp6, YnewQp7 As String
        YnewQp1 = Nothing
        YnewQp2 = Nothing
        YnewQp3 = Nothing
        YnewQp4 = Nothing
        YnewQp5 = Nothing
        YnewQp6 = Nothing
        YnewQp7 = Nothing
        Dim YnewHH, YnewUU, YnewST, Ynewg, Ynewirev4, NewNLBAR, YnewYS, YnewIREV1, Ynewirev2, Ynewyshoop As String
        YnewHH = Nothing
        YnewUU = Nothing
        YnewST = Nothing
        Ynewg = Nothing
        Ynewirev4 = Nothing
        NewNLBAR = Nothing
        YnewYS = Nothing
        YnewIREV1 = Nothing
        Ynewirev2 = Nothing
        Ynewyshoop = Nothing
        Dim Ynewem, ynewratio3, YnewPRC_replace, YnewPHL_replace, YnewSMAT31, YNewNLBARB, YNewSMAT33, YNewNLBARS, YNewSMAT35, YnewEcu, YnewESU, YNewRHOOPDIA, YNewRHOOPSPA, YNewSTRPERIOD, YNewSPLICELT As String
        Ynewem = Nothing
        ynewratio3 = Nothing
        YnewPRC_replace = Nothing
        YnewPHL_replace = Nothing
        YnewSMAT31 = Nothing
        YNewNLBARB = Nothing
        YNewSMAT33 = Nothing
        YNewNLBARS = Nothing
        YNewSMAT35 = Nothing
        YnewEcu = Nothing
        YnewESU = Nothing
        YNewRHOOPDIA = Nothing
        YNewRHOOPSPA = Nothing
        YNewSTRPERIOD = Nothing
        YNewSPLICELT = Nothing
        Dim Ynewf1, Ynewf2, Ynewf3, Ynewf4, Ynewf5, Ynewf6, Ynewf7, Ynewf8, Ynewf9, Ynewf10, Ynewf11, Ynewf12, Ynewf13, Ynewf14 As String
        Ynewf1 = Nothing
        Ynewf2 = Nothing
        Ynewf3 = Nothing
        Ynewf4 = Nothing
        Ynewf5 = Nothing
        Ynewf6 = Nothing
        Ynewf7 = Nothing
        Ynewf8 = Nothing
        Ynewf9 = Nothing
        Ynewf10 = Nothing
        Ynewf11 = Nothing
        Ynewf12 = Nothing
        Ynewf13 = Nothing
        Ynewf14 = Nothing
        Dim Ynewicho3, Ynewvcf, Ynewvci, Ynewvs, YnewC, Ynewalfa, YnewENDI, YnewPTII, YnewHCI, Ynewbci, Ynewhbi, Ynewbbi, YnewPRESI, YnewENDJ, YnewPTFJ, YnewHCJ, Ynewbcj, Ynewhbj, Ynewbbj, YnewPRESJ, YnewValue1 As String
        Ynewicho3 = Nothing
        Ynewvcf = Nothing
        Ynewvci = Nothing
        Ynewvs = Nothing
        YnewC = Nothing
        Ynewalfa = Nothing
        YnewENDI = Nothing
        YnewPTII = Nothing
        YnewHCI = Nothing
        Ynewbci = Nothing
        Ynewhbi = Nothing
        Ynewbbi = Nothing
        YnewPRESI = Nothing
        YnewENDJ = Nothing
        YnewPTFJ = Nothing
        YnewHCJ = Nothing
        Ynewbcj = Nothing
        Ynewhbj = Nothing
        Ynewbbj = Nothing
        YnewPRESJ = Nothing
        YnewValue1 = Nothing
        ' Grid row N-1 is taken to hold column N: for "3", Val gives 3 and row index 2 is read.
        ' Cells 4 to 20 supply Lp through B3 in the same order as the first 17 SET columns.
        Ynewlp = InelasticDataGridView.Rows(Val(strcolumnumber) - 1).Cells(4).Value.ToString()
        Ynewjn = InelasticDataGridView.Rows(Val(strcolumnumber) - 1).Cells(5).Value.ToString()
        Ynewmn = InelasticDataGridView.Rows(Val(strcolumnumber) - 1).Cells(6).Value.ToString()
        Ynewju = InelasticDataGridView.Rows(Val(strcolumnumber) - 1).Cells(7).Value.ToString()
        Ynewmu = InelasticDataGridView.Rows(Val(strcolumnumber) - 1).Cells(8).Value.ToString()
        Ynewprc = InelasticDataGridView.Rows(Val(strcolumnumber) - 1).Cells(9).Value.ToString()
        Ynewea = InelasticDataGridView.Rows(Val(strcolumnumber) - 1).Cells(10).Value.ToString()
        Ynewjg = InelasticDataGridView.Rows(Val(strcolumnumber) - 1).Cells(11).Value.ToString()
        Ynewint = InelasticDataGridView.Rows(Val(strcolumnumber) - 1).Cells(12).Value.ToString()
        Ynewa0 = InelasticDataGridView.Rows(Val(strcolumnumber) - 1).Cells(13).Value.ToString()
        Ynewa1 = InelasticDataGridView.Rows(Val(strcolumnumber) - 1).Cells(14).Value.ToString()
        Ynewa2 = InelasticDataGridView.Rows(Val(strcolumnumber) - 1).Cells(15).Value.ToString()
        Ynewa3 = InelasticDataGridView.Rows(Val(strcolumnumber) - 1).Cells(16).Value.ToString()
        Ynewb0 = InelasticDataGridView.Rows(Val(strcolumnumber) - 1).Cells(17).Value.ToString()
        Ynewb1 = InelasticDataGridView.Rows(Val(strcolumnumber) - 1).Cells(18).Value.ToString()
        Ynewb2 = InelasticDataGridView.Rows(Val(strcolumnumber) - 1).Cells(19).Value.ToString()
        Ynewb3 = InelasticDataGridView.Rows(Val(strcolumnumber) - 1).Cells(20).Value.ToString()
        ' Fetches the stored row of the source column so that every field the grid does not show
        ' can be carried over unchanged.
        strAccessSelect = "Select * from Inelastic Where Project_Name = ? AND Col_Num = ?"

        prpty1 = New OleDbCommand(strAccessSelect, myConn)
        ' OleDb binds "?" markers by position, not by name, so pn must be added before the column
        ' number to match Project_Name then Col_Num.
        prpty1.Parameters.AddWithValue("?", pn)
        prpty1.Parameters.AddWithValue("?", strcolumnumber)

        Dim dr As OleDbDataReader

        ' The connection is opened only for this read. The Finally below must close it, because
        ' opening an already open connection raises an exception.
        myConn.Open()
        dr = prpty1.ExecuteReader()

        ' An error raised while reading is passed on, so nothing is written. If no row matches,
        ' the fields stay Nothing and are written as empty strings. The Finally closes reader and
        ' connection so the updates below can open myConn again.
        Try

            ' Each pass overwrites the same variables, so if several rows match, the values of the
            ' last row read are kept.
            Do While dr.Read()
                YnewPA1 = dr.Item("PA1").ToString()
                YnewPA2 = dr.Item("PA2").ToString()
                YnewPA3 = dr.Item("PA3").ToString()
                YnewPA4 = dr.Item("PA4").ToString()
                YnewPA5 = dr.Item("PA5").ToString()
                YnewPA6 = dr.Item("PA6").ToString()
                YnewPA7 = dr.Item("PA7").ToString()
                YnewPB1 = dr.Item("PB1").ToString()
                YnewPB2 = dr.Item("PB2").ToString()
                YnewPB3 = dr.Item("PB3").ToString()
                YnewPB4 = dr.Item("PB4").ToString()
                YnewPB5 = dr.Item("PB5").ToString()
                YnewPB6 = dr.Item("PB6").ToString()
                YnewPB7 = dr.Item("PB7").ToString()
                YNewM1 = dr.Item("M1").ToString()
                YNewM2 = dr.Item("M2").ToString()
                YNewM3 = dr.Item("M3").ToString()
                YNewM4 = dr.Item("M4").ToString()
                YNewM5 = dr.Item("M5").ToString()
                YNewM6 = dr.Item("M6").ToString()
                YNewM7 = dr.Item("M7").ToString()

                YnewQp1 = dr.Item("Qp1").ToString()
                YnewQp2 = dr.Item("Qp2").ToString()
                YnewQp3 = dr.Item("Qp3").ToString()
                YnewQp4 = dr.Item("Qp4").ToString()
                YnewQp5 = dr.Item("Qp5").ToString()
                YnewQp6 = dr.Item("Qp6").ToString()
                YnewQp7 = dr.Item("Qp7").ToString()
                YnewHH = dr.Item("HH").ToString()
                YnewUU = dr.Item("UU").ToString()
                YnewST = dr.Item("ST").ToString()
                Ynewg = dr.Item("G").ToString()
                Ynewirev4 = dr.Item("IREV4").ToString()
                NewNLBAR = dr.Item("NLBAR").ToString()
                YnewYS = dr.Item("YS").ToString()
                YnewIREV1 = dr.Item("IREV1").ToString()
                Ynewirev2 = dr.Item("IREV2").ToString()
                Ynewyshoop = dr.Item("YSHOOP").ToString()
                Ynewem = dr.Item("EM").ToString()
                ynewratio3 = dr.Item("RATIO3").ToString()
                YnewPRC_replace = dr.Item("PRC_replace").ToString()
                YnewPHL_replace = dr.Item("PHL_replace").ToString()
                YnewSMAT31 = dr.Item("SMAT31").ToString()
                YNewNLBARB = dr.Item("NLBARB").ToString()
                YNewSMAT33 = dr.Item("SMAT33").ToString()
                YNewNLBARS = dr.Item("NLBARS").ToString()
                YNewSMAT35 = dr.Item("SMAT35").ToString()
                YnewEcu = dr.Item("ECU").ToString()
                YnewESU = dr.Item("ESU").ToString()
                YNewRHOOPDIA = dr.Item("RHOOPDIA").ToString()
                YNewRHOOPSPA = dr.Item("RHOOPSPA").ToString()
                YNewSTRPERIOD = dr.Item("STRPERIOD").ToString()
                YNewSPLICELT = dr.Item("SPLICELT").ToString()
                Ynewf1 = dr.Item("f1").ToString()
                Ynewf2 = dr.Item("f2").ToString()
                Ynewf3 = dr.Item("f3").ToString()
                Ynewf4 = dr.Item("f4").ToString()
                Ynewf5 = dr.Item("f5").ToString()
                Ynewf6 = dr.Item("f6").ToString()
                Ynewf7 = dr.Item("f7").ToString()
                Ynewf8 = dr.Item("f8").ToString()
                Ynewf9 = dr.Item("f9").ToString()
                Ynewf10 = dr.Item("f10").ToString()
                Ynewf11 = dr.Item("f11").ToString()
                Ynewf12 = dr.Item("f12").ToString()
                Ynewf13 = dr.Item("f13").ToString()
                Ynewf14 = dr.Item("f14").ToString()
                Ynewicho3 = dr.Item("ICHOICE3").ToString()
                ' Ynewvcf takes VCI and Ynewvci takes VCF. The values array lists them in the same
                ' order as "VCI = ?, VCF = ?" in the UPDATE, so each value goes back to the column
                ' it came from.
                Ynewvcf = dr.Item("VCI").ToString()
                Ynewvci = dr.Item("VCF").ToString()
                Ynewvs = dr.Item("VS").ToString()
                YnewC = dr.Item("C").ToString()
                Ynewalfa = dr.Item("ALFA").ToString()
                YnewENDI = dr.Item("ENDI").ToString()
                YnewPTII = dr.Item("PTII").ToString()
                YnewHCI = dr.Item("HCI").ToString()
                Ynewbci = dr.Item("BCI").ToString()
                Ynewhbi = dr.Item("HBI").ToString()
                Ynewbbi = dr.Item("BBI").ToString()
                YnewPRESI = dr.Item("PRESI").ToString()
                YnewENDJ = dr.Item("ENDJ").ToString()
                ' YnewPTFJ carries the PTIJ column, and it sits in the values array at the place
                ' of "PTIJ = ?".
                YnewPTFJ = dr.Item("PTIJ").ToString()
                YnewHCJ = dr.Item("HCJ").ToString()
                Ynewbcj = dr.Item("BCJ").ToString()
                Ynewhbj = dr.Item("HBJ").ToString()
                Ynewbbj = dr.Item("BBJ").ToString()
                YnewPRESJ = dr.Item("PRESJ").ToString()
                YnewValue1 = dr.Item("Value1").ToString()

            Loop
        Catch ex As Exception
            ' A bare Throw passes the original exception on with its stack trace. The Finally
            ' still runs first.
            Throw
        Finally
            ' The reader is closed before the connection; both must be closed before the commands
            ' below can open myConn again.
            dr.Close()
            myConn.Close()

        End Try

        'Edit the selected row with ComboBox1, using the grid values and the data from the open database

        Ynewdr9 = "UPDATE Inelastic SET Lp = ?, " & _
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
                                      "B0 = ?, " & _
                                      "B1 = ?, " & _
                                      "B2 = ?, " & _
                                      "B3 = ?, " & _
                                      "PA1 = ?, " & _
                                      "PA2 = ?, " & _
                                      "PA3 = ?, " & _
                                      "PA4 = ?, " & _
                                      "PA5 = ?, " & _
                                      "PA6 = ?, " & _
                                      "PA7 = ?, " & _
                                      "M1 = ?, " & _
                                      "M2 = ?, " & _
                                      "M3 = ?, " & _
                                      "M4 = ?, " & _
                                      "M5 = ?, " & _
                                      "M6 = ?, " & _
                                      "M7 = ?, " & _
                                      "PB1 = ?, " & _
                                      "PB2 = ?, " & _
                                      "PB3 = ?, " & _
                                      "PB4 = ?, " & _
                                      "PB5 = ?, " & _
                                      "PB6 = ?, " & _
                                      "PB7 = ?, " & _
                                      "Qp1 = ?, " & _
                                      "Qp2 = ?, " & _
                                      "Qp3 = ?, " & _
                                      "Qp4 = ?, " & _
                                      "Qp5 = ?, " & _
                                      "Qp6 = ?, " & _
                                      "Qp7 = ?, " & _
                                      "HH = ?, " & _
                                      "UU = ?, " & _
                                      "ST = ?, " & _
                                      "G = ?, " & _
                                      "IREV4 = ?, " & _
                                      "NLBAR = ?, " & _
                                      "YS = ?, " & _
                                      "IREV1 = ?, " & _
                                      "IREV2 = ?, " & _
                                      "YSHOOP = ?, " & _
                                      "EM = ?, " & _
                                      "RATIO3 = ?, " & _
                                      "PRC_replace = ?, " & _
                                      "PHL_replace = ?, " & _
                                      "SMAT31 = ?, " & _
                                      "NLBARB = ?, " & _
                                      "SMAT33 = ?, " & _
                                      "NLBARS = ?, " & _
                                      "SMAT35 = ?, " & _
                                      "ECU = ?, " & _
                                      "ESU = ?, " & _
                                      "RHOOPDIA = ?, " & _
                                      "RHOOPSPA = ?, " & _
                                      "STRPERIOD = ?, " & _
                                      "SPLICELT = ?, " & _
                                      "f1 = ?, " & _
                                      "f2 = ?, " & _
                                      "f3 = ?, " & _
                                      "f4 = ?, " & _
                                      "f5 = ?, " & _
                                      "f6 = ?, " & _
                                      "f7 = ?, " & _
                                      "f8 = ?, " & _
                                      "f9 = ?, " & _
                                      "f10 = ?, " & _
                                      "f11 = ?, " & _
                                      "f12 = ?, " & _
                                      "f13 = ?, " & _
                                      "f14 = ?, " & _
                                      "ICHOICE3 = ?, " & _
                                      "VCI = ?, " & _
                                      "VCF = ?, " & _
                                      "VS = ?, " & _
                                      "C = ?, " & _
                                      "ALFA = ?, " & _
                                      "ENDI = ?, " & _
                                      "PTII = ?, " & _
                                      "HCI = ?, " & _
                                      "BCI = ?, " & _
                                      "HBI = ?, " & _
                                      "BBI = ?, " & _
                                      "PRESI = ?, " & _
                                      "ENDJ = ?, " & _
                                      "PTIJ = ?, " & _
                                      "HCJ = ?, " & _
                                      "BCJ = ?, " & _
                                      "HBJ = ?, " & _
                                      "BBJ = ?, " & _
                                      "PRESJ = ?, " & _
                                      "Value1 = ?" & _
                                      " Where Project_Name = ? AND Col_Num = ?"
        ' Holds 105 values in exactly the order of the SET list above. Adding, removing or
        ' reordering a column in one place without the other shifts every later positional
        ' parameter.
        Dim Ynewvalues() As String = {Ynewlp, Ynewjn, Ynewmn, Ynewju, Ynewmu, Ynewprc, Ynewea, Ynewjg, Ynewint, _
                                      Ynewa0, Ynewa1, Ynewa2, Ynewa3, Ynewb0, Ynewb1, Ynewb2, Ynewb3, _
                                      YnewPA1, YnewPA2, YnewPA3, YnewPA4, YnewPA5, YnewPA6, YnewPA7, _
                                      YNewM1, YNewM2, YNewM3, YNewM4, YNewM5, YNewM6, YNewM7, _
                                      YnewPB1, YnewPB2, YnewPB3, YnewPB4, YnewPB5, YnewPB6, YnewPB7, _
                                      YnewQp1, YnewQp2, YnewQp3, YnewQp4, YnewQp5, YnewQp6, YnewQp7, _
                                      YnewHH, YnewUU, YnewST, Ynewg, Ynewirev4, NewNLBAR, YnewYS, YnewIREV1, Ynewirev2, Ynewyshoop, _
                                      Ynewem, ynewratio3, YnewPRC_replace, YnewPHL_replace, YnewSMAT31, YNewNLBARB, YNewSMAT33, YNewNLBARS, YNewSMAT35, _
                                      YnewEcu, YnewESU, YNewRHOOPDIA, YNewRHOOPSPA, YNewSTRPERIOD, YNewSPLICELT, _
                                      Ynewf1, Ynewf2, Ynewf3, Ynewf4, Ynewf5, Ynewf6, Ynewf7, Ynewf8, Ynewf9, Ynewf10, Ynewf11, Ynewf12, Ynewf13, Ynewf14, _
                                      Ynewicho3, Ynewvcf, Ynewvci, Ynewvs, YnewC, Ynewalfa, _
                                      YnewENDI, YnewPTII, YnewHCI, Ynewbci, Ynewhbi, Ynewbbi, YnewPRESI, _
                                      YnewENDJ, YnewPTFJ, YnewHCJ, Ynewbcj, Ynewhbj, Ynewbbj, YnewPRESJ, YnewValue1}
        ' The first UPDATE writes the merged record back to the source column itself, so its row
        ' now holds the grid's 17 fields together with its own database fields.
        Dim mycmd9 As OleDbCommand = New OleDbCommand(Ynewdr9, myConn)
        mycmd9.CommandType = CommandType.Text
        For Each Ynewvalue As String In Ynewvalues
            ' If(Ynewvalue, "") turns a Nothing into "", so a field that was never read is stored
            ' as an empty string.
            mycmd9.Parameters.AddWithValue("?", If(Ynewvalue, ""))
        Next
        mycmd9.Parameters.AddWithValue("?", pn)
        ' Val trims the column text to a number before CStr turns it back into text. For example,
        ' " 3" gives 3 and then "3", and "3a" also gives "3".
        mycmd9.Parameters.AddWithValue("?", CStr(Val(strcolumnumber)))
        ' myConn was closed by the read's Finally above, so it can be opened again here. The
        ' Finally after it closes it even when the UPDATE fails.
        myConn.Open()
        Try
            mycmd9.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try

        '*********************************************************************
        ' Copy the edited row from col#(ComboBox1) to TextBox68.
        '*********************************************************************
        Dim mycmd10 As OleDbCommand = New OleDbCommand(Ynewdr9, myConn)
        ' The second UPDATE reuses the same SQL and the same 105 values, and changes only the
        ' Col_Num filter to the target column.
        mycmd10.CommandType = CommandType.Text
        For Each Ynewvalue As String In Ynewvalues
            mycmd10.Parameters.AddWithValue("?", If(Ynewvalue, ""))
        Next
        mycmd10.Parameters.AddWithValue("?", pn)
        ' Unlike the first UPDATE, the target column text from TextBox68 is passed as typed,
        ' without going through Val.
        mycmd10.Parameters.AddWithValue("?", TextBox68.Text)
        ' The connection is opened and closed once more for this single statement, so myConn is
        ' left closed when the method returns.
        myConn.Open()
        Try
            mycmd10.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Saves the 17 grid fields for columns 1 to 6 of the project. The column named in TextBox68
    ''' takes its values from the edit controls, and every other column takes them from its grid
    ''' row.
    ''' </summary>
    Private Sub InelasticUpdate2()
        pn = Me.Text
        Dim Ynewlp, Ynewjn, Ynewmn, Ynewju, Ynewmu, Ynewprc, Ynewea, Ynewjg, Ynewint, Ynewa0, Ynewa1, Ynewa2, Ynewa3, Ynewb0, Ynewb1, Ynewb2, Ynewb3 As String
        Dim I, J As Integer
        Dim Ynewdr9 As String
        Ynewlp = Nothing
        Ynewjn = Nothing
        Ynewmn = Nothing
        Ynewju = Nothing
        Ynewmu = Nothing
        Ynewprc = Nothing
        Ynewea = Nothing
        Ynewjg = Nothing
        Ynewint = Nothing
        Ynewa0 = Nothing
        Ynewa1 = Nothing
        Ynewa2 = Nothing
        Ynewa3 = Nothing
        Ynewb0 = Nothing
        Ynewb1 = Nothing
        Ynewb2 = Nothing
        Ynewb3 = Nothing

        ' Val gives 0 for empty or non-numeric text, so no pass matches and all six columns are
        ' written from the grid.
        J = Val(TextBox68.Text)
        For I = 0 To 5
            ' For example, with TextBox68 set to "3", only pass I = 2 reads the edit boxes.
            ' ComboBox4 supplies Interaction, and TextBox66 and TextBox67 supply A2 and A3.
            If I + 1 = (J) Then
                Ynewlp = TextBox42.Text
                Ynewjn = TextBox43.Text
                Ynewmn = TextBox44.Text
                Ynewju = TextBox45.Text
                Ynewmu = TextBox46.Text
                Ynewprc = TextBox47.Text
                Ynewea = TextBox48.Text
                Ynewjg = TextBox49.Text
                Ynewint = ComboBox4.Text
                Ynewa0 = TextBox50.Text
                Ynewa1 = TextBox51.Text
                Ynewa2 = TextBox66.Text
                Ynewa3 = TextBox67.Text
                Ynewb0 = TextBox52.Text
                Ynewb1 = TextBox53.Text
                Ynewb2 = TextBox54.Text
                Ynewb3 = TextBox55.Text
            Else
                ' The other columns are written back with their current grid values, using the
                ' same cell order 4 to 20 that InelasticUpdate1 uses.
                Ynewlp = InelasticDataGridView.Rows(I).Cells(4).Value.ToString()
                Ynewjn = InelasticDataGridView.Rows(I).Cells(5).Value.ToString()
                Ynewmn = InelasticDataGridView.Rows(I).Cells(6).Value.ToString()
                Ynewju = InelasticDataGridView.Rows(I).Cells(7).Value.ToString()
                Ynewmu = InelasticDataGridView.Rows(I).Cells(8).Value.ToString()
                Ynewprc = InelasticDataGridView.Rows(I).Cells(9).Value.ToString()
                Ynewea = InelasticDataGridView.Rows(I).Cells(10).Value.ToString()
                Ynewjg = InelasticDataGridView.Rows(I).Cells(11).Value.ToString()
                Ynewint = InelasticDataGridView.Rows(I).Cells(12).Value.ToString()
                Ynewa0 = InelasticDataGridView.Rows(I).Cells(13).Value.ToString()
                Ynewa1 = InelasticDataGridView.Rows(I).Cells(14).Value.ToString()
                Ynewa2 = InelasticDataGridView.Rows(I).Cells(15).Value.ToString()
                Ynewa3 = InelasticDataGridView.Rows(I).Cells(16).Value.ToString()
                Ynewb0 = InelasticDataGridView.Rows(I).Cells(17).Value.ToString()
                Ynewb1 = InelasticDataGridView.Rows(I).Cells(18).Value.ToString()
                Ynewb2 = InelasticDataGridView.Rows(I).Cells(19).Value.ToString()
                Ynewb3 = InelasticDataGridView.Rows(I).Cells(20).Value.ToString()
            End If

            ' Only the 17 grid fields are set here, so all other columns of each row keep their
            ' stored values.
            Ynewdr9 = "UPDATE Inelastic SET Lp = ?, " & _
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
                                          "B0 = ?, " & _
                                          "B1 = ?, " & _
                                          "B2 = ?, " & _
                                          "B3 = ?" & _
                                          " Where Project_Name = ? AND Col_Num = ?"

            ' A new command is built on each pass because parameters are appended, and reusing one
            ' command would stack up more values than there are markers.
            Dim mycmd10 As OleDbCommand = New OleDbCommand(Ynewdr9, myConn)
            mycmd10.CommandType = CommandType.Text
            For Each Ynewvalue As String In New String() {Ynewlp, Ynewjn, Ynewmn, Ynewju, Ynewmu, Ynewprc, Ynewea, Ynewjg, Ynewint, _
                                                          Ynewa0, Ynewa1, Ynewa2, Ynewa3, Ynewb0, Ynewb1, Ynewb2, Ynewb3}
                mycmd10.Parameters.AddWithValue("?", If(Ynewvalue, ""))
            Next
            mycmd10.Parameters.AddWithValue("?", pn)
            ' Col_Num is matched as text, such as "1" to "6", in the same form InelasticUpdate1
            ' uses.
            mycmd10.Parameters.AddWithValue("?", CStr(I + 1))
            ' Each of the six UPDATEs opens and closes myConn on its own, so a failure on one pass
            ' leaves the earlier passes already written.
            myConn.Open()
            Try
                mycmd10.ExecuteNonQuery()
            Finally
                myConn.Close()
            End Try

        Next

    End Sub

    ''' <summary>
    ''' Asks for a source column, refuses the column shown in TextBox68, copies the source record
    ''' over it, then refills the grid and puts the cursor back on the same row.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button12.Click
        pn = Me.Text
        ' The list is cleared first so that repeated clicks do not add 1 to 6 again each time.
        Dialog33.ComboBox1.Items.Clear()
        Dim I As Integer
        For I = 1 To 6
            Dialog33.ComboBox1.Items.Add(I)
        Next
        ' Index 0 preselects column 1, so the combo text is never empty when the dialog opens.
        Dialog33.ComboBox1.SelectedIndex = 0
        Dialog33.Text = Me.Text
        ' ShowDialog blocks until Dialog33 closes. The combo text read next is whatever the user
        ' chose there.
        Dialog33.ShowDialog()
        Dim rowindex As Integer
        ' J is read even after Cancel, but it is used only when the result is OK.
        Dim J As Integer = Val(Dialog33.ComboBox1.Text)

        If Dialog33.DialogResult = Windows.Forms.DialogResult.OK Then

            ' Copying a column onto itself is refused; both sides go through Val, so "3" and " 3"
            ' count as equal.
            If J = Val(TextBox68.Text) Then
                MsgBox("                            Please select another column number !                               ", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' The row index is kept because FillByProjectName rebuilds the grid rows, which would
            ' lose the current row.
            rowindex = InelasticDataGridView.CurrentRow.Index
            '************************************************************
            'ComboBox1 only has numbers to select
            'Copy the current edited data from col#(ComboBox1) to TextBox68.
            '************************************************************
            InelasticUpdate2()
            ' This runs after InelasticUpdate2, so its full record replaces all 17 fields that
            ' InelasticUpdate2 just wrote from the edit boxes into the target column.
            ' InelasticUpdate2's writes to the other five columns stay in place.
            InelasticUpdate1()

            '************************************************************
            'Show the edited row.
            '************************************************************
            Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
            ' The index saved before the refill selects the first cell of the same row position.
            ' This assumes the reloaded grid still has at least that many rows.
            InelasticDataGridView.CurrentCell = InelasticDataGridView.Rows(rowindex).Cells(0)
        End If

    End Sub

End Class
