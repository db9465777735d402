Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("AccessDatabase1DataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Private tableSOL01_Element As SOL01_ElementDataTable
    
    Private tableSOL04_OutputOpt As SOL04_OutputOptDataTable
    
    Private tableSOL04_Factor As SOL04_FactorDataTable
    
    Private tableSOL04_Joint As SOL04_JointDataTable
    
    Private tableSOL04_Element As SOL04_ElementDataTable
    
    Private tableCosines As CosinesDataTable
    
    Private tableConstraints As ConstraintsDataTable
    
    Private tableElement As ElementDataTable
    
    Private tableMaterial As MaterialDataTable
    
    Private tableSOL01_Joint As SOL01_JointDataTable
    
    Private tabletest222 As test222DataTable
    
    Private tabletest111 As test111DataTable
    
    Private tabletest333 As test333DataTable
    
    Private tableMaterial_Axial As Material_AxialDataTable
    
    Private tableMaterial_MOM As Material_MOMDataTable
    
    Private tableRestraints As RestraintsDataTable
    
    Private tableCondensation As CondensationDataTable
    
    Private tableCoordinates As CoordinatesDataTable
    
    Private tableMaterial_IREV As Material_IREVDataTable
    
    Private tableProject_Info As Project_InfoDataTable
    
    Private tableDeadLoad As DeadLoadDataTable
    
    Private tableTemplate As TemplateDataTable
    
    Private tableInelastic As InelasticDataTable
    
    Private relationProject_Info_Material_IREV As Global.System.Data.DataRelation
    
    Private _relation_5E18527E_B257_4E4A_AA33_BDDD873737D9_ As Global.System.Data.DataRelation
    
    Private _relation_A1E4C06E_110B_4E52_884B_5BFB6E106023_ As Global.System.Data.DataRelation
    
    Private _relation_9B6CC0D7_F54E_4FDE_8915_94C730CEC07D_ As Global.System.Data.DataRelation
    
    Private _relation_55D7135F_5FED_45D7_A922_DAC7D98E00FE_ As Global.System.Data.DataRelation
    
    Private _relation_7AEBDDAA_856F_4F34_BAE5_13E996709867_ As Global.System.Data.DataRelation
    
    Private _relation_578BC8EB_6887_4B79_A855_9257A71E2DD0_ As Global.System.Data.DataRelation
    
    Private _relation_0DB90739_0C16_47BB_980E_9226B450C01F_ As Global.System.Data.DataRelation
    
    Private _relation_6B163596_FFE4_4523_BC49_F2EBFAD134D7_ As Global.System.Data.DataRelation
    
    Private _relation_4D65023F_1FE1_443F_B02F_FC7D7B8E72D4_ As Global.System.Data.DataRelation
    
    Private _relation_55B28DEE_9127_44E2_9DC4_68496B30B25C_ As Global.System.Data.DataRelation
    
    Private _relation_B5DD33F4_90B0_46E5_AF0C_4495803ABF67_ As Global.System.Data.DataRelation
    
    Private _relation_6AB83A24_308C_4C52_9124_84174534E5CC_ As Global.System.Data.DataRelation
    
    Private _relation_7B72762A_1A10_4CC3_A954_E9E604C64893_ As Global.System.Data.DataRelation
    
    Private relationProject_Info_DeadLoad As Global.System.Data.DataRelation
    
    Private relationProject_Info_Template As Global.System.Data.DataRelation
    
    Private relationProject_Info_Inelastic As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("SOL01_Element")) Is Nothing) Then
                MyBase.Tables.Add(New SOL01_ElementDataTable(ds.Tables("SOL01_Element")))
            End If
            If (Not (ds.Tables("SOL04_OutputOpt")) Is Nothing) Then
                MyBase.Tables.Add(New SOL04_OutputOptDataTable(ds.Tables("SOL04_OutputOpt")))
            End If
            If (Not (ds.Tables("SOL04_Factor")) Is Nothing) Then
                MyBase.Tables.Add(New SOL04_FactorDataTable(ds.Tables("SOL04_Factor")))
            End If
            If (Not (ds.Tables("SOL04_Joint")) Is Nothing) Then
                MyBase.Tables.Add(New SOL04_JointDataTable(ds.Tables("SOL04_Joint")))
            End If
            If (Not (ds.Tables("SOL04_Element")) Is Nothing) Then
                MyBase.Tables.Add(New SOL04_ElementDataTable(ds.Tables("SOL04_Element")))
            End If
            If (Not (ds.Tables("Cosines")) Is Nothing) Then
                MyBase.Tables.Add(New CosinesDataTable(ds.Tables("Cosines")))
            End If
            If (Not (ds.Tables("Constraints")) Is Nothing) Then
                MyBase.Tables.Add(New ConstraintsDataTable(ds.Tables("Constraints")))
            End If
            If (Not (ds.Tables("Element")) Is Nothing) Then
                MyBase.Tables.Add(New ElementDataTable(ds.Tables("Element")))
            End If
            If (Not (ds.Tables("Material")) Is Nothing) Then
                MyBase.Tables.Add(New MaterialDataTable(ds.Tables("Material")))
            End If
            If (Not (ds.Tables("SOL01_Joint")) Is Nothing) Then
                MyBase.Tables.Add(New SOL01_JointDataTable(ds.Tables("SOL01_Joint")))
            End If
            If (Not (ds.Tables("test222")) Is Nothing) Then
                MyBase.Tables.Add(New test222DataTable(ds.Tables("test222")))
            End If
            If (Not (ds.Tables("test111")) Is Nothing) Then
                MyBase.Tables.Add(New test111DataTable(ds.Tables("test111")))
            End If
            If (Not (ds.Tables("test333")) Is Nothing) Then
                MyBase.Tables.Add(New test333DataTable(ds.Tables("test333")))
            End If
            If (Not (ds.Tables("Material_Axial")) Is Nothing) Then
                MyBase.Tables.Add(New Material_AxialDataTable(ds.Tables("Material_Axial")))
            End If
            If (Not (ds.Tables("Material_MOM")) Is Nothing) Then
                MyBase.Tables.Add(New Material_MOMDataTable(ds.Tables("Material_MOM")))
            End If
            If (Not (ds.Tables("Restraints")) Is Nothing) Then
                MyBase.Tables.Add(New RestraintsDataTable(ds.Tables("Restraints")))
            End If
            If (Not (ds.Tables("Condensation")) Is Nothing) Then
                MyBase.Tables.Add(New CondensationDataTable(ds.Tables("Condensation")))
            End If
            If (Not (ds.Tables("Coordinates")) Is Nothing) Then
                MyBase.Tables.Add(New CoordinatesDataTable(ds.Tables("Coordinates")))
            End If
            If (Not (ds.Tables("Material_IREV")) Is Nothing) Then
                MyBase.Tables.Add(New Material_IREVDataTable(ds.Tables("Material_IREV")))
            End If
            If (Not (ds.Tables("Project_Info")) Is Nothing) Then
                MyBase.Tables.Add(New Project_InfoDataTable(ds.Tables("Project_Info")))
            End If
            If (Not (ds.Tables("DeadLoad")) Is Nothing) Then
                MyBase.Tables.Add(New DeadLoadDataTable(ds.Tables("DeadLoad")))
            End If
            If (Not (ds.Tables("Template")) Is Nothing) Then
                MyBase.Tables.Add(New TemplateDataTable(ds.Tables("Template")))
            End If
            If (Not (ds.Tables("Inelastic")) Is Nothing) Then
                MyBase.Tables.Add(New InelasticDataTable(ds.Tables("Inelastic")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SOL01_Element() As SOL01_ElementDataTable
        Get
            Return Me.tableSOL01_Element
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SOL04_OutputOpt() As SOL04_OutputOptDataTable
        Get
            Return Me.tableSOL04_OutputOpt
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SOL04_Factor() As SOL04_FactorDataTable
        Get
            Return Me.tableSOL04_Factor
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SOL04_Joint() As SOL04_JointDataTable
        Get
            Return Me.tableSOL04_Joint
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SOL04_Element() As SOL04_ElementDataTable
        Get
            Return Me.tableSOL04_Element
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Cosines() As CosinesDataTable
        Get
            Return Me.tableCosines
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Constraints() As ConstraintsDataTable
        Get
            Return Me.tableConstraints
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Element() As ElementDataTable
        Get
            Return Me.tableElement
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Material() As MaterialDataTable
        Get
            Return Me.tableMaterial
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SOL01_Joint() As SOL01_JointDataTable
        Get
            Return Me.tableSOL01_Joint
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property test222() As test222DataTable
        Get
            Return Me.tabletest222
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property test111() As test111DataTable
        Get
            Return Me.tabletest111
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property test333() As test333DataTable
        Get
            Return Me.tabletest333
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Material_Axial() As Material_AxialDataTable
        Get
            Return Me.tableMaterial_Axial
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Material_MOM() As Material_MOMDataTable
        Get
            Return Me.tableMaterial_MOM
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Restraints() As RestraintsDataTable
        Get
            Return Me.tableRestraints
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Condensation() As CondensationDataTable
        Get
            Return Me.tableCondensation
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Coordinates() As CoordinatesDataTable
        Get
            Return Me.tableCoordinates
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Material_IREV() As Material_IREVDataTable
        Get
            Return Me.tableMaterial_IREV
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Project_Info() As Project_InfoDataTable
        Get
            Return Me.tableProject_Info
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DeadLoad() As DeadLoadDataTable
        Get
            Return Me.tableDeadLoad
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Template() As TemplateDataTable
        Get
            Return Me.tableTemplate
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Inelastic() As InelasticDataTable
        Get
            Return Me.tableInelastic
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As AccessDatabase1DataSet = CType(MyBase.Clone,AccessDatabase1DataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("SOL01_Element")) Is Nothing) Then
                MyBase.Tables.Add(New SOL01_ElementDataTable(ds.Tables("SOL01_Element")))
            End If
            If (Not (ds.Tables("SOL04_OutputOpt")) Is Nothing) Then
                MyBase.Tables.Add(New SOL04_OutputOptDataTable(ds.Tables("SOL04_OutputOpt")))
            End If
            If (Not (ds.Tables("SOL04_Factor")) Is Nothing) Then
                MyBase.Tables.Add(New SOL04_FactorDataTable(ds.Tables("SOL04_Factor")))
            End If
            If (Not (ds.Tables("SOL04_Joint")) Is Nothing) Then
                MyBase.Tables.Add(New SOL04_JointDataTable(ds.Tables("SOL04_Joint")))
            End If
            If (Not (ds.Tables("SOL04_Element")) Is Nothing) Then
                MyBase.Tables.Add(New SOL04_ElementDataTable(ds.Tables("SOL04_Element")))
            End If
            If (Not (ds.Tables("Cosines")) Is Nothing) Then
                MyBase.Tables.Add(New CosinesDataTable(ds.Tables("Cosines")))
            End If
            If (Not (ds.Tables("Constraints")) Is Nothing) Then
                MyBase.Tables.Add(New ConstraintsDataTable(ds.Tables("Constraints")))
            End If
            If (Not (ds.Tables("Element")) Is Nothing) Then
                MyBase.Tables.Add(New ElementDataTable(ds.Tables("Element")))
            End If
            If (Not (ds.Tables("Material")) Is Nothing) Then
                MyBase.Tables.Add(New MaterialDataTable(ds.Tables("Material")))
            End If
            If (Not (ds.Tables("SOL01_Joint")) Is Nothing) Then
                MyBase.Tables.Add(New SOL01_JointDataTable(ds.Tables("SOL01_Joint")))
            End If
            If (Not (ds.Tables("test222")) Is Nothing) Then
                MyBase.Tables.Add(New test222DataTable(ds.Tables("test222")))
            End If
            If (Not (ds.Tables("test111")) Is Nothing) Then
                MyBase.Tables.Add(New test111DataTable(ds.Tables("test111")))
            End If
            If (Not (ds.Tables("test333")) Is Nothing) Then
                MyBase.Tables.Add(New test333DataTable(ds.Tables("test333")))
            End If
            If (Not (ds.Tables("Material_Axial")) Is Nothing) Then
                MyBase.Tables.Add(New Material_AxialDataTable(ds.Tables("Material_Axial")))
            End If
            If (Not (ds.Tables("Material_MOM")) Is Nothing) Then
                MyBase.Tables.Add(New Material_MOMDataTable(ds.Tables("Material_MOM")))
            End If
            If (Not (ds.Tables("Restraints")) Is Nothing) Then
                MyBase.Tables.Add(New RestraintsDataTable(ds.Tables("Restraints")))
            End If
            If (Not (ds.Tables("Condensation")) Is Nothing) Then
                MyBase.Tables.Add(New CondensationDataTable(ds.Tables("Condensation")))
            End If
            If (Not (ds.Tables("Coordinates")) Is Nothing) Then
                MyBase.Tables.Add(New CoordinatesDataTable(ds.Tables("Coordinates")))
            End If
            If (Not (ds.Tables("Material_IREV")) Is Nothing) Then
                MyBase.Tables.Add(New Material_IREVDataTable(ds.Tables("Material_IREV")))
            End If
            If (Not (ds.Tables("Project_Info")) Is Nothing) Then
                MyBase.Tables.Add(New Project_InfoDataTable(ds.Tables("Project_Info")))
            End If
            If (Not (ds.Tables("DeadLoad")) Is Nothing) Then
                MyBase.Tables.Add(New DeadLoadDataTable(ds.Tables("DeadLoad")))
            End If
            If (Not (ds.Tables("Template")) Is Nothing) Then
                MyBase.Tables.Add(New TemplateDataTable(ds.Tables("Template")))
            End If
            If (Not (ds.Tables("Inelastic")) Is Nothing) Then
                MyBase.Tables.Add(New InelasticDataTable(ds.Tables("Inelastic")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
End Class
