Option Strict Off
Option Explicit On

Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ElementDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnElement_ID As Global.System.Data.DataColumn
        
        Private columnProject_Name As Global.System.Data.DataColumn
        
        Private columnELE_Num As Global.System.Data.DataColumn
        
        Private columnElement_Type As Global.System.Data.DataColumn
        
        Private columnElement_Name As Global.System.Data.DataColumn
        
        Private columnMAT_Num As Global.System.Data.DataColumn
        
        Private columnValue1 As Global.System.Data.DataColumn
        
        Private columnValue2 As Global.System.Data.DataColumn
        
        Private columnValue3 As Global.System.Data.DataColumn
        
        Private columnValue4 As Global.System.Data.DataColumn
        
        Private columnValue5 As Global.System.Data.DataColumn
        
        Private columnValue6 As Global.System.Data.DataColumn
        
        Private columnValue7 As Global.System.Data.DataColumn
        
        Private columnValue8 As Global.System.Data.DataColumn
        
        Private columnValue9 As Global.System.Data.DataColumn
        
        Private columnValue10 As Global.System.Data.DataColumn
        
        Private columnValue11 As Global.System.Data.DataColumn
        
        Private columnValue12 As Global.System.Data.DataColumn
        
        Private columnValue13 As Global.System.Data.DataColumn
        
        Private columnValue14 As Global.System.Data.DataColumn
        
        Private columnValue15 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Element"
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
        Public ReadOnly Property Element_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnElement_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Project_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProject_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ELE_NumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnELE_Num
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Element_TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnElement_Type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Element_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnElement_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MAT_NumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAT_Num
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Value6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Value7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Value8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Value9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Value10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Value11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Value12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Value13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Value14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Value15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue15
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ElementRow
            Get
                Return CType(Me.Rows(index),ElementRow)
            End Get
        End Property
        
        Public Event ElementRowChanging As ElementRowChangeEventHandler
        
        Public Event ElementRowChanged As ElementRowChangeEventHandler
        
        Public Event ElementRowDeleting As ElementRowChangeEventHandler
        
        Public Event ElementRowDeleted As ElementRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddElementRow(ByVal row As ElementRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddElementRow( _
                    ByVal _parentProject_InfoRowBy_6B163596_FFE4_4523_BC49_F2EBFAD134D7_ As Project_InfoRow,  _
                    ByVal ELE_Num As String,  _
                    ByVal Element_Type As String,  _
                    ByVal Element_Name As String,  _
                    ByVal MAT_Num As String,  _
                    ByVal Value1 As String,  _
                    ByVal Value2 As String,  _
                    ByVal Value3 As String,  _
                    ByVal Value4 As String,  _
                    ByVal Value5 As String,  _
                    ByVal Value6 As String,  _
                    ByVal Value7 As String,  _
                    ByVal Value8 As String,  _
                    ByVal Value9 As String,  _
                    ByVal Value10 As String,  _
                    ByVal Value11 As String,  _
                    ByVal Value12 As String,  _
                    ByVal Value13 As String,  _
                    ByVal Value14 As String,  _
                    ByVal Value15 As String) As ElementRow
            Dim rowElementRow As ElementRow = CType(Me.NewRow,ElementRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, ELE_Num, Element_Type, Element_Name, MAT_Num, Value1, Value2, Value3, Value4, Value5, Value6, Value7, Value8, Value9, Value10, Value11, Value12, Value13, Value14, Value15}
            If (Not (_parentProject_InfoRowBy_6B163596_FFE4_4523_BC49_F2EBFAD134D7_) Is Nothing) Then
                columnValuesArray(1) = _parentProject_InfoRowBy_6B163596_FFE4_4523_BC49_F2EBFAD134D7_(0)
            End If
            rowElementRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowElementRow)
            Return rowElementRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByElement_ID(ByVal Element_ID As Integer) As ElementRow
            Return CType(Me.Rows.Find(New Object() {Element_ID}),ElementRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ElementDataTable = CType(MyBase.Clone,ElementDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ElementDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnElement_ID = MyBase.Columns("Element_ID")
            Me.columnProject_Name = MyBase.Columns("Project_Name")
            Me.columnELE_Num = MyBase.Columns("ELE_Num")
            Me.columnElement_Type = MyBase.Columns("Element_Type")
            Me.columnElement_Name = MyBase.Columns("Element_Name")
            Me.columnMAT_Num = MyBase.Columns("MAT_Num")
            Me.columnValue1 = MyBase.Columns("Value1")
            Me.columnValue2 = MyBase.Columns("Value2")
            Me.columnValue3 = MyBase.Columns("Value3")
            Me.columnValue4 = MyBase.Columns("Value4")
            Me.columnValue5 = MyBase.Columns("Value5")
            Me.columnValue6 = MyBase.Columns("Value6")
            Me.columnValue7 = MyBase.Columns("Value7")
            Me.columnValue8 = MyBase.Columns("Value8")
            Me.columnValue9 = MyBase.Columns("Value9")
            Me.columnValue10 = MyBase.Columns("Value10")
            Me.columnValue11 = MyBase.Columns("Value11")
            Me.columnValue12 = MyBase.Columns("Value12")
            Me.columnValue13 = MyBase.Columns("Value13")
            Me.columnValue14 = MyBase.Columns("Value14")
            Me.columnValue15 = MyBase.Columns("Value15")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnElement_ID = New Global.System.Data.DataColumn("Element_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnElement_ID)
            Me.columnProject_Name = New Global.System.Data.DataColumn("Project_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject_Name)
            Me.columnELE_Num = New Global.System.Data.DataColumn("ELE_Num", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnELE_Num)
            Me.columnElement_Type = New Global.System.Data.DataColumn("Element_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnElement_Type)
            Me.columnElement_Name = New Global.System.Data.DataColumn("Element_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnElement_Name)
            Me.columnMAT_Num = New Global.System.Data.DataColumn("MAT_Num", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAT_Num)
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
            Me.columnValue6 = New Global.System.Data.DataColumn("Value6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue6)
            Me.columnValue7 = New Global.System.Data.DataColumn("Value7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue7)
            Me.columnValue8 = New Global.System.Data.DataColumn("Value8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue8)
            Me.columnValue9 = New Global.System.Data.DataColumn("Value9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue9)
            Me.columnValue10 = New Global.System.Data.DataColumn("Value10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue10)
            Me.columnValue11 = New Global.System.Data.DataColumn("Value11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue11)
            Me.columnValue12 = New Global.System.Data.DataColumn("Value12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue12)
            Me.columnValue13 = New Global.System.Data.DataColumn("Value13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue13)
            Me.columnValue14 = New Global.System.Data.DataColumn("Value14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue14)
            Me.columnValue15 = New Global.System.Data.DataColumn("Value15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue15)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnElement_ID}, true))
            Me.columnElement_ID.AutoIncrement = true
            Me.columnElement_ID.AllowDBNull = false
            Me.columnElement_ID.Unique = true
            Me.columnProject_Name.MaxLength = 50
            Me.columnELE_Num.MaxLength = 50
            Me.columnElement_Type.MaxLength = 50
            Me.columnElement_Name.MaxLength = 536870910
            Me.columnMAT_Num.MaxLength = 50
            Me.columnValue1.MaxLength = 50
            Me.columnValue2.MaxLength = 50
            Me.columnValue3.MaxLength = 50
            Me.columnValue4.MaxLength = 50
            Me.columnValue5.MaxLength = 50
            Me.columnValue6.MaxLength = 50
            Me.columnValue7.MaxLength = 50
            Me.columnValue8.MaxLength = 50
            Me.columnValue9.MaxLength = 50
            Me.columnValue10.MaxLength = 50
            Me.columnValue11.MaxLength = 50
            Me.columnValue12.MaxLength = 50
            Me.columnValue13.MaxLength = 50
            Me.columnValue14.MaxLength = 50
            Me.columnValue15.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewElementRow() As ElementRow
            Return CType(Me.NewRow,ElementRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ElementRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ElementRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ElementRowChanged(Me, New ElementRowChangeEvent(CType(e.Row,ElementRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ElementRowChanging(Me, New ElementRowChangeEvent(CType(e.Row,ElementRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ElementRowDeleted(Me, New ElementRowChangeEvent(CType(e.Row,ElementRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ElementRowDeleting(Me, New ElementRowChangeEvent(CType(e.Row,ElementRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveElementRow(ByVal row As ElementRow)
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
            attribute2.FixedValue = "ElementDataTable"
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
    Partial Public Class MaterialDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnMaterial_ID As Global.System.Data.DataColumn
        
        Private columnProject_Name As Global.System.Data.DataColumn
        
        Private columnMaterial_Type As Global.System.Data.DataColumn
        
        Private columnMAT_Num As Global.System.Data.DataColumn
        
        Private columnValue1 As Global.System.Data.DataColumn
        
        Private columnValue2 As Global.System.Data.DataColumn
        
        Private columnValue3 As Global.System.Data.DataColumn
        
        Private columnValue4 As Global.System.Data.DataColumn
        
        Private columnValue5 As Global.System.Data.DataColumn
        
        Private columnValue6 As Global.System.Data.DataColumn
        
        Private columnValue7 As Global.System.Data.DataColumn
        
        Private columnValue8 As Global.System.Data.DataColumn
        
        Private columnValue9 As Global.System.Data.DataColumn
        
        Private columnValue10 As Global.System.Data.DataColumn
        
        Private columnValue11 As Global.System.Data.DataColumn
        
        Private columnValue12 As Global.System.Data.DataColumn
        
        Private columnValue13 As Global.System.Data.DataColumn
        
        Private columnValue14 As Global.System.Data.DataColumn
        
        Private columnValue15 As Global.System.Data.DataColumn
        
        Private columnValue16 As Global.System.Data.DataColumn
        
        Private columnValue17 As Global.System.Data.DataColumn
        
        Private columnValue18 As Global.System.Data.DataColumn
        
        Private columnValue19 As Global.System.Data.DataColumn
        
        Private columnValue20 As Global.System.Data.DataColumn
        
        Private columnValue21 As Global.System.Data.DataColumn
        
        Private columnValue22 As Global.System.Data.DataColumn
        
        Private columnValue23 As Global.System.Data.DataColumn
        
        Private columnValue24 As Global.System.Data.DataColumn
        
        Private columnValue25 As Global.System.Data.DataColumn
        
        Private columnValue26 As Global.System.Data.DataColumn
        
        Private columnValue27 As Global.System.Data.DataColumn
        
        Private columnValue28 As Global.System.Data.DataColumn
        
        Private columnValue29 As Global.System.Data.DataColumn
        
        Private columnValue30 As Global.System.Data.DataColumn
        
        Private columnValue31 As Global.System.Data.DataColumn
        
        Private columnValue32 As Global.System.Data.DataColumn
        
        Private columnValue33 As Global.System.Data.DataColumn
        
        Private columnValue34 As Global.System.Data.DataColumn
        
        Private columnValue35 As Global.System.Data.DataColumn
        
        Private columnValue36 As Global.System.Data.DataColumn
        
        Private columnValue37 As Global.System.Data.DataColumn
        
        Private columnValue38 As Global.System.Data.DataColumn
        
        Private columnValue39 As Global.System.Data.DataColumn
        
        Private columnValue40 As Global.System.Data.DataColumn
        
        Private columnValue41 As Global.System.Data.DataColumn
        
        Private columnValue42 As Global.System.Data.DataColumn
        
        Private columnValue43 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Material"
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
        Public ReadOnly Property Material_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaterial_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Project_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProject_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Material_TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaterial_Type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MAT_NumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAT_Num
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Value6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Value7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Value8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Value9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Value10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Value11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Value12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue12
            End Get
        End Property
        
    End Class
    
End Class
