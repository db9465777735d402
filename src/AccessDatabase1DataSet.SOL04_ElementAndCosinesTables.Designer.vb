Option Strict Off
Option Explicit On

Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SOL04_ElementDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Ele_VALUE4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Ele_VALUE4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Ele_VALUE5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Ele_VALUE5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Ele_VALUE6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Ele_VALUE6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Ele_VALUE7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Ele_VALUE7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Ele_VALUE8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Ele_VALUE8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Ele_VALUE9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Ele_VALUE9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Ele_VALUE10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Ele_VALUE10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Ele_VALUE11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Ele_VALUE11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Ele_VALUE12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Ele_VALUE12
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As SOL04_ElementRow
            Get
                Return CType(Me.Rows(index),SOL04_ElementRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddSOL04_ElementRow(ByVal row As SOL04_ElementRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddSOL04_ElementRow( _
                    ByVal _parentProject_InfoRowBy_7AEBDDAA_856F_4F34_BAE5_13E996709867_ As Project_InfoRow,  _
                    ByVal SOL04Ele_LOAD As String,  _
                    ByVal SOL04Ele_IELE As String,  _
                    ByVal SOL04Ele_IGEN As String,  _
                    ByVal SOL04Ele_IncreIELE As String,  _
                    ByVal SOL04Ele_TYPE As String,  _
                    ByVal SOL04Ele_TYPEOpt As String,  _
                    ByVal SOL04Ele_DIR As String,  _
                    ByVal SOL04Ele_DIROpt As String,  _
                    ByVal SOL04Ele_VALUE1 As String,  _
                    ByVal SOL04Ele_VALUE2 As String,  _
                    ByVal SOL04Ele_VALUE3 As String,  _
                    ByVal SOL04Ele_VALUE4 As String,  _
                    ByVal SOL04Ele_VALUE5 As String,  _
                    ByVal SOL04Ele_VALUE6 As String,  _
                    ByVal SOL04Ele_VALUE7 As String,  _
                    ByVal SOL04Ele_VALUE8 As String,  _
                    ByVal SOL04Ele_VALUE9 As String,  _
                    ByVal SOL04Ele_VALUE10 As String,  _
                    ByVal SOL04Ele_VALUE11 As String,  _
                    ByVal SOL04Ele_VALUE12 As String) As SOL04_ElementRow
            Dim rowSOL04_ElementRow As SOL04_ElementRow = CType(Me.NewRow,SOL04_ElementRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, SOL04Ele_LOAD, SOL04Ele_IELE, SOL04Ele_IGEN, SOL04Ele_IncreIELE, SOL04Ele_TYPE, SOL04Ele_TYPEOpt, SOL04Ele_DIR, SOL04Ele_DIROpt, SOL04Ele_VALUE1, SOL04Ele_VALUE2, SOL04Ele_VALUE3, SOL04Ele_VALUE4, SOL04Ele_VALUE5, SOL04Ele_VALUE6, SOL04Ele_VALUE7, SOL04Ele_VALUE8, SOL04Ele_VALUE9, SOL04Ele_VALUE10, SOL04Ele_VALUE11, SOL04Ele_VALUE12}
            If (Not (_parentProject_InfoRowBy_7AEBDDAA_856F_4F34_BAE5_13E996709867_) Is Nothing) Then
                columnValuesArray(1) = _parentProject_InfoRowBy_7AEBDDAA_856F_4F34_BAE5_13E996709867_(0)
            End If
            rowSOL04_ElementRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSOL04_ElementRow)
            Return rowSOL04_ElementRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As SOL04_ElementRow
            Return CType(Me.Rows.Find(New Object() {ID}),SOL04_ElementRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SOL04_ElementDataTable = CType(MyBase.Clone,SOL04_ElementDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SOL04_ElementDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnProject_Name = MyBase.Columns("Project_Name")
            Me.columnSOL04Ele_LOAD = MyBase.Columns("SOL04Ele_LOAD")
            Me.columnSOL04Ele_IELE = MyBase.Columns("SOL04Ele_IELE")
            Me.columnSOL04Ele_IGEN = MyBase.Columns("SOL04Ele_IGEN")
            Me.columnSOL04Ele_IncreIELE = MyBase.Columns("SOL04Ele_IncreIELE")
            Me.columnSOL04Ele_TYPE = MyBase.Columns("SOL04Ele_TYPE")
            Me.columnSOL04Ele_TYPEOpt = MyBase.Columns("SOL04Ele_TYPEOpt")
            Me.columnSOL04Ele_DIR = MyBase.Columns("SOL04Ele_DIR")
            Me.columnSOL04Ele_DIROpt = MyBase.Columns("SOL04Ele_DIROpt")
            Me.columnSOL04Ele_VALUE1 = MyBase.Columns("SOL04Ele_VALUE1")
            Me.columnSOL04Ele_VALUE2 = MyBase.Columns("SOL04Ele_VALUE2")
            Me.columnSOL04Ele_VALUE3 = MyBase.Columns("SOL04Ele_VALUE3")
            Me.columnSOL04Ele_VALUE4 = MyBase.Columns("SOL04Ele_VALUE4")
            Me.columnSOL04Ele_VALUE5 = MyBase.Columns("SOL04Ele_VALUE5")
            Me.columnSOL04Ele_VALUE6 = MyBase.Columns("SOL04Ele_VALUE6")
            Me.columnSOL04Ele_VALUE7 = MyBase.Columns("SOL04Ele_VALUE7")
            Me.columnSOL04Ele_VALUE8 = MyBase.Columns("SOL04Ele_VALUE8")
            Me.columnSOL04Ele_VALUE9 = MyBase.Columns("SOL04Ele_VALUE9")
            Me.columnSOL04Ele_VALUE10 = MyBase.Columns("SOL04Ele_VALUE10")
            Me.columnSOL04Ele_VALUE11 = MyBase.Columns("SOL04Ele_VALUE11")
            Me.columnSOL04Ele_VALUE12 = MyBase.Columns("SOL04Ele_VALUE12")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnProject_Name = New Global.System.Data.DataColumn("Project_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject_Name)
            Me.columnSOL04Ele_LOAD = New Global.System.Data.DataColumn("SOL04Ele_LOAD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04Ele_LOAD)
            Me.columnSOL04Ele_IELE = New Global.System.Data.DataColumn("SOL04Ele_IELE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04Ele_IELE)
            Me.columnSOL04Ele_IGEN = New Global.System.Data.DataColumn("SOL04Ele_IGEN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04Ele_IGEN)
            Me.columnSOL04Ele_IncreIELE = New Global.System.Data.DataColumn("SOL04Ele_IncreIELE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04Ele_IncreIELE)
            Me.columnSOL04Ele_TYPE = New Global.System.Data.DataColumn("SOL04Ele_TYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04Ele_TYPE)
            Me.columnSOL04Ele_TYPEOpt = New Global.System.Data.DataColumn("SOL04Ele_TYPEOpt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04Ele_TYPEOpt)
            Me.columnSOL04Ele_DIR = New Global.System.Data.DataColumn("SOL04Ele_DIR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04Ele_DIR)
            Me.columnSOL04Ele_DIROpt = New Global.System.Data.DataColumn("SOL04Ele_DIROpt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04Ele_DIROpt)
            Me.columnSOL04Ele_VALUE1 = New Global.System.Data.DataColumn("SOL04Ele_VALUE1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04Ele_VALUE1)
            Me.columnSOL04Ele_VALUE2 = New Global.System.Data.DataColumn("SOL04Ele_VALUE2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04Ele_VALUE2)
            Me.columnSOL04Ele_VALUE3 = New Global.System.Data.DataColumn("SOL04Ele_VALUE3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04Ele_VALUE3)
            Me.columnSOL04Ele_VALUE4 = New Global.System.Data.DataColumn("SOL04Ele_VALUE4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04Ele_VALUE4)
            Me.columnSOL04Ele_VALUE5 = New Global.System.Data.DataColumn("SOL04Ele_VALUE5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04Ele_VALUE5)
            Me.columnSOL04Ele_VALUE6 = New Global.System.Data.DataColumn("SOL04Ele_VALUE6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04Ele_VALUE6)
            Me.columnSOL04Ele_VALUE7 = New Global.System.Data.DataColumn("SOL04Ele_VALUE7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04Ele_VALUE7)
            Me.columnSOL04Ele_VALUE8 = New Global.System.Data.DataColumn("SOL04Ele_VALUE8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04Ele_VALUE8)
            Me.columnSOL04Ele_VALUE9 = New Global.System.Data.DataColumn("SOL04Ele_VALUE9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04Ele_VALUE9)
            Me.columnSOL04Ele_VALUE10 = New Global.System.Data.DataColumn("SOL04Ele_VALUE10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04Ele_VALUE10)
            Me.columnSOL04Ele_VALUE11 = New Global.System.Data.DataColumn("SOL04Ele_VALUE11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04Ele_VALUE11)
            Me.columnSOL04Ele_VALUE12 = New Global.System.Data.DataColumn("SOL04Ele_VALUE12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04Ele_VALUE12)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnProject_Name.MaxLength = 50
            Me.columnSOL04Ele_LOAD.MaxLength = 50
            Me.columnSOL04Ele_IELE.MaxLength = 50
            Me.columnSOL04Ele_IGEN.MaxLength = 50
            Me.columnSOL04Ele_IncreIELE.MaxLength = 50
            Me.columnSOL04Ele_TYPE.MaxLength = 50
            Me.columnSOL04Ele_TYPEOpt.MaxLength = 50
            Me.columnSOL04Ele_DIR.MaxLength = 50
            Me.columnSOL04Ele_DIROpt.MaxLength = 50
            Me.columnSOL04Ele_VALUE1.MaxLength = 50
            Me.columnSOL04Ele_VALUE2.MaxLength = 50
            Me.columnSOL04Ele_VALUE3.MaxLength = 50
            Me.columnSOL04Ele_VALUE4.MaxLength = 50
            Me.columnSOL04Ele_VALUE5.MaxLength = 50
            Me.columnSOL04Ele_VALUE6.MaxLength = 50
            Me.columnSOL04Ele_VALUE7.MaxLength = 50
            Me.columnSOL04Ele_VALUE8.MaxLength = 50
            Me.columnSOL04Ele_VALUE9.MaxLength = 50
            Me.columnSOL04Ele_VALUE10.MaxLength = 50
            Me.columnSOL04Ele_VALUE11.MaxLength = 50
            Me.columnSOL04Ele_VALUE12.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSOL04_ElementRow() As SOL04_ElementRow
            Return CType(Me.NewRow,SOL04_ElementRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SOL04_ElementRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SOL04_ElementRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SOL04_ElementRowChangedEvent) Is Nothing) Then
                RaiseEvent SOL04_ElementRowChanged(Me, New SOL04_ElementRowChangeEvent(CType(e.Row,SOL04_ElementRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SOL04_ElementRowChangingEvent) Is Nothing) Then
                RaiseEvent SOL04_ElementRowChanging(Me, New SOL04_ElementRowChangeEvent(CType(e.Row,SOL04_ElementRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SOL04_ElementRowDeletedEvent) Is Nothing) Then
                RaiseEvent SOL04_ElementRowDeleted(Me, New SOL04_ElementRowChangeEvent(CType(e.Row,SOL04_ElementRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SOL04_ElementRowDeletingEvent) Is Nothing) Then
                RaiseEvent SOL04_ElementRowDeleting(Me, New SOL04_ElementRowChangeEvent(CType(e.Row,SOL04_ElementRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSOL04_ElementRow(ByVal row As SOL04_ElementRow)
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
            attribute2.FixedValue = "SOL04_ElementDataTable"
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class CosinesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnProject_Name As Global.System.Data.DataColumn
        
        Private columnVxi As Global.System.Data.DataColumn
        
        Private columnVxj As Global.System.Data.DataColumn
        
        Private columnVxk As Global.System.Data.DataColumn
        
        Private columnVyi As Global.System.Data.DataColumn
        
        Private columnVyj As Global.System.Data.DataColumn
        
        Private columnVyk As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Cosines"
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
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Project_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProject_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VxiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVxi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VxjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVxj
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VxkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVxk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VyiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVyi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VyjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVyj
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VykColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVyk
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CosinesRow
            Get
                Return CType(Me.Rows(index),CosinesRow)
            End Get
        End Property
        
        Public Event CosinesRowChanging As CosinesRowChangeEventHandler
        
        Public Event CosinesRowChanged As CosinesRowChangeEventHandler
        
        Public Event CosinesRowDeleting As CosinesRowChangeEventHandler
        
        Public Event CosinesRowDeleted As CosinesRowChangeEventHandler
        
    End Class
    
End Class
