' Copies one column's inelastic property row to another column of the same project in the
' Inelastic table, and opens a dialog that can enable a group box. The form title (Me.Text) serves
' as the project name in every query, and the shared connection myConn is opened and closed around
' each command. Button12_Click asks Dialog33 for a source column, checks it against the target in
' TextBox68, then calls InelasticUpdate2 and InelasticUpdate1 in that order. InelasticUpdate2
' saves the on-screen fields to column 1. InelasticUpdate1 reads the whole source row and writes
' it over the target row, after which the grid is refilled from the database.
Imports System.Data.OleDb

Partial Public Class BCFix4PHForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passes TextBox46 and TextBox48 to Dialog42, shows it modally, and enables GroupBox2 only
    ''' when the dialog returns OK and ComboBox4 has its second entry selected. Values edited in the
    ''' dialog are not read back here.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        'Table DialogForm 42
        Dialog42.TextBox46.Text = TextBox46.Text '4 refers to DialogForm number  '46 refers to textbox number 
        Dialog42.TextBox48.Text = TextBox48.Text '4 refers to DialogForm number  '48 refers to textbox number
        Dialog42.Text = Me.Text
        ' ShowDialog blocks until Dialog42 closes, so DialogResult is read only after the user has
        ' chosen. On Cancel nothing on this form changes.
        Dialog42.ShowDialog()
        If Dialog42.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim findex As String = Nothing
            ' SelectedIndex is zero-based, so 1 means the second entry. If nothing is selected the
            ' index is -1 and findex stays Nothing, which leaves GroupBox2 unchanged.
            If ComboBox4.SelectedIndex = 1 Then findex = "1"
            If findex = "1" Then
                GroupBox2.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies every inelastic field of the source column to the target column. The source is the
    ''' number chosen in Dialog33 and the target is TextBox68. All fields come from the database
    ''' row, and the first 17 fields (Lp to B3) keep their grid values when no row is read.
    ''' </summary>
    Private Sub InelasticUpdate1()
        ' pn is a shared field, so Button12_Click and InelasticUpdate2 see the same project name.
        ' Both WHERE clauses below filter on it.
        pn = Me.Text
        Dim Sql As String
        Dim go_sql As String
        Dim oleDbC As OleDbCommand
        Dim npc As String
        ' npc is the source column number as text, for example "3". It is used in the SELECT as
        ' typed, and through Val in the grid index and the first UPDATE.
        npc = Dialog33.ComboBox1.Text
        Dim LpPi As String = Nothing
        Dim JnPi As String = Nothing
        Dim MnPi As String = Nothing
        Dim JuPi As String = Nothing
        Dim MuPi As String = Nothing
        Dim PRCPi As String = Nothing
        Dim EAPi As String = Nothing
        Dim JGPi As String = Nothing
        Dim InteractioniPi As String = Nothing
        'segma-emma
        Dim A0Pi As String = Nothing
        Dim A1Pi As String = Nothing
        Dim A2Pi As String = Nothing
        Dim A3Pi As String = Nothing
        'segma-emma
        Dim B0Pi As String = Nothing
        Dim B1Pi As String = Nothing
        Dim B2Pi As String = Nothing
        Dim B3Pi As String = Nothing
        Dim PA1vPi As String = Nothing
        Dim PA2vPi As String = Nothing
        Dim PA3vPi As String = Nothing
        Dim PA4vPi As String = Nothing
        Dim PA5vPi As String = Nothing
        Dim PA6vPi As String = Nothing
        Dim PA7vPi As String = Nothing
        Dim M1vPi As String = Nothing
        Dim M2vPi As String = Nothing
        Dim M3vPi As String = Nothing
        Dim M4vPi As String = Nothing
        Dim M5vPi As String = Nothing
        Dim M6vPi As String = Nothing
        Dim M7vPi As String = Nothing
        Dim PB1vPi As String = Nothing
        Dim PB2vPi As String = Nothing
        Dim PB3vPi As String = Nothing
        Dim PB4vPi As String = Nothing
        Dim PB5vPi As String = Nothing
        Dim PB6vPi As String = Nothing
        Dim PB7vPi As String = Nothing
        Dim Qp1vPi As String = Nothing
        Dim Qp2vPi As String = Nothing
        Dim Qp3vPi As String = Nothing
        Dim Qp4vPi As String = Nothing
        Dim Qp5vPi As String = Nothing
        Dim Qp6vPi As String = Nothing
        Dim Qp7vPi As String = Nothing
        Dim HHPi As String = Nothing
        Dim UUPi As String = Nothing
        Dim STPi As String = Nothing
        Dim GPi As String = Nothing
        Dim IREV4Pi As String = Nothing
        Dim NLBARPi As String = Nothing
        Dim YSPi As String = Nothing
        Dim IREV1Pi As String = Nothing
        Dim IREV2Pi As String = Nothing
        Dim YSHOOPPi As String = Nothing
        Dim EMPi As String = Nothing
        Dim RATIO3Pi As String = Nothing
        Dim PRC_replacePi As String = Nothing
        Dim PHL_replacePi As String = Nothing
        Dim SMAT31Pi As String = Nothing
        Dim NLBARBPi As String = Nothing
        Dim SMAT33Pi As String = Nothing
        Dim NLBARSPi As String = Nothing
        Dim SMAT35Pi As String = Nothing
        Dim ECUPi As String = Nothing
        Dim ESUPi As String = Nothing
        Dim RHOOPDIAPi As String = Nothing
        Dim RHOOPSPAPi As String = Nothing
        Dim STRPERIODPi As String = Nothing
        Dim SPLICELTPi As String = Nothing
        Dim f1Pi As String = Nothing
        Dim f2Pi As String = Nothing
        Dim f3Pi As String = Nothing
        Dim f4Pi As String = Nothing
        Dim f5Pi As String = Nothing
        Dim f6Pi As String = Nothing
        Dim f7Pi As String = Nothing
        Dim f8Pi As String = Nothing
        Dim f9Pi As String = Nothing
        Dim f10Pi As String = Nothing
        Dim f11Pi As String = Nothing
        Dim f12Pi As String = Nothing
        Dim f13Pi As String = Nothing
        Dim f14Pi As String = Nothing
        Dim ICHOICE3Pi As String = Nothing
        Dim VCIPi As String = Nothing
        Dim VCFPi As String = Nothing
        Dim VSPi As String = Nothing
        Dim CPi As String = Nothing
        Dim ALFAPi As String = Nothing
        Dim ENDIPi As String = Nothing
        Dim PTIIPi As String = Nothing
        Dim HCIPi As String = Nothing
        Dim BCIPi As String = Nothing
        Dim HBIPi As String = Nothing
        Dim BBIPi As String = Nothing
        Dim PRESIPi As String = Nothing
        Dim ENDJPi As String = Nothing
        Dim PTIJPi As String = Nothing
        Dim HCJPi As String = Nothing
        Dim BCJPi As String = Nothing
        Dim HBJPi As String = Nothing
        Dim BBJPi As String = Nothing
        Dim PRESJPi As String = Nothing


        Dim ValuePi As String = Nothing

        ' Val(npc) - 1 turns the one-based column number into a grid row index: "3" gives row 2.
        ' This relies on the grid rows being in column-number order starting at 1. Cells 4 to 20
        ' hold Lp through B3 in the same order as the variables.
        LpPi = InelasticDataGridView.Rows(Val(npc) - 1).Cells(4).Value.ToString
        JnPi = InelasticDataGridView.Rows(Val(npc) - 1).Cells(5).Value.ToString
        MnPi = InelasticDataGridView.Rows(Val(npc) - 1).Cells(6).Value.ToString
        JuPi = InelasticDataGridView.Rows(Val(npc) - 1).Cells(7).Value.ToString
        MuPi = InelasticDataGridView.Rows(Val(npc) - 1).Cells(8).Value.ToString
        PRCPi = InelasticDataGridView.Rows(Val(npc) - 1).Cells(9).Value.ToString
        EAPi = InelasticDataGridView.Rows(Val(npc) - 1).Cells(10).Value.ToString
        JGPi = InelasticDataGridView.Rows(Val(npc) - 1).Cells(11).Value.ToString
        InteractioniPi = InelasticDataGridView.Rows(Val(npc) - 1).Cells(12).Value.ToString
        A0Pi = InelasticDataGridView.Rows(Val(npc) - 1).Cells(13).Value.ToString
        A1Pi = InelasticDataGridView.Rows(Val(npc) - 1).Cells(14).Value.ToString
        A2Pi = InelasticDataGridView.Rows(Val(npc) - 1).Cells(15).Value.ToString
        A3Pi = InelasticDataGridView.Rows(Val(npc) - 1).Cells(16).Value.ToString
        B0Pi = InelasticDataGridView.Rows(Val(npc) - 1).Cells(17).Value.ToString
        B1Pi = InelasticDataGridView.Rows(Val(npc) - 1).Cells(18).Value.ToString
        B2Pi = InelasticDataGridView.Rows(Val(npc) - 1).Cells(19).Value.ToString
        B3Pi = InelasticDataGridView.Rows(Val(npc) - 1).Cells(20).Value.ToString


        ' OleDb binds "?" placeholders by position, not by name. The project name must therefore
        ' be added before the column number.
        Sql = "Select * from Inelastic Where Project_Name = ? AND Col_Num = ?"
        Dim myCmd As OleDbCommand = New OleDbCommand(Sql, myConn)
        myCmd.Parameters.AddWithValue("?", pn)
        myCmd.Parameters.AddWithValue("?", npc)
        ' myConn is shared, and Open throws if the connection is already open. Each use below
        ' closes it in a Finally so that the next Open can succeed.
        myConn.Open()
        Dim myReader As OleDbDataReader = myCmd.ExecuteReader
        Try
            ' If more than one row matches, each pass overwrites the variables, so the last row
            ' read wins.
            While myReader.Read
                ' If no row matches, every field keeps its grid value or stays Nothing, and fields
                ' left Nothing are written below as empty strings. A read error is passed on once
                ' the reader and connection are closed, so nothing below is saved.
                LpPi = myReader.Item("Lp").ToString
                JnPi = myReader.Item("Jn").ToString
                MnPi = myReader.Item("Mn").ToString
                JuPi = myReader.Item("Ju").ToString
                MuPi = myReader.Item("Mu").ToString
                PRCPi = myReader.Item("PRC").ToString
                EAPi = myReader.Item("EA").ToString
                JGPi = myReader.Item("JG").ToString
                InteractioniPi = myReader.Item("Interaction").ToString
                A0Pi = myReader.Item("A0").ToString
                A1Pi = myReader.Item("A1").ToString
                A2Pi = myReader.Item("A2").ToString
                A3Pi = myReader.Item("A3").ToString
                B0Pi = myReader.Item("B0").ToString
                B1Pi = myReader.Item("B1").ToString
                B2Pi = myReader.Item("B2").ToString
                B3Pi = myReader.Item("B3").ToString
                PA1vPi = myReader.Item("PA1").ToString
                PA2vPi = myReader.Item("PA2").ToString
                PA3vPi = myReader.Item("PA3").ToString
                PA4vPi = myReader.Item("PA4").ToString
                PA5vPi = myReader.Item("PA5").ToString
                PA6vPi = myReader.Item("PA6").ToString
                PA7vPi = myReader.Item("PA7").ToString
                PB1vPi = myReader.Item("PB1").ToString
                PB2vPi = myReader.Item("PB2").ToString
                PB3vPi = myReader.Item("PB3").ToString
                PB4vPi = myReader.Item("PB4").ToString
                PB5vPi = myReader.Item("PB5").ToString
                PB6vPi = myReader.Item("PB6").ToString
                PB7vPi = myReader.Item("PB7").ToString
                M1vPi = myReader.Item("M1").ToString
                M2vPi = myReader.Item("M2").ToString
                M3vPi = myReader.Item("M3").ToString
                M4vPi = myReader.Item("M4").ToString
                M5vPi = myReader.Item("M5").ToString
                M6vPi = myReader.Item("M6").ToString
                M7vPi = myReader.Item("M7").ToString
                Qp1vPi = myReader.Item("Qp1").ToString
                Qp2vPi = myReader.Item("Qp2").ToString
                Qp3vPi = myReader.Item("Qp3").ToString
                Qp4vPi = myReader.Item("Qp4").ToString
                Qp5vPi = myReader.Item("Qp5").ToString
                Qp6vPi = myReader.Item("Qp6").ToString
                Qp7vPi = myReader.Item("Qp7").ToString
                HHPi = myReader.Item("HH").ToString
                UUPi = myReader.Item("UU").ToString
                STPi = myReader.Item("ST").ToString
                GPi = myReader.Item("G").ToString
                IREV4Pi = myReader.Item("IREV4").ToString
                NLBARPi = myReader.Item("NLBAR").ToString
                YSPi = myReader.Item("YS").ToString
                IREV1Pi = myReader.Item("IREV1").ToString
                IREV2Pi = myReader.Item("IREV2").ToString
                YSHOOPPi = myReader.Item("YSHOOP").ToString
                EMPi = myReader.Item("EM").ToString
                RATIO3Pi = myReader.Item("RATIO3").ToString
                PRC_replacePi = myReader.Item("PRC_replace").ToString
                PHL_replacePi = myReader.Item("PHL_replace").ToString
                SMAT31Pi = myReader.Item("SMAT31").ToString
                NLBARBPi = myReader.Item("NLBARB").ToString
                SMAT33Pi = myReader.Item("SMAT33").ToString
                NLBARSPi = myReader.Item("NLBARS").ToString
                SMAT35Pi = myReader.Item("SMAT35").ToString
                ECUPi = myReader.Item("ECU").ToString
                ESUPi = myReader.Item("ESU").ToString
                RHOOPDIAPi = myReader.Item("RHOOPDIA").ToString
                RHOOPSPAPi = myReader.Item("RHOOPSPA").ToString
                STRPERIODPi = myReader.Item("STRPERIOD").ToString
                SPLICELTPi = myReader.Item("SPLICELT").ToString
                f1Pi = myReader.Item("f1").ToString
                f2Pi = myReader.Item("f2").ToString
                f3Pi = myReader.Item("f3").ToString
                f4Pi = myReader.Item("f4").ToString
                f5Pi = myReader.Item("f5").ToString
                f6Pi = myReader.Item("f6").ToString
                f7Pi = myReader.Item("f7").ToString
                f8Pi = myReader.Item("f8").ToString
                f9Pi = myReader.Item("f9").ToString
                f10Pi = myReader.Item("f10").ToString
                f11Pi = myReader.Item("f11").ToString
                f12Pi = myReader.Item("f12").ToString
                f13Pi = myReader.Item("f13").ToString
                f14Pi = myReader.Item("f14").ToString
                ICHOICE3Pi = myReader.Item("ICHOICE3").ToString
                VCIPi = myReader.Item("VCI").ToString
                VCFPi = myReader.Item("VCF").ToString
                VSPi = myReader.Item("VS").ToString
                CPi = myReader.Item("C").ToString
                ALFAPi = myReader.Item("ALFA").ToString
                ENDIPi = myReader.Item("ENDI").ToString
                PTIIPi = myReader.Item("PTII").ToString
                HCIPi = myReader.Item("HCI").ToString
                BCIPi = myReader.Item("BCI").ToString
                HBIPi = myReader.Item("HBI").ToString
                BBIPi = myReader.Item("BBI").ToString
                PRESIPi = myReader.Item("PRESI").ToString
                ENDJPi = myReader.Item("ENDJ").ToString
                PTIJPi = myReader.Item("PTIJ").ToString
                HCJPi = myReader.Item("HCJ").ToString
                BCJPi = myReader.Item("BCJ").ToString
                HBJPi = myReader.Item("HBJ").ToString
                BBJPi = myReader.Item("BBJ").ToString
                PRESJPi = myReader.Item("PRESJ").ToString
                ValuePi = myReader.Item("Value1").ToString

            End While
        Catch ex As Exception
            ' A bare Throw rethrows the same exception with its stack intact. The Finally still
            ' runs first.
            Throw
        Finally

            ' The reader is closed before the connection, and both close whether the loop finished
            ' or failed.
            myReader.Close()
            myConn.Close()


        End Try

        ' The SET list has 105 placeholders followed by the project name and column number.
        ' Positional binding means the values must be added in exactly this order.
        go_sql = "UPDATE Inelastic SET Lp = ?, Jn = ?, Mn = ?, Ju = ?, Mu = ?" & _
                  ", PRC = ?, EA = ?, JG = ?, Interaction = ?, A0 = ?, A1 = ?, A2 = ?" & _
                  ", A3 = ?, B0 = ?, B1 = ?, B2 = ?, B3 = ?" & _
                  ", PA1 = ?, PA2 = ?, PA3 = ?, PA4 = ?, PA5 = ?, PA6 = ?, PA7 = ?" & _
                  ", M1 = ?, M2 = ?, M3 = ?, M4 = ?, M5 = ?, M6 = ?, M7 = ?" & _
                  ", PB1 = ?, PB2 = ?, PB3 = ?, PB4 = ?, PB5 = ?, PB6 = ?, PB7 = ?" & _
                  ", Qp1 = ?, Qp2 = ?, Qp3 = ?, Qp4 = ?, Qp5 = ?, Qp6 = ?, Qp7 = ?" & _
                  ", HH = ?, UU = ?, ST = ?, G = ?, IREV4 = ?, NLBAR = ?, YS = ?, IREV1 = ?, IREV2 = ?, YSHOOP = ?" & _
                  ", EM = ?, RATIO3 = ?, PRC_replace = ?, PHL_replace = ?, SMAT31 = ?" & _
                  ", NLBARB = ?, SMAT33 = ?, NLBARS = ?, SMAT35 = ?, ECU = ?, ESU = ?, RHOOPDIA = ?" & _
                  ", RHOOPSPA = ?, STRPERIOD = ?, SPLICELT = ?, f1 = ?, f2 = ?, f3 = ?" & _
                  ", f4 = ?, f5 = ?, f6 = ?, f7 = ?, f8 = ?, f9 = ?, f10 = ?, f11 = ?, f12 = ?" & _
                  ", f13 = ?, f14 = ?, ICHOICE3 = ?, VCI = ?, VCF = ?, VS = ?, C = ?" & _
                  ", ALFA = ?, ENDI = ?, PTII = ?, HCI = ?, BCI = ?, HBI = ?, BBI = ?, PRESI = ?" & _
                  ", ENDJ = ?, PTIJ = ?, HCJ = ?, BCJ = ?, HBJ = ?, BBJ = ?, PRESJ = ?, Value1 = ? Where Project_Name = ? AND Col_Num = ?"

        ' The order here must match the SET list one for one: PA, M, PB, then Qp, even though the
        ' reader fills them in another order. A column added to one list has to go in at the same
        ' position in the other.
        Dim updateValues() As String = {LpPi, JnPi, MnPi, JuPi, MuPi, _
                  PRCPi, EAPi, JGPi, InteractioniPi, A0Pi, A1Pi, A2Pi, _
                  A3Pi, B0Pi, B1Pi, B2Pi, B3Pi, _
                  PA1vPi, PA2vPi, PA3vPi, PA4vPi, PA5vPi, PA6vPi, PA7vPi, _
                  M1vPi, M2vPi, M3vPi, M4vPi, M5vPi, M6vPi, M7vPi, _
                  PB1vPi, PB2vPi, PB3vPi, PB4vPi, PB5vPi, PB6vPi, PB7vPi, _
                  Qp1vPi, Qp2vPi, Qp3vPi, Qp4vPi, Qp5vPi, Qp6vPi, Qp7vPi, _
                  HHPi, UUPi, STPi, GPi, IREV4Pi, NLBARPi, YSPi, IREV1Pi, IREV2Pi, YSHOOPPi, _
                  EMPi, RATIO3Pi, PRC_replacePi, PHL_replacePi, SMAT31Pi, _
                  NLBARBPi, SMAT33Pi, NLBARSPi, SMAT35Pi, ECUPi, ESUPi, RHOOPDIAPi, _
                  RHOOPSPAPi, STRPERIODPi, SPLICELTPi, f1Pi, f2Pi, f3Pi, _
                  f4Pi, f5Pi, f6Pi, f7Pi, f8Pi, f9Pi, f10Pi, f11Pi, f12Pi, _
                  f13Pi, f14Pi, ICHOICE3Pi, VCIPi, VCFPi, VSPi, CPi, _
                  ALFAPi, ENDIPi, PTIIPi, HCIPi, BCIPi, HBIPi, BBIPi, PRESIPi, _
                  ENDJPi, PTIJPi, HCJPi, BCJPi, HBJPi, BBJPi, PRESJPi, ValuePi}

        ' This first command writes the values just read back onto the source column itself. In
        ' the process, any field still Nothing becomes an empty string. CStr(Val(npc)) normalises
        ' the number, so " 3" is sent as "3".
        oleDbC = New OleDbCommand(go_sql, myConn)
        oleDbC.CommandType = CommandType.Text
        For Each updateValue As String In updateValues
            ' If(updateValue, "") replaces Nothing with an empty string, so each placeholder
            ' receives a string value.
            oleDbC.Parameters.AddWithValue("?", If(updateValue, ""))
        Next
        oleDbC.Parameters.AddWithValue("?", pn)
        oleDbC.Parameters.AddWithValue("?", CStr(Val(npc)))
        ' The connection was closed in the read's Finally, so it is reopened here and closed again
        ' right after this command.
        myConn.Open()
        Try
            oleDbC.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try

        '---------------------------------------------------------------------------------------------
        oleDbC = New OleDbCommand(go_sql, myConn)
        ' A new command is built for the target so that its parameter list starts empty. It
        ' carries the same 105 values, this time aimed at the column in TextBox68.
        oleDbC.CommandType = CommandType.Text
        For Each updateValue As String In updateValues
            oleDbC.Parameters.AddWithValue("?", If(updateValue, ""))
        Next
        oleDbC.Parameters.AddWithValue("?", pn)
        ' Unlike the source, the target column text is passed exactly as typed, with no Val
        ' normalisation. For example, "2" updates the row whose Col_Num is 2.
        oleDbC.Parameters.AddWithValue("?", TextBox68.Text)
        myConn.Open()
        Try
            oleDbC.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Writes the values currently shown in the form's text boxes and combo boxes to the column 1
    ''' row of the project. Lp, B0 to B3, the PA, M, PB and Qp groups, f6, f13 and the later columns
    ''' are left as they are in the database.
    ''' </summary>
    Private Sub InelasticUpdate2()

        pn = Me.Text
        Dim go_sql As String
        Dim oleDbC As OleDbCommand
        ' The target column is fixed at 1 and does not depend on any dialog choice.
        Dim lpos As Integer = 1
        Dim m11 As String = Nothing
        Dim m22 As String = Nothing
        Dim m33 As String = Nothing
        Dim m44 As String = Nothing
        '-----------------
        Dim m5 As String = Nothing
        Dim m6 As String = Nothing
        '------------------
        Dim m7 As String = Nothing
        Dim m8 As String = Nothing
        Dim m88 As String = Nothing
        Dim m9 As String = Nothing
        Dim m99 As String = Nothing
        Dim m10 As String = Nothing
        Dim m110 As String = Nothing
        Dim m111 As String = Nothing
        Dim m122 As String = Nothing
        Dim m133 As String = Nothing
        Dim m11111 As String = Nothing
        Dim m22222 As String = Nothing
        Dim m33333 As String = Nothing
        Dim m44444 As String = Nothing
        Dim m5555 As String = Nothing
        Dim m77 As String = Nothing
        Dim m88888 As String = Nothing
        Dim m99999 As String = Nothing

        ' Each variable takes one control's text; the SET list decides which column it lands in.
        ' For example, TextBox43 goes to Jn and ComboBox4 goes to Interaction.
        m11 = TextBox43.Text
        m22 = TextBox44.Text
        m33 = TextBox45.Text
        m44 = TextBox46.Text
        m5 = TextBox47.Text
        m6 = TextBox48.Text
        m7 = TextBox49.Text
        m8 = ComboBox4.Text
        m88 = TextBox50.Text
        m9 = TextBox51.Text
        m99 = TextBox66.Text
        m10 = TextBox67.Text
        m110 = F1TextBox.Text
        m111 = F2TextBox.Text
        m122 = F3TextBox.Text
        m133 = F4TextBox.Text
        m22222 = ComboBox7.Text
        m11111 = F5TextBox.Text
        m33333 = F8TextBox.Text
        m44444 = F9TextBox.Text
        m5555 = F10TextBox.Text
        m77 = F11TextBox.Text
        m88888 = ComboBox8.Text
        m99999 = F12TextBox.Text


        ' This column list skips f6 and f13. The parameters below must follow its order exactly:
        ' Jn through A3, then f1 to f5, f7 to f12 and f14.
        go_sql = "UPDATE Inelastic SET Jn = ?, Mn = ?, Ju = ?, Mu = ?, PRC = ?" & _
                  ", EA = ?, JG = ?, Interaction = ?, A0 = ?, A1 = ?, A2 = ?" & _
                  ", A3 = ?, f1 = ?, f2 = ?, f3 = ?, f4 = ?, f5 = ?" & _
                  ", f7 = ?, f8 = ?, f9 = ?, f10 = ?, f11 = ?, f12 = ?, f14 = ? Where Project_Name = ? AND Col_Num = ?"

        oleDbC = New OleDbCommand(go_sql, myConn)
        oleDbC.CommandType = CommandType.Text
        ' These twelve values fill Jn through A3 from TextBox43 to TextBox51, ComboBox4, TextBox66
        ' and TextBox67.
        oleDbC.Parameters.AddWithValue("?", m11)
        oleDbC.Parameters.AddWithValue("?", m22)
        oleDbC.Parameters.AddWithValue("?", m33)
        oleDbC.Parameters.AddWithValue("?", m44)
        oleDbC.Parameters.AddWithValue("?", m5)
        oleDbC.Parameters.AddWithValue("?", m6)
        oleDbC.Parameters.AddWithValue("?", m7)
        oleDbC.Parameters.AddWithValue("?", m8)
        oleDbC.Parameters.AddWithValue("?", m88)
        oleDbC.Parameters.AddWithValue("?", m9)
        oleDbC.Parameters.AddWithValue("?", m99)
        oleDbC.Parameters.AddWithValue("?", m10)
        oleDbC.Parameters.AddWithValue("?", m110)
        oleDbC.Parameters.AddWithValue("?", m111)
        oleDbC.Parameters.AddWithValue("?", m122)
        oleDbC.Parameters.AddWithValue("?", m133)
        ' F5TextBox fills f5, and ComboBox7's text, added next, fills f7. The order of the Add
        ' calls controls the mapping, not the order of the assignments above.
        oleDbC.Parameters.AddWithValue("?", m11111)
        oleDbC.Parameters.AddWithValue("?", m22222)
        oleDbC.Parameters.AddWithValue("?", m33333)
        oleDbC.Parameters.AddWithValue("?", m44444)
        oleDbC.Parameters.AddWithValue("?", m5555)
        oleDbC.Parameters.AddWithValue("?", m77)
        ' m99999 is added before m88888, so F12TextBox fills f12 and ComboBox8 fills f14. Swapping
        ' these two lines would swap those columns.
        oleDbC.Parameters.AddWithValue("?", m99999)
        oleDbC.Parameters.AddWithValue("?", m88888)
        oleDbC.Parameters.AddWithValue("?", pn)
        ' lpos.ToString gives "1", which matches Col_Num of the first column's row.
        oleDbC.Parameters.AddWithValue("?", lpos.ToString)
        myConn.Open()
        Try
            oleDbC.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Lets the user pick a source column in Dialog33, rejects a source equal to the target column
    ''' in TextBox68, saves the form, copies the source row onto the target and reloads the grid.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        pn = Me.Text
        Dialog33.ComboBox1.Items.Clear()
        Dim a As Integer = 1
        ' Because the test comes after the body, the loop adds 1, 2, 3 and 4 before a reaches 5.
        ' Index 0 then preselects 1.
        Do
            Dialog33.ComboBox1.Items.Add(a)
            a += 1
        Loop Until a > 4
        Dialog33.ComboBox1.SelectedIndex = 0
        Dialog33.Text = Me.Text
        Dialog33.ShowDialog()
        ' a is read before the dialog result is checked; on Cancel it is simply not used. Val
        ' turns "3" into 3 for the comparison below.
        a = Val(Dialog33.ComboBox1.Text)
        If Dialog33.DialogResult = Windows.Forms.DialogResult.OK Then

            ' For example, picking 2 while TextBox68 shows "2" shows the message and returns
            ' before any write.
            If a = Val(TextBox68.Text) Then
                MsgBox("                            Please select another column number !                               ", MsgBoxStyle.Information)
                Exit Sub

            End If

            ' a is reused to hold the grid's current row index, because refilling the table below
            ' moves the selection away.
            a = InelasticDataGridView.CurrentRow.Index
            ' InelasticUpdate2 runs first so the on-screen edits reach the column 1 row before
            ' InelasticUpdate1 reads its source. When the source is column 1, the copy carries the
            ' edits. When the target is column 1, the copy overwrites them.
            Call InelasticUpdate2()
            Call InelasticUpdate1()

            ' The dataset is reloaded for this project so the grid shows the rows just updated in
            ' the database.
            InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
            ' Puts the current cell back on the row that was selected before the reload, at column
            ' 0.
            InelasticDataGridView.CurrentCell = InelasticDataGridView.Rows(a).Cells(0)

        End If

    End Sub

End Class
