Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class InelasticDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddInelasticRow( _
                    ByVal parentProject_InfoRowByProject_Info_Inelastic As Project_InfoRow,  _
                    ByVal Template_Type As String,  _
                    ByVal Col_Num As String,  _
                    ByVal Lp As String,  _
                    ByVal Jn As String,  _
                    ByVal Mn As String,  _
                    ByVal Ju As String,  _
                    ByVal Mu As String,  _
                    ByVal PRC As String,  _
                    ByVal EA As String,  _
                    ByVal JG As String,  _
                    ByVal Interaction As String,  _
                    ByVal A0 As String,  _
                    ByVal A1 As String,  _
                    ByVal A2 As String,  _
                    ByVal A3 As String,  _
                    ByVal B0 As String,  _
                    ByVal B1 As String,  _
                    ByVal B2 As String,  _
                    ByVal B3 As String,  _
                    ByVal PA1 As String,  _
                    ByVal PA2 As String,  _
                    ByVal PA3 As String,  _
                    ByVal PA4 As String,  _
                    ByVal PA5 As String,  _
                    ByVal PA6 As String,  _
                    ByVal PA7 As String,  _
                    ByVal PB1 As String,  _
                    ByVal PB2 As String,  _
                    ByVal PB3 As String,  _
                    ByVal PB4 As String,  _
                    ByVal PB5 As String,  _
                    ByVal PB6 As String,  _
                    ByVal PB7 As String,  _
                    ByVal M1 As String,  _
                    ByVal M2 As String,  _
                    ByVal M3 As String,  _
                    ByVal M4 As String,  _
                    ByVal M5 As String,  _
                    ByVal M6 As String,  _
                    ByVal M7 As String,  _
                    ByVal Qp1 As String,  _
                    ByVal Qp2 As String,  _
                    ByVal Qp3 As String,  _
                    ByVal Qp4 As String,  _
                    ByVal Qp5 As String,  _
                    ByVal Qp6 As String,  _
                    ByVal Qp7 As String,  _
                    ByVal HH As String,  _
                    ByVal UU As String,  _
                    ByVal ST As String,  _
                    ByVal G As String,  _
                    ByVal IREV4 As String,  _
                    ByVal NLBAR As String,  _
                    ByVal YS As String,  _
                    ByVal IREV1 As String,  _
                    ByVal IREV2 As String,  _
                    ByVal YSHOOP As String,  _
                    ByVal EM As String,  _
                    ByVal RATIO3 As String,  _
                    ByVal PRC_replace As String,  _
                    ByVal PHL_replace As String,  _
                    ByVal SMAT31 As String,  _
                    ByVal NLBARB As String,  _
                    ByVal SMAT33 As String,  _
                    ByVal NLBARS As String,  _
                    ByVal SMAT35 As String,  _
                    ByVal ECU As String,  _
                    ByVal ESU As String,  _
                    ByVal RHOOPDIA As String,  _
                    ByVal RHOOPSPA As String,  _
                    ByVal STRPERIOD As String,  _
                    ByVal SPLICELT As String,  _
                    ByVal f1 As String,  _
                    ByVal f2 As String,  _
                    ByVal f3 As String,  _
                    ByVal f4 As String,  _
                    ByVal f5 As String,  _
                    ByVal f6 As String,  _
                    ByVal f7 As String,  _
                    ByVal f8 As String,  _
                    ByVal f9 As String,  _
                    ByVal f10 As String,  _
                    ByVal f11 As String,  _
                    ByVal f12 As String,  _
                    ByVal f13 As String,  _
                    ByVal f14 As String,  _
                    ByVal kx As String,  _
                    ByVal kz As String,  _
                    ByVal kry As String,  _
                    ByVal ICHOICE3 As String,  _
                    ByVal VCI As String,  _
                    ByVal VCF As String,  _
                    ByVal VS As String,  _
                    ByVal C As String,  _
                    ByVal ALFA As String,  _
                    ByVal ENDI As String,  _
                    ByVal PTII As String,  _
                    ByVal HCI As String,  _
                    ByVal BCI As String,  _
                    ByVal HBI As String,  _
                    ByVal BBI As String,  _
                    ByVal PRESI As String,  _
                    ByVal ENDJ As String,  _
                    ByVal PTIJ As String,  _
                    ByVal HCJ As String,  _
                    ByVal BCJ As String,  _
                    ByVal HBJ As String,  _
                    ByVal BBJ As String,  _
                    ByVal PRESJ As String,  _
                    ByVal Value1 As String,  _
                    ByVal Value2 As String,  _
                    ByVal Value3 As String,  _
                    ByVal Value4 As String,  _
                    ByVal Value5 As String) As InelasticRow
            Dim rowInelasticRow As InelasticRow = CType(Me.NewRow,InelasticRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Template_Type, Col_Num, Lp, Jn, Mn, Ju, Mu, PRC, EA, JG, Interaction, A0, A1, A2, A3, B0, B1, B2, B3, PA1, PA2, PA3, PA4, PA5, PA6, PA7, PB1, PB2, PB3, PB4, PB5, PB6, PB7, M1, M2, M3, M4, M5, M6, M7, Qp1, Qp2, Qp3, Qp4, Qp5, Qp6, Qp7, HH, UU, ST, G, IREV4, NLBAR, YS, IREV1, IREV2, YSHOOP, EM, RATIO3, PRC_replace, PHL_replace, SMAT31, NLBARB, SMAT33, NLBARS, SMAT35, ECU, ESU, RHOOPDIA, RHOOPSPA, STRPERIOD, SPLICELT, f1, f2, f3, f4, f5, f6, f7, f8, f9, f10, f11, f12, f13, f14, kx, kz, kry, ICHOICE3, VCI, VCF, VS, C, ALFA, ENDI, PTII, HCI, BCI, HBI, BBI, PRESI, ENDJ, PTIJ, HCJ, BCJ, HBJ, BBJ, PRESJ, Value1, Value2, Value3, Value4, Value5}
            If (Not (parentProject_InfoRowByProject_Info_Inelastic) Is Nothing) Then
                columnValuesArray(1) = parentProject_InfoRowByProject_Info_Inelastic(0)
            End If
            rowInelasticRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowInelasticRow)
            Return rowInelasticRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByInelastic_ID(ByVal Inelastic_ID As Integer) As InelasticRow
            Return CType(Me.Rows.Find(New Object() {Inelastic_ID}),InelasticRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As InelasticDataTable = CType(MyBase.Clone,InelasticDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New InelasticDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnInelastic_ID = MyBase.Columns("Inelastic_ID")
            Me.columnProject_Name = MyBase.Columns("Project_Name")
            Me.columnTemplate_Type = MyBase.Columns("Template_Type")
            Me.columnCol_Num = MyBase.Columns("Col_Num")
            Me.columnLp = MyBase.Columns("Lp")
            Me.columnJn = MyBase.Columns("Jn")
            Me.columnMn = MyBase.Columns("Mn")
            Me.columnJu = MyBase.Columns("Ju")
            Me.columnMu = MyBase.Columns("Mu")
            Me.columnPRC = MyBase.Columns("PRC")
            Me.columnEA = MyBase.Columns("EA")
            Me.columnJG = MyBase.Columns("JG")
            Me.columnInteraction = MyBase.Columns("Interaction")
            Me.columnA0 = MyBase.Columns("A0")
            Me.columnA1 = MyBase.Columns("A1")
            Me.columnA2 = MyBase.Columns("A2")
            Me.columnA3 = MyBase.Columns("A3")
            Me.columnB0 = MyBase.Columns("B0")
            Me.columnB1 = MyBase.Columns("B1")
            Me.columnB2 = MyBase.Columns("B2")
            Me.columnB3 = MyBase.Columns("B3")
            Me.columnPA1 = MyBase.Columns("PA1")
            Me.columnPA2 = MyBase.Columns("PA2")
            Me.columnPA3 = MyBase.Columns("PA3")
            Me.columnPA4 = MyBase.Columns("PA4")
            Me.columnPA5 = MyBase.Columns("PA5")
            Me.columnPA6 = MyBase.Columns("PA6")
            Me.columnPA7 = MyBase.Columns("PA7")
            Me.columnPB1 = MyBase.Columns("PB1")
            Me.columnPB2 = MyBase.Columns("PB2")
            Me.columnPB3 = MyBase.Columns("PB3")
            Me.columnPB4 = MyBase.Columns("PB4")
            Me.columnPB5 = MyBase.Columns("PB5")
            Me.columnPB6 = MyBase.Columns("PB6")
            Me.columnPB7 = MyBase.Columns("PB7")
            Me.columnM1 = MyBase.Columns("M1")
            Me.columnM2 = MyBase.Columns("M2")
            Me.columnM3 = MyBase.Columns("M3")
            Me.columnM4 = MyBase.Columns("M4")
            Me.columnM5 = MyBase.Columns("M5")
            Me.columnM6 = MyBase.Columns("M6")
            Me.columnM7 = MyBase.Columns("M7")
            Me.columnQp1 = MyBase.Columns("Qp1")
            Me.columnQp2 = MyBase.Columns("Qp2")
            Me.columnQp3 = MyBase.Columns("Qp3")
            Me.columnQp4 = MyBase.Columns("Qp4")
            Me.columnQp5 = MyBase.Columns("Qp5")
            Me.columnQp6 = MyBase.Columns("Qp6")
            Me.columnQp7 = MyBase.Columns("Qp7")
            Me.columnHH = MyBase.Columns("HH")
            Me.columnUU = MyBase.Columns("UU")
            Me.columnST = MyBase.Columns("ST")
            Me.columnG = MyBase.Columns("G")
            Me.columnIREV4 = MyBase.Columns("IREV4")
            Me.columnNLBAR = MyBase.Columns("NLBAR")
            Me.columnYS = MyBase.Columns("YS")
            Me.columnIREV1 = MyBase.Columns("IREV1")
            Me.columnIREV2 = MyBase.Columns("IREV2")
            Me.columnYSHOOP = MyBase.Columns("YSHOOP")
            Me.columnEM = MyBase.Columns("EM")
            Me.columnRATIO3 = MyBase.Columns("RATIO3")
            Me.columnPRC_replace = MyBase.Columns("PRC_replace")
            Me.columnPHL_replace = MyBase.Columns("PHL_replace")
            Me.columnSMAT31 = MyBase.Columns("SMAT31")
            Me.columnNLBARB = MyBase.Columns("NLBARB")
            Me.columnSMAT33 = MyBase.Columns("SMAT33")
            Me.columnNLBARS = MyBase.Columns("NLBARS")
            Me.columnSMAT35 = MyBase.Columns("SMAT35")
            Me.columnECU = MyBase.Columns("ECU")
            Me.columnESU = MyBase.Columns("ESU")
            Me.columnRHOOPDIA = MyBase.Columns("RHOOPDIA")
            Me.columnRHOOPSPA = MyBase.Columns("RHOOPSPA")
            Me.columnSTRPERIOD = MyBase.Columns("STRPERIOD")
            Me.columnSPLICELT = MyBase.Columns("SPLICELT")
            Me.columnf1 = MyBase.Columns("f1")
            Me.columnf2 = MyBase.Columns("f2")
            Me.columnf3 = MyBase.Columns("f3")
            Me.columnf4 = MyBase.Columns("f4")
            Me.columnf5 = MyBase.Columns("f5")
            Me.columnf6 = MyBase.Columns("f6")
            Me.columnf7 = MyBase.Columns("f7")
            Me.columnf8 = MyBase.Columns("f8")
            Me.columnf9 = MyBase.Columns("f9")
            Me.columnf10 = MyBase.Columns("f10")
            Me.columnf11 = MyBase.Columns("f11")
            Me.columnf12 = MyBase.Columns("f12")
            Me.columnf13 = MyBase.Columns("f13")
            Me.columnf14 = MyBase.Columns("f14")
            Me.columnkx = MyBase.Columns("kx")
            Me.columnkz = MyBase.Columns("kz")
            Me.columnkry = MyBase.Columns("kry")
            Me.columnICHOICE3 = MyBase.Columns("ICHOICE3")
            Me.columnVCI = MyBase.Columns("VCI")
            Me.columnVCF = MyBase.Columns("VCF")
            Me.columnVS = MyBase.Columns("VS")
            Me.columnC = MyBase.Columns("C")
            Me.columnALFA = MyBase.Columns("ALFA")
            Me.columnENDI = MyBase.Columns("ENDI")
            Me.columnPTII = MyBase.Columns("PTII")
            Me.columnHCI = MyBase.Columns("HCI")
            Me.columnBCI = MyBase.Columns("BCI")
            Me.columnHBI = MyBase.Columns("HBI")
            Me.columnBBI = MyBase.Columns("BBI")
            Me.columnPRESI = MyBase.Columns("PRESI")
            Me.columnENDJ = MyBase.Columns("ENDJ")
            Me.columnPTIJ = MyBase.Columns("PTIJ")
            Me.columnHCJ = MyBase.Columns("HCJ")
            Me.columnBCJ = MyBase.Columns("BCJ")
            Me.columnHBJ = MyBase.Columns("HBJ")
            Me.columnBBJ = MyBase.Columns("BBJ")
            Me.columnPRESJ = MyBase.Columns("PRESJ")
            Me.columnValue1 = MyBase.Columns("Value1")
            Me.columnValue2 = MyBase.Columns("Value2")
            Me.columnValue3 = MyBase.Columns("Value3")
            Me.columnValue4 = MyBase.Columns("Value4")
            Me.columnValue5 = MyBase.Columns("Value5")
        End Sub
        
    End Class
    
End Class
