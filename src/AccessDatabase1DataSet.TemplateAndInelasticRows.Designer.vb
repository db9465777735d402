Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TemplateRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIyyNull() As Boolean
            Return Me.IsNull(Me.tableTemplate.IyyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIyyNull()
            Me(Me.tableTemplate.IyyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsANull() As Boolean
            Return Me.IsNull(Me.tableTemplate.AColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetANull()
            Me(Me.tableTemplate.AColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV1Null() As Boolean
            Return Me.IsNull(Me.tableTemplate.V1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV1Null()
            Me(Me.tableTemplate.V1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV2Null() As Boolean
            Return Me.IsNull(Me.tableTemplate.V2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV2Null()
            Me(Me.tableTemplate.V2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV3Null() As Boolean
            Return Me.IsNull(Me.tableTemplate.V3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV3Null()
            Me(Me.tableTemplate.V3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV4Null() As Boolean
            Return Me.IsNull(Me.tableTemplate.V4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV4Null()
            Me(Me.tableTemplate.V4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV5Null() As Boolean
            Return Me.IsNull(Me.tableTemplate.V5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV5Null()
            Me(Me.tableTemplate.V5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV6Null() As Boolean
            Return Me.IsNull(Me.tableTemplate.V6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV6Null()
            Me(Me.tableTemplate.V6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV7Null() As Boolean
            Return Me.IsNull(Me.tableTemplate.V7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV7Null()
            Me(Me.tableTemplate.V7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV8Null() As Boolean
            Return Me.IsNull(Me.tableTemplate.V8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV8Null()
            Me(Me.tableTemplate.V8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV9Null() As Boolean
            Return Me.IsNull(Me.tableTemplate.V9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV9Null()
            Me(Me.tableTemplate.V9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV10Null() As Boolean
            Return Me.IsNull(Me.tableTemplate.V10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV10Null()
            Me(Me.tableTemplate.V10Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class InelasticRow
        Inherits Global.System.Data.DataRow
        
        Private tableInelastic As InelasticDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableInelastic = CType(Me.Table,InelasticDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Inelastic_ID() As Integer
            Get
                Return CType(Me(Me.tableInelastic.Inelastic_IDColumn),Integer)
            End Get
            Set
                Me(Me.tableInelastic.Inelastic_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.Project_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project_Name' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.Project_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Template_Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.Template_TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Template_Type' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.Template_TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col_Num() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.Col_NumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col_Num' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.Col_NumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lp() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.LpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Lp' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.LpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Jn() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.JnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jn' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.JnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mn() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.MnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mn' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.MnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ju() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.JuColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ju' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.JuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mu() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.MuColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mu' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.MuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PRC() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.PRCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRC' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.PRCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EA() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.EAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EA' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.EAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property JG() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.JGColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JG' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.JGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Interaction() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.InteractionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Interaction' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.InteractionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property A0() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.A0Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A0' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.A0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property A1() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.A1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.A1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property A2() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.A2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.A2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property A3() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.A3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A3' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.A3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B0() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.B0Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'B0' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.B0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B1() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.B1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'B1' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.B1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B2() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.B2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'B2' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.B2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B3() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.B3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'B3' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.B3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PA1() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.PA1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PA1' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.PA1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PA2() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.PA2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PA2' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.PA2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PA3() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.PA3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PA3' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.PA3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PA4() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.PA4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PA4' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.PA4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PA5() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.PA5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PA5' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.PA5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PA6() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.PA6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PA6' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.PA6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PA7() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.PA7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PA7' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.PA7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PB1() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.PB1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PB1' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.PB1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PB2() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.PB2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PB2' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.PB2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PB3() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.PB3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PB3' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.PB3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PB4() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.PB4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PB4' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.PB4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PB5() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.PB5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PB5' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.PB5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PB6() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.PB6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PB6' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.PB6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PB7() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.PB7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PB7' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.PB7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M1() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.M1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'M1' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.M1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M2() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.M2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'M2' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.M2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M3() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.M3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'M3' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.M3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M4() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.M4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'M4' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.M4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M5() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.M5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'M5' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.M5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M6() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.M6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'M6' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.M6Column) = value
            End Set
        End Property
        
    End Class
    
End Class
