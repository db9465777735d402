Option Strict Off
Option Explicit On

Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class test333Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MX() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest333.MXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MX' in table 'test333' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest333.MXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest333.MYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MY' in table 'test333' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest333.MYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MZ() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest333.MZColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MZ' in table 'test333' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest333.MZColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFXNull() As Boolean
            Return Me.IsNull(Me.tabletest333.FXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFXNull()
            Me(Me.tabletest333.FXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFYNull() As Boolean
            Return Me.IsNull(Me.tabletest333.FYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFYNull()
            Me(Me.tabletest333.FYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFZNull() As Boolean
            Return Me.IsNull(Me.tabletest333.FZColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFZNull()
            Me(Me.tabletest333.FZColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMXNull() As Boolean
            Return Me.IsNull(Me.tabletest333.MXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMXNull()
            Me(Me.tabletest333.MXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMYNull() As Boolean
            Return Me.IsNull(Me.tabletest333.MYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMYNull()
            Me(Me.tabletest333.MYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMZNull() As Boolean
            Return Me.IsNull(Me.tabletest333.MZColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMZNull()
            Me(Me.tabletest333.MZColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Material_AxialRow
        Inherits Global.System.Data.DataRow
        
        Private tableMaterial_Axial As Material_AxialDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMaterial_Axial = CType(Me.Table,Material_AxialDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Axial_Load() As String
            Get
                Try 
                    Return CType(Me(Me.tableMaterial_Axial.Axial_LoadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Axial Load' in table 'Material_Axial' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial_Axial.Axial_LoadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property val() As String
            Get
                Try 
                    Return CType(Me(Me.tableMaterial_Axial.valColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'val' in table 'Material_Axial' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial_Axial.valColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAxial_LoadNull() As Boolean
            Return Me.IsNull(Me.tableMaterial_Axial.Axial_LoadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAxial_LoadNull()
            Me(Me.tableMaterial_Axial.Axial_LoadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsvalNull() As Boolean
            Return Me.IsNull(Me.tableMaterial_Axial.valColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetvalNull()
            Me(Me.tableMaterial_Axial.valColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Material_MOMRow
        Inherits Global.System.Data.DataRow
        
        Private tableMaterial_MOM As Material_MOMDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMaterial_MOM = CType(Me.Table,Material_MOMDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AxialLoad() As String
            Get
                Try 
                    Return CType(Me(Me.tableMaterial_MOM.AxialLoadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AxialLoad' in table 'Material_MOM' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial_MOM.AxialLoadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ControlPoint() As String
            Get
                Try 
                    Return CType(Me(Me.tableMaterial_MOM.ControlPointColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ControlPoint' in table 'Material_MOM' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial_MOM.ControlPointColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MOM_Value() As String
            Get
                Try 
                    Return CType(Me(Me.tableMaterial_MOM.MOM_ValueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MOM_Value' in table 'Material_MOM' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial_MOM.MOM_ValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CUR_Value() As String
            Get
                Try 
                    Return CType(Me(Me.tableMaterial_MOM.CUR_ValueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CUR_Value' in table 'Material_MOM' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial_MOM.CUR_ValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAxialLoadNull() As Boolean
            Return Me.IsNull(Me.tableMaterial_MOM.AxialLoadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAxialLoadNull()
            Me(Me.tableMaterial_MOM.AxialLoadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsControlPointNull() As Boolean
            Return Me.IsNull(Me.tableMaterial_MOM.ControlPointColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetControlPointNull()
            Me(Me.tableMaterial_MOM.ControlPointColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMOM_ValueNull() As Boolean
            Return Me.IsNull(Me.tableMaterial_MOM.MOM_ValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMOM_ValueNull()
            Me(Me.tableMaterial_MOM.MOM_ValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCUR_ValueNull() As Boolean
            Return Me.IsNull(Me.tableMaterial_MOM.CUR_ValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCUR_ValueNull()
            Me(Me.tableMaterial_MOM.CUR_ValueColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class RestraintsRow
        Inherits Global.System.Data.DataRow
        
        Private tableRestraints As RestraintsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRestraints = CType(Me.Table,RestraintsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableRestraints.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableRestraints.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableRestraints.Project_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project_Name' in table 'Restraints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRestraints.Project_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Restraints_ID() As Short
            Get
                Try 
                    Return CType(Me(Me.tableRestraints.Restraints_IDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Restraints_ID' in table 'Restraints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRestraints.Restraints_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ITX() As String
            Get
                Try 
                    Return CType(Me(Me.tableRestraints.ITXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ITX' in table 'Restraints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRestraints.ITXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ITY() As String
            Get
                Try 
                    Return CType(Me(Me.tableRestraints.ITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ITY' in table 'Restraints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRestraints.ITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ITZ() As String
            Get
                Try 
                    Return CType(Me(Me.tableRestraints.ITZColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ITZ' in table 'Restraints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRestraints.ITZColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IRX() As String
            Get
                Try 
                    Return CType(Me(Me.tableRestraints.IRXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IRX' in table 'Restraints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRestraints.IRXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IRY() As String
            Get
                Try 
                    Return CType(Me(Me.tableRestraints.IRYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IRY' in table 'Restraints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRestraints.IRYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IRZ() As String
            Get
                Try 
                    Return CType(Me(Me.tableRestraints.IRZColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IRZ' in table 'Restraints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRestraints.IRZColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Restraints_IGEN() As String
            Get
                Try 
                    Return CType(Me(Me.tableRestraints.Restraints_IGENColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Restraints_IGEN' in table 'Restraints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRestraints.Restraints_IGENColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Restraints_IncreID() As String
            Get
                Try 
                    Return CType(Me(Me.tableRestraints.Restraints_IncreIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Restraints_IncreID' in table 'Restraints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRestraints.Restraints_IncreIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_InfoRow() As Project_InfoRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("{B5DD33F4-90B0-46E5-AF0C-4495803ABF67}")),Project_InfoRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("{B5DD33F4-90B0-46E5-AF0C-4495803ABF67}"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProject_NameNull() As Boolean
            Return Me.IsNull(Me.tableRestraints.Project_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProject_NameNull()
            Me(Me.tableRestraints.Project_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRestraints_IDNull() As Boolean
            Return Me.IsNull(Me.tableRestraints.Restraints_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRestraints_IDNull()
            Me(Me.tableRestraints.Restraints_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsITXNull() As Boolean
            Return Me.IsNull(Me.tableRestraints.ITXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetITXNull()
            Me(Me.tableRestraints.ITXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsITYNull() As Boolean
            Return Me.IsNull(Me.tableRestraints.ITYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetITYNull()
            Me(Me.tableRestraints.ITYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsITZNull() As Boolean
            Return Me.IsNull(Me.tableRestraints.ITZColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetITZNull()
            Me(Me.tableRestraints.ITZColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIRXNull() As Boolean
            Return Me.IsNull(Me.tableRestraints.IRXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIRXNull()
            Me(Me.tableRestraints.IRXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIRYNull() As Boolean
            Return Me.IsNull(Me.tableRestraints.IRYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIRYNull()
            Me(Me.tableRestraints.IRYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIRZNull() As Boolean
            Return Me.IsNull(Me.tableRestraints.IRZColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIRZNull()
            Me(Me.tableRestraints.IRZColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRestraints_IGENNull() As Boolean
            Return Me.IsNull(Me.tableRestraints.Restraints_IGENColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRestraints_IGENNull()
            Me(Me.tableRestraints.Restraints_IGENColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRestraints_IncreIDNull() As Boolean
            Return Me.IsNull(Me.tableRestraints.Restraints_IncreIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRestraints_IncreIDNull()
            Me(Me.tableRestraints.Restraints_IncreIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CondensationRow
        Inherits Global.System.Data.DataRow
        
        Private tableCondensation As CondensationDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCondensation = CType(Me.Table,CondensationDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCondensation.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCondensation.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableCondensation.Project_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project_Name' in table 'Condensation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCondensation.Project_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condensation_ID() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCondensation.Condensation_IDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Condensation_ID' in table 'Condensation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCondensation.Condensation_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condensation_ITX() As String
            Get
                Try 
                    Return CType(Me(Me.tableCondensation.Condensation_ITXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Condensation_ITX' in table 'Condensation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCondensation.Condensation_ITXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condensation_ITY() As String
            Get
                Try 
                    Return CType(Me(Me.tableCondensation.Condensation_ITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Condensation_ITY' in table 'Condensation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCondensation.Condensation_ITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condensation_ITZ() As String
            Get
                Try 
                    Return CType(Me(Me.tableCondensation.Condensation_ITZColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Condensation_ITZ' in table 'Condensation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCondensation.Condensation_ITZColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condensation_IRX() As String
            Get
                Try 
                    Return CType(Me(Me.tableCondensation.Condensation_IRXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Condensation_IRX' in table 'Condensation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCondensation.Condensation_IRXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condensation_IRY() As String
            Get
                Try 
                    Return CType(Me(Me.tableCondensation.Condensation_IRYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Condensation_IRY' in table 'Condensation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCondensation.Condensation_IRYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condensation_IRZ() As String
            Get
                Try 
                    Return CType(Me(Me.tableCondensation.Condensation_IRZColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Condensation_IRZ' in table 'Condensation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCondensation.Condensation_IRZColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condensation_IGEN() As String
            Get
                Try 
                    Return CType(Me(Me.tableCondensation.Condensation_IGENColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Condensation_IGEN' in table 'Condensation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCondensation.Condensation_IGENColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
