Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Material_IREVDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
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
            attribute2.FixedValue = "Material_IREVDataTable"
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
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Project_InfoDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnProject_Name As Global.System.Data.DataColumn
        
        Private columnModel As Global.System.Data.DataColumn
        
        Private columnTitle As Global.System.Data.DataColumn
        
        Private columnNo_of_Joints As Global.System.Data.DataColumn
        
        Private columnDirection_Cosine As Global.System.Data.DataColumn
        
        Private columnRestraints As Global.System.Data.DataColumn
        
        Private columnCondensation As Global.System.Data.DataColumn
        
        Private columnConstraints As Global.System.Data.DataColumn
        
        Private columnScale As Global.System.Data.DataColumn
        
        Private columnNo_of_Material As Global.System.Data.DataColumn
        
        Private columnNo_of_Element As Global.System.Data.DataColumn
        
        Private columnKGLOAD As Global.System.Data.DataColumn
        
        Private columnKGTYPE As Global.System.Data.DataColumn
        
        Private columnKGFORM As Global.System.Data.DataColumn
        
        Private columnKGCOND As Global.System.Data.DataColumn
        
        Private columnKGCONDOpt As Global.System.Data.DataColumn
        
        Private columns1 As Global.System.Data.DataColumn
        
        Private columnSOL01_TITLE As Global.System.Data.DataColumn
        
        Private columnSOL01_NLOAD As Global.System.Data.DataColumn
        
        Private columnSOL01_MAXELD As Global.System.Data.DataColumn
        
        Private columns4 As Global.System.Data.DataColumn
        
        Private columnSOL04_TITLE As Global.System.Data.DataColumn
        
        Private columnSOL04_MAXELD As Global.System.Data.DataColumn
        
        Private columnSOL04_IPRINT As Global.System.Data.DataColumn
        
        Private columnSOL04_IWRITE As Global.System.Data.DataColumn
        
        Private columnSOL04_UNBAL As Global.System.Data.DataColumn
        
        Private columnSOL04_UNBALOpt As Global.System.Data.DataColumn
        
        Private columnSOL04_SPLIMIT As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Project_Info"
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
        Public ReadOnly Property Project_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProject_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ModelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property No_of_JointsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNo_of_Joints
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Direction_CosineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDirection_Cosine
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RestraintsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRestraints
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CondensationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCondensation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ConstraintsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConstraints
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ScaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property No_of_MaterialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNo_of_Material
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property No_of_ElementColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNo_of_Element
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KGLOADColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKGLOAD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KGTYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKGTYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KGFORMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKGFORM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KGCONDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKGCOND
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KGCONDOptColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKGCONDOpt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property s1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL01_TITLEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL01_TITLE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL01_NLOADColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL01_NLOAD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL01_MAXELDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL01_MAXELD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property s4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columns4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04_TITLEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04_TITLE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04_MAXELDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04_MAXELD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04_IPRINTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04_IPRINT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04_IWRITEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04_IWRITE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04_UNBALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04_UNBAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04_UNBALOptColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04_UNBALOpt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04_SPLIMITColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04_SPLIMIT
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Project_InfoRow
            Get
                Return CType(Me.Rows(index),Project_InfoRow)
            End Get
        End Property
        
        Public Event Project_InfoRowChanging As Project_InfoRowChangeEventHandler
        
        Public Event Project_InfoRowChanged As Project_InfoRowChangeEventHandler
        
        Public Event Project_InfoRowDeleting As Project_InfoRowChangeEventHandler
        
        Public Event Project_InfoRowDeleted As Project_InfoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddProject_InfoRow(ByVal row As Project_InfoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddProject_InfoRow( _
                    ByVal Project_Name As String,  _
                    ByVal Model As String,  _
                    ByVal Title As String,  _
                    ByVal No_of_Joints As String,  _
                    ByVal Direction_Cosine As String,  _
                    ByVal Restraints As String,  _
                    ByVal Condensation As String,  _
                    ByVal Constraints As String,  _
                    ByVal Scale As Integer,  _
                    ByVal No_of_Material As String,  _
                    ByVal No_of_Element As String,  _
                    ByVal KGLOAD As String,  _
                    ByVal KGTYPE As String,  _
                    ByVal KGFORM As String,  _
                    ByVal KGCOND As String,  _
                    ByVal KGCONDOpt As String,  _
                    ByVal s1 As String,  _
                    ByVal SOL01_TITLE As String,  _
                    ByVal SOL01_NLOAD As String,  _
                    ByVal SOL01_MAXELD As String,  _
                    ByVal s4 As String,  _
                    ByVal SOL04_TITLE As String,  _
                    ByVal SOL04_MAXELD As String,  _
                    ByVal SOL04_IPRINT As String,  _
                    ByVal SOL04_IWRITE As String,  _
                    ByVal SOL04_UNBAL As String,  _
                    ByVal SOL04_UNBALOpt As String,  _
                    ByVal SOL04_SPLIMIT As String) As Project_InfoRow
            Dim rowProject_InfoRow As Project_InfoRow = CType(Me.NewRow,Project_InfoRow)
            Dim columnValuesArray() As Object = New Object() {Project_Name, Model, Title, No_of_Joints, Direction_Cosine, Restraints, Condensation, Constraints, Scale, No_of_Material, No_of_Element, KGLOAD, KGTYPE, KGFORM, KGCOND, KGCONDOpt, s1, SOL01_TITLE, SOL01_NLOAD, SOL01_MAXELD, s4, SOL04_TITLE, SOL04_MAXELD, SOL04_IPRINT, SOL04_IWRITE, SOL04_UNBAL, SOL04_UNBALOpt, SOL04_SPLIMIT}
            rowProject_InfoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowProject_InfoRow)
            Return rowProject_InfoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByProject_Name(ByVal Project_Name As String) As Project_InfoRow
            Return CType(Me.Rows.Find(New Object() {Project_Name}),Project_InfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Project_InfoDataTable = CType(MyBase.Clone,Project_InfoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Project_InfoDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnProject_Name = MyBase.Columns("Project_Name")
            Me.columnModel = MyBase.Columns("Model")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnNo_of_Joints = MyBase.Columns("No_of_Joints")
            Me.columnDirection_Cosine = MyBase.Columns("Direction_Cosine")
            Me.columnRestraints = MyBase.Columns("Restraints")
            Me.columnCondensation = MyBase.Columns("Condensation")
            Me.columnConstraints = MyBase.Columns("Constraints")
            Me.columnScale = MyBase.Columns("Scale")
            Me.columnNo_of_Material = MyBase.Columns("No_of_Material")
            Me.columnNo_of_Element = MyBase.Columns("No_of_Element")
            Me.columnKGLOAD = MyBase.Columns("KGLOAD")
            Me.columnKGTYPE = MyBase.Columns("KGTYPE")
            Me.columnKGFORM = MyBase.Columns("KGFORM")
            Me.columnKGCOND = MyBase.Columns("KGCOND")
            Me.columnKGCONDOpt = MyBase.Columns("KGCONDOpt")
            Me.columns1 = MyBase.Columns("s1")
            Me.columnSOL01_TITLE = MyBase.Columns("SOL01_TITLE")
            Me.columnSOL01_NLOAD = MyBase.Columns("SOL01_NLOAD")
            Me.columnSOL01_MAXELD = MyBase.Columns("SOL01_MAXELD")
            Me.columns4 = MyBase.Columns("s4")
            Me.columnSOL04_TITLE = MyBase.Columns("SOL04_TITLE")
            Me.columnSOL04_MAXELD = MyBase.Columns("SOL04_MAXELD")
            Me.columnSOL04_IPRINT = MyBase.Columns("SOL04_IPRINT")
            Me.columnSOL04_IWRITE = MyBase.Columns("SOL04_IWRITE")
            Me.columnSOL04_UNBAL = MyBase.Columns("SOL04_UNBAL")
            Me.columnSOL04_UNBALOpt = MyBase.Columns("SOL04_UNBALOpt")
            Me.columnSOL04_SPLIMIT = MyBase.Columns("SOL04_SPLIMIT")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnProject_Name = New Global.System.Data.DataColumn("Project_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject_Name)
            Me.columnModel = New Global.System.Data.DataColumn("Model", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModel)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnNo_of_Joints = New Global.System.Data.DataColumn("No_of_Joints", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNo_of_Joints)
            Me.columnDirection_Cosine = New Global.System.Data.DataColumn("Direction_Cosine", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDirection_Cosine)
            Me.columnRestraints = New Global.System.Data.DataColumn("Restraints", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRestraints)
            Me.columnCondensation = New Global.System.Data.DataColumn("Condensation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCondensation)
            Me.columnConstraints = New Global.System.Data.DataColumn("Constraints", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConstraints)
            Me.columnScale = New Global.System.Data.DataColumn("Scale", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScale)
            Me.columnNo_of_Material = New Global.System.Data.DataColumn("No_of_Material", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNo_of_Material)
            Me.columnNo_of_Element = New Global.System.Data.DataColumn("No_of_Element", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNo_of_Element)
            Me.columnKGLOAD = New Global.System.Data.DataColumn("KGLOAD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKGLOAD)
            Me.columnKGTYPE = New Global.System.Data.DataColumn("KGTYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKGTYPE)
            Me.columnKGFORM = New Global.System.Data.DataColumn("KGFORM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKGFORM)
            Me.columnKGCOND = New Global.System.Data.DataColumn("KGCOND", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKGCOND)
            Me.columnKGCONDOpt = New Global.System.Data.DataColumn("KGCONDOpt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKGCONDOpt)
            Me.columns1 = New Global.System.Data.DataColumn("s1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns1)
            Me.columnSOL01_TITLE = New Global.System.Data.DataColumn("SOL01_TITLE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL01_TITLE)
            Me.columnSOL01_NLOAD = New Global.System.Data.DataColumn("SOL01_NLOAD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL01_NLOAD)
            Me.columnSOL01_MAXELD = New Global.System.Data.DataColumn("SOL01_MAXELD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL01_MAXELD)
            Me.columns4 = New Global.System.Data.DataColumn("s4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns4)
            Me.columnSOL04_TITLE = New Global.System.Data.DataColumn("SOL04_TITLE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04_TITLE)
            Me.columnSOL04_MAXELD = New Global.System.Data.DataColumn("SOL04_MAXELD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04_MAXELD)
            Me.columnSOL04_IPRINT = New Global.System.Data.DataColumn("SOL04_IPRINT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04_IPRINT)
            Me.columnSOL04_IWRITE = New Global.System.Data.DataColumn("SOL04_IWRITE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04_IWRITE)
            Me.columnSOL04_UNBAL = New Global.System.Data.DataColumn("SOL04_UNBAL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04_UNBAL)
            Me.columnSOL04_UNBALOpt = New Global.System.Data.DataColumn("SOL04_UNBALOpt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04_UNBALOpt)
            Me.columnSOL04_SPLIMIT = New Global.System.Data.DataColumn("SOL04_SPLIMIT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOL04_SPLIMIT)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnProject_Name}, true))
            Me.columnProject_Name.AllowDBNull = false
            Me.columnProject_Name.Unique = true
            Me.columnProject_Name.MaxLength = 50
            Me.columnModel.MaxLength = 80
            Me.columnTitle.MaxLength = 80
            Me.columnNo_of_Joints.MaxLength = 50
            Me.columnDirection_Cosine.MaxLength = 50
            Me.columnRestraints.MaxLength = 50
            Me.columnCondensation.MaxLength = 50
            Me.columnConstraints.MaxLength = 50
            Me.columnNo_of_Material.MaxLength = 50
            Me.columnNo_of_Element.MaxLength = 50
            Me.columnKGLOAD.MaxLength = 50
            Me.columnKGTYPE.MaxLength = 50
            Me.columnKGFORM.MaxLength = 50
            Me.columnKGCOND.MaxLength = 50
            Me.columnKGCONDOpt.MaxLength = 50
            Me.columns1.MaxLength = 50
            Me.columnSOL01_TITLE.MaxLength = 80
            Me.columnSOL01_NLOAD.MaxLength = 50
            Me.columnSOL01_MAXELD.MaxLength = 50
            Me.columns4.MaxLength = 50
            Me.columnSOL04_TITLE.MaxLength = 80
            Me.columnSOL04_MAXELD.MaxLength = 50
            Me.columnSOL04_IPRINT.MaxLength = 50
            Me.columnSOL04_IWRITE.MaxLength = 50
            Me.columnSOL04_UNBAL.MaxLength = 50
            Me.columnSOL04_UNBALOpt.MaxLength = 50
            Me.columnSOL04_SPLIMIT.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewProject_InfoRow() As Project_InfoRow
            Return CType(Me.NewRow,Project_InfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Project_InfoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Project_InfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Project_InfoRowChangedEvent) Is Nothing) Then
                RaiseEvent Project_InfoRowChanged(Me, New Project_InfoRowChangeEvent(CType(e.Row,Project_InfoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Project_InfoRowChangingEvent) Is Nothing) Then
                RaiseEvent Project_InfoRowChanging(Me, New Project_InfoRowChangeEvent(CType(e.Row,Project_InfoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Project_InfoRowDeletedEvent) Is Nothing) Then
                RaiseEvent Project_InfoRowDeleted(Me, New Project_InfoRowChangeEvent(CType(e.Row,Project_InfoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Project_InfoRowDeletingEvent) Is Nothing) Then
                RaiseEvent Project_InfoRowDeleting(Me, New Project_InfoRowChangeEvent(CType(e.Row,Project_InfoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveProject_InfoRow(ByVal row As Project_InfoRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
