Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CosinesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVyiNull() As Boolean
            Return Me.IsNull(Me.tableCosines.VyiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVyiNull()
            Me(Me.tableCosines.VyiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVyjNull() As Boolean
            Return Me.IsNull(Me.tableCosines.VyjColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVyjNull()
            Me(Me.tableCosines.VyjColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVykNull() As Boolean
            Return Me.IsNull(Me.tableCosines.VykColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVykNull()
            Me(Me.tableCosines.VykColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ConstraintsRow
        Inherits Global.System.Data.DataRow
        
        Private tableConstraints As ConstraintsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableConstraints = CType(Me.Table,ConstraintsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableConstraints.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableConstraints.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableConstraints.Project_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project_Name' in table 'Constraints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConstraints.Project_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ITYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tableConstraints.ITYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ITYPE' in table 'Constraints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConstraints.ITYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MASTER() As String
            Get
                Try 
                    Return CType(Me(Me.tableConstraints.MASTERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MASTER' in table 'Constraints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConstraints.MASTERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ISLAVE() As String
            Get
                Try 
                    Return CType(Me(Me.tableConstraints.ISLAVEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISLAVE' in table 'Constraints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConstraints.ISLAVEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Constraints_IGEN() As String
            Get
                Try 
                    Return CType(Me(Me.tableConstraints.Constraints_IGENColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Constraints_IGEN' in table 'Constraints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConstraints.Constraints_IGENColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Constraints_IncreID() As String
            Get
                Try 
                    Return CType(Me(Me.tableConstraints.Constraints_IncreIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Constraints_IncreID' in table 'Constraints' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConstraints.Constraints_IncreIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_InfoRow() As Project_InfoRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("{0DB90739-0C16-47BB-980E-9226B450C01F}")),Project_InfoRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("{0DB90739-0C16-47BB-980E-9226B450C01F}"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProject_NameNull() As Boolean
            Return Me.IsNull(Me.tableConstraints.Project_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProject_NameNull()
            Me(Me.tableConstraints.Project_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsITYPENull() As Boolean
            Return Me.IsNull(Me.tableConstraints.ITYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetITYPENull()
            Me(Me.tableConstraints.ITYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMASTERNull() As Boolean
            Return Me.IsNull(Me.tableConstraints.MASTERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMASTERNull()
            Me(Me.tableConstraints.MASTERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsISLAVENull() As Boolean
            Return Me.IsNull(Me.tableConstraints.ISLAVEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetISLAVENull()
            Me(Me.tableConstraints.ISLAVEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConstraints_IGENNull() As Boolean
            Return Me.IsNull(Me.tableConstraints.Constraints_IGENColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConstraints_IGENNull()
            Me(Me.tableConstraints.Constraints_IGENColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConstraints_IncreIDNull() As Boolean
            Return Me.IsNull(Me.tableConstraints.Constraints_IncreIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConstraints_IncreIDNull()
            Me(Me.tableConstraints.Constraints_IncreIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ElementRow
        Inherits Global.System.Data.DataRow
        
        Private tableElement As ElementDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableElement = CType(Me.Table,ElementDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Element_ID() As Integer
            Get
                Return CType(Me(Me.tableElement.Element_IDColumn),Integer)
            End Get
            Set
                Me(Me.tableElement.Element_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableElement.Project_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project_Name' in table 'Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElement.Project_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ELE_Num() As String
            Get
                Try 
                    Return CType(Me(Me.tableElement.ELE_NumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ELE_Num' in table 'Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElement.ELE_NumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Element_Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableElement.Element_TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Element_Type' in table 'Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElement.Element_TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Element_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableElement.Element_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Element_Name' in table 'Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElement.Element_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MAT_Num() As String
            Get
                Try 
                    Return CType(Me(Me.tableElement.MAT_NumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MAT_Num' in table 'Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElement.MAT_NumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value1() As String
            Get
                Try 
                    Return CType(Me(Me.tableElement.Value1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value1' in table 'Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElement.Value1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value2() As String
            Get
                Try 
                    Return CType(Me(Me.tableElement.Value2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value2' in table 'Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElement.Value2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value3() As String
            Get
                Try 
                    Return CType(Me(Me.tableElement.Value3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value3' in table 'Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElement.Value3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value4() As String
            Get
                Try 
                    Return CType(Me(Me.tableElement.Value4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value4' in table 'Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElement.Value4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value5() As String
            Get
                Try 
                    Return CType(Me(Me.tableElement.Value5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value5' in table 'Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElement.Value5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value6() As String
            Get
                Try 
                    Return CType(Me(Me.tableElement.Value6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value6' in table 'Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElement.Value6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value7() As String
            Get
                Try 
                    Return CType(Me(Me.tableElement.Value7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value7' in table 'Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElement.Value7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value8() As String
            Get
                Try 
                    Return CType(Me(Me.tableElement.Value8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value8' in table 'Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElement.Value8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value9() As String
            Get
                Try 
                    Return CType(Me(Me.tableElement.Value9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value9' in table 'Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElement.Value9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value10() As String
            Get
                Try 
                    Return CType(Me(Me.tableElement.Value10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value10' in table 'Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElement.Value10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value11() As String
            Get
                Try 
                    Return CType(Me(Me.tableElement.Value11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value11' in table 'Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElement.Value11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value12() As String
            Get
                Try 
                    Return CType(Me(Me.tableElement.Value12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value12' in table 'Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElement.Value12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value13() As String
            Get
                Try 
                    Return CType(Me(Me.tableElement.Value13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value13' in table 'Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElement.Value13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value14() As String
            Get
                Try 
                    Return CType(Me(Me.tableElement.Value14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value14' in table 'Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElement.Value14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value15() As String
            Get
                Try 
                    Return CType(Me(Me.tableElement.Value15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value15' in table 'Element' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElement.Value15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_InfoRow() As Project_InfoRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("{6B163596-FFE4-4523-BC49-F2EBFAD134D7}")),Project_InfoRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("{6B163596-FFE4-4523-BC49-F2EBFAD134D7}"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProject_NameNull() As Boolean
            Return Me.IsNull(Me.tableElement.Project_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProject_NameNull()
            Me(Me.tableElement.Project_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsELE_NumNull() As Boolean
            Return Me.IsNull(Me.tableElement.ELE_NumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetELE_NumNull()
            Me(Me.tableElement.ELE_NumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsElement_TypeNull() As Boolean
            Return Me.IsNull(Me.tableElement.Element_TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetElement_TypeNull()
            Me(Me.tableElement.Element_TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsElement_NameNull() As Boolean
            Return Me.IsNull(Me.tableElement.Element_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetElement_NameNull()
            Me(Me.tableElement.Element_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMAT_NumNull() As Boolean
            Return Me.IsNull(Me.tableElement.MAT_NumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMAT_NumNull()
            Me(Me.tableElement.MAT_NumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue1Null() As Boolean
            Return Me.IsNull(Me.tableElement.Value1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue1Null()
            Me(Me.tableElement.Value1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue2Null() As Boolean
            Return Me.IsNull(Me.tableElement.Value2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue2Null()
            Me(Me.tableElement.Value2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue3Null() As Boolean
            Return Me.IsNull(Me.tableElement.Value3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue3Null()
            Me(Me.tableElement.Value3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue4Null() As Boolean
            Return Me.IsNull(Me.tableElement.Value4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue4Null()
            Me(Me.tableElement.Value4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue5Null() As Boolean
            Return Me.IsNull(Me.tableElement.Value5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue5Null()
            Me(Me.tableElement.Value5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue6Null() As Boolean
            Return Me.IsNull(Me.tableElement.Value6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue6Null()
            Me(Me.tableElement.Value6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue7Null() As Boolean
            Return Me.IsNull(Me.tableElement.Value7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue7Null()
            Me(Me.tableElement.Value7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue8Null() As Boolean
            Return Me.IsNull(Me.tableElement.Value8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue8Null()
            Me(Me.tableElement.Value8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue9Null() As Boolean
            Return Me.IsNull(Me.tableElement.Value9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue9Null()
            Me(Me.tableElement.Value9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue10Null() As Boolean
            Return Me.IsNull(Me.tableElement.Value10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue10Null()
            Me(Me.tableElement.Value10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue11Null() As Boolean
            Return Me.IsNull(Me.tableElement.Value11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue11Null()
            Me(Me.tableElement.Value11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue12Null() As Boolean
            Return Me.IsNull(Me.tableElement.Value12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue12Null()
            Me(Me.tableElement.Value12Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue13Null() As Boolean
            Return Me.IsNull(Me.tableElement.Value13Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue13Null()
            Me(Me.tableElement.Value13Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue14Null() As Boolean
            Return Me.IsNull(Me.tableElement.Value14Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue14Null()
            Me(Me.tableElement.Value14Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue15Null() As Boolean
            Return Me.IsNull(Me.tableElement.Value15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue15Null()
            Me(Me.tableElement.Value15Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class MaterialRow
        Inherits Global.System.Data.DataRow
        
        Private tableMaterial As MaterialDataTable
        
    End Class
    
End Class
