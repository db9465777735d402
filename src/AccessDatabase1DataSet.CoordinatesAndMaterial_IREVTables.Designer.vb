Option Strict Off
Option Explicit On

Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CoordinatesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event CoordinatesRowDeleting As CoordinatesRowChangeEventHandler
        
        Public Event CoordinatesRowDeleted As CoordinatesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCoordinatesRow(ByVal row As CoordinatesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCoordinatesRow(ByVal _parentProject_InfoRowBy_7B72762A_1A10_4CC3_A954_E9E604C64893_ As Project_InfoRow, ByVal Joint_ID As Short, ByVal X As String, ByVal Y As String, ByVal Z As String, ByVal ICOS As String, ByVal IGEN As String, ByVal IncreID As String, ByVal IncreX As String, ByVal IncreY As String, ByVal IncreZ As String) As CoordinatesRow
            Dim rowCoordinatesRow As CoordinatesRow = CType(Me.NewRow,CoordinatesRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Joint_ID, X, Y, Z, ICOS, IGEN, IncreID, IncreX, IncreY, IncreZ}
            If (Not (_parentProject_InfoRowBy_7B72762A_1A10_4CC3_A954_E9E604C64893_) Is Nothing) Then
                columnValuesArray(1) = CType(_parentProject_InfoRowBy_7B72762A_1A10_4CC3_A954_E9E604C64893_(0),Object)
            End If
            rowCoordinatesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCoordinatesRow)
            Return rowCoordinatesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As CoordinatesRow
            Return CType(Me.Rows.Find(New Object() {ID}),CoordinatesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CoordinatesDataTable = CType(MyBase.Clone,CoordinatesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CoordinatesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnProject_Name = MyBase.Columns("Project_Name")
            Me.columnJoint_ID = MyBase.Columns("Joint_ID")
            Me.columnX = MyBase.Columns("X")
            Me.columnY = MyBase.Columns("Y")
            Me.columnZ = MyBase.Columns("Z")
            Me.columnICOS = MyBase.Columns("ICOS")
            Me.columnIGEN = MyBase.Columns("IGEN")
            Me.columnIncreID = MyBase.Columns("IncreID")
            Me.columnIncreX = MyBase.Columns("IncreX")
            Me.columnIncreY = MyBase.Columns("IncreY")
            Me.columnIncreZ = MyBase.Columns("IncreZ")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnProject_Name = New Global.System.Data.DataColumn("Project_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject_Name)
            Me.columnJoint_ID = New Global.System.Data.DataColumn("Joint_ID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJoint_ID)
            Me.columnX = New Global.System.Data.DataColumn("X", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnX)
            Me.columnY = New Global.System.Data.DataColumn("Y", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY)
            Me.columnZ = New Global.System.Data.DataColumn("Z", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZ)
            Me.columnICOS = New Global.System.Data.DataColumn("ICOS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICOS)
            Me.columnIGEN = New Global.System.Data.DataColumn("IGEN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIGEN)
            Me.columnIncreID = New Global.System.Data.DataColumn("IncreID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncreID)
            Me.columnIncreX = New Global.System.Data.DataColumn("IncreX", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncreX)
            Me.columnIncreY = New Global.System.Data.DataColumn("IncreY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncreY)
            Me.columnIncreZ = New Global.System.Data.DataColumn("IncreZ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncreZ)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnProject_Name.MaxLength = 50
            Me.columnX.MaxLength = 50
            Me.columnY.MaxLength = 50
            Me.columnZ.MaxLength = 50
            Me.columnICOS.MaxLength = 50
            Me.columnIGEN.MaxLength = 50
            Me.columnIncreID.MaxLength = 50
            Me.columnIncreX.MaxLength = 50
            Me.columnIncreY.MaxLength = 50
            Me.columnIncreZ.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCoordinatesRow() As CoordinatesRow
            Return CType(Me.NewRow,CoordinatesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CoordinatesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CoordinatesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent CoordinatesRowChanged(Me, New CoordinatesRowChangeEvent(CType(e.Row,CoordinatesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent CoordinatesRowChanging(Me, New CoordinatesRowChangeEvent(CType(e.Row,CoordinatesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent CoordinatesRowDeleted(Me, New CoordinatesRowChangeEvent(CType(e.Row,CoordinatesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent CoordinatesRowDeleting(Me, New CoordinatesRowChangeEvent(CType(e.Row,CoordinatesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCoordinatesRow(ByVal row As CoordinatesRow)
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
            attribute2.FixedValue = "CoordinatesDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Material_IREVDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnAxial_ID As Global.System.Data.DataColumn
        
        Private columnProject_Name As Global.System.Data.DataColumn
        
        Private columnMaterial_Type As Global.System.Data.DataColumn
        
        Private columnMAT_Num As Global.System.Data.DataColumn
        
        Private columnAxialLoadCaseNum As Global.System.Data.DataColumn
        
        Private columnAxialLoad As Global.System.Data.DataColumn
        
        Private columnControlPoint As Global.System.Data.DataColumn
        
        Private columnMOM_Value As Global.System.Data.DataColumn
        
        Private columnCUR_Value As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Material_IREV"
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
        Public ReadOnly Property Axial_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAxial_ID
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
        Public ReadOnly Property AxialLoadCaseNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAxialLoadCaseNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AxialLoadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAxialLoad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ControlPointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlPoint
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MOM_ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMOM_Value
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CUR_ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCUR_Value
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Material_IREVRow
            Get
                Return CType(Me.Rows(index),Material_IREVRow)
            End Get
        End Property
        
        Public Event Material_IREVRowChanging As Material_IREVRowChangeEventHandler
        
        Public Event Material_IREVRowChanged As Material_IREVRowChangeEventHandler
        
        Public Event Material_IREVRowDeleting As Material_IREVRowChangeEventHandler
        
        Public Event Material_IREVRowDeleted As Material_IREVRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddMaterial_IREVRow(ByVal row As Material_IREVRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddMaterial_IREVRow(ByVal parentMaterialRowByProject_Info_Material_IREV As MaterialRow, ByVal Material_Type As String, ByVal MAT_Num As Short, ByVal AxialLoadCaseNum As Short, ByVal AxialLoad As Single, ByVal ControlPoint As Integer, ByVal MOM_Value As String, ByVal CUR_Value As String) As Material_IREVRow
            Dim rowMaterial_IREVRow As Material_IREVRow = CType(Me.NewRow,Material_IREVRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Material_Type, MAT_Num, AxialLoadCaseNum, AxialLoad, ControlPoint, MOM_Value, CUR_Value}
            If (Not (parentMaterialRowByProject_Info_Material_IREV) Is Nothing) Then
                columnValuesArray(1) = parentMaterialRowByProject_Info_Material_IREV(1)
            End If
            rowMaterial_IREVRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMaterial_IREVRow)
            Return rowMaterial_IREVRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByAxial_ID(ByVal Axial_ID As Integer) As Material_IREVRow
            Return CType(Me.Rows.Find(New Object() {Axial_ID}),Material_IREVRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Material_IREVDataTable = CType(MyBase.Clone,Material_IREVDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Material_IREVDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnAxial_ID = MyBase.Columns("Axial_ID")
            Me.columnProject_Name = MyBase.Columns("Project_Name")
            Me.columnMaterial_Type = MyBase.Columns("Material_Type")
            Me.columnMAT_Num = MyBase.Columns("MAT_Num")
            Me.columnAxialLoadCaseNum = MyBase.Columns("AxialLoadCaseNum")
            Me.columnAxialLoad = MyBase.Columns("AxialLoad")
            Me.columnControlPoint = MyBase.Columns("ControlPoint")
            Me.columnMOM_Value = MyBase.Columns("MOM_Value")
            Me.columnCUR_Value = MyBase.Columns("CUR_Value")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnAxial_ID = New Global.System.Data.DataColumn("Axial_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAxial_ID)
            Me.columnProject_Name = New Global.System.Data.DataColumn("Project_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject_Name)
            Me.columnMaterial_Type = New Global.System.Data.DataColumn("Material_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaterial_Type)
            Me.columnMAT_Num = New Global.System.Data.DataColumn("MAT_Num", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAT_Num)
            Me.columnAxialLoadCaseNum = New Global.System.Data.DataColumn("AxialLoadCaseNum", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAxialLoadCaseNum)
            Me.columnAxialLoad = New Global.System.Data.DataColumn("AxialLoad", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAxialLoad)
            Me.columnControlPoint = New Global.System.Data.DataColumn("ControlPoint", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlPoint)
            Me.columnMOM_Value = New Global.System.Data.DataColumn("MOM_Value", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMOM_Value)
            Me.columnCUR_Value = New Global.System.Data.DataColumn("CUR_Value", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUR_Value)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnAxial_ID}, true))
            Me.columnAxial_ID.AutoIncrement = true
            Me.columnAxial_ID.AllowDBNull = false
            Me.columnAxial_ID.Unique = true
            Me.columnProject_Name.MaxLength = 50
            Me.columnMaterial_Type.MaxLength = 50
            Me.columnCUR_Value.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewMaterial_IREVRow() As Material_IREVRow
            Return CType(Me.NewRow,Material_IREVRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Material_IREVRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Material_IREVRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Material_IREVRowChanged(Me, New Material_IREVRowChangeEvent(CType(e.Row,Material_IREVRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Material_IREVRowChanging(Me, New Material_IREVRowChangeEvent(CType(e.Row,Material_IREVRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Material_IREVRowDeleted(Me, New Material_IREVRowChangeEvent(CType(e.Row,Material_IREVRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Material_IREVRowDeleting(Me, New Material_IREVRowChangeEvent(CType(e.Row,Material_IREVRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveMaterial_IREVRow(ByVal row As Material_IREVRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
