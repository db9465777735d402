Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SOL01_ElementRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Element.Project_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project_Name' in table 'SOL01_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Element.Project_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL01Ele_LOAD() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Element.SOL01Ele_LOADColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL01Ele_LOAD' in table 'SOL01_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Element.SOL01Ele_LOADColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL01Ele_IELE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Element.SOL01Ele_IELEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL01Ele_IELE' in table 'SOL01_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Element.SOL01Ele_IELEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL01Ele_IGEN() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Element.SOL01Ele_IGENColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL01Ele_IGEN' in table 'SOL01_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Element.SOL01Ele_IGENColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Incre_IELE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Element.Incre_IELEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Incre_IELE' in table 'SOL01_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Element.Incre_IELEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL01Ele_TYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Element.SOL01Ele_TYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL01Ele_TYPE' in table 'SOL01_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Element.SOL01Ele_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TYPEOpt() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Element.TYPEOptColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TYPEOpt' in table 'SOL01_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Element.TYPEOptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL01Ele_DIR() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Element.SOL01Ele_DIRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL01Ele_DIR' in table 'SOL01_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Element.SOL01Ele_DIRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DIROpt() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Element.DIROptColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DIROpt' in table 'SOL01_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Element.DIROptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VALUE1() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Element.VALUE1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VALUE1' in table 'SOL01_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Element.VALUE1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VALUE2() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Element.VALUE2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VALUE2' in table 'SOL01_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Element.VALUE2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VALUE3() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Element.VALUE3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VALUE3' in table 'SOL01_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Element.VALUE3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VALUE4() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Element.VALUE4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VALUE4' in table 'SOL01_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Element.VALUE4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VALUE5() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Element.VALUE5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VALUE5' in table 'SOL01_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Element.VALUE5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VALUE6() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Element.VALUE6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VALUE6' in table 'SOL01_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Element.VALUE6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VALUE7() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Element.VALUE7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VALUE7' in table 'SOL01_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Element.VALUE7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VALUE8() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Element.VALUE8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VALUE8' in table 'SOL01_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Element.VALUE8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VALUE9() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Element.VALUE9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VALUE9' in table 'SOL01_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Element.VALUE9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VALUE10() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Element.VALUE10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VALUE10' in table 'SOL01_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Element.VALUE10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VALUE11() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Element.VALUE11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VALUE11' in table 'SOL01_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Element.VALUE11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VALUE12() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Element.VALUE12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VALUE12' in table 'SOL01_Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Element.VALUE12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_InfoRow() As Project_InfoRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("{5E18527E-B257-4E4A-AA33-BDDD873737D9}")),Project_InfoRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("{5E18527E-B257-4E4A-AA33-BDDD873737D9}"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProject_NameNull() As Boolean
            Return Me.IsNull(Me.tableSOL01_Element.Project_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProject_NameNull()
            Me(Me.tableSOL01_Element.Project_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL01Ele_LOADNull() As Boolean
            Return Me.IsNull(Me.tableSOL01_Element.SOL01Ele_LOADColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL01Ele_LOADNull()
            Me(Me.tableSOL01_Element.SOL01Ele_LOADColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL01Ele_IELENull() As Boolean
            Return Me.IsNull(Me.tableSOL01_Element.SOL01Ele_IELEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL01Ele_IELENull()
            Me(Me.tableSOL01_Element.SOL01Ele_IELEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL01Ele_IGENNull() As Boolean
            Return Me.IsNull(Me.tableSOL01_Element.SOL01Ele_IGENColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL01Ele_IGENNull()
            Me(Me.tableSOL01_Element.SOL01Ele_IGENColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIncre_IELENull() As Boolean
            Return Me.IsNull(Me.tableSOL01_Element.Incre_IELEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIncre_IELENull()
            Me(Me.tableSOL01_Element.Incre_IELEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL01Ele_TYPENull() As Boolean
            Return Me.IsNull(Me.tableSOL01_Element.SOL01Ele_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL01Ele_TYPENull()
            Me(Me.tableSOL01_Element.SOL01Ele_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTYPEOptNull() As Boolean
            Return Me.IsNull(Me.tableSOL01_Element.TYPEOptColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTYPEOptNull()
            Me(Me.tableSOL01_Element.TYPEOptColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOL01Ele_DIRNull() As Boolean
            Return Me.IsNull(Me.tableSOL01_Element.SOL01Ele_DIRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOL01Ele_DIRNull()
            Me(Me.tableSOL01_Element.SOL01Ele_DIRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDIROptNull() As Boolean
            Return Me.IsNull(Me.tableSOL01_Element.DIROptColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDIROptNull()
            Me(Me.tableSOL01_Element.DIROptColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVALUE1Null() As Boolean
            Return Me.IsNull(Me.tableSOL01_Element.VALUE1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVALUE1Null()
            Me(Me.tableSOL01_Element.VALUE1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVALUE2Null() As Boolean
            Return Me.IsNull(Me.tableSOL01_Element.VALUE2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVALUE2Null()
            Me(Me.tableSOL01_Element.VALUE2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVALUE3Null() As Boolean
            Return Me.IsNull(Me.tableSOL01_Element.VALUE3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVALUE3Null()
            Me(Me.tableSOL01_Element.VALUE3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVALUE4Null() As Boolean
            Return Me.IsNull(Me.tableSOL01_Element.VALUE4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVALUE4Null()
            Me(Me.tableSOL01_Element.VALUE4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVALUE5Null() As Boolean
            Return Me.IsNull(Me.tableSOL01_Element.VALUE5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVALUE5Null()
            Me(Me.tableSOL01_Element.VALUE5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVALUE6Null() As Boolean
            Return Me.IsNull(Me.tableSOL01_Element.VALUE6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVALUE6Null()
            Me(Me.tableSOL01_Element.VALUE6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVALUE7Null() As Boolean
            Return Me.IsNull(Me.tableSOL01_Element.VALUE7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVALUE7Null()
            Me(Me.tableSOL01_Element.VALUE7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVALUE8Null() As Boolean
            Return Me.IsNull(Me.tableSOL01_Element.VALUE8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVALUE8Null()
            Me(Me.tableSOL01_Element.VALUE8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVALUE9Null() As Boolean
            Return Me.IsNull(Me.tableSOL01_Element.VALUE9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVALUE9Null()
            Me(Me.tableSOL01_Element.VALUE9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVALUE10Null() As Boolean
            Return Me.IsNull(Me.tableSOL01_Element.VALUE10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVALUE10Null()
            Me(Me.tableSOL01_Element.VALUE10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVALUE11Null() As Boolean
            Return Me.IsNull(Me.tableSOL01_Element.VALUE11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVALUE11Null()
            Me(Me.tableSOL01_Element.VALUE11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVALUE12Null() As Boolean
            Return Me.IsNull(Me.tableSOL01_Element.VALUE12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVALUE12Null()
            Me(Me.tableSOL01_Element.VALUE12Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class SOL04_OutputOptRow
        Inherits Global.System.Data.DataRow
        
        Private tableSOL04_OutputOpt As SOL04_OutputOptDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSOL04_OutputOpt = CType(Me.Table,SOL04_OutputOptDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableSOL04_OutputOpt.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableSOL04_OutputOpt.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_OutputOpt.Project_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project_Name' in table 'SOL04_OutputOpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_OutputOpt.Project_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Output_TYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_OutputOpt.SOL04Output_TYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Output_TYPE' in table 'SOL04_OutputOpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_OutputOpt.SOL04Output_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Output_TYPEOpt() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_OutputOpt.SOL04Output_TYPEOptColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Output_TYPEOpt' in table 'SOL04_OutputOpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_OutputOpt.SOL04Output_TYPEOptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Output_NUMB() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_OutputOpt.SOL04Output_NUMBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Output_NUMB' in table 'SOL04_OutputOpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_OutputOpt.SOL04Output_NUMBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Output_IUNIT() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_OutputOpt.SOL04Output_IUNITColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Output_IUNIT' in table 'SOL04_OutputOpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_OutputOpt.SOL04Output_IUNITColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Output_IGEN() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_OutputOpt.SOL04Output_IGENColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Output_IGEN' in table 'SOL04_OutputOpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_OutputOpt.SOL04Output_IGENColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOL04Output_IncreNUMB() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL04_OutputOpt.SOL04Output_IncreNUMBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOL04Output_IncreNUMB' in table 'SOL04_OutputOpt' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL04_OutputOpt.SOL04Output_IncreNUMBColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
