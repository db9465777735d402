Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Project_InfoRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Title() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.TitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.TitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property No_of_Joints() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.No_of_JointsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'No_of_Joints' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.No_of_JointsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Direction_Cosine() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.Direction_CosineColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Direction_Cosine' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.Direction_CosineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Restraints() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.RestraintsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Restraints' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.RestraintsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Condensation() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.CondensationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Condensation' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.CondensationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Constraints() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.ConstraintsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Constraints' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.ConstraintsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Scale() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.ScaleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Scale' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.ScaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property No_of_Material() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.No_of_MaterialColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'No_of_Material' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.No_of_MaterialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property No_of_Element() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.No_of_ElementColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'No_of_Element' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.No_of_ElementColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KGLOAD() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.KGLOADColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KGLOAD' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.KGLOADColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KGTYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.KGTYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KGTYPE' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.KGTYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KGFORM() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.KGFORMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KGFORM' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.KGFORMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KGCOND() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.KGCONDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KGCOND' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.KGCONDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KGCONDOpt() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.KGCONDOptColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KGCONDOpt' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.KGCONDOptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property s1() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.s1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's1' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.s1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL01_TITLE() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.SOL01_TITLEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL01_TITLE' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.SOL01_TITLEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL01_NLOAD() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.SOL01_NLOADColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL01_NLOAD' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.SOL01_NLOADColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL01_MAXELD() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.SOL01_MAXELDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL01_MAXELD' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.SOL01_MAXELDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property s4() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.s4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's4' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.s4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04_TITLE() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.SOL04_TITLEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04_TITLE' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.SOL04_TITLEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04_MAXELD() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.SOL04_MAXELDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04_MAXELD' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.SOL04_MAXELDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04_IPRINT() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.SOL04_IPRINTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04_IPRINT' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.SOL04_IPRINTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04_IWRITE() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.SOL04_IWRITEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04_IWRITE' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.SOL04_IWRITEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04_UNBAL() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.SOL04_UNBALColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04_UNBAL' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.SOL04_UNBALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04_UNBALOpt() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.SOL04_UNBALOptColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04_UNBALOpt' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.SOL04_UNBALOptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04_SPLIMIT() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Info.SOL04_SPLIMITColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04_SPLIMIT' in table 'Project_Info' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Info.SOL04_SPLIMITColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModelNull() As Boolean
            Return Me.IsNull(Me.tableProject_Info.ModelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModelNull()
            Me(Me.tableProject_Info.ModelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableProject_Info.TitleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTitleNull()
            Me(Me.tableProject_Info.TitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNo_of_JointsNull() As Boolean
            Return Me.IsNull(Me.tableProject_Info.No_of_JointsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNo_of_JointsNull()
            Me(Me.tableProject_Info.No_of_JointsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDirection_CosineNull() As Boolean
            Return Me.IsNull(Me.tableProject_Info.Direction_CosineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDirection_CosineNull()
            Me(Me.tableProject_Info.Direction_CosineColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRestraintsNull() As Boolean
            Return Me.IsNull(Me.tableProject_Info.RestraintsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRestraintsNull()
            Me(Me.tableProject_Info.RestraintsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCondensationNull() As Boolean
            Return Me.IsNull(Me.tableProject_Info.CondensationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCondensationNull()
            Me(Me.tableProject_Info.CondensationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConstraintsNull() As Boolean
            Return Me.IsNull(Me.tableProject_Info.ConstraintsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConstraintsNull()
            Me(Me.tableProject_Info.ConstraintsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScaleNull() As Boolean
            Return Me.IsNull(Me.tableProject_Info.ScaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScaleNull()
            Me(Me.tableProject_Info.ScaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNo_of_MaterialNull() As Boolean
            Return Me.IsNull(Me.tableProject_Info.No_of_MaterialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNo_of_MaterialNull()
            Me(Me.tableProject_Info.No_of_MaterialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNo_of_ElementNull() As Boolean
            Return Me.IsNull(Me.tableProject_Info.No_of_ElementColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNo_of_ElementNull()
            Me(Me.tableProject_Info.No_of_ElementColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKGLOADNull() As Boolean
            Return Me.IsNull(Me.tableProject_Info.KGLOADColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKGLOADNull()
            Me(Me.tableProject_Info.KGLOADColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKGTYPENull() As Boolean
            Return Me.IsNull(Me.tableProject_Info.KGTYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKGTYPENull()
            Me(Me.tableProject_Info.KGTYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKGFORMNull() As Boolean
            Return Me.IsNull(Me.tableProject_Info.KGFORMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKGFORMNull()
            Me(Me.tableProject_Info.KGFORMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKGCONDNull() As Boolean
            Return Me.IsNull(Me.tableProject_Info.KGCONDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKGCONDNull()
            Me(Me.tableProject_Info.KGCONDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKGCONDOptNull() As Boolean
            Return Me.IsNull(Me.tableProject_Info.KGCONDOptColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKGCONDOptNull()
            Me(Me.tableProject_Info.KGCONDOptColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iss1Null() As Boolean
            Return Me.IsNull(Me.tableProject_Info.s1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Sets1Null()
            Me(Me.tableProject_Info.s1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL01_TITLENull() As Boolean
            Return Me.IsNull(Me.tableProject_Info.SOL01_TITLEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL01_TITLENull()
            Me(Me.tableProject_Info.SOL01_TITLEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL01_NLOADNull() As Boolean
            Return Me.IsNull(Me.tableProject_Info.SOL01_NLOADColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL01_NLOADNull()
            Me(Me.tableProject_Info.SOL01_NLOADColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL01_MAXELDNull() As Boolean
            Return Me.IsNull(Me.tableProject_Info.SOL01_MAXELDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL01_MAXELDNull()
            Me(Me.tableProject_Info.SOL01_MAXELDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iss4Null() As Boolean
            Return Me.IsNull(Me.tableProject_Info.s4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Sets4Null()
            Me(Me.tableProject_Info.s4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04_TITLENull() As Boolean
            Return Me.IsNull(Me.tableProject_Info.SOL04_TITLEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04_TITLENull()
            Me(Me.tableProject_Info.SOL04_TITLEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04_MAXELDNull() As Boolean
            Return Me.IsNull(Me.tableProject_Info.SOL04_MAXELDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04_MAXELDNull()
            Me(Me.tableProject_Info.SOL04_MAXELDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04_IPRINTNull() As Boolean
            Return Me.IsNull(Me.tableProject_Info.SOL04_IPRINTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04_IPRINTNull()
            Me(Me.tableProject_Info.SOL04_IPRINTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04_IWRITENull() As Boolean
            Return Me.IsNull(Me.tableProject_Info.SOL04_IWRITEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04_IWRITENull()
            Me(Me.tableProject_Info.SOL04_IWRITEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04_UNBALNull() As Boolean
            Return Me.IsNull(Me.tableProject_Info.SOL04_UNBALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04_UNBALNull()
            Me(Me.tableProject_Info.SOL04_UNBALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04_UNBALOptNull() As Boolean
            Return Me.IsNull(Me.tableProject_Info.SOL04_UNBALOptColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04_UNBALOptNull()
            Me(Me.tableProject_Info.SOL04_UNBALOptColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04_SPLIMITNull() As Boolean
            Return Me.IsNull(Me.tableProject_Info.SOL04_SPLIMITColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04_SPLIMITNull()
            Me(Me.tableProject_Info.SOL04_SPLIMITColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSOL01_ElementRows() As SOL01_ElementRow()
            If (Me.Table.ChildRelations("{5E18527E-B257-4E4A-AA33-BDDD873737D9}") Is Nothing) Then
                Return New SOL01_ElementRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("{5E18527E-B257-4E4A-AA33-BDDD873737D9}")),SOL01_ElementRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSOL04_OutputOptRows() As SOL04_OutputOptRow()
            If (Me.Table.ChildRelations("{A1E4C06E-110B-4E52-884B-5BFB6E106023}") Is Nothing) Then
                Return New SOL04_OutputOptRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("{A1E4C06E-110B-4E52-884B-5BFB6E106023}")),SOL04_OutputOptRow())
            End If
        End Function
    End Class
    
End Class
