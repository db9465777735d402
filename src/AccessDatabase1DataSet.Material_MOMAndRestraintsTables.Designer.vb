Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Material_MOMDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event Material_MOMRowChanging As Material_MOMRowChangeEventHandler
        
        Public Event Material_MOMRowChanged As Material_MOMRowChangeEventHandler
        
        Public Event Material_MOMRowDeleting As Material_MOMRowChangeEventHandler
        
        Public Event Material_MOMRowDeleted As Material_MOMRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddMaterial_MOMRow(ByVal row As Material_MOMRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddMaterial_MOMRow(ByVal AxialLoad As String, ByVal ControlPoint As String, ByVal MOM_Value As String, ByVal CUR_Value As String) As Material_MOMRow
            Dim rowMaterial_MOMRow As Material_MOMRow = CType(Me.NewRow,Material_MOMRow)
            Dim columnValuesArray() As Object = New Object() {AxialLoad, ControlPoint, MOM_Value, CUR_Value}
            rowMaterial_MOMRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMaterial_MOMRow)
            Return rowMaterial_MOMRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Material_MOMDataTable = CType(MyBase.Clone,Material_MOMDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Material_MOMDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnAxialLoad = MyBase.Columns("AxialLoad")
            Me.columnControlPoint = MyBase.Columns("ControlPoint")
            Me.columnMOM_Value = MyBase.Columns("MOM_Value")
            Me.columnCUR_Value = MyBase.Columns("CUR_Value")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnAxialLoad = New Global.System.Data.DataColumn("AxialLoad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAxialLoad)
            Me.columnControlPoint = New Global.System.Data.DataColumn("ControlPoint", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlPoint)
            Me.columnMOM_Value = New Global.System.Data.DataColumn("MOM_Value", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMOM_Value)
            Me.columnCUR_Value = New Global.System.Data.DataColumn("CUR_Value", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUR_Value)
            Me.columnAxialLoad.MaxLength = 50
            Me.columnControlPoint.MaxLength = 50
            Me.columnMOM_Value.MaxLength = 50
            Me.columnCUR_Value.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewMaterial_MOMRow() As Material_MOMRow
            Return CType(Me.NewRow,Material_MOMRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Material_MOMRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Material_MOMRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Material_MOMRowChanged(Me, New Material_MOMRowChangeEvent(CType(e.Row,Material_MOMRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Material_MOMRowChanging(Me, New Material_MOMRowChangeEvent(CType(e.Row,Material_MOMRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Material_MOMRowDeleted(Me, New Material_MOMRowChangeEvent(CType(e.Row,Material_MOMRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Material_MOMRowDeleting(Me, New Material_MOMRowChangeEvent(CType(e.Row,Material_MOMRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveMaterial_MOMRow(ByVal row As Material_MOMRow)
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
            attribute2.FixedValue = "Material_MOMDataTable"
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
    Partial Public Class RestraintsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnProject_Name As Global.System.Data.DataColumn
        
        Private columnRestraints_ID As Global.System.Data.DataColumn
        
        Private columnITX As Global.System.Data.DataColumn
        
        Private columnITY As Global.System.Data.DataColumn
        
        Private columnITZ As Global.System.Data.DataColumn
        
        Private columnIRX As Global.System.Data.DataColumn
        
        Private columnIRY As Global.System.Data.DataColumn
        
        Private columnIRZ As Global.System.Data.DataColumn
        
        Private columnRestraints_IGEN As Global.System.Data.DataColumn
        
        Private columnRestraints_IncreID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Restraints"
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
        Public ReadOnly Property Restraints_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRestraints_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ITXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnITX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnITY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ITZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnITZ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IRXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIRX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IRYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIRY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IRZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIRZ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Restraints_IGENColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRestraints_IGEN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Restraints_IncreIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRestraints_IncreID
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As RestraintsRow
            Get
                Return CType(Me.Rows(index),RestraintsRow)
            End Get
        End Property
        
        Public Event RestraintsRowChanging As RestraintsRowChangeEventHandler
        
        Public Event RestraintsRowChanged As RestraintsRowChangeEventHandler
        
        Public Event RestraintsRowDeleting As RestraintsRowChangeEventHandler
        
        Public Event RestraintsRowDeleted As RestraintsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddRestraintsRow(ByVal row As RestraintsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddRestraintsRow(ByVal _parentProject_InfoRowBy_B5DD33F4_90B0_46E5_AF0C_4495803ABF67_ As Project_InfoRow, ByVal Restraints_ID As Short, ByVal ITX As String, ByVal ITY As String, ByVal ITZ As String, ByVal IRX As String, ByVal IRY As String, ByVal IRZ As String, ByVal Restraints_IGEN As String, ByVal Restraints_IncreID As String) As RestraintsRow
            Dim rowRestraintsRow As RestraintsRow = CType(Me.NewRow,RestraintsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Restraints_ID, ITX, ITY, ITZ, IRX, IRY, IRZ, Restraints_IGEN, Restraints_IncreID}
            If (Not (_parentProject_InfoRowBy_B5DD33F4_90B0_46E5_AF0C_4495803ABF67_) Is Nothing) Then
                columnValuesArray(1) = _parentProject_InfoRowBy_B5DD33F4_90B0_46E5_AF0C_4495803ABF67_(0)
            End If
            rowRestraintsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowRestraintsRow)
            Return rowRestraintsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As RestraintsRow
            Return CType(Me.Rows.Find(New Object() {ID}),RestraintsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RestraintsDataTable = CType(MyBase.Clone,RestraintsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RestraintsDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnProject_Name = MyBase.Columns("Project_Name")
            Me.columnRestraints_ID = MyBase.Columns("Restraints_ID")
            Me.columnITX = MyBase.Columns("ITX")
            Me.columnITY = MyBase.Columns("ITY")
            Me.columnITZ = MyBase.Columns("ITZ")
            Me.columnIRX = MyBase.Columns("IRX")
            Me.columnIRY = MyBase.Columns("IRY")
            Me.columnIRZ = MyBase.Columns("IRZ")
            Me.columnRestraints_IGEN = MyBase.Columns("Restraints_IGEN")
            Me.columnRestraints_IncreID = MyBase.Columns("Restraints_IncreID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnProject_Name = New Global.System.Data.DataColumn("Project_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject_Name)
            Me.columnRestraints_ID = New Global.System.Data.DataColumn("Restraints_ID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRestraints_ID)
            Me.columnITX = New Global.System.Data.DataColumn("ITX", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnITX)
            Me.columnITY = New Global.System.Data.DataColumn("ITY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnITY)
            Me.columnITZ = New Global.System.Data.DataColumn("ITZ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnITZ)
            Me.columnIRX = New Global.System.Data.DataColumn("IRX", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIRX)
            Me.columnIRY = New Global.System.Data.DataColumn("IRY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIRY)
            Me.columnIRZ = New Global.System.Data.DataColumn("IRZ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIRZ)
            Me.columnRestraints_IGEN = New Global.System.Data.DataColumn("Restraints_IGEN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRestraints_IGEN)
            Me.columnRestraints_IncreID = New Global.System.Data.DataColumn("Restraints_IncreID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRestraints_IncreID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnProject_Name.MaxLength = 50
            Me.columnITX.MaxLength = 50
            Me.columnITY.MaxLength = 50
            Me.columnITZ.MaxLength = 50
            Me.columnIRX.MaxLength = 50
            Me.columnIRY.MaxLength = 50
            Me.columnIRZ.MaxLength = 50
            Me.columnRestraints_IGEN.MaxLength = 50
            Me.columnRestraints_IncreID.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewRestraintsRow() As RestraintsRow
            Return CType(Me.NewRow,RestraintsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RestraintsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RestraintsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent RestraintsRowChanged(Me, New RestraintsRowChangeEvent(CType(e.Row,RestraintsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent RestraintsRowChanging(Me, New RestraintsRowChangeEvent(CType(e.Row,RestraintsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent RestraintsRowDeleted(Me, New RestraintsRowChangeEvent(CType(e.Row,RestraintsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent RestraintsRowDeleting(Me, New RestraintsRowChangeEvent(CType(e.Row,RestraintsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRestraintsRow(ByVal row As RestraintsRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
