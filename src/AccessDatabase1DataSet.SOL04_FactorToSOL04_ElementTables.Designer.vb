Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SOL04_FactorDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SOL04_FactorRowDeletingEvent) Is Nothing) Then
                RaiseEvent SOL04_FactorRowDeleting(Me, New SOL04_FactorRowChangeEvent(CType(e.Row,SOL04_FactorRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSOL04_FactorRow(ByVal row As SOL04_FactorRow)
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
            attribute2.FixedValue = "SOL04_FactorDataTable"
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
    Public Class SOL04_JointDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnProject_Name As Global.System.Data.DataColumn
        
        Private columnSOL04_LOAD As Global.System.Data.DataColumn
        
        Private columnSOL04_Joint_ID As Global.System.Data.DataColumn
        
        Private columnSOL04_IGEN As Global.System.Data.DataColumn
        
        Private columnSOL04_IncreID As Global.System.Data.DataColumn
        
        Private columnSOL04_DIR As Global.System.Data.DataColumn
        
        Private columnSOL04_DIROpt As Global.System.Data.DataColumn
        
        Private columnSOL04_VALUE As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SOL04_Joint"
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
        Public ReadOnly Property SOL04_LOADColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04_LOAD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04_Joint_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04_Joint_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04_IGENColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04_IGEN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04_IncreIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04_IncreID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04_DIRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04_DIR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04_DIROptColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04_DIROpt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04_VALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04_VALUE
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As SOL04_JointRow
            Get
                Return CType(Me.Rows(index),SOL04_JointRow)
            End Get
        End Property
        
        Public Event SOL04_JointRowChanging As SOL04_JointRowChangeEventHandler
        
        Public Event SOL04_JointRowChanged As SOL04_JointRowChangeEventHandler
        
        Public Event SOL04_JointRowDeleting As SOL04_JointRowChangeEventHandler
        
        Public Event SOL04_JointRowDeleted As SOL04_JointRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddSOL04_JointRow(ByVal row As SOL04_JointRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddSOL04_JointRow(ByVal _parentProject_InfoRowBy_55D7135F_5FED_45D7_A922_DAC7D98E00FE_ As Project_InfoRow, ByVal SOL04_LOAD As String, ByVal SOL04_Joint_ID As String, ByVal SOL04_IGEN As String, ByVal SOL04_IncreID As String, ByVal SOL04_DIR As String, ByVal SOL04_DIROpt As String, ByVal SOL04_VALUE As String) As SOL04_JointRow
            Dim rowSOL04_JointRow As SOL04_JointRow = CType(Me.NewRow,SOL04_JointRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, SOL04_LOAD, SOL04_Joint_ID, SOL04_IGEN, SOL04_IncreID, SOL04_DIR, SOL04_DIROpt, SOL04_VALUE}
            If (Not (_parentProject_InfoRowBy_55D7135F_5FED_45D7_A922_DAC7D98E00FE_) Is Nothing) Then
                columnValuesArray(1) = _parentProject_InfoRowBy_55D7135F_5FED_45D7_A922_DAC7D98E00FE_(0)
            End If
            rowSOL04_JointRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSOL04_JointRow)
            Return rowSOL04_JointRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As SOL04_JointRow
            Return CType(Me.Rows.Find(New Object() {ID}),SOL04_JointRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SOL04_JointDataTable = CType(MyBase.Clone,SOL04_JointDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SOL04_JointDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnProject_Name = MyBase.Columns("Project_Name")
            Me.columnSOL04_LOAD = MyBase.Columns("SOL04_LOAD")
            Me.columnSOL04_Joint_ID = MyBase.Columns("SOL04_Joint_ID")
            Me.columnSOL04_IGEN = MyBase.Columns("SOL04_IGEN")
            Me.columnSOL04_IncreID = MyBase.Columns("SOL04_IncreID")
            Me.columnSOL04_DIR = MyBase.Columns("SOL04_DIR")
            Me.columnSOL04_DIROpt = MyBase.Columns("SOL04_DIROpt")
            Me.columnSOL04_VALUE = MyBase.Columns("SOL04_VALUE")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnProject_Name = New Global.System.Data.DataColumn("Project_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject_Name)
            Me.columnSOL04_LOAD = New Global.System.Data.DataColumn("SOL04_LOAD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04_LOAD)
            Me.columnSOL04_Joint_ID = New Global.System.Data.DataColumn("SOL04_Joint_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04_Joint_ID)
            Me.columnSOL04_IGEN = New Global.System.Data.DataColumn("SOL04_IGEN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04_IGEN)
            Me.columnSOL04_IncreID = New Global.System.Data.DataColumn("SOL04_IncreID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04_IncreID)
            Me.columnSOL04_DIR = New Global.System.Data.DataColumn("SOL04_DIR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04_DIR)
            Me.columnSOL04_DIROpt = New Global.System.Data.DataColumn("SOL04_DIROpt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04_DIROpt)
            Me.columnSOL04_VALUE = New Global.System.Data.DataColumn("SOL04_VALUE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04_VALUE)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnProject_Name.MaxLength = 50
            Me.columnSOL04_LOAD.MaxLength = 50
            Me.columnSOL04_Joint_ID.MaxLength = 50
            Me.columnSOL04_IGEN.MaxLength = 50
            Me.columnSOL04_IncreID.MaxLength = 50
            Me.columnSOL04_DIR.MaxLength = 50
            Me.columnSOL04_DIROpt.MaxLength = 536870910
            Me.columnSOL04_VALUE.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSOL04_JointRow() As SOL04_JointRow
            Return CType(Me.NewRow,SOL04_JointRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SOL04_JointRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SOL04_JointRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SOL04_JointRowChangedEvent) Is Nothing) Then
                RaiseEvent SOL04_JointRowChanged(Me, New SOL04_JointRowChangeEvent(CType(e.Row,SOL04_JointRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SOL04_JointRowChangingEvent) Is Nothing) Then
                RaiseEvent SOL04_JointRowChanging(Me, New SOL04_JointRowChangeEvent(CType(e.Row,SOL04_JointRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SOL04_JointRowDeletedEvent) Is Nothing) Then
                RaiseEvent SOL04_JointRowDeleted(Me, New SOL04_JointRowChangeEvent(CType(e.Row,SOL04_JointRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SOL04_JointRowDeletingEvent) Is Nothing) Then
                RaiseEvent SOL04_JointRowDeleting(Me, New SOL04_JointRowChangeEvent(CType(e.Row,SOL04_JointRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSOL04_JointRow(ByVal row As SOL04_JointRow)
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
            attribute2.FixedValue = "SOL04_JointDataTable"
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
    Partial Public Class SOL04_ElementDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnProject_Name As Global.System.Data.DataColumn
        
        Private columnSOL04Ele_LOAD As Global.System.Data.DataColumn
        
        Private columnSOL04Ele_IELE As Global.System.Data.DataColumn
        
        Private columnSOL04Ele_IGEN As Global.System.Data.DataColumn
        
        Private columnSOL04Ele_IncreIELE As Global.System.Data.DataColumn
        
        Private columnSOL04Ele_TYPE As Global.System.Data.DataColumn
        
        Private columnSOL04Ele_TYPEOpt As Global.System.Data.DataColumn
        
        Private columnSOL04Ele_DIR As Global.System.Data.DataColumn
        
        Private columnSOL04Ele_DIROpt As Global.System.Data.DataColumn
        
        Private columnSOL04Ele_VALUE1 As Global.System.Data.DataColumn
        
        Private columnSOL04Ele_VALUE2 As Global.System.Data.DataColumn
        
        Private columnSOL04Ele_VALUE3 As Global.System.Data.DataColumn
        
        Private columnSOL04Ele_VALUE4 As Global.System.Data.DataColumn
        
        Private columnSOL04Ele_VALUE5 As Global.System.Data.DataColumn
        
        Private columnSOL04Ele_VALUE6 As Global.System.Data.DataColumn
        
        Private columnSOL04Ele_VALUE7 As Global.System.Data.DataColumn
        
        Private columnSOL04Ele_VALUE8 As Global.System.Data.DataColumn
        
        Private columnSOL04Ele_VALUE9 As Global.System.Data.DataColumn
        
        Private columnSOL04Ele_VALUE10 As Global.System.Data.DataColumn
        
        Private columnSOL04Ele_VALUE11 As Global.System.Data.DataColumn
        
        Private columnSOL04Ele_VALUE12 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SOL04_Element"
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
        Public ReadOnly Property SOL04Ele_LOADColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Ele_LOAD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Ele_IELEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Ele_IELE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Ele_IGENColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Ele_IGEN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Ele_IncreIELEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Ele_IncreIELE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Ele_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Ele_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Ele_TYPEOptColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Ele_TYPEOpt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Ele_DIRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Ele_DIR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Ele_DIROptColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Ele_DIROpt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Ele_VALUE1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Ele_VALUE1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Ele_VALUE2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Ele_VALUE2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Ele_VALUE3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Ele_VALUE3
            End Get
        End Property
        
        Public Event SOL04_ElementRowChanging As SOL04_ElementRowChangeEventHandler
        
        Public Event SOL04_ElementRowChanged As SOL04_ElementRowChangeEventHandler
        
        Public Event SOL04_ElementRowDeleting As SOL04_ElementRowChangeEventHandler
        
        Public Event SOL04_ElementRowDeleted As SOL04_ElementRowChangeEventHandler
        
    End Class
    
End Class
