Option Strict Off
Option Explicit On

Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SOL01_ElementDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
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
        Public ReadOnly Property SOL01Ele_LOADColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL01Ele_LOAD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL01Ele_IELEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL01Ele_IELE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL01Ele_IGENColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL01Ele_IGEN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Incre_IELEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIncre_IELE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL01Ele_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL01Ele_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TYPEOptColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTYPEOpt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL01Ele_DIRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL01Ele_DIR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DIROptColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDIROpt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VALUE1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVALUE1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VALUE2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVALUE2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VALUE3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVALUE3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VALUE4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVALUE4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VALUE5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVALUE5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VALUE6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVALUE6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VALUE7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVALUE7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VALUE8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVALUE8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VALUE9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVALUE9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VALUE10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVALUE10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VALUE11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVALUE11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VALUE12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVALUE12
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As SOL01_ElementRow
            Get
                Return CType(Me.Rows(index),SOL01_ElementRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddSOL01_ElementRow(ByVal row As SOL01_ElementRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddSOL01_ElementRow(ByVal _parentProject_InfoRowBy_5E18527E_B257_4E4A_AA33_BDDD873737D9_ As Project_InfoRow, ByVal SOL01Ele_LOAD As Integer, ByVal SOL01Ele_IELE As Integer, ByVal SOL01Ele_IGEN As Integer, ByVal Incre_IELE As Integer, ByVal SOL01Ele_TYPE As String, ByVal TYPEOpt As String, ByVal SOL01Ele_DIR As String, ByVal DIROpt As String, ByVal VALUE1 As String, ByVal VALUE2 As String, ByVal VALUE3 As String, ByVal VALUE4 As String, ByVal VALUE5 As String, ByVal VALUE6 As String, ByVal VALUE7 As String, ByVal VALUE8 As String, ByVal VALUE9 As String, ByVal VALUE10 As String, ByVal VALUE11 As String, ByVal VALUE12 As String) As SOL01_ElementRow
            Dim rowSOL01_ElementRow As SOL01_ElementRow = CType(Me.NewRow,SOL01_ElementRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, SOL01Ele_LOAD, SOL01Ele_IELE, SOL01Ele_IGEN, Incre_IELE, SOL01Ele_TYPE, TYPEOpt, SOL01Ele_DIR, DIROpt, VALUE1, VALUE2, VALUE3, VALUE4, VALUE5, VALUE6, VALUE7, VALUE8, VALUE9, VALUE10, VALUE11, VALUE12}
            If (Not (_parentProject_InfoRowBy_5E18527E_B257_4E4A_AA33_BDDD873737D9_) Is Nothing) Then
                columnValuesArray(1) = _parentProject_InfoRowBy_5E18527E_B257_4E4A_AA33_BDDD873737D9_(0)
            End If
            rowSOL01_ElementRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSOL01_ElementRow)
            Return rowSOL01_ElementRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As SOL01_ElementRow
            Return CType(Me.Rows.Find(New Object() {ID}),SOL01_ElementRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SOL01_ElementDataTable = CType(MyBase.Clone,SOL01_ElementDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SOL01_ElementDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnProject_Name = MyBase.Columns("Project_Name")
            Me.columnSOL01Ele_LOAD = MyBase.Columns("SOL01Ele_LOAD")
            Me.columnSOL01Ele_IELE = MyBase.Columns("SOL01Ele_IELE")
            Me.columnSOL01Ele_IGEN = MyBase.Columns("SOL01Ele_IGEN")
            Me.columnIncre_IELE = MyBase.Columns("Incre_IELE")
            Me.columnSOL01Ele_TYPE = MyBase.Columns("SOL01Ele_TYPE")
            Me.columnTYPEOpt = MyBase.Columns("TYPEOpt")
            Me.columnSOL01Ele_DIR = MyBase.Columns("SOL01Ele_DIR")
            Me.columnDIROpt = MyBase.Columns("DIROpt")
            Me.columnVALUE1 = MyBase.Columns("VALUE1")
            Me.columnVALUE2 = MyBase.Columns("VALUE2")
            Me.columnVALUE3 = MyBase.Columns("VALUE3")
            Me.columnVALUE4 = MyBase.Columns("VALUE4")
            Me.columnVALUE5 = MyBase.Columns("VALUE5")
            Me.columnVALUE6 = MyBase.Columns("VALUE6")
            Me.columnVALUE7 = MyBase.Columns("VALUE7")
            Me.columnVALUE8 = MyBase.Columns("VALUE8")
            Me.columnVALUE9 = MyBase.Columns("VALUE9")
            Me.columnVALUE10 = MyBase.Columns("VALUE10")
            Me.columnVALUE11 = MyBase.Columns("VALUE11")
            Me.columnVALUE12 = MyBase.Columns("VALUE12")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnProject_Name = New Global.System.Data.DataColumn("Project_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject_Name)
            Me.columnSOL01Ele_LOAD = New Global.System.Data.DataColumn("SOL01Ele_LOAD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL01Ele_LOAD)
            Me.columnSOL01Ele_IELE = New Global.System.Data.DataColumn("SOL01Ele_IELE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL01Ele_IELE)
            Me.columnSOL01Ele_IGEN = New Global.System.Data.DataColumn("SOL01Ele_IGEN", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL01Ele_IGEN)
            Me.columnIncre_IELE = New Global.System.Data.DataColumn("Incre_IELE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncre_IELE)
            Me.columnSOL01Ele_TYPE = New Global.System.Data.DataColumn("SOL01Ele_TYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL01Ele_TYPE)
            Me.columnTYPEOpt = New Global.System.Data.DataColumn("TYPEOpt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTYPEOpt)
            Me.columnSOL01Ele_DIR = New Global.System.Data.DataColumn("SOL01Ele_DIR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL01Ele_DIR)
            Me.columnDIROpt = New Global.System.Data.DataColumn("DIROpt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIROpt)
            Me.columnVALUE1 = New Global.System.Data.DataColumn("VALUE1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVALUE1)
            Me.columnVALUE2 = New Global.System.Data.DataColumn("VALUE2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVALUE2)
            Me.columnVALUE3 = New Global.System.Data.DataColumn("VALUE3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVALUE3)
            Me.columnVALUE4 = New Global.System.Data.DataColumn("VALUE4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVALUE4)
            Me.columnVALUE5 = New Global.System.Data.DataColumn("VALUE5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVALUE5)
            Me.columnVALUE6 = New Global.System.Data.DataColumn("VALUE6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVALUE6)
            Me.columnVALUE7 = New Global.System.Data.DataColumn("VALUE7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVALUE7)
            Me.columnVALUE8 = New Global.System.Data.DataColumn("VALUE8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVALUE8)
            Me.columnVALUE9 = New Global.System.Data.DataColumn("VALUE9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVALUE9)
            Me.columnVALUE10 = New Global.System.Data.DataColumn("VALUE10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVALUE10)
            Me.columnVALUE11 = New Global.System.Data.DataColumn("VALUE11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVALUE11)
            Me.columnVALUE12 = New Global.System.Data.DataColumn("VALUE12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVALUE12)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnProject_Name.MaxLength = 50
            Me.columnSOL01Ele_TYPE.MaxLength = 50
            Me.columnTYPEOpt.MaxLength = 50
            Me.columnSOL01Ele_DIR.MaxLength = 50
            Me.columnDIROpt.MaxLength = 50
            Me.columnVALUE1.MaxLength = 50
            Me.columnVALUE2.MaxLength = 50
            Me.columnVALUE3.MaxLength = 50
            Me.columnVALUE4.MaxLength = 50
            Me.columnVALUE5.MaxLength = 50
            Me.columnVALUE6.MaxLength = 50
            Me.columnVALUE7.MaxLength = 50
            Me.columnVALUE8.MaxLength = 50
            Me.columnVALUE9.MaxLength = 50
            Me.columnVALUE10.MaxLength = 50
            Me.columnVALUE11.MaxLength = 50
            Me.columnVALUE12.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSOL01_ElementRow() As SOL01_ElementRow
            Return CType(Me.NewRow,SOL01_ElementRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SOL01_ElementRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SOL01_ElementRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent SOL01_ElementRowChanged(Me, New SOL01_ElementRowChangeEvent(CType(e.Row,SOL01_ElementRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent SOL01_ElementRowChanging(Me, New SOL01_ElementRowChangeEvent(CType(e.Row,SOL01_ElementRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent SOL01_ElementRowDeleted(Me, New SOL01_ElementRowChangeEvent(CType(e.Row,SOL01_ElementRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent SOL01_ElementRowDeleting(Me, New SOL01_ElementRowChangeEvent(CType(e.Row,SOL01_ElementRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSOL01_ElementRow(ByVal row As SOL01_ElementRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As AccessDatabase1DataSet = New AccessDatabase1DataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "SOL01_ElementDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class SOL04_OutputOptDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnProject_Name As Global.System.Data.DataColumn
        
        Private columnSOL04Output_TYPE As Global.System.Data.DataColumn
        
        Private columnSOL04Output_TYPEOpt As Global.System.Data.DataColumn
        
        Private columnSOL04Output_NUMB As Global.System.Data.DataColumn
        
        Private columnSOL04Output_IUNIT As Global.System.Data.DataColumn
        
        Private columnSOL04Output_IGEN As Global.System.Data.DataColumn
        
        Private columnSOL04Output_IncreNUMB As Global.System.Data.DataColumn
        
        Private columnSOL04Output_IncreIUNIT As Global.System.Data.DataColumn
        
        Private columnTempFileName As Global.System.Data.DataColumn
        
        Private columnREADoption As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SOL04_OutputOpt"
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
        Public ReadOnly Property SOL04Output_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Output_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Output_TYPEOptColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Output_TYPEOpt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Output_NUMBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Output_NUMB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Output_IUNITColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Output_IUNIT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Output_IGENColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Output_IGEN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Output_IncreNUMBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Output_IncreNUMB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Output_IncreIUNITColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Output_IncreIUNIT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TempFileNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTempFileName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property READoptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREADoption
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As SOL04_OutputOptRow
            Get
                Return CType(Me.Rows(index),SOL04_OutputOptRow)
            End Get
        End Property
        
        Public Event SOL04_OutputOptRowChanging As SOL04_OutputOptRowChangeEventHandler
        
        Public Event SOL04_OutputOptRowChanged As SOL04_OutputOptRowChangeEventHandler
        
    End Class
    
End Class
