Option Strict Off
Option Explicit On

Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TemplateDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property V1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnV1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property V2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnV2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property V3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnV3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property V4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnV4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property V5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnV5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property V6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnV6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property V7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnV7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property V8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnV8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property V9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnV9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property V10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnV10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Default Public ReadOnly Property Item(ByVal index As Integer) As TemplateRow
            Get
                Return CType(Me.Rows(index),TemplateRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTemplateRow(ByVal row As TemplateRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTemplateRow( _
                    ByVal parentProject_InfoRowByProject_Info_Template As Project_InfoRow,  _
                    ByVal Template_Type As String,  _
                    ByVal Model As String,  _
                    ByVal Title As String,  _
                    ByVal L1 As String,  _
                    ByVal L2 As String,  _
                    ByVal L3 As String,  _
                    ByVal L4 As String,  _
                    ByVal L5 As String,  _
                    ByVal L6 As String,  _
                    ByVal Xs As String,  _
                    ByVal Es As String,  _
                    ByVal S1 As String,  _
                    ByVal S2 As String,  _
                    ByVal S3 As String,  _
                    ByVal S4 As String,  _
                    ByVal S5 As String,  _
                    ByVal S6 As String,  _
                    ByVal S7 As String,  _
                    ByVal D As String,  _
                    ByVal CS As String,  _
                    ByVal C1 As String,  _
                    ByVal C2 As String,  _
                    ByVal C3 As String,  _
                    ByVal C4 As String,  _
                    ByVal C5 As String,  _
                    ByVal C6 As String,  _
                    ByVal CE As String,  _
                    ByVal W1 As String,  _
                    ByVal W2 As String,  _
                    ByVal W3 As String,  _
                    ByVal W4 As String,  _
                    ByVal W5 As String,  _
                    ByVal W6 As String,  _
                    ByVal W7 As String,  _
                    ByVal Xc As String,  _
                    ByVal N As String,  _
                    ByVal I As String,  _
                    ByVal E As String,  _
                    ByVal G As String,  _
                    ByVal Izz As String,  _
                    ByVal Iyy As String,  _
                    ByVal A As String,  _
                    ByVal V1 As String,  _
                    ByVal V2 As String,  _
                    ByVal V3 As String,  _
                    ByVal V4 As String,  _
                    ByVal V5 As String,  _
                    ByVal V6 As String,  _
                    ByVal V7 As String,  _
                    ByVal V8 As String,  _
                    ByVal V9 As String,  _
                    ByVal V10 As String) As TemplateRow
            Dim rowTemplateRow As TemplateRow = CType(Me.NewRow,TemplateRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Template_Type, Model, Title, L1, L2, L3, L4, L5, L6, Xs, Es, S1, S2, S3, S4, S5, S6, S7, D, CS, C1, C2, C3, C4, C5, C6, CE, W1, W2, W3, W4, W5, W6, W7, Xc, N, I, E, G, Izz, Iyy, A, V1, V2, V3, V4, V5, V6, V7, V8, V9, V10}
            If (Not (parentProject_InfoRowByProject_Info_Template) Is Nothing) Then
                columnValuesArray(1) = parentProject_InfoRowByProject_Info_Template(0)
            End If
            rowTemplateRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTemplateRow)
            Return rowTemplateRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByTemplate_ID(ByVal Template_ID As Integer) As TemplateRow
            Return CType(Me.Rows.Find(New Object() {Template_ID}),TemplateRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TemplateDataTable = CType(MyBase.Clone,TemplateDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TemplateDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnTemplate_ID = MyBase.Columns("Template_ID")
            Me.columnProject_Name = MyBase.Columns("Project_Name")
            Me.columnTemplate_Type = MyBase.Columns("Template_Type")
            Me.columnModel = MyBase.Columns("Model")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnL1 = MyBase.Columns("L1")
            Me.columnL2 = MyBase.Columns("L2")
            Me.columnL3 = MyBase.Columns("L3")
            Me.columnL4 = MyBase.Columns("L4")
            Me.columnL5 = MyBase.Columns("L5")
            Me.columnL6 = MyBase.Columns("L6")
            Me.columnXs = MyBase.Columns("Xs")
            Me.columnEs = MyBase.Columns("Es")
            Me.columnS1 = MyBase.Columns("S1")
            Me.columnS2 = MyBase.Columns("S2")
            Me.columnS3 = MyBase.Columns("S3")
            Me.columnS4 = MyBase.Columns("S4")
            Me.columnS5 = MyBase.Columns("S5")
            Me.columnS6 = MyBase.Columns("S6")
            Me.columnS7 = MyBase.Columns("S7")
            Me.columnD = MyBase.Columns("D")
            Me.columnCS = MyBase.Columns("CS")
            Me.columnC1 = MyBase.Columns("C1")
            Me.columnC2 = MyBase.Columns("C2")
            Me.columnC3 = MyBase.Columns("C3")
            Me.columnC4 = MyBase.Columns("C4")
            Me.columnC5 = MyBase.Columns("C5")
            Me.columnC6 = MyBase.Columns("C6")
            Me.columnCE = MyBase.Columns("CE")
            Me.columnW1 = MyBase.Columns("W1")
            Me.columnW2 = MyBase.Columns("W2")
            Me.columnW3 = MyBase.Columns("W3")
            Me.columnW4 = MyBase.Columns("W4")
            Me.columnW5 = MyBase.Columns("W5")
            Me.columnW6 = MyBase.Columns("W6")
            Me.columnW7 = MyBase.Columns("W7")
            Me.columnXc = MyBase.Columns("Xc")
            Me.columnN = MyBase.Columns("N")
            Me.columnI = MyBase.Columns("I")
            Me.columnE = MyBase.Columns("E")
            Me.columnG = MyBase.Columns("G")
            Me.columnIzz = MyBase.Columns("Izz")
            Me.columnIyy = MyBase.Columns("Iyy")
            Me.columnA = MyBase.Columns("A")
            Me.columnV1 = MyBase.Columns("V1")
            Me.columnV2 = MyBase.Columns("V2")
            Me.columnV3 = MyBase.Columns("V3")
            Me.columnV4 = MyBase.Columns("V4")
            Me.columnV5 = MyBase.Columns("V5")
            Me.columnV6 = MyBase.Columns("V6")
            Me.columnV7 = MyBase.Columns("V7")
            Me.columnV8 = MyBase.Columns("V8")
            Me.columnV9 = MyBase.Columns("V9")
            Me.columnV10 = MyBase.Columns("V10")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnTemplate_ID = New Global.System.Data.DataColumn("Template_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemplate_ID)
            Me.columnProject_Name = New Global.System.Data.DataColumn("Project_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject_Name)
            Me.columnTemplate_Type = New Global.System.Data.DataColumn("Template_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemplate_Type)
            Me.columnModel = New Global.System.Data.DataColumn("Model", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModel)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnL1 = New Global.System.Data.DataColumn("L1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL1)
            Me.columnL2 = New Global.System.Data.DataColumn("L2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL2)
            Me.columnL3 = New Global.System.Data.DataColumn("L3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL3)
            Me.columnL4 = New Global.System.Data.DataColumn("L4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL4)
            Me.columnL5 = New Global.System.Data.DataColumn("L5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL5)
            Me.columnL6 = New Global.System.Data.DataColumn("L6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL6)
            Me.columnXs = New Global.System.Data.DataColumn("Xs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXs)
            Me.columnEs = New Global.System.Data.DataColumn("Es", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEs)
            Me.columnS1 = New Global.System.Data.DataColumn("S1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS1)
            Me.columnS2 = New Global.System.Data.DataColumn("S2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS2)
            Me.columnS3 = New Global.System.Data.DataColumn("S3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS3)
            Me.columnS4 = New Global.System.Data.DataColumn("S4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS4)
            Me.columnS5 = New Global.System.Data.DataColumn("S5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS5)
            Me.columnS6 = New Global.System.Data.DataColumn("S6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS6)
            Me.columnS7 = New Global.System.Data.DataColumn("S7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS7)
            Me.columnD = New Global.System.Data.DataColumn("D", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD)
            Me.columnCS = New Global.System.Data.DataColumn("CS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCS)
            Me.columnC1 = New Global.System.Data.DataColumn("C1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC1)
            Me.columnC2 = New Global.System.Data.DataColumn("C2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC2)
            Me.columnC3 = New Global.System.Data.DataColumn("C3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC3)
            Me.columnC4 = New Global.System.Data.DataColumn("C4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC4)
            Me.columnC5 = New Global.System.Data.DataColumn("C5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC5)
            Me.columnC6 = New Global.System.Data.DataColumn("C6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC6)
            Me.columnCE = New Global.System.Data.DataColumn("CE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCE)
            Me.columnW1 = New Global.System.Data.DataColumn("W1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnW1)
            Me.columnW2 = New Global.System.Data.DataColumn("W2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnW2)
            Me.columnW3 = New Global.System.Data.DataColumn("W3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnW3)
            Me.columnW4 = New Global.System.Data.DataColumn("W4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnW4)
            Me.columnW5 = New Global.System.Data.DataColumn("W5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnW5)
            Me.columnW6 = New Global.System.Data.DataColumn("W6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnW6)
            Me.columnW7 = New Global.System.Data.DataColumn("W7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnW7)
            Me.columnXc = New Global.System.Data.DataColumn("Xc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXc)
            Me.columnN = New Global.System.Data.DataColumn("N", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN)
            Me.columnI = New Global.System.Data.DataColumn("I", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI)
            Me.columnE = New Global.System.Data.DataColumn("E", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnE)
            Me.columnG = New Global.System.Data.DataColumn("G", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnG)
            Me.columnIzz = New Global.System.Data.DataColumn("Izz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIzz)
            Me.columnIyy = New Global.System.Data.DataColumn("Iyy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIyy)
            Me.columnA = New Global.System.Data.DataColumn("A", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA)
            Me.columnV1 = New Global.System.Data.DataColumn("V1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV1)
            Me.columnV2 = New Global.System.Data.DataColumn("V2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV2)
            Me.columnV3 = New Global.System.Data.DataColumn("V3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV3)
            Me.columnV4 = New Global.System.Data.DataColumn("V4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV4)
            Me.columnV5 = New Global.System.Data.DataColumn("V5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV5)
            Me.columnV6 = New Global.System.Data.DataColumn("V6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV6)
            Me.columnV7 = New Global.System.Data.DataColumn("V7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV7)
            Me.columnV8 = New Global.System.Data.DataColumn("V8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV8)
            Me.columnV9 = New Global.System.Data.DataColumn("V9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV9)
            Me.columnV10 = New Global.System.Data.DataColumn("V10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV10)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnTemplate_ID}, true))
            Me.columnTemplate_ID.AutoIncrement = true
            Me.columnTemplate_ID.AllowDBNull = false
            Me.columnTemplate_ID.Unique = true
            Me.columnProject_Name.MaxLength = 50
            Me.columnTemplate_Type.MaxLength = 50
            Me.columnModel.MaxLength = 130
            Me.columnTitle.MaxLength = 130
            Me.columnL1.MaxLength = 50
            Me.columnL2.MaxLength = 50
            Me.columnL3.MaxLength = 50
            Me.columnL4.MaxLength = 50
            Me.columnL5.MaxLength = 50
            Me.columnL6.MaxLength = 50
            Me.columnXs.MaxLength = 50
            Me.columnEs.MaxLength = 50
            Me.columnS1.MaxLength = 50
            Me.columnS2.MaxLength = 50
            Me.columnS3.MaxLength = 50
            Me.columnS4.MaxLength = 50
            Me.columnS5.MaxLength = 50
            Me.columnS6.MaxLength = 50
            Me.columnS7.MaxLength = 50
            Me.columnD.MaxLength = 50
            Me.columnCS.MaxLength = 50
            Me.columnC1.MaxLength = 50
            Me.columnC2.MaxLength = 50
            Me.columnC3.MaxLength = 50
            Me.columnC4.MaxLength = 50
            Me.columnC5.MaxLength = 50
            Me.columnC6.MaxLength = 50
            Me.columnCE.MaxLength = 50
            Me.columnW1.MaxLength = 50
            Me.columnW2.MaxLength = 50
            Me.columnW3.MaxLength = 50
            Me.columnW4.MaxLength = 50
            Me.columnW5.MaxLength = 50
            Me.columnW6.MaxLength = 50
            Me.columnW7.MaxLength = 50
            Me.columnXc.MaxLength = 50
            Me.columnN.MaxLength = 50
            Me.columnI.MaxLength = 50
            Me.columnE.MaxLength = 50
            Me.columnG.MaxLength = 50
            Me.columnIzz.MaxLength = 50
            Me.columnIyy.MaxLength = 50
            Me.columnA.MaxLength = 50
            Me.columnV1.MaxLength = 50
            Me.columnV2.MaxLength = 50
            Me.columnV3.MaxLength = 50
            Me.columnV4.MaxLength = 50
            Me.columnV5.MaxLength = 50
            Me.columnV6.MaxLength = 50
            Me.columnV7.MaxLength = 50
            Me.columnV8.MaxLength = 50
            Me.columnV9.MaxLength = 50
            Me.columnV10.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTemplateRow() As TemplateRow
            Return CType(Me.NewRow,TemplateRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TemplateRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TemplateRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TemplateRowChangedEvent) Is Nothing) Then
                RaiseEvent TemplateRowChanged(Me, New TemplateRowChangeEvent(CType(e.Row,TemplateRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TemplateRowChangingEvent) Is Nothing) Then
                RaiseEvent TemplateRowChanging(Me, New TemplateRowChangeEvent(CType(e.Row,TemplateRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TemplateRowDeletedEvent) Is Nothing) Then
                RaiseEvent TemplateRowDeleted(Me, New TemplateRowChangeEvent(CType(e.Row,TemplateRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TemplateRowDeletingEvent) Is Nothing) Then
                RaiseEvent TemplateRowDeleting(Me, New TemplateRowChangeEvent(CType(e.Row,TemplateRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTemplateRow(ByVal row As TemplateRow)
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
            attribute2.FixedValue = "TemplateDataTable"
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
    
End Class
