Option Strict Off
Option Explicit On

Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SOL04_OutputOptDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event SOL04_OutputOptRowDeleting As SOL04_OutputOptRowChangeEventHandler
        
        Public Event SOL04_OutputOptRowDeleted As SOL04_OutputOptRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddSOL04_OutputOptRow(ByVal row As SOL04_OutputOptRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddSOL04_OutputOptRow(ByVal _parentProject_InfoRowBy_A1E4C06E_110B_4E52_884B_5BFB6E106023_ As Project_InfoRow, ByVal SOL04Output_TYPE As String, ByVal SOL04Output_TYPEOpt As String, ByVal SOL04Output_NUMB As String, ByVal SOL04Output_IUNIT As String, ByVal SOL04Output_IGEN As String, ByVal SOL04Output_IncreNUMB As String, ByVal SOL04Output_IncreIUNIT As String, ByVal TempFileName As String, ByVal READoption As String) As SOL04_OutputOptRow
            Dim rowSOL04_OutputOptRow As SOL04_OutputOptRow = CType(Me.NewRow,SOL04_OutputOptRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, SOL04Output_TYPE, SOL04Output_TYPEOpt, SOL04Output_NUMB, SOL04Output_IUNIT, SOL04Output_IGEN, SOL04Output_IncreNUMB, SOL04Output_IncreIUNIT, TempFileName, READoption}
            If (Not (_parentProject_InfoRowBy_A1E4C06E_110B_4E52_884B_5BFB6E106023_) Is Nothing) Then
                columnValuesArray(1) = _parentProject_InfoRowBy_A1E4C06E_110B_4E52_884B_5BFB6E106023_(0)
            End If
            rowSOL04_OutputOptRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSOL04_OutputOptRow)
            Return rowSOL04_OutputOptRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As SOL04_OutputOptRow
            Return CType(Me.Rows.Find(New Object() {ID}),SOL04_OutputOptRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SOL04_OutputOptDataTable = CType(MyBase.Clone,SOL04_OutputOptDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SOL04_OutputOptDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = Me.Columns("ID")
            Me.columnProject_Name = Me.Columns("Project_Name")
            Me.columnSOL04Output_TYPE = Me.Columns("SOL04Output_TYPE")
            Me.columnSOL04Output_TYPEOpt = Me.Columns("SOL04Output_TYPEOpt")
            Me.columnSOL04Output_NUMB = Me.Columns("SOL04Output_NUMB")
            Me.columnSOL04Output_IUNIT = Me.Columns("SOL04Output_IUNIT")
            Me.columnSOL04Output_IGEN = Me.Columns("SOL04Output_IGEN")
            Me.columnSOL04Output_IncreNUMB = Me.Columns("SOL04Output_IncreNUMB")
            Me.columnSOL04Output_IncreIUNIT = Me.Columns("SOL04Output_IncreIUNIT")
            Me.columnTempFileName = Me.Columns("TempFileName")
            Me.columnREADoption = Me.Columns("READoption")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnID)
            Me.columnProject_Name = New Global.System.Data.DataColumn("Project_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnProject_Name)
            Me.columnSOL04Output_TYPE = New Global.System.Data.DataColumn("SOL04Output_TYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSOL04Output_TYPE)
            Me.columnSOL04Output_TYPEOpt = New Global.System.Data.DataColumn("SOL04Output_TYPEOpt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSOL04Output_TYPEOpt)
            Me.columnSOL04Output_NUMB = New Global.System.Data.DataColumn("SOL04Output_NUMB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSOL04Output_NUMB)
            Me.columnSOL04Output_IUNIT = New Global.System.Data.DataColumn("SOL04Output_IUNIT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSOL04Output_IUNIT)
            Me.columnSOL04Output_IGEN = New Global.System.Data.DataColumn("SOL04Output_IGEN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSOL04Output_IGEN)
            Me.columnSOL04Output_IncreNUMB = New Global.System.Data.DataColumn("SOL04Output_IncreNUMB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSOL04Output_IncreNUMB)
            Me.columnSOL04Output_IncreIUNIT = New Global.System.Data.DataColumn("SOL04Output_IncreIUNIT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSOL04Output_IncreIUNIT)
            Me.columnTempFileName = New Global.System.Data.DataColumn("TempFileName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTempFileName)
            Me.columnREADoption = New Global.System.Data.DataColumn("READoption", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnREADoption)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnProject_Name.MaxLength = 50
            Me.columnSOL04Output_TYPE.MaxLength = 50
            Me.columnSOL04Output_TYPEOpt.MaxLength = 50
            Me.columnSOL04Output_NUMB.MaxLength = 50
            Me.columnSOL04Output_IUNIT.MaxLength = 50
            Me.columnSOL04Output_IGEN.MaxLength = 50
            Me.columnSOL04Output_IncreNUMB.MaxLength = 50
            Me.columnSOL04Output_IncreIUNIT.MaxLength = 50
            Me.columnTempFileName.MaxLength = 50
            Me.columnREADoption.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSOL04_OutputOptRow() As SOL04_OutputOptRow
            Return CType(Me.NewRow,SOL04_OutputOptRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SOL04_OutputOptRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SOL04_OutputOptRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent SOL04_OutputOptRowChanged(Me, New SOL04_OutputOptRowChangeEvent(CType(e.Row,SOL04_OutputOptRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent SOL04_OutputOptRowChanging(Me, New SOL04_OutputOptRowChangeEvent(CType(e.Row,SOL04_OutputOptRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent SOL04_OutputOptRowDeleted(Me, New SOL04_OutputOptRowChangeEvent(CType(e.Row,SOL04_OutputOptRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent SOL04_OutputOptRowDeleting(Me, New SOL04_OutputOptRowChangeEvent(CType(e.Row,SOL04_OutputOptRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSOL04_OutputOptRow(ByVal row As SOL04_OutputOptRow)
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
            attribute2.FixedValue = "SOL04_OutputOptDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class SOL04_FactorDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnProject_Name As Global.System.Data.DataColumn
        
        Private columnSOL04Factor_STEP As Global.System.Data.DataColumn
        
        Private columnSOL04Factor_FACTOR As Global.System.Data.DataColumn
        
        Private columnSOL04Factor_PMAX As Global.System.Data.DataColumn
        
        Private columnSOL04Factor_DMAX As Global.System.Data.DataColumn
        
        Private columnSOL04Factor_N As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SOL04_Factor"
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
        Public ReadOnly Property SOL04Factor_STEPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Factor_STEP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Factor_FACTORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Factor_FACTOR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Factor_PMAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Factor_PMAX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Factor_DMAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Factor_DMAX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOL04Factor_NColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOL04Factor_N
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As SOL04_FactorRow
            Get
                Return CType(Me.Rows(index),SOL04_FactorRow)
            End Get
        End Property
        
        Public Event SOL04_FactorRowChanging As SOL04_FactorRowChangeEventHandler
        
        Public Event SOL04_FactorRowChanged As SOL04_FactorRowChangeEventHandler
        
        Public Event SOL04_FactorRowDeleting As SOL04_FactorRowChangeEventHandler
        
        Public Event SOL04_FactorRowDeleted As SOL04_FactorRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddSOL04_FactorRow(ByVal row As SOL04_FactorRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddSOL04_FactorRow(ByVal _parentProject_InfoRowBy_9B6CC0D7_F54E_4FDE_8915_94C730CEC07D_ As Project_InfoRow, ByVal SOL04Factor_STEP As String, ByVal SOL04Factor_FACTOR As String, ByVal SOL04Factor_PMAX As String, ByVal SOL04Factor_DMAX As String, ByVal SOL04Factor_N As String) As SOL04_FactorRow
            Dim rowSOL04_FactorRow As SOL04_FactorRow = CType(Me.NewRow,SOL04_FactorRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, SOL04Factor_STEP, SOL04Factor_FACTOR, SOL04Factor_PMAX, SOL04Factor_DMAX, SOL04Factor_N}
            If (Not (_parentProject_InfoRowBy_9B6CC0D7_F54E_4FDE_8915_94C730CEC07D_) Is Nothing) Then
                columnValuesArray(1) = _parentProject_InfoRowBy_9B6CC0D7_F54E_4FDE_8915_94C730CEC07D_(0)
            End If
            rowSOL04_FactorRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSOL04_FactorRow)
            Return rowSOL04_FactorRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As SOL04_FactorRow
            Return CType(Me.Rows.Find(New Object() {ID}),SOL04_FactorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SOL04_FactorDataTable = CType(MyBase.Clone,SOL04_FactorDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SOL04_FactorDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = Me.Columns("ID")
            Me.columnProject_Name = Me.Columns("Project_Name")
            Me.columnSOL04Factor_STEP = Me.Columns("SOL04Factor_STEP")
            Me.columnSOL04Factor_FACTOR = Me.Columns("SOL04Factor_FACTOR")
            Me.columnSOL04Factor_PMAX = Me.Columns("SOL04Factor_PMAX")
            Me.columnSOL04Factor_DMAX = Me.Columns("SOL04Factor_DMAX")
            Me.columnSOL04Factor_N = Me.Columns("SOL04Factor_N")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnID)
            Me.columnProject_Name = New Global.System.Data.DataColumn("Project_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnProject_Name)
            Me.columnSOL04Factor_STEP = New Global.System.Data.DataColumn("SOL04Factor_STEP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSOL04Factor_STEP)
            Me.columnSOL04Factor_FACTOR = New Global.System.Data.DataColumn("SOL04Factor_FACTOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSOL04Factor_FACTOR)
            Me.columnSOL04Factor_PMAX = New Global.System.Data.DataColumn("SOL04Factor_PMAX", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSOL04Factor_PMAX)
            Me.columnSOL04Factor_DMAX = New Global.System.Data.DataColumn("SOL04Factor_DMAX", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSOL04Factor_DMAX)
            Me.columnSOL04Factor_N = New Global.System.Data.DataColumn("SOL04Factor_N", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSOL04Factor_N)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnProject_Name.MaxLength = 50
            Me.columnSOL04Factor_STEP.MaxLength = 536870910
            Me.columnSOL04Factor_FACTOR.MaxLength = 50
            Me.columnSOL04Factor_PMAX.MaxLength = 50
            Me.columnSOL04Factor_DMAX.MaxLength = 50
            Me.columnSOL04Factor_N.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSOL04_FactorRow() As SOL04_FactorRow
            Return CType(Me.NewRow,SOL04_FactorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SOL04_FactorRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SOL04_FactorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent SOL04_FactorRowChanged(Me, New SOL04_FactorRowChangeEvent(CType(e.Row,SOL04_FactorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent SOL04_FactorRowChanging(Me, New SOL04_FactorRowChangeEvent(CType(e.Row,SOL04_FactorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent SOL04_FactorRowDeleted(Me, New SOL04_FactorRowChangeEvent(CType(e.Row,SOL04_FactorRow), e.Action))
        End Sub
        
    End Class
    
End Class
