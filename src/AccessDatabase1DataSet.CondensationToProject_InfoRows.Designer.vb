Option Strict Off
Option Explicit On

Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CondensationRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condensation_IncreID() As String
            Get
                Try 
                    Return CType(Me(Me.tableCondensation.Condensation_IncreIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Condensation_IncreID' in table 'Condensation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCondensation.Condensation_IncreIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_InfoRow() As Project_InfoRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("{6AB83A24-308C-4C52-9124-84174534E5CC}")),Project_InfoRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("{6AB83A24-308C-4C52-9124-84174534E5CC}"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProject_NameNull() As Boolean
            Return Me.IsNull(Me.tableCondensation.Project_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProject_NameNull()
            Me(Me.tableCondensation.Project_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondensation_IDNull() As Boolean
            Return Me.IsNull(Me.tableCondensation.Condensation_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondensation_IDNull()
            Me(Me.tableCondensation.Condensation_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondensation_ITXNull() As Boolean
            Return Me.IsNull(Me.tableCondensation.Condensation_ITXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondensation_ITXNull()
            Me(Me.tableCondensation.Condensation_ITXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondensation_ITYNull() As Boolean
            Return Me.IsNull(Me.tableCondensation.Condensation_ITYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondensation_ITYNull()
            Me(Me.tableCondensation.Condensation_ITYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondensation_ITZNull() As Boolean
            Return Me.IsNull(Me.tableCondensation.Condensation_ITZColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondensation_ITZNull()
            Me(Me.tableCondensation.Condensation_ITZColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondensation_IRXNull() As Boolean
            Return Me.IsNull(Me.tableCondensation.Condensation_IRXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondensation_IRXNull()
            Me(Me.tableCondensation.Condensation_IRXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondensation_IRYNull() As Boolean
            Return Me.IsNull(Me.tableCondensation.Condensation_IRYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondensation_IRYNull()
            Me(Me.tableCondensation.Condensation_IRYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondensation_IRZNull() As Boolean
            Return Me.IsNull(Me.tableCondensation.Condensation_IRZColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondensation_IRZNull()
            Me(Me.tableCondensation.Condensation_IRZColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondensation_IGENNull() As Boolean
            Return Me.IsNull(Me.tableCondensation.Condensation_IGENColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondensation_IGENNull()
            Me(Me.tableCondensation.Condensation_IGENColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondensation_IncreIDNull() As Boolean
            Return Me.IsNull(Me.tableCondensation.Condensation_IncreIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondensation_IncreIDNull()
            Me(Me.tableCondensation.Condensation_IncreIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CoordinatesRow
        Inherits Global.System.Data.DataRow
        
        Private tableCoordinates As CoordinatesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCoordinates = CType(Me.Table,CoordinatesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCoordinates.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCoordinates.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableCoordinates.Project_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project_Name' in table 'Coordinates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoordinates.Project_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Joint_ID() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCoordinates.Joint_IDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Joint_ID' in table 'Coordinates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoordinates.Joint_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property X() As String
            Get
                Try 
                    Return CType(Me(Me.tableCoordinates.XColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'X' in table 'Coordinates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoordinates.XColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y() As String
            Get
                Try 
                    Return CType(Me(Me.tableCoordinates.YColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y' in table 'Coordinates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoordinates.YColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Z() As String
            Get
                Try 
                    Return CType(Me(Me.tableCoordinates.ZColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z' in table 'Coordinates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoordinates.ZColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ICOS() As String
            Get
                Try 
                    Return CType(Me(Me.tableCoordinates.ICOSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ICOS' in table 'Coordinates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoordinates.ICOSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IGEN() As String
            Get
                Try 
                    Return CType(Me(Me.tableCoordinates.IGENColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IGEN' in table 'Coordinates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoordinates.IGENColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IncreID() As String
            Get
                Try 
                    Return CType(Me(Me.tableCoordinates.IncreIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IncreID' in table 'Coordinates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoordinates.IncreIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IncreX() As String
            Get
                Try 
                    Return CType(Me(Me.tableCoordinates.IncreXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IncreX' in table 'Coordinates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoordinates.IncreXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IncreY() As String
            Get
                Try 
                    Return CType(Me(Me.tableCoordinates.IncreYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IncreY' in table 'Coordinates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoordinates.IncreYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IncreZ() As String
            Get
                Try 
                    Return CType(Me(Me.tableCoordinates.IncreZColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IncreZ' in table 'Coordinates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoordinates.IncreZColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_InfoRow() As Project_InfoRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("{7B72762A-1A10-4CC3-A954-E9E604C64893}")),Project_InfoRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("{7B72762A-1A10-4CC3-A954-E9E604C64893}"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProject_NameNull() As Boolean
            Return Me.IsNull(Me.tableCoordinates.Project_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProject_NameNull()
            Me(Me.tableCoordinates.Project_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsJoint_IDNull() As Boolean
            Return Me.IsNull(Me.tableCoordinates.Joint_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetJoint_IDNull()
            Me(Me.tableCoordinates.Joint_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsXNull() As Boolean
            Return Me.IsNull(Me.tableCoordinates.XColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetXNull()
            Me(Me.tableCoordinates.XColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsYNull() As Boolean
            Return Me.IsNull(Me.tableCoordinates.YColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetYNull()
            Me(Me.tableCoordinates.YColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsZNull() As Boolean
            Return Me.IsNull(Me.tableCoordinates.ZColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetZNull()
            Me(Me.tableCoordinates.ZColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsICOSNull() As Boolean
            Return Me.IsNull(Me.tableCoordinates.ICOSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetICOSNull()
            Me(Me.tableCoordinates.ICOSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIGENNull() As Boolean
            Return Me.IsNull(Me.tableCoordinates.IGENColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIGENNull()
            Me(Me.tableCoordinates.IGENColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIncreIDNull() As Boolean
            Return Me.IsNull(Me.tableCoordinates.IncreIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIncreIDNull()
            Me(Me.tableCoordinates.IncreIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIncreXNull() As Boolean
            Return Me.IsNull(Me.tableCoordinates.IncreXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIncreXNull()
            Me(Me.tableCoordinates.IncreXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIncreYNull() As Boolean
            Return Me.IsNull(Me.tableCoordinates.IncreYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIncreYNull()
            Me(Me.tableCoordinates.IncreYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIncreZNull() As Boolean
            Return Me.IsNull(Me.tableCoordinates.IncreZColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIncreZNull()
            Me(Me.tableCoordinates.IncreZColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Material_IREVRow
        Inherits Global.System.Data.DataRow
        
        Private tableMaterial_IREV As Material_IREVDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMaterial_IREV = CType(Me.Table,Material_IREVDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Axial_ID() As Integer
            Get
                Return CType(Me(Me.tableMaterial_IREV.Axial_IDColumn),Integer)
            End Get
            Set
                Me(Me.tableMaterial_IREV.Axial_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableMaterial_IREV.Project_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project_Name' in table 'Material_IREV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial_IREV.Project_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Material_Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableMaterial_IREV.Material_TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Material_Type' in table 'Material_IREV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial_IREV.Material_TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MAT_Num() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMaterial_IREV.MAT_NumColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MAT_Num' in table 'Material_IREV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial_IREV.MAT_NumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AxialLoadCaseNum() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMaterial_IREV.AxialLoadCaseNumColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AxialLoadCaseNum' in table 'Material_IREV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial_IREV.AxialLoadCaseNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AxialLoad() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMaterial_IREV.AxialLoadColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AxialLoad' in table 'Material_IREV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial_IREV.AxialLoadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ControlPoint() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMaterial_IREV.ControlPointColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ControlPoint' in table 'Material_IREV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial_IREV.ControlPointColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MOM_Value() As String
            Get
                Try 
                    Return CType(Me(Me.tableMaterial_IREV.MOM_ValueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MOM_Value' in table 'Material_IREV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial_IREV.MOM_ValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CUR_Value() As String
            Get
                Try 
                    Return CType(Me(Me.tableMaterial_IREV.CUR_ValueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CUR_Value' in table 'Material_IREV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial_IREV.CUR_ValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaterialRow() As MaterialRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Project_Info_Material_IREV")),MaterialRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Project_Info_Material_IREV"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProject_NameNull() As Boolean
            Return Me.IsNull(Me.tableMaterial_IREV.Project_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProject_NameNull()
            Me(Me.tableMaterial_IREV.Project_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaterial_TypeNull() As Boolean
            Return Me.IsNull(Me.tableMaterial_IREV.Material_TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaterial_TypeNull()
            Me(Me.tableMaterial_IREV.Material_TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMAT_NumNull() As Boolean
            Return Me.IsNull(Me.tableMaterial_IREV.MAT_NumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMAT_NumNull()
            Me(Me.tableMaterial_IREV.MAT_NumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAxialLoadCaseNumNull() As Boolean
            Return Me.IsNull(Me.tableMaterial_IREV.AxialLoadCaseNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAxialLoadCaseNumNull()
            Me(Me.tableMaterial_IREV.AxialLoadCaseNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAxialLoadNull() As Boolean
            Return Me.IsNull(Me.tableMaterial_IREV.AxialLoadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAxialLoadNull()
            Me(Me.tableMaterial_IREV.AxialLoadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsControlPointNull() As Boolean
            Return Me.IsNull(Me.tableMaterial_IREV.ControlPointColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetControlPointNull()
            Me(Me.tableMaterial_IREV.ControlPointColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMOM_ValueNull() As Boolean
            Return Me.IsNull(Me.tableMaterial_IREV.MOM_ValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMOM_ValueNull()
            Me(Me.tableMaterial_IREV.MOM_ValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCUR_ValueNull() As Boolean
            Return Me.IsNull(Me.tableMaterial_IREV.CUR_ValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCUR_ValueNull()
            Me(Me.tableMaterial_IREV.CUR_ValueColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Project_InfoRow
        Inherits Global.System.Data.DataRow
        
        Private tableProject_Info As Project_InfoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProject_Info = CType(Me.Table,Project_InfoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_Name() As String
            Get
                Return CType(Me(Me.tableProject_Info.Project_NameColumn),String)
            End Get
            Set
                Me(Me.tableProject_Info.Project_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Model() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.ModelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Model' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.ModelColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
