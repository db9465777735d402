Option Strict Off
Option Explicit On

Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class InelasticDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnInelastic_ID = New Global.System.Data.DataColumn("Inelastic_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInelastic_ID)
            Me.columnProject_Name = New Global.System.Data.DataColumn("Project_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject_Name)
            Me.columnTemplate_Type = New Global.System.Data.DataColumn("Template_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemplate_Type)
            Me.columnCol_Num = New Global.System.Data.DataColumn("Col_Num", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol_Num)
            Me.columnLp = New Global.System.Data.DataColumn("Lp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLp)
            Me.columnJn = New Global.System.Data.DataColumn("Jn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJn)
            Me.columnMn = New Global.System.Data.DataColumn("Mn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMn)
            Me.columnJu = New Global.System.Data.DataColumn("Ju", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJu)
            Me.columnMu = New Global.System.Data.DataColumn("Mu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMu)
            Me.columnPRC = New Global.System.Data.DataColumn("PRC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRC)
            Me.columnEA = New Global.System.Data.DataColumn("EA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEA)
            Me.columnJG = New Global.System.Data.DataColumn("JG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJG)
            Me.columnInteraction = New Global.System.Data.DataColumn("Interaction", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInteraction)
            Me.columnA0 = New Global.System.Data.DataColumn("A0", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA0)
            Me.columnA1 = New Global.System.Data.DataColumn("A1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1)
            Me.columnA2 = New Global.System.Data.DataColumn("A2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2)
            Me.columnA3 = New Global.System.Data.DataColumn("A3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA3)
            Me.columnB0 = New Global.System.Data.DataColumn("B0", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB0)
            Me.columnB1 = New Global.System.Data.DataColumn("B1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB1)
            Me.columnB2 = New Global.System.Data.DataColumn("B2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB2)
            Me.columnB3 = New Global.System.Data.DataColumn("B3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB3)
            Me.columnPA1 = New Global.System.Data.DataColumn("PA1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPA1)
            Me.columnPA2 = New Global.System.Data.DataColumn("PA2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPA2)
            Me.columnPA3 = New Global.System.Data.DataColumn("PA3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPA3)
            Me.columnPA4 = New Global.System.Data.DataColumn("PA4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPA4)
            Me.columnPA5 = New Global.System.Data.DataColumn("PA5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPA5)
            Me.columnPA6 = New Global.System.Data.DataColumn("PA6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPA6)
            Me.columnPA7 = New Global.System.Data.DataColumn("PA7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPA7)
            Me.columnPB1 = New Global.System.Data.DataColumn("PB1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPB1)
            Me.columnPB2 = New Global.System.Data.DataColumn("PB2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPB2)
            Me.columnPB3 = New Global.System.Data.DataColumn("PB3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPB3)
            Me.columnPB4 = New Global.System.Data.DataColumn("PB4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPB4)
            Me.columnPB5 = New Global.System.Data.DataColumn("PB5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPB5)
            Me.columnPB6 = New Global.System.Data.DataColumn("PB6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPB6)
            Me.columnPB7 = New Global.System.Data.DataColumn("PB7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPB7)
            Me.columnM1 = New Global.System.Data.DataColumn("M1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM1)
            Me.columnM2 = New Global.System.Data.DataColumn("M2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM2)
            Me.columnM3 = New Global.System.Data.DataColumn("M3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM3)
            Me.columnM4 = New Global.System.Data.DataColumn("M4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM4)
            Me.columnM5 = New Global.System.Data.DataColumn("M5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM5)
            Me.columnM6 = New Global.System.Data.DataColumn("M6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM6)
            Me.columnM7 = New Global.System.Data.DataColumn("M7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM7)
            Me.columnQp1 = New Global.System.Data.DataColumn("Qp1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQp1)
            Me.columnQp2 = New Global.System.Data.DataColumn("Qp2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQp2)
            Me.columnQp3 = New Global.System.Data.DataColumn("Qp3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQp3)
            Me.columnQp4 = New Global.System.Data.DataColumn("Qp4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQp4)
            Me.columnQp5 = New Global.System.Data.DataColumn("Qp5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQp5)
            Me.columnQp6 = New Global.System.Data.DataColumn("Qp6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQp6)
            Me.columnQp7 = New Global.System.Data.DataColumn("Qp7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQp7)
            Me.columnHH = New Global.System.Data.DataColumn("HH", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHH)
            Me.columnUU = New Global.System.Data.DataColumn("UU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUU)
            Me.columnST = New Global.System.Data.DataColumn("ST", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnST)
            Me.columnG = New Global.System.Data.DataColumn("G", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnG)
            Me.columnIREV4 = New Global.System.Data.DataColumn("IREV4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIREV4)
            Me.columnNLBAR = New Global.System.Data.DataColumn("NLBAR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNLBAR)
            Me.columnYS = New Global.System.Data.DataColumn("YS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYS)
            Me.columnIREV1 = New Global.System.Data.DataColumn("IREV1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIREV1)
            Me.columnIREV2 = New Global.System.Data.DataColumn("IREV2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIREV2)
            Me.columnYSHOOP = New Global.System.Data.DataColumn("YSHOOP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYSHOOP)
            Me.columnEM = New Global.System.Data.DataColumn("EM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEM)
            Me.columnRATIO3 = New Global.System.Data.DataColumn("RATIO3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRATIO3)
            Me.columnPRC_replace = New Global.System.Data.DataColumn("PRC_replace", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRC_replace)
            Me.columnPHL_replace = New Global.System.Data.DataColumn("PHL_replace", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPHL_replace)
            Me.columnSMAT31 = New Global.System.Data.DataColumn("SMAT31", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSMAT31)
            Me.columnNLBARB = New Global.System.Data.DataColumn("NLBARB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNLBARB)
            Me.columnSMAT33 = New Global.System.Data.DataColumn("SMAT33", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSMAT33)
            Me.columnNLBARS = New Global.System.Data.DataColumn("NLBARS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNLBARS)
            Me.columnSMAT35 = New Global.System.Data.DataColumn("SMAT35", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSMAT35)
            Me.columnECU = New Global.System.Data.DataColumn("ECU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnECU)
            Me.columnESU = New Global.System.Data.DataColumn("ESU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESU)
            Me.columnRHOOPDIA = New Global.System.Data.DataColumn("RHOOPDIA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRHOOPDIA)
            Me.columnRHOOPSPA = New Global.System.Data.DataColumn("RHOOPSPA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRHOOPSPA)
            Me.columnSTRPERIOD = New Global.System.Data.DataColumn("STRPERIOD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTRPERIOD)
            Me.columnSPLICELT = New Global.System.Data.DataColumn("SPLICELT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSPLICELT)
            Me.columnf1 = New Global.System.Data.DataColumn("f1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf1)
            Me.columnf2 = New Global.System.Data.DataColumn("f2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf2)
            Me.columnf3 = New Global.System.Data.DataColumn("f3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf3)
            Me.columnf4 = New Global.System.Data.DataColumn("f4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf4)
            Me.columnf5 = New Global.System.Data.DataColumn("f5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf5)
            Me.columnf6 = New Global.System.Data.DataColumn("f6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf6)
            Me.columnf7 = New Global.System.Data.DataColumn("f7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf7)
            Me.columnf8 = New Global.System.Data.DataColumn("f8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf8)
            Me.columnf9 = New Global.System.Data.DataColumn("f9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf9)
            Me.columnf10 = New Global.System.Data.DataColumn("f10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf10)
            Me.columnf11 = New Global.System.Data.DataColumn("f11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf11)
            Me.columnf12 = New Global.System.Data.DataColumn("f12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf12)
            Me.columnf13 = New Global.System.Data.DataColumn("f13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf13)
            Me.columnf14 = New Global.System.Data.DataColumn("f14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf14)
            Me.columnkx = New Global.System.Data.DataColumn("kx", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkx)
            Me.columnkz = New Global.System.Data.DataColumn("kz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkz)
            Me.columnkry = New Global.System.Data.DataColumn("kry", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkry)
            Me.columnICHOICE3 = New Global.System.Data.DataColumn("ICHOICE3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICHOICE3)
            Me.columnVCI = New Global.System.Data.DataColumn("VCI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVCI)
            Me.columnVCF = New Global.System.Data.DataColumn("VCF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVCF)
            Me.columnVS = New Global.System.Data.DataColumn("VS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVS)
            Me.columnC = New Global.System.Data.DataColumn("C", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC)
            Me.columnALFA = New Global.System.Data.DataColumn("ALFA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnALFA)
            Me.columnENDI = New Global.System.Data.DataColumn("ENDI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnENDI)
            Me.columnPTII = New Global.System.Data.DataColumn("PTII", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPTII)
            Me.columnHCI = New Global.System.Data.DataColumn("HCI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHCI)
            Me.columnBCI = New Global.System.Data.DataColumn("BCI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBCI)
            Me.columnHBI = New Global.System.Data.DataColumn("HBI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHBI)
            Me.columnBBI = New Global.System.Data.DataColumn("BBI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBBI)
            Me.columnPRESI = New Global.System.Data.DataColumn("PRESI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRESI)
            Me.columnENDJ = New Global.System.Data.DataColumn("ENDJ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnENDJ)
            Me.columnPTIJ = New Global.System.Data.DataColumn("PTIJ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPTIJ)
            Me.columnHCJ = New Global.System.Data.DataColumn("HCJ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHCJ)
            Me.columnBCJ = New Global.System.Data.DataColumn("BCJ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBCJ)
            Me.columnHBJ = New Global.System.Data.DataColumn("HBJ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHBJ)
            Me.columnBBJ = New Global.System.Data.DataColumn("BBJ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBBJ)
            Me.columnPRESJ = New Global.System.Data.DataColumn("PRESJ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRESJ)
            Me.columnValue1 = New Global.System.Data.DataColumn("Value1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue1)
            Me.columnValue2 = New Global.System.Data.DataColumn("Value2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue2)
            Me.columnValue3 = New Global.System.Data.DataColumn("Value3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue3)
            Me.columnValue4 = New Global.System.Data.DataColumn("Value4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue4)
            Me.columnValue5 = New Global.System.Data.DataColumn("Value5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue5)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnInelastic_ID}, true))
            Me.columnInelastic_ID.AutoIncrement = true
            Me.columnInelastic_ID.AllowDBNull = false
            Me.columnInelastic_ID.Unique = true
            Me.columnProject_Name.MaxLength = 50
            Me.columnTemplate_Type.MaxLength = 50
            Me.columnCol_Num.MaxLength = 50
            Me.columnLp.MaxLength = 50
            Me.columnJn.MaxLength = 50
            Me.columnMn.MaxLength = 50
            Me.columnJu.MaxLength = 50
            Me.columnMu.MaxLength = 50
            Me.columnPRC.MaxLength = 50
            Me.columnEA.MaxLength = 50
            Me.columnJG.MaxLength = 50
            Me.columnInteraction.MaxLength = 536870910
            Me.columnA0.MaxLength = 50
            Me.columnA1.MaxLength = 50
            Me.columnA2.MaxLength = 50
            Me.columnA3.MaxLength = 50
            Me.columnB0.MaxLength = 50
            Me.columnB1.MaxLength = 50
            Me.columnB2.MaxLength = 50
            Me.columnB3.MaxLength = 50
            Me.columnPA1.MaxLength = 50
            Me.columnPA2.MaxLength = 50
            Me.columnPA3.MaxLength = 50
            Me.columnPA4.MaxLength = 50
            Me.columnPA5.MaxLength = 50
            Me.columnPA6.MaxLength = 50
            Me.columnPA7.MaxLength = 50
            Me.columnPB1.MaxLength = 50
            Me.columnPB2.MaxLength = 50
            Me.columnPB3.MaxLength = 50
            Me.columnPB4.MaxLength = 50
            Me.columnPB5.MaxLength = 50
            Me.columnPB6.MaxLength = 50
            Me.columnPB7.MaxLength = 50
            Me.columnM1.MaxLength = 50
            Me.columnM2.MaxLength = 50
            Me.columnM3.MaxLength = 50
            Me.columnM4.MaxLength = 50
            Me.columnM5.MaxLength = 50
            Me.columnM6.MaxLength = 50
            Me.columnM7.MaxLength = 50
            Me.columnQp1.MaxLength = 50
            Me.columnQp2.MaxLength = 50
            Me.columnQp3.MaxLength = 50
            Me.columnQp4.MaxLength = 50
            Me.columnQp5.MaxLength = 50
            Me.columnQp6.MaxLength = 50
            Me.columnQp7.MaxLength = 50
            Me.columnHH.MaxLength = 50
            Me.columnUU.MaxLength = 50
            Me.columnST.MaxLength = 50
            Me.columnG.MaxLength = 50
            Me.columnIREV4.MaxLength = 50
            Me.columnNLBAR.MaxLength = 50
            Me.columnYS.MaxLength = 50
            Me.columnIREV1.MaxLength = 50
            Me.columnIREV2.MaxLength = 50
            Me.columnYSHOOP.MaxLength = 50
            Me.columnEM.MaxLength = 50
            Me.columnRATIO3.MaxLength = 50
            Me.columnPRC_replace.MaxLength = 50
            Me.columnPHL_replace.MaxLength = 50
            Me.columnSMAT31.MaxLength = 50
            Me.columnNLBARB.MaxLength = 50
            Me.columnSMAT33.MaxLength = 50
            Me.columnNLBARS.MaxLength = 50
            Me.columnSMAT35.MaxLength = 50
            Me.columnECU.MaxLength = 50
            Me.columnESU.MaxLength = 50
            Me.columnRHOOPDIA.MaxLength = 50
            Me.columnRHOOPSPA.MaxLength = 50
            Me.columnSTRPERIOD.MaxLength = 50
            Me.columnSPLICELT.MaxLength = 50
            Me.columnf1.MaxLength = 50
            Me.columnf2.MaxLength = 50
            Me.columnf3.MaxLength = 50
            Me.columnf4.MaxLength = 50
            Me.columnf5.MaxLength = 50
            Me.columnf6.MaxLength = 50
            Me.columnf7.MaxLength = 50
            Me.columnf8.MaxLength = 50
            Me.columnf9.MaxLength = 50
            Me.columnf10.MaxLength = 50
            Me.columnf11.MaxLength = 50
            Me.columnf12.MaxLength = 50
            Me.columnf13.MaxLength = 50
            Me.columnf14.MaxLength = 50
            Me.columnkx.MaxLength = 50
            Me.columnkz.MaxLength = 50
            Me.columnkry.MaxLength = 50
            Me.columnICHOICE3.MaxLength = 50
            Me.columnVCI.MaxLength = 50
            Me.columnVCF.MaxLength = 50
            Me.columnVS.MaxLength = 50
            Me.columnC.MaxLength = 50
            Me.columnALFA.MaxLength = 50
            Me.columnENDI.MaxLength = 50
            Me.columnPTII.MaxLength = 50
            Me.columnHCI.MaxLength = 50
            Me.columnBCI.MaxLength = 50
            Me.columnHBI.MaxLength = 50
            Me.columnBBI.MaxLength = 50
            Me.columnPRESI.MaxLength = 50
            Me.columnENDJ.MaxLength = 50
            Me.columnPTIJ.MaxLength = 50
            Me.columnHCJ.MaxLength = 50
            Me.columnBCJ.MaxLength = 50
            Me.columnHBJ.MaxLength = 50
            Me.columnBBJ.MaxLength = 50
            Me.columnPRESJ.MaxLength = 50
            Me.columnValue1.MaxLength = 50
            Me.columnValue2.MaxLength = 50
            Me.columnValue3.MaxLength = 50
            Me.columnValue4.MaxLength = 50
            Me.columnValue5.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewInelasticRow() As InelasticRow
            Return CType(Me.NewRow,InelasticRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New InelasticRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(InelasticRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent InelasticRowChanged(Me, New InelasticRowChangeEvent(CType(e.Row,InelasticRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent InelasticRowChanging(Me, New InelasticRowChangeEvent(CType(e.Row,InelasticRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent InelasticRowDeleted(Me, New InelasticRowChangeEvent(CType(e.Row,InelasticRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent InelasticRowDeleting(Me, New InelasticRowChangeEvent(CType(e.Row,InelasticRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveInelasticRow(ByVal row As InelasticRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As AccessDatabase1DataSet = New AccessDatabase1DataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "InelasticDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class SOL01_ElementRow
        Inherits Global.System.Data.DataRow
        
        Private tableSOL01_Element As SOL01_ElementDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSOL01_Element = CType(Me.Table,SOL01_ElementDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableSOL01_Element.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableSOL01_Element.IDColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
