Option Strict Off
Option Explicit On

Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SOL04_OutputOptRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Output_IncreIUNIT() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_OutputOpt.SOL04Output_IncreIUNITColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Output_IncreIUNIT' in table 'SOL04_OutputOpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_OutputOpt.SOL04Output_IncreIUNITColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TempFileName() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_OutputOpt.TempFileNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TempFileName' in table 'SOL04_OutputOpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_OutputOpt.TempFileNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property READoption() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_OutputOpt.READoptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'READoption' in table 'SOL04_OutputOpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_OutputOpt.READoptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_InfoRow() As Project_InfoRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("{A1E4C06E-110B-4E52-884B-5BFB6E106023}")),Project_InfoRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("{A1E4C06E-110B-4E52-884B-5BFB6E106023}"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProject_NameNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_OutputOpt.Project_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProject_NameNull()
            Me(Me.tableSOL04_OutputOpt.Project_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Output_TYPENull() As Boolean
            Return Me.IsNull(Me.tableSOL04_OutputOpt.SOL04Output_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Output_TYPENull()
            Me(Me.tableSOL04_OutputOpt.SOL04Output_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Output_TYPEOptNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_OutputOpt.SOL04Output_TYPEOptColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Output_TYPEOptNull()
            Me(Me.tableSOL04_OutputOpt.SOL04Output_TYPEOptColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Output_NUMBNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_OutputOpt.SOL04Output_NUMBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Output_NUMBNull()
            Me(Me.tableSOL04_OutputOpt.SOL04Output_NUMBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Output_IUNITNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_OutputOpt.SOL04Output_IUNITColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Output_IUNITNull()
            Me(Me.tableSOL04_OutputOpt.SOL04Output_IUNITColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Output_IGENNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_OutputOpt.SOL04Output_IGENColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Output_IGENNull()
            Me(Me.tableSOL04_OutputOpt.SOL04Output_IGENColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Output_IncreNUMBNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_OutputOpt.SOL04Output_IncreNUMBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Output_IncreNUMBNull()
            Me(Me.tableSOL04_OutputOpt.SOL04Output_IncreNUMBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Output_IncreIUNITNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_OutputOpt.SOL04Output_IncreIUNITColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Output_IncreIUNITNull()
            Me(Me.tableSOL04_OutputOpt.SOL04Output_IncreIUNITColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTempFileNameNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_OutputOpt.TempFileNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTempFileNameNull()
            Me(Me.tableSOL04_OutputOpt.TempFileNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsREADoptionNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_OutputOpt.READoptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetREADoptionNull()
            Me(Me.tableSOL04_OutputOpt.READoptionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SOL04_FactorRow
        Inherits Global.System.Data.DataRow
        
        Private tableSOL04_Factor As SOL04_FactorDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSOL04_Factor = CType(Me.Table,SOL04_FactorDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableSOL04_Factor.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableSOL04_Factor.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Factor.Project_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project_Name' in table 'SOL04_Factor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Factor.Project_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Factor_STEP() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Factor.SOL04Factor_STEPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Factor_STEP' in table 'SOL04_Factor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Factor.SOL04Factor_STEPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Factor_FACTOR() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Factor.SOL04Factor_FACTORColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Factor_FACTOR' in table 'SOL04_Factor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Factor.SOL04Factor_FACTORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Factor_PMAX() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Factor.SOL04Factor_PMAXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Factor_PMAX' in table 'SOL04_Factor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Factor.SOL04Factor_PMAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Factor_DMAX() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Factor.SOL04Factor_DMAXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Factor_DMAX' in table 'SOL04_Factor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Factor.SOL04Factor_DMAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Factor_N() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Factor.SOL04Factor_NColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Factor_N' in table 'SOL04_Factor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Factor.SOL04Factor_NColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_InfoRow() As Project_InfoRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("{9B6CC0D7-F54E-4FDE-8915-94C730CEC07D}")),Project_InfoRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("{9B6CC0D7-F54E-4FDE-8915-94C730CEC07D}"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProject_NameNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_Factor.Project_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProject_NameNull()
            Me(Me.tableSOL04_Factor.Project_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Factor_STEPNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_Factor.SOL04Factor_STEPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Factor_STEPNull()
            Me(Me.tableSOL04_Factor.SOL04Factor_STEPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Factor_FACTORNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_Factor.SOL04Factor_FACTORColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Factor_FACTORNull()
            Me(Me.tableSOL04_Factor.SOL04Factor_FACTORColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Factor_PMAXNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_Factor.SOL04Factor_PMAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Factor_PMAXNull()
            Me(Me.tableSOL04_Factor.SOL04Factor_PMAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Factor_DMAXNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_Factor.SOL04Factor_DMAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Factor_DMAXNull()
            Me(Me.tableSOL04_Factor.SOL04Factor_DMAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Factor_NNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_Factor.SOL04Factor_NColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Factor_NNull()
            Me(Me.tableSOL04_Factor.SOL04Factor_NColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SOL04_JointRow
        Inherits Global.System.Data.DataRow
        
        Private tableSOL04_Joint As SOL04_JointDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSOL04_Joint = CType(Me.Table,SOL04_JointDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableSOL04_Joint.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableSOL04_Joint.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Joint.Project_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project_Name' in table 'SOL04_Joint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Joint.Project_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04_LOAD() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Joint.SOL04_LOADColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04_LOAD' in table 'SOL04_Joint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Joint.SOL04_LOADColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04_Joint_ID() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Joint.SOL04_Joint_IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04_Joint_ID' in table 'SOL04_Joint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Joint.SOL04_Joint_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04_IGEN() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Joint.SOL04_IGENColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04_IGEN' in table 'SOL04_Joint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Joint.SOL04_IGENColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04_IncreID() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Joint.SOL04_IncreIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04_IncreID' in table 'SOL04_Joint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Joint.SOL04_IncreIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04_DIR() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Joint.SOL04_DIRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04_DIR' in table 'SOL04_Joint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Joint.SOL04_DIRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04_DIROpt() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Joint.SOL04_DIROptColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04_DIROpt' in table 'SOL04_Joint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Joint.SOL04_DIROptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04_VALUE() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Joint.SOL04_VALUEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04_VALUE' in table 'SOL04_Joint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Joint.SOL04_VALUEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_InfoRow() As Project_InfoRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("{55D7135F-5FED-45D7-A922-DAC7D98E00FE}")),Project_InfoRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("{55D7135F-5FED-45D7-A922-DAC7D98E00FE}"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProject_NameNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_Joint.Project_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProject_NameNull()
            Me(Me.tableSOL04_Joint.Project_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04_LOADNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_Joint.SOL04_LOADColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04_LOADNull()
            Me(Me.tableSOL04_Joint.SOL04_LOADColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04_Joint_IDNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_Joint.SOL04_Joint_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04_Joint_IDNull()
            Me(Me.tableSOL04_Joint.SOL04_Joint_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04_IGENNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_Joint.SOL04_IGENColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04_IGENNull()
            Me(Me.tableSOL04_Joint.SOL04_IGENColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04_IncreIDNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_Joint.SOL04_IncreIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04_IncreIDNull()
            Me(Me.tableSOL04_Joint.SOL04_IncreIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04_DIRNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_Joint.SOL04_DIRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04_DIRNull()
            Me(Me.tableSOL04_Joint.SOL04_DIRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04_DIROptNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_Joint.SOL04_DIROptColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04_DIROptNull()
            Me(Me.tableSOL04_Joint.SOL04_DIROptColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04_VALUENull() As Boolean
            Return Me.IsNull(Me.tableSOL04_Joint.SOL04_VALUEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04_VALUENull()
            Me(Me.tableSOL04_Joint.SOL04_VALUEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class SOL04_ElementRow
        Inherits Global.System.Data.DataRow
        
        Private tableSOL04_Element As SOL04_ElementDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSOL04_Element = CType(Me.Table,SOL04_ElementDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableSOL04_Element.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableSOL04_Element.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Element.Project_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project_Name' in table 'SOL04_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Element.Project_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Ele_LOAD() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Element.SOL04Ele_LOADColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Ele_LOAD' in table 'SOL04_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Element.SOL04Ele_LOADColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Ele_IELE() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Element.SOL04Ele_IELEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Ele_IELE' in table 'SOL04_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Element.SOL04Ele_IELEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Ele_IGEN() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Element.SOL04Ele_IGENColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Ele_IGEN' in table 'SOL04_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Element.SOL04Ele_IGENColumn) = value
            End Set
        End Property
    End Class
    
End Class
