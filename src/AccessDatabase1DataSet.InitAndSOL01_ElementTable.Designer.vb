Option Strict Off
Option Explicit On

Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableSOL01_Element = CType(MyBase.Tables("SOL01_Element"),SOL01_ElementDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSOL01_Element) Is Nothing) Then
                Me.tableSOL01_Element.InitVars
            End If
        End If
        Me.tableSOL04_OutputOpt = CType(MyBase.Tables("SOL04_OutputOpt"),SOL04_OutputOptDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSOL04_OutputOpt) Is Nothing) Then
                Me.tableSOL04_OutputOpt.InitVars
            End If
        End If
        Me.tableSOL04_Factor = CType(MyBase.Tables("SOL04_Factor"),SOL04_FactorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSOL04_Factor) Is Nothing) Then
                Me.tableSOL04_Factor.InitVars
            End If
        End If
        Me.tableSOL04_Joint = CType(MyBase.Tables("SOL04_Joint"),SOL04_JointDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSOL04_Joint) Is Nothing) Then
                Me.tableSOL04_Joint.InitVars
            End If
        End If
        Me.tableSOL04_Element = CType(MyBase.Tables("SOL04_Element"),SOL04_ElementDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSOL04_Element) Is Nothing) Then
                Me.tableSOL04_Element.InitVars
            End If
        End If
        Me.tableCosines = CType(MyBase.Tables("Cosines"),CosinesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCosines) Is Nothing) Then
                Me.tableCosines.InitVars
            End If
        End If
        Me.tableConstraints = CType(MyBase.Tables("Constraints"),ConstraintsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConstraints) Is Nothing) Then
                Me.tableConstraints.InitVars
            End If
        End If
        Me.tableElement = CType(MyBase.Tables("Element"),ElementDataTable)
        If (initTable = true) Then
            If (Not (Me.tableElement) Is Nothing) Then
                Me.tableElement.InitVars
            End If
        End If
        Me.tableMaterial = CType(MyBase.Tables("Material"),MaterialDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMaterial) Is Nothing) Then
                Me.tableMaterial.InitVars
            End If
        End If
        Me.tableSOL01_Joint = CType(MyBase.Tables("SOL01_Joint"),SOL01_JointDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSOL01_Joint) Is Nothing) Then
                Me.tableSOL01_Joint.InitVars
            End If
        End If
        Me.tabletest222 = CType(MyBase.Tables("test222"),test222DataTable)
        If (initTable = true) Then
            If (Not (Me.tabletest222) Is Nothing) Then
                Me.tabletest222.InitVars
            End If
        End If
        Me.tabletest111 = CType(MyBase.Tables("test111"),test111DataTable)
        If (initTable = true) Then
            If (Not (Me.tabletest111) Is Nothing) Then
                Me.tabletest111.InitVars
            End If
        End If
        Me.tabletest333 = CType(MyBase.Tables("test333"),test333DataTable)
        If (initTable = true) Then
            If (Not (Me.tabletest333) Is Nothing) Then
                Me.tabletest333.InitVars
            End If
        End If
        Me.tableMaterial_Axial = CType(MyBase.Tables("Material_Axial"),Material_AxialDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMaterial_Axial) Is Nothing) Then
                Me.tableMaterial_Axial.InitVars
            End If
        End If
        Me.tableMaterial_MOM = CType(MyBase.Tables("Material_MOM"),Material_MOMDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMaterial_MOM) Is Nothing) Then
                Me.tableMaterial_MOM.InitVars
            End If
        End If
        Me.tableRestraints = CType(MyBase.Tables("Restraints"),RestraintsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRestraints) Is Nothing) Then
                Me.tableRestraints.InitVars
            End If
        End If
        Me.tableCondensation = CType(MyBase.Tables("Condensation"),CondensationDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCondensation) Is Nothing) Then
                Me.tableCondensation.InitVars
            End If
        End If
        Me.tableCoordinates = CType(MyBase.Tables("Coordinates"),CoordinatesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCoordinates) Is Nothing) Then
                Me.tableCoordinates.InitVars
            End If
        End If
        Me.tableMaterial_IREV = CType(MyBase.Tables("Material_IREV"),Material_IREVDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMaterial_IREV) Is Nothing) Then
                Me.tableMaterial_IREV.InitVars
            End If
        End If
        Me.tableProject_Info = CType(MyBase.Tables("Project_Info"),Project_InfoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProject_Info) Is Nothing) Then
                Me.tableProject_Info.InitVars
            End If
        End If
        Me.tableDeadLoad = CType(MyBase.Tables("DeadLoad"),DeadLoadDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDeadLoad) Is Nothing) Then
                Me.tableDeadLoad.InitVars
            End If
        End If
        Me.tableTemplate = CType(MyBase.Tables("Template"),TemplateDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTemplate) Is Nothing) Then
                Me.tableTemplate.InitVars
            End If
        End If
        Me.tableInelastic = CType(MyBase.Tables("Inelastic"),InelasticDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInelastic) Is Nothing) Then
                Me.tableInelastic.InitVars
            End If
        End If
        Me.relationProject_Info_Material_IREV = Me.Relations("Project_Info_Material_IREV")
        Me._relation_5E18527E_B257_4E4A_AA33_BDDD873737D9_ = Me.Relations("{5E18527E-B257-4E4A-AA33-BDDD873737D9}")
        Me._relation_A1E4C06E_110B_4E52_884B_5BFB6E106023_ = Me.Relations("{A1E4C06E-110B-4E52-884B-5BFB6E106023}")
        Me._relation_9B6CC0D7_F54E_4FDE_8915_94C730CEC07D_ = Me.Relations("{9B6CC0D7-F54E-4FDE-8915-94C730CEC07D}")
        Me._relation_55D7135F_5FED_45D7_A922_DAC7D98E00FE_ = Me.Relations("{55D7135F-5FED-45D7-A922-DAC7D98E00FE}")
        Me._relation_7AEBDDAA_856F_4F34_BAE5_13E996709867_ = Me.Relations("{7AEBDDAA-856F-4F34-BAE5-13E996709867}")
        Me._relation_578BC8EB_6887_4B79_A855_9257A71E2DD0_ = Me.Relations("{578BC8EB-6887-4B79-A855-9257A71E2DD0}")
        Me._relation_0DB90739_0C16_47BB_980E_9226B450C01F_ = Me.Relations("{0DB90739-0C16-47BB-980E-9226B450C01F}")
        Me._relation_6B163596_FFE4_4523_BC49_F2EBFAD134D7_ = Me.Relations("{6B163596-FFE4-4523-BC49-F2EBFAD134D7}")
        Me._relation_4D65023F_1FE1_443F_B02F_FC7D7B8E72D4_ = Me.Relations("{4D65023F-1FE1-443F-B02F-FC7D7B8E72D4}")
        Me._relation_55B28DEE_9127_44E2_9DC4_68496B30B25C_ = Me.Relations("{55B28DEE-9127-44E2-9DC4-68496B30B25C}")
        Me._relation_B5DD33F4_90B0_46E5_AF0C_4495803ABF67_ = Me.Relations("{B5DD33F4-90B0-46E5-AF0C-4495803ABF67}")
        Me._relation_6AB83A24_308C_4C52_9124_84174534E5CC_ = Me.Relations("{6AB83A24-308C-4C52-9124-84174534E5CC}")
        Me._relation_7B72762A_1A10_4CC3_A954_E9E604C64893_ = Me.Relations("{7B72762A-1A10-4CC3-A954-E9E604C64893}")
        Me.relationProject_Info_DeadLoad = Me.Relations("Project_Info_DeadLoad")
        Me.relationProject_Info_Template = Me.Relations("Project_Info_Template")
        Me.relationProject_Info_Inelastic = Me.Relations("Project_Info_Inelastic")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "AccessDatabase1DataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/AccessDatabase1DataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableSOL01_Element = New SOL01_ElementDataTable()
        MyBase.Tables.Add(Me.tableSOL01_Element)
        Me.tableSOL04_OutputOpt = New SOL04_OutputOptDataTable()
        MyBase.Tables.Add(Me.tableSOL04_OutputOpt)
        Me.tableSOL04_Factor = New SOL04_FactorDataTable()
        MyBase.Tables.Add(Me.tableSOL04_Factor)
        Me.tableSOL04_Joint = New SOL04_JointDataTable()
        MyBase.Tables.Add(Me.tableSOL04_Joint)
        Me.tableSOL04_Element = New SOL04_ElementDataTable()
        MyBase.Tables.Add(Me.tableSOL04_Element)
        Me.tableCosines = New CosinesDataTable()
        MyBase.Tables.Add(Me.tableCosines)
        Me.tableConstraints = New ConstraintsDataTable()
        MyBase.Tables.Add(Me.tableConstraints)
        Me.tableElement = New ElementDataTable()
        MyBase.Tables.Add(Me.tableElement)
        Me.tableMaterial = New MaterialDataTable()
        MyBase.Tables.Add(Me.tableMaterial)
        Me.tableSOL01_Joint = New SOL01_JointDataTable()
        MyBase.Tables.Add(Me.tableSOL01_Joint)
        Me.tabletest222 = New test222DataTable()
        MyBase.Tables.Add(Me.tabletest222)
        Me.tabletest111 = New test111DataTable()
        MyBase.Tables.Add(Me.tabletest111)
        Me.tabletest333 = New test333DataTable()
        MyBase.Tables.Add(Me.tabletest333)
        Me.tableMaterial_Axial = New Material_AxialDataTable()
        MyBase.Tables.Add(Me.tableMaterial_Axial)
        Me.tableMaterial_MOM = New Material_MOMDataTable()
        MyBase.Tables.Add(Me.tableMaterial_MOM)
        Me.tableRestraints = New RestraintsDataTable()
        MyBase.Tables.Add(Me.tableRestraints)
        Me.tableCondensation = New CondensationDataTable()
        MyBase.Tables.Add(Me.tableCondensation)
        Me.tableCoordinates = New CoordinatesDataTable()
        MyBase.Tables.Add(Me.tableCoordinates)
        Me.tableMaterial_IREV = New Material_IREVDataTable()
        MyBase.Tables.Add(Me.tableMaterial_IREV)
        Me.tableProject_Info = New Project_InfoDataTable()
        MyBase.Tables.Add(Me.tableProject_Info)
        Me.tableDeadLoad = New DeadLoadDataTable()
        MyBase.Tables.Add(Me.tableDeadLoad)
        Me.tableTemplate = New TemplateDataTable()
        MyBase.Tables.Add(Me.tableTemplate)
        Me.tableInelastic = New InelasticDataTable()
        MyBase.Tables.Add(Me.tableInelastic)
        Me.relationProject_Info_Material_IREV = New Global.System.Data.DataRelation("Project_Info_Material_IREV", New Global.System.Data.DataColumn() {Me.tableMaterial.Project_NameColumn}, New Global.System.Data.DataColumn() {Me.tableMaterial_IREV.Project_NameColumn}, false)
        Me.Relations.Add(Me.relationProject_Info_Material_IREV)
        Me._relation_5E18527E_B257_4E4A_AA33_BDDD873737D9_ = New Global.System.Data.DataRelation("{5E18527E-B257-4E4A-AA33-BDDD873737D9}", New Global.System.Data.DataColumn() {Me.tableProject_Info.Project_NameColumn}, New Global.System.Data.DataColumn() {Me.tableSOL01_Element.Project_NameColumn}, false)
        Me.Relations.Add(Me._relation_5E18527E_B257_4E4A_AA33_BDDD873737D9_)
        Me._relation_A1E4C06E_110B_4E52_884B_5BFB6E106023_ = New Global.System.Data.DataRelation("{A1E4C06E-110B-4E52-884B-5BFB6E106023}", New Global.System.Data.DataColumn() {Me.tableProject_Info.Project_NameColumn}, New Global.System.Data.DataColumn() {Me.tableSOL04_OutputOpt.Project_NameColumn}, false)
        Me.Relations.Add(Me._relation_A1E4C06E_110B_4E52_884B_5BFB6E106023_)
        Me._relation_9B6CC0D7_F54E_4FDE_8915_94C730CEC07D_ = New Global.System.Data.DataRelation("{9B6CC0D7-F54E-4FDE-8915-94C730CEC07D}", New Global.System.Data.DataColumn() {Me.tableProject_Info.Project_NameColumn}, New Global.System.Data.DataColumn() {Me.tableSOL04_Factor.Project_NameColumn}, false)
        Me.Relations.Add(Me._relation_9B6CC0D7_F54E_4FDE_8915_94C730CEC07D_)
        Me._relation_55D7135F_5FED_45D7_A922_DAC7D98E00FE_ = New Global.System.Data.DataRelation("{55D7135F-5FED-45D7-A922-DAC7D98E00FE}", New Global.System.Data.DataColumn() {Me.tableProject_Info.Project_NameColumn}, New Global.System.Data.DataColumn() {Me.tableSOL04_Joint.Project_NameColumn}, false)
        Me.Relations.Add(Me._relation_55D7135F_5FED_45D7_A922_DAC7D98E00FE_)
        Me._relation_7AEBDDAA_856F_4F34_BAE5_13E996709867_ = New Global.System.Data.DataRelation("{7AEBDDAA-856F-4F34-BAE5-13E996709867}", New Global.System.Data.DataColumn() {Me.tableProject_Info.Project_NameColumn}, New Global.System.Data.DataColumn() {Me.tableSOL04_Element.Project_NameColumn}, false)
        Me.Relations.Add(Me._relation_7AEBDDAA_856F_4F34_BAE5_13E996709867_)
        Me._relation_578BC8EB_6887_4B79_A855_9257A71E2DD0_ = New Global.System.Data.DataRelation("{578BC8EB-6887-4B79-A855-9257A71E2DD0}", New Global.System.Data.DataColumn() {Me.tableProject_Info.Project_NameColumn}, New Global.System.Data.DataColumn() {Me.tableCosines.Project_NameColumn}, false)
        Me.Relations.Add(Me._relation_578BC8EB_6887_4B79_A855_9257A71E2DD0_)
        Me._relation_0DB90739_0C16_47BB_980E_9226B450C01F_ = New Global.System.Data.DataRelation("{0DB90739-0C16-47BB-980E-9226B450C01F}", New Global.System.Data.DataColumn() {Me.tableProject_Info.Project_NameColumn}, New Global.System.Data.DataColumn() {Me.tableConstraints.Project_NameColumn}, false)
        Me.Relations.Add(Me._relation_0DB90739_0C16_47BB_980E_9226B450C01F_)
        Me._relation_6B163596_FFE4_4523_BC49_F2EBFAD134D7_ = New Global.System.Data.DataRelation("{6B163596-FFE4-4523-BC49-F2EBFAD134D7}", New Global.System.Data.DataColumn() {Me.tableProject_Info.Project_NameColumn}, New Global.System.Data.DataColumn() {Me.tableElement.Project_NameColumn}, false)
        Me.Relations.Add(Me._relation_6B163596_FFE4_4523_BC49_F2EBFAD134D7_)
        Me._relation_4D65023F_1FE1_443F_B02F_FC7D7B8E72D4_ = New Global.System.Data.DataRelation("{4D65023F-1FE1-443F-B02F-FC7D7B8E72D4}", New Global.System.Data.DataColumn() {Me.tableProject_Info.Project_NameColumn}, New Global.System.Data.DataColumn() {Me.tableMaterial.Project_NameColumn}, false)
        Me.Relations.Add(Me._relation_4D65023F_1FE1_443F_B02F_FC7D7B8E72D4_)
        Me._relation_55B28DEE_9127_44E2_9DC4_68496B30B25C_ = New Global.System.Data.DataRelation("{55B28DEE-9127-44E2-9DC4-68496B30B25C}", New Global.System.Data.DataColumn() {Me.tableProject_Info.Project_NameColumn}, New Global.System.Data.DataColumn() {Me.tableSOL01_Joint.Project_NameColumn}, false)
        Me.Relations.Add(Me._relation_55B28DEE_9127_44E2_9DC4_68496B30B25C_)
        Me._relation_B5DD33F4_90B0_46E5_AF0C_4495803ABF67_ = New Global.System.Data.DataRelation("{B5DD33F4-90B0-46E5-AF0C-4495803ABF67}", New Global.System.Data.DataColumn() {Me.tableProject_Info.Project_NameColumn}, New Global.System.Data.DataColumn() {Me.tableRestraints.Project_NameColumn}, false)
        Me.Relations.Add(Me._relation_B5DD33F4_90B0_46E5_AF0C_4495803ABF67_)
        Me._relation_6AB83A24_308C_4C52_9124_84174534E5CC_ = New Global.System.Data.DataRelation("{6AB83A24-308C-4C52-9124-84174534E5CC}", New Global.System.Data.DataColumn() {Me.tableProject_Info.Project_NameColumn}, New Global.System.Data.DataColumn() {Me.tableCondensation.Project_NameColumn}, false)
        Me.Relations.Add(Me._relation_6AB83A24_308C_4C52_9124_84174534E5CC_)
        Me._relation_7B72762A_1A10_4CC3_A954_E9E604C64893_ = New Global.System.Data.DataRelation("{7B72762A-1A10-4CC3-A954-E9E604C64893}", New Global.System.Data.DataColumn() {Me.tableProject_Info.Project_NameColumn}, New Global.System.Data.DataColumn() {Me.tableCoordinates.Project_NameColumn}, false)
        Me.Relations.Add(Me._relation_7B72762A_1A10_4CC3_A954_E9E604C64893_)
        Me.relationProject_Info_DeadLoad = New Global.System.Data.DataRelation("Project_Info_DeadLoad", New Global.System.Data.DataColumn() {Me.tableProject_Info.Project_NameColumn}, New Global.System.Data.DataColumn() {Me.tableDeadLoad.Project_NameColumn}, false)
        Me.Relations.Add(Me.relationProject_Info_DeadLoad)
        Me.relationProject_Info_Template = New Global.System.Data.DataRelation("Project_Info_Template", New Global.System.Data.DataColumn() {Me.tableProject_Info.Project_NameColumn}, New Global.System.Data.DataColumn() {Me.tableTemplate.Project_NameColumn}, false)
        Me.Relations.Add(Me.relationProject_Info_Template)
        Me.relationProject_Info_Inelastic = New Global.System.Data.DataRelation("Project_Info_Inelastic", New Global.System.Data.DataColumn() {Me.tableProject_Info.Project_NameColumn}, New Global.System.Data.DataColumn() {Me.tableInelastic.Project_NameColumn}, false)
        Me.Relations.Add(Me.relationProject_Info_Inelastic)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSOL01_Element() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSOL04_OutputOpt() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSOL04_Factor() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSOL04_Joint() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSOL04_Element() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCosines() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeConstraints() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeElement() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMaterial() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSOL01_Joint() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetest222() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetest111() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetest333() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMaterial_Axial() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMaterial_MOM() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRestraints() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCondensation() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCoordinates() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMaterial_IREV() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeProject_Info() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDeadLoad() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTemplate() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeInelastic() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As AccessDatabase1DataSet = New AccessDatabase1DataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class SOL01_ElementDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnProject_Name As Global.System.Data.DataColumn
        
        Private columnSOL01Ele_LOAD As Global.System.Data.DataColumn
        
        Private columnSOL01Ele_IELE As Global.System.Data.DataColumn
        
        Private columnSOL01Ele_IGEN As Global.System.Data.DataColumn
        
        Private columnIncre_IELE As Global.System.Data.DataColumn
        
        Private columnSOL01Ele_TYPE As Global.System.Data.DataColumn
        
        Private columnTYPEOpt As Global.System.Data.DataColumn
        
        Private columnSOL01Ele_DIR As Global.System.Data.DataColumn
        
        Private columnDIROpt As Global.System.Data.DataColumn
        
        Private columnVALUE1 As Global.System.Data.DataColumn
        
        Private columnVALUE2 As Global.System.Data.DataColumn
        
        Private columnVALUE3 As Global.System.Data.DataColumn
        
        Private columnVALUE4 As Global.System.Data.DataColumn
        
        Private columnVALUE5 As Global.System.Data.DataColumn
        
        Private columnVALUE6 As Global.System.Data.DataColumn
        
        Private columnVALUE7 As Global.System.Data.DataColumn
        
        Private columnVALUE8 As Global.System.Data.DataColumn
        
        Private columnVALUE9 As Global.System.Data.DataColumn
        
        Private columnVALUE10 As Global.System.Data.DataColumn
        
        Private columnVALUE11 As Global.System.Data.DataColumn
        
        Private columnVALUE12 As Global.System.Data.DataColumn
        
        Public Event SOL01_ElementRowChanging As SOL01_ElementRowChangeEventHandler
        
        Public Event SOL01_ElementRowChanged As SOL01_ElementRowChangeEventHandler
        
        Public Event SOL01_ElementRowDeleting As SOL01_ElementRowChangeEventHandler
        
        Public Event SOL01_ElementRowDeleted As SOL01_ElementRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SOL01_Element"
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
        
    End Class
    
End Class
