' Defines two strongly typed tables nested in AccessDatabase1DataSet: CosinesDataTable, with six
' string values per row (Vxi to Vyk), and ConstraintsDataTable, with five string values per row.
' In both tables each row is keyed by an auto-increment integer ID and tagged with a Project_Name
' copied from a parent Project_InfoRow. InitClass builds the columns and primary key for a new
' table, and InitVars rebinds the cached column fields by name after cloning or deserialization,
' so both must use the same column names. Rows come from NewRow through NewRowFromBuilder as typed
' rows and are filled through ItemArray in column order. Each base row notification is followed by
' a typed event. The shared GetTypedTableSchema methods describe a table for XML serialization and
' register the data set's schema with the caller's schema set unless a byte-identical copy is
' already there.
Option Strict Off
Option Explicit On

Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CosinesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Adds a row built with NewCosinesRow. Rows.Add checks the ID primary key, raises the
        ''' changing and changed events, and throws if the row already belongs to a table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddCosinesRow(ByVal row As CosinesRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds, fills and appends a row in one call, taking Project_Name from the given parent
        ''' row instead of a string argument, and returns the row so the caller can read its
        ''' generated ID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddCosinesRow(ByVal _parentProject_InfoRowBy_578BC8EB_6887_4B79_A855_9257A71E2DD0_ As Project_InfoRow, ByVal Vxi As String, ByVal Vxj As String, ByVal Vxk As String, ByVal Vyi As String, ByVal Vyj As String, ByVal Vyk As String) As CosinesRow
            ' The cast succeeds because NewRowFromBuilder makes NewRow produce CosinesRow
            ' instances.
            Dim rowCosinesRow As CosinesRow = CType(Me.NewRow,CosinesRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Vxi, Vxj, Vxk, Vyi, Vyj, Vyk}
            ' With no parent row, slot 1 stays Nothing and Project_Name is left as NewRow set it.
            If (Not (_parentProject_InfoRowBy_578BC8EB_6887_4B79_A855_9257A71E2DD0_) Is Nothing) Then
                ' Copies the parent row's first column into Project_Name; for a parent whose first
                ' column holds "P1", the new row's Project_Name becomes "P1".
                columnValuesArray(1) = _parentProject_InfoRowBy_578BC8EB_6887_4B79_A855_9257A71E2DD0_(0)
            End If
            ' Values are checked against the column types and the 50-character MaxLength here, so
            ' an oversized string throws before the row is added.
            rowCosinesRow.ItemArray = columnValuesArray
            ' Adding after the values are set means the Changing and Changed handlers see the
            ' complete row.
            Me.Rows.Add(rowCosinesRow)
            Return rowCosinesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByID(ByVal ID As Integer) As CosinesRow
            ' Uses the primary key set by Constraint1 in InitClass and returns Nothing when no row
            ' has that ID.
            Return CType(Me.Rows.Find(New Object() {ID}),CosinesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Yields the rows as Object, so For Each callers must cast each item to CosinesRow.
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone builds the copy through CreateInstance, so the cast to the typed
            ' class holds.
            Dim cln As CosinesDataTable = CType(MyBase.Clone,CosinesDataTable)
            ' Without this rebinding, the copy's column fields would not refer to the copy's own
            ' columns and the typed column properties would be wrong.
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Lets base operations such as Clone create this typed class instead of a plain
            ' DataTable.
            Return New CosinesDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            ' Looks up existing columns by name, for tables whose columns came from a clone or a
            ' serialized stream rather than from InitClass. A missing name leaves its field
            ' Nothing.
            Me.columnID = MyBase.Columns("ID")
            Me.columnProject_Name = MyBase.Columns("Project_Name")
            Me.columnVxi = MyBase.Columns("Vxi")
            Me.columnVxj = MyBase.Columns("Vxj")
            Me.columnVxk = MyBase.Columns("Vxk")
            Me.columnVyi = MyBase.Columns("Vyi")
            Me.columnVyj = MyBase.Columns("Vyj")
            Me.columnVyk = MyBase.Columns("Vyk")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            ' The order of these Columns.Add calls fixes the column ordinals that AddCosinesRow's
            ' value array depends on, so any new column must be added in both places.
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnProject_Name = New Global.System.Data.DataColumn("Project_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject_Name)
            Me.columnVxi = New Global.System.Data.DataColumn("Vxi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVxi)
            Me.columnVxj = New Global.System.Data.DataColumn("Vxj", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVxj)
            Me.columnVxk = New Global.System.Data.DataColumn("Vxk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVxk)
            Me.columnVyi = New Global.System.Data.DataColumn("Vyi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVyi)
            Me.columnVyj = New Global.System.Data.DataColumn("Vyj", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVyj)
            Me.columnVyk = New Global.System.Data.DataColumn("Vyk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVyk)
            ' The final True makes ID the table's primary key, which Rows.Find in FindByID
            ' requires.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            ' With the default seed and step, IDs are numbered from 0 upward in steps of 1 as rows
            ' are created by NewRow.
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            ' Each string column rejects values longer than 50 characters.
            Me.columnProject_Name.MaxLength = 50
            Me.columnVxi.MaxLength = 50
            Me.columnVxj.MaxLength = 50
            Me.columnVxk.MaxLength = 50
            Me.columnVyi.MaxLength = 50
            Me.columnVyj.MaxLength = 50
            Me.columnVyk.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewCosinesRow() As CosinesRow
            ' The returned row is detached: it is not in Rows until it is passed to AddCosinesRow,
            ' and the ID it received from NewRow is not yet checked against other rows.
            Return CType(Me.NewRow,CosinesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' The base NewRow calls this, which is how every row in the table becomes a
            ' CosinesRow.
            Return New CosinesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CosinesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base call runs first so untyped handlers see the change before the typed
            ' CosinesRowChanged handlers.
            MyBase.OnRowChanged(e)
            RaiseEvent CosinesRowChanged(Me, New CosinesRowChangeEvent(CType(e.Row,CosinesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            ' Raised before the change is committed, so a handler that throws here stops the
            ' change.
            RaiseEvent CosinesRowChanging(Me, New CosinesRowChangeEvent(CType(e.Row,CosinesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' After a delete, the row's current values can no longer be read; handlers should use
            ' e.Row only for identity or original values.
            RaiseEvent CosinesRowDeleted(Me, New CosinesRowChangeEvent(CType(e.Row,CosinesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            ' Raised while the row is still readable, which is the last point a handler can
            ' inspect its current values.
            RaiseEvent CosinesRowDeleting(Me, New CosinesRowChangeEvent(CType(e.Row,CosinesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveCosinesRow(ByVal row As CosinesRow)
            ' Rows.Remove detaches the row outright instead of marking it Deleted, so no pending
            ' delete remains for a later database update.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Returns an XML schema type that describes the table by reference to the data set's
            ' schema, and makes sure that schema is present in xs.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As AccessDatabase1DataSet = New AccessDatabase1DataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            ' Allows any number of elements from the XML Schema namespace, which is where the
            ' inline schema of a serialized table appears.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            ' Requires exactly one DiffGram element, the format that holds the row data with its
            ' change state.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            ' Fixes the namespace attribute to the data set's namespace so readers can match the
            ' table to its schema.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "CosinesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' Produces the complete schema of the data set that this table belongs to.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' When xs already holds schemas with the same target namespace, each one is compared
            ' byte by byte with dsSchema so an identical schema is not added twice.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' s1 is written once and reused, while s2 is cleared and rewritten for each
                    ' candidate schema.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Schemas of different lengths cannot be identical, so the byte comparison
                        ' is skipped for them.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Reads both streams one byte at a time and stops at the first unequal
                            ' pair or at the end of s1.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means the bytes compared equal, so the
                            ' existing schema is kept and the type is returned without changing
                            ' xs.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Closes both buffers whether the comparison returns early, ends normally or
                    ' throws.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when no matching schema was found, including when xs had nothing under that
            ' target namespace.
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
    Public Class ConstraintsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Cached references to this table's columns, set by InitClass for a new table and by
        ''' InitVars otherwise, so the typed properties need no name lookup.
        ''' </summary>
        Private columnID As Global.System.Data.DataColumn
        
        Private columnProject_Name As Global.System.Data.DataColumn
        
        Private columnITYPE As Global.System.Data.DataColumn
        
        Private columnMASTER As Global.System.Data.DataColumn
        
        Private columnISLAVE As Global.System.Data.DataColumn
        
        Private columnConstraints_IGEN As Global.System.Data.DataColumn
        
        Private columnConstraints_IncreID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Creates an empty table named Constraints. BeginInit and EndInit wrap InitClass so the
        ''' columns and the primary-key constraint are set up as one initialization.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New
            Me.TableName = "Constraints"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies only table-level settings from an existing table, not its columns or rows.
        ''' CaseSensitive, Locale and Namespace are copied only where they differ from the owning
        ''' data set, so otherwise the data set's values stay in effect. The table must belong to a
        ''' data set, because table.DataSet is read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string names rather than as objects.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Used when the table is deserialized. The base restores the columns from the stream, and
        ''' InitVars then binds the cached fields to them by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Each column property returns the field cached by InitClass or InitVars, and is Nothing
        ''' if InitVars found no column of that name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Project_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProject_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ITYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnITYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property MASTERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMASTER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ISLAVEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISLAVE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Constraints_IGENColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConstraints_IGEN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Constraints_IncreIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConstraints_IncreID
            End Get
        End Property
        
        ''' <summary>
        ''' Hidden from design-time property grids; it counts all rows in the collection, including
        ''' those marked Deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Typed positional access; an index outside 0 to Count minus 1 makes Rows throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ConstraintsRow
            Get
                Return CType(Me.Rows(index),ConstraintsRow)
            End Get
        End Property
        
        ''' <summary>
        ''' These four events carry the typed row and action, and are raised by the OnRow overrides
        ''' below after the matching base event.
        ''' </summary>
        Public Event ConstraintsRowChanging As ConstraintsRowChangeEventHandler
        
        Public Event ConstraintsRowChanged As ConstraintsRowChangeEventHandler
        
        Public Event ConstraintsRowDeleting As ConstraintsRowChangeEventHandler
        
        Public Event ConstraintsRowDeleted As ConstraintsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddConstraintsRow(ByVal row As ConstraintsRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Works like the Cosines version: ID and Project_Name slots start as Nothing, Project_Name
        ''' is filled from the parent row's first column when a parent is given, and the five
        ''' strings fill the remaining columns in InitClass order.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddConstraintsRow(ByVal _parentProject_InfoRowBy_0DB90739_0C16_47BB_980E_9226B450C01F_ As Project_InfoRow, ByVal ITYPE As String, ByVal MASTER As String, ByVal ISLAVE As String, ByVal Constraints_IGEN As String, ByVal Constraints_IncreID As String) As ConstraintsRow
            Dim rowConstraintsRow As ConstraintsRow = CType(Me.NewRow,ConstraintsRow)
            ' Slot order must stay ID, Project_Name, ITYPE, MASTER, ISLAVE, Constraints_IGEN,
            ' Constraints_IncreID to match the columns added in InitClass.
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, ITYPE, MASTER, ISLAVE, Constraints_IGEN, Constraints_IncreID}
            If (Not (_parentProject_InfoRowBy_0DB90739_0C16_47BB_980E_9226B450C01F_) Is Nothing) Then
                columnValuesArray(1) = _parentProject_InfoRowBy_0DB90739_0C16_47BB_980E_9226B450C01F_(0)
            End If
            rowConstraintsRow.ItemArray = columnValuesArray
            ' Fails if the ID produced by NewRow collides with an existing key under the unique
            ' constraint.
            Me.Rows.Add(rowConstraintsRow)
            Return rowConstraintsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByID(ByVal ID As Integer) As ConstraintsRow
            ' Relies on the primary key from Constraint1 and returns Nothing when no row matches.
            Return CType(Me.Rows.Find(New Object() {ID}),ConstraintsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The clone is created through CreateInstance, and InitVars then points the column
            ' fields at the clone's columns.
            Dim cln As ConstraintsDataTable = CType(MyBase.Clone,ConstraintsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ConstraintsDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            ' Every name here must match one used in InitClass, or the corresponding field and
            ' property will be Nothing.
            Me.columnID = MyBase.Columns("ID")
            Me.columnProject_Name = MyBase.Columns("Project_Name")
            Me.columnITYPE = MyBase.Columns("ITYPE")
            Me.columnMASTER = MyBase.Columns("MASTER")
            Me.columnISLAVE = MyBase.Columns("ISLAVE")
            Me.columnConstraints_IGEN = MyBase.Columns("Constraints_IGEN")
            Me.columnConstraints_IncreID = MyBase.Columns("Constraints_IncreID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            ' Column ordinals follow this Add order, which AddConstraintsRow's value array relies
            ' on.
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnProject_Name = New Global.System.Data.DataColumn("Project_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject_Name)
            Me.columnITYPE = New Global.System.Data.DataColumn("ITYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnITYPE)
            Me.columnMASTER = New Global.System.Data.DataColumn("MASTER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMASTER)
            Me.columnISLAVE = New Global.System.Data.DataColumn("ISLAVE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISLAVE)
            Me.columnConstraints_IGEN = New Global.System.Data.DataColumn("Constraints_IGEN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConstraints_IGEN)
            Me.columnConstraints_IncreID = New Global.System.Data.DataColumn("Constraints_IncreID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConstraints_IncreID)
            ' Marks ID as the primary key, which both uniqueness checks and FindByID use.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            ' Strings over 50 characters are rejected in every text column of this table.
            Me.columnProject_Name.MaxLength = 50
            Me.columnITYPE.MaxLength = 50
            Me.columnMASTER.MaxLength = 50
            Me.columnISLAVE.MaxLength = 50
            Me.columnConstraints_IGEN.MaxLength = 50
            Me.columnConstraints_IncreID.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewConstraintsRow() As ConstraintsRow
            ' Returns a detached row that the caller fills and then passes to AddConstraintsRow.
            Return CType(Me.NewRow,ConstraintsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Ensures NewRow and row loading produce ConstraintsRow, so the casts elsewhere in
            ' this class hold.
            Return New ConstraintsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ConstraintsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The typed event follows the base notification and carries the same action, such as
            ' Add or Change.
            RaiseEvent ConstraintsRowChanged(Me, New ConstraintsRowChangeEvent(CType(e.Row,ConstraintsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            ' A handler that throws here cancels the pending change before it is applied.
            RaiseEvent ConstraintsRowChanging(Me, New ConstraintsRowChangeEvent(CType(e.Row,ConstraintsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' Raised after removal is marked, when the row's current values are no longer
            ' readable.
            RaiseEvent ConstraintsRowDeleted(Me, New ConstraintsRowChangeEvent(CType(e.Row,ConstraintsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            ' Last point at which handlers can read the row's current values before deletion.
            RaiseEvent ConstraintsRowDeleting(Me, New ConstraintsRowChangeEvent(CType(e.Row,ConstraintsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveConstraintsRow(ByVal row As ConstraintsRow)
            ' Detaches the row instead of marking it Deleted, so an update will not delete it from
            ' the database.
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Called for XML serialization through the XmlSchemaProvider attribute; it builds the same
        ''' wrapper type as the Cosines version but names ConstraintsDataTable in tableTypeName.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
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
            ' Exactly one DiffGram element carries the rows; the any element from the XML Schema
            ' namespace before it may appear any number of times.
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
            attribute2.FixedValue = "ConstraintsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The data set schema is shared by all of its tables, so this check keeps xs from
            ' receiving a second identical copy when several tables are serialized.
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
                        ' Only schemas of equal length go on to the byte comparison.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' The loop body is empty because ReadByte advances both streams inside
                            ' the condition itself.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Returns without touching xs when the bytes compared equal through
                            ' the end of s1.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Both memory streams are released on every exit path, including the early
                    ' return above.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Adds the data set schema so the namespace attribute above resolves during
            ' serialization.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class
