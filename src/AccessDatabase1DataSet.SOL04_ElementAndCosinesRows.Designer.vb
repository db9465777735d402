Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SOL04_ElementRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Ele_IncreIELE() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Element.SOL04Ele_IncreIELEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Ele_IncreIELE' in table 'SOL04_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Element.SOL04Ele_IncreIELEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Ele_TYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Element.SOL04Ele_TYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Ele_TYPE' in table 'SOL04_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Element.SOL04Ele_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Ele_TYPEOpt() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Element.SOL04Ele_TYPEOptColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Ele_TYPEOpt' in table 'SOL04_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Element.SOL04Ele_TYPEOptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Ele_DIR() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Element.SOL04Ele_DIRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Ele_DIR' in table 'SOL04_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Element.SOL04Ele_DIRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Ele_DIROpt() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Element.SOL04Ele_DIROptColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Ele_DIROpt' in table 'SOL04_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Element.SOL04Ele_DIROptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Ele_VALUE1() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Element.SOL04Ele_VALUE1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Ele_VALUE1' in table 'SOL04_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Element.SOL04Ele_VALUE1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Ele_VALUE2() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Element.SOL04Ele_VALUE2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Ele_VALUE2' in table 'SOL04_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Element.SOL04Ele_VALUE2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Ele_VALUE3() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Element.SOL04Ele_VALUE3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Ele_VALUE3' in table 'SOL04_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Element.SOL04Ele_VALUE3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Ele_VALUE4() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Element.SOL04Ele_VALUE4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Ele_VALUE4' in table 'SOL04_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Element.SOL04Ele_VALUE4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Ele_VALUE5() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Element.SOL04Ele_VALUE5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Ele_VALUE5' in table 'SOL04_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Element.SOL04Ele_VALUE5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Ele_VALUE6() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Element.SOL04Ele_VALUE6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Ele_VALUE6' in table 'SOL04_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Element.SOL04Ele_VALUE6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Ele_VALUE7() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Element.SOL04Ele_VALUE7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Ele_VALUE7' in table 'SOL04_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Element.SOL04Ele_VALUE7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Ele_VALUE8() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Element.SOL04Ele_VALUE8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Ele_VALUE8' in table 'SOL04_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Element.SOL04Ele_VALUE8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Ele_VALUE9() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Element.SOL04Ele_VALUE9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Ele_VALUE9' in table 'SOL04_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Element.SOL04Ele_VALUE9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Ele_VALUE10() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Element.SOL04Ele_VALUE10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Ele_VALUE10' in table 'SOL04_Element' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Element.SOL04Ele_VALUE10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Ele_VALUE11() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Element.SOL04Ele_VALUE11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Ele_VALUE11' in table 'SOL04_Element' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Element.SOL04Ele_VALUE11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Ele_VALUE12() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_Element.SOL04Ele_VALUE12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Ele_VALUE12' in table 'SOL04_Element' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_Element.SOL04Ele_VALUE12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_InfoRow() As Project_InfoRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("{7AEBDDAA-856F-4F34-BAE5-13E996709867}")),Project_InfoRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("{7AEBDDAA-856F-4F34-BAE5-13E996709867}"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProject_NameNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_Element.Project_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProject_NameNull()
            Me(Me.tableSOL04_Element.Project_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Ele_LOADNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_Element.SOL04Ele_LOADColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Ele_LOADNull()
            Me(Me.tableSOL04_Element.SOL04Ele_LOADColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Ele_IELENull() As Boolean
            Return Me.IsNull(Me.tableSOL04_Element.SOL04Ele_IELEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Ele_IELENull()
            Me(Me.tableSOL04_Element.SOL04Ele_IELEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Ele_IGENNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_Element.SOL04Ele_IGENColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Ele_IGENNull()
            Me(Me.tableSOL04_Element.SOL04Ele_IGENColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Ele_IncreIELENull() As Boolean
            Return Me.IsNull(Me.tableSOL04_Element.SOL04Ele_IncreIELEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Ele_IncreIELENull()
            Me(Me.tableSOL04_Element.SOL04Ele_IncreIELEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Ele_TYPENull() As Boolean
            Return Me.IsNull(Me.tableSOL04_Element.SOL04Ele_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Ele_TYPENull()
            Me(Me.tableSOL04_Element.SOL04Ele_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Ele_TYPEOptNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_Element.SOL04Ele_TYPEOptColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Ele_TYPEOptNull()
            Me(Me.tableSOL04_Element.SOL04Ele_TYPEOptColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Ele_DIRNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_Element.SOL04Ele_DIRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Ele_DIRNull()
            Me(Me.tableSOL04_Element.SOL04Ele_DIRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Ele_DIROptNull() As Boolean
            Return Me.IsNull(Me.tableSOL04_Element.SOL04Ele_DIROptColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Ele_DIROptNull()
            Me(Me.tableSOL04_Element.SOL04Ele_DIROptColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Ele_VALUE1Null() As Boolean
            Return Me.IsNull(Me.tableSOL04_Element.SOL04Ele_VALUE1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Ele_VALUE1Null()
            Me(Me.tableSOL04_Element.SOL04Ele_VALUE1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Ele_VALUE2Null() As Boolean
            Return Me.IsNull(Me.tableSOL04_Element.SOL04Ele_VALUE2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Ele_VALUE2Null()
            Me(Me.tableSOL04_Element.SOL04Ele_VALUE2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Ele_VALUE3Null() As Boolean
            Return Me.IsNull(Me.tableSOL04_Element.SOL04Ele_VALUE3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Ele_VALUE3Null()
            Me(Me.tableSOL04_Element.SOL04Ele_VALUE3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Ele_VALUE4Null() As Boolean
            Return Me.IsNull(Me.tableSOL04_Element.SOL04Ele_VALUE4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Ele_VALUE4Null()
            Me(Me.tableSOL04_Element.SOL04Ele_VALUE4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Ele_VALUE5Null() As Boolean
            Return Me.IsNull(Me.tableSOL04_Element.SOL04Ele_VALUE5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Ele_VALUE5Null()
            Me(Me.tableSOL04_Element.SOL04Ele_VALUE5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Ele_VALUE6Null() As Boolean
            Return Me.IsNull(Me.tableSOL04_Element.SOL04Ele_VALUE6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Ele_VALUE6Null()
            Me(Me.tableSOL04_Element.SOL04Ele_VALUE6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Ele_VALUE7Null() As Boolean
            Return Me.IsNull(Me.tableSOL04_Element.SOL04Ele_VALUE7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Ele_VALUE7Null()
            Me(Me.tableSOL04_Element.SOL04Ele_VALUE7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Ele_VALUE8Null() As Boolean
            Return Me.IsNull(Me.tableSOL04_Element.SOL04Ele_VALUE8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Ele_VALUE8Null()
            Me(Me.tableSOL04_Element.SOL04Ele_VALUE8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Ele_VALUE9Null() As Boolean
            Return Me.IsNull(Me.tableSOL04_Element.SOL04Ele_VALUE9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Ele_VALUE9Null()
            Me(Me.tableSOL04_Element.SOL04Ele_VALUE9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Ele_VALUE10Null() As Boolean
            Return Me.IsNull(Me.tableSOL04_Element.SOL04Ele_VALUE10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Ele_VALUE10Null()
            Me(Me.tableSOL04_Element.SOL04Ele_VALUE10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Ele_VALUE11Null() As Boolean
            Return Me.IsNull(Me.tableSOL04_Element.SOL04Ele_VALUE11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Ele_VALUE11Null()
            Me(Me.tableSOL04_Element.SOL04Ele_VALUE11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL04Ele_VALUE12Null() As Boolean
            Return Me.IsNull(Me.tableSOL04_Element.SOL04Ele_VALUE12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL04Ele_VALUE12Null()
            Me(Me.tableSOL04_Element.SOL04Ele_VALUE12Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CosinesRow
        Inherits Global.System.Data.DataRow
        
        Private tableCosines As CosinesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCosines = CType(Me.Table,CosinesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCosines.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCosines.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableCosines.Project_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project_Name' in table 'Cosines' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCosines.Project_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vxi() As String
            Get
                Try 
                    Return CType(Me(Me.tableCosines.VxiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vxi' in table 'Cosines' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCosines.VxiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vxj() As String
            Get
                Try 
                    Return CType(Me(Me.tableCosines.VxjColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vxj' in table 'Cosines' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCosines.VxjColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vxk() As String
            Get
                Try 
                    Return CType(Me(Me.tableCosines.VxkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vxk' in table 'Cosines' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCosines.VxkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vyi() As String
            Get
                Try 
                    Return CType(Me(Me.tableCosines.VyiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vyi' in table 'Cosines' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCosines.VyiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vyj() As String
            Get
                Try 
                    Return CType(Me(Me.tableCosines.VyjColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vyj' in table 'Cosines' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCosines.VyjColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vyk() As String
            Get
                Try 
                    Return CType(Me(Me.tableCosines.VykColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vyk' in table 'Cosines' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCosines.VykColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_InfoRow() As Project_InfoRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("{578BC8EB-6887-4B79-A855-9257A71E2DD0}")),Project_InfoRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("{578BC8EB-6887-4B79-A855-9257A71E2DD0}"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProject_NameNull() As Boolean
            Return Me.IsNull(Me.tableCosines.Project_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProject_NameNull()
            Me(Me.tableCosines.Project_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVxiNull() As Boolean
            Return Me.IsNull(Me.tableCosines.VxiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVxiNull()
            Me(Me.tableCosines.VxiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVxjNull() As Boolean
            Return Me.IsNull(Me.tableCosines.VxjColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVxjNull()
            Me(Me.tableCosines.VxjColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVxkNull() As Boolean
            Return Me.IsNull(Me.tableCosines.VxkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVxkNull()
            Me(Me.tableCosines.VxkColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
