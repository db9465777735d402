Option Strict Off
Option Explicit On

Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class InelasticDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnInelastic_ID As Global.System.Data.DataColumn
        
        Private columnProject_Name As Global.System.Data.DataColumn
        
        Private columnTemplate_Type As Global.System.Data.DataColumn
        
        Private columnCol_Num As Global.System.Data.DataColumn
        
        Private columnLp As Global.System.Data.DataColumn
        
        Private columnJn As Global.System.Data.DataColumn
        
        Private columnMn As Global.System.Data.DataColumn
        
        Private columnJu As Global.System.Data.DataColumn
        
        Private columnMu As Global.System.Data.DataColumn
        
        Private columnPRC As Global.System.Data.DataColumn
        
        Private columnEA As Global.System.Data.DataColumn
        
        Private columnJG As Global.System.Data.DataColumn
        
        Private columnInteraction As Global.System.Data.DataColumn
        
        Private columnA0 As Global.System.Data.DataColumn
        
        Private columnA1 As Global.System.Data.DataColumn
        
        Private columnA2 As Global.System.Data.DataColumn
        
        Private columnA3 As Global.System.Data.DataColumn
        
        Private columnB0 As Global.System.Data.DataColumn
        
        Private columnB1 As Global.System.Data.DataColumn
        
        Private columnB2 As Global.System.Data.DataColumn
        
        Private columnB3 As Global.System.Data.DataColumn
        
        Private columnPA1 As Global.System.Data.DataColumn
        
        Private columnPA2 As Global.System.Data.DataColumn
        
        Private columnPA3 As Global.System.Data.DataColumn
        
        Private columnPA4 As Global.System.Data.DataColumn
        
        Private columnPA5 As Global.System.Data.DataColumn
        
        Private columnPA6 As Global.System.Data.DataColumn
        
        Private columnPA7 As Global.System.Data.DataColumn
        
        Private columnPB1 As Global.System.Data.DataColumn
        
        Private columnPB2 As Global.System.Data.DataColumn
        
        Private columnPB3 As Global.System.Data.DataColumn
        
        Private columnPB4 As Global.System.Data.DataColumn
        
        Private columnPB5 As Global.System.Data.DataColumn
        
        Private columnPB6 As Global.System.Data.DataColumn
        
        Private columnPB7 As Global.System.Data.DataColumn
        
        Private columnM1 As Global.System.Data.DataColumn
        
        Private columnM2 As Global.System.Data.DataColumn
        
        Private columnM3 As Global.System.Data.DataColumn
        
        Private columnM4 As Global.System.Data.DataColumn
        
        Private columnM5 As Global.System.Data.DataColumn
        
        Private columnM6 As Global.System.Data.DataColumn
        
        Private columnM7 As Global.System.Data.DataColumn
        
        Private columnQp1 As Global.System.Data.DataColumn
        
        Private columnQp2 As Global.System.Data.DataColumn
        
        Private columnQp3 As Global.System.Data.DataColumn
        
        Private columnQp4 As Global.System.Data.DataColumn
        
        Private columnQp5 As Global.System.Data.DataColumn
        
        Private columnQp6 As Global.System.Data.DataColumn
        
        Private columnQp7 As Global.System.Data.DataColumn
        
        Private columnHH As Global.System.Data.DataColumn
        
        Private columnUU As Global.System.Data.DataColumn
        
        Private columnST As Global.System.Data.DataColumn
        
        Private columnG As Global.System.Data.DataColumn
        
        Private columnIREV4 As Global.System.Data.DataColumn
        
        Private columnNLBAR As Global.System.Data.DataColumn
        
        Private columnYS As Global.System.Data.DataColumn
        
        Private columnIREV1 As Global.System.Data.DataColumn
        
        Private columnIREV2 As Global.System.Data.DataColumn
        
        Private columnYSHOOP As Global.System.Data.DataColumn
        
        Private columnEM As Global.System.Data.DataColumn
        
        Private columnRATIO3 As Global.System.Data.DataColumn
        
        Private columnPRC_replace As Global.System.Data.DataColumn
        
        Private columnPHL_replace As Global.System.Data.DataColumn
        
        Private columnSMAT31 As Global.System.Data.DataColumn
        
        Private columnNLBARB As Global.System.Data.DataColumn
        
        Private columnSMAT33 As Global.System.Data.DataColumn
        
        Private columnNLBARS As Global.System.Data.DataColumn
        
        Private columnSMAT35 As Global.System.Data.DataColumn
        
        Private columnECU As Global.System.Data.DataColumn
        
        Private columnESU As Global.System.Data.DataColumn
        
        Private columnRHOOPDIA As Global.System.Data.DataColumn
        
        Private columnRHOOPSPA As Global.System.Data.DataColumn
        
        Private columnSTRPERIOD As Global.System.Data.DataColumn
        
        Private columnSPLICELT As Global.System.Data.DataColumn
        
        Private columnf1 As Global.System.Data.DataColumn
        
        Private columnf2 As Global.System.Data.DataColumn
        
        Private columnf3 As Global.System.Data.DataColumn
        
        Private columnf4 As Global.System.Data.DataColumn
        
        Private columnf5 As Global.System.Data.DataColumn
        
        Private columnf6 As Global.System.Data.DataColumn
        
        Private columnf7 As Global.System.Data.DataColumn
        
        Private columnf8 As Global.System.Data.DataColumn
        
        Private columnf9 As Global.System.Data.DataColumn
        
        Private columnf10 As Global.System.Data.DataColumn
        
        Private columnf11 As Global.System.Data.DataColumn
        
        Private columnf12 As Global.System.Data.DataColumn
        
        Private columnf13 As Global.System.Data.DataColumn
        
        Private columnf14 As Global.System.Data.DataColumn
        
        Private columnkx As Global.System.Data.DataColumn
        
        Private columnkz As Global.System.Data.DataColumn
        
        Private columnkry As Global.System.Data.DataColumn
        
        Private columnICHOICE3 As Global.System.Data.DataColumn
        
        Private columnVCI As Global.System.Data.DataColumn
        
        Private columnVCF As Global.System.Data.DataColumn
        
        Private columnVS As Global.System.Data.DataColumn
        
        Private columnC As Global.System.Data.DataColumn
        
        Private columnALFA As Global.System.Data.DataColumn
        
        Private columnENDI As Global.System.Data.DataColumn
        
        Private columnPTII As Global.System.Data.DataColumn
        
        Private columnHCI As Global.System.Data.DataColumn
        
        Private columnBCI As Global.System.Data.DataColumn
        
        Private columnHBI As Global.System.Data.DataColumn
        
        Private columnBBI As Global.System.Data.DataColumn
        
        Private columnPRESI As Global.System.Data.DataColumn
        
        Private columnENDJ As Global.System.Data.DataColumn
        
        Private columnPTIJ As Global.System.Data.DataColumn
        
        Private columnHCJ As Global.System.Data.DataColumn
        
        Private columnBCJ As Global.System.Data.DataColumn
        
        Private columnHBJ As Global.System.Data.DataColumn
        
        Private columnBBJ As Global.System.Data.DataColumn
        
        Private columnPRESJ As Global.System.Data.DataColumn
        
        Private columnValue1 As Global.System.Data.DataColumn
        
        Private columnValue2 As Global.System.Data.DataColumn
        
        Private columnValue3 As Global.System.Data.DataColumn
        
        Private columnValue4 As Global.System.Data.DataColumn
        
        Private columnValue5 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Inelastic"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Inelastic_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInelastic_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Project_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProject_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Template_TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTemplate_Type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col_NumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol_Num
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property JnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property JuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PRCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPRC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property JGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InteractionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInteraction
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA0
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB0
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PA1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPA1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PA2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPA2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PA3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPA3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PA4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPA4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PA5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPA5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PA6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPA6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PA7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPA7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PB1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPB1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PB2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPB2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PB3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPB3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PB4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPB4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PB5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPB5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PB6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPB6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PB7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPB7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property M7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Qp1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnQp1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Qp2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnQp2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Qp3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnQp3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Qp4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnQp4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Qp5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnQp5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Qp6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnQp6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Qp7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnQp7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUU
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property STColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IREV4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIREV4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NLBARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNLBAR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property YSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IREV1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIREV1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IREV2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIREV2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property YSHOOPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYSHOOP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RATIO3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRATIO3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PRC_replaceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPRC_replace
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PHL_replaceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPHL_replace
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SMAT31Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSMAT31
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NLBARBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNLBARB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SMAT33Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSMAT33
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NLBARSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNLBARS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SMAT35Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSMAT35
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ECUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnECU
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ESUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESU
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RHOOPDIAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRHOOPDIA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RHOOPSPAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRHOOPSPA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property STRPERIODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTRPERIOD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SPLICELTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSPLICELT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property kxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkx
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property kzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property kryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkry
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ICHOICE3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnICHOICE3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VCIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVCI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VCFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVCF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ALFAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnALFA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ENDIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnENDI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PTIIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPTII
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HCIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHCI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BCIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBCI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HBIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHBI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BBIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBBI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PRESIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPRESI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ENDJColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnENDJ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PTIJColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPTIJ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HCJColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHCJ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BCJColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBCJ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HBJColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHBJ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BBJColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBBJ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PRESJColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPRESJ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Value1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Value2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Value3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Value4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Value5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As InelasticRow
            Get
                Return CType(Me.Rows(index),InelasticRow)
            End Get
        End Property
        
        Public Event InelasticRowChanging As InelasticRowChangeEventHandler
        
        Public Event InelasticRowChanged As InelasticRowChangeEventHandler
        
        Public Event InelasticRowDeleting As InelasticRowChangeEventHandler
        
        Public Event InelasticRowDeleted As InelasticRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddInelasticRow(ByVal row As InelasticRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
