Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class test222Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property c5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest222.c5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c5' in table 'test222' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest222.c5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property c6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest222.c6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c6' in table 'test222' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest222.c6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property c7() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest222.c7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c7' in table 'test222' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest222.c7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property c8() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest222.c8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c8' in table 'test222' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest222.c8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property c9() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest222.c9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c9' in table 'test222' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest222.c9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property c10() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest222.c10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c10' in table 'test222' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest222.c10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property c11() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest222.c11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c11' in table 'test222' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest222.c11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property c12() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest222.c12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c12' in table 'test222' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest222.c12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property c13() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest222.c13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c13' in table 'test222' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest222.c13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property c14() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest222.c14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c14' in table 'test222' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest222.c14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property c15() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest222.c15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c15' in table 'test222' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest222.c15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property c16() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest222.c16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c16' in table 'test222' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest222.c16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property c17() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest222.c17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c17' in table 'test222' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest222.c17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property c18() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest222.c18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c18' in table 'test222' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest222.c18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property c19() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest222.c19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c19' in table 'test222' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest222.c19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property c20() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest222.c20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c20' in table 'test222' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest222.c20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property c21() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest222.c21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c21' in table 'test222' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest222.c21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property c22() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest222.c22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c22' in table 'test222' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest222.c22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property c23() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest222.c23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c23' in table 'test222' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest222.c23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property c24() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest222.c24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c24' in table 'test222' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest222.c24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property c25() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest222.c25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c25' in table 'test222' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest222.c25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property c26() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest222.c26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c26' in table 'test222' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest222.c26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isc1Null() As Boolean
            Return Me.IsNull(Me.tabletest222.c1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setc1Null()
            Me(Me.tabletest222.c1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isc2Null() As Boolean
            Return Me.IsNull(Me.tabletest222.c2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setc2Null()
            Me(Me.tabletest222.c2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isc3Null() As Boolean
            Return Me.IsNull(Me.tabletest222.c3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setc3Null()
            Me(Me.tabletest222.c3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isc4Null() As Boolean
            Return Me.IsNull(Me.tabletest222.c4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setc4Null()
            Me(Me.tabletest222.c4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isc5Null() As Boolean
            Return Me.IsNull(Me.tabletest222.c5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setc5Null()
            Me(Me.tabletest222.c5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isc6Null() As Boolean
            Return Me.IsNull(Me.tabletest222.c6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setc6Null()
            Me(Me.tabletest222.c6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isc7Null() As Boolean
            Return Me.IsNull(Me.tabletest222.c7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setc7Null()
            Me(Me.tabletest222.c7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isc8Null() As Boolean
            Return Me.IsNull(Me.tabletest222.c8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setc8Null()
            Me(Me.tabletest222.c8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isc9Null() As Boolean
            Return Me.IsNull(Me.tabletest222.c9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setc9Null()
            Me(Me.tabletest222.c9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isc10Null() As Boolean
            Return Me.IsNull(Me.tabletest222.c10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setc10Null()
            Me(Me.tabletest222.c10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isc11Null() As Boolean
            Return Me.IsNull(Me.tabletest222.c11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setc11Null()
            Me(Me.tabletest222.c11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isc12Null() As Boolean
            Return Me.IsNull(Me.tabletest222.c12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setc12Null()
            Me(Me.tabletest222.c12Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isc13Null() As Boolean
            Return Me.IsNull(Me.tabletest222.c13Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setc13Null()
            Me(Me.tabletest222.c13Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isc14Null() As Boolean
            Return Me.IsNull(Me.tabletest222.c14Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setc14Null()
            Me(Me.tabletest222.c14Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isc15Null() As Boolean
            Return Me.IsNull(Me.tabletest222.c15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setc15Null()
            Me(Me.tabletest222.c15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isc16Null() As Boolean
            Return Me.IsNull(Me.tabletest222.c16Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setc16Null()
            Me(Me.tabletest222.c16Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isc17Null() As Boolean
            Return Me.IsNull(Me.tabletest222.c17Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setc17Null()
            Me(Me.tabletest222.c17Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isc18Null() As Boolean
            Return Me.IsNull(Me.tabletest222.c18Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setc18Null()
            Me(Me.tabletest222.c18Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isc19Null() As Boolean
            Return Me.IsNull(Me.tabletest222.c19Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setc19Null()
            Me(Me.tabletest222.c19Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isc20Null() As Boolean
            Return Me.IsNull(Me.tabletest222.c20Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setc20Null()
            Me(Me.tabletest222.c20Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isc21Null() As Boolean
            Return Me.IsNull(Me.tabletest222.c21Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setc21Null()
            Me(Me.tabletest222.c21Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isc22Null() As Boolean
            Return Me.IsNull(Me.tabletest222.c22Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setc22Null()
            Me(Me.tabletest222.c22Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isc23Null() As Boolean
            Return Me.IsNull(Me.tabletest222.c23Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setc23Null()
            Me(Me.tabletest222.c23Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isc24Null() As Boolean
            Return Me.IsNull(Me.tabletest222.c24Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setc24Null()
            Me(Me.tabletest222.c24Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isc25Null() As Boolean
            Return Me.IsNull(Me.tabletest222.c25Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setc25Null()
            Me(Me.tabletest222.c25Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isc26Null() As Boolean
            Return Me.IsNull(Me.tabletest222.c26Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setc26Null()
            Me(Me.tabletest222.c26Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class test111Row
        Inherits Global.System.Data.DataRow
        
        Private tabletest111 As test111DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletest111 = CType(Me.Table,test111DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property LOAD() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest111.LOADColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LOAD' in table 'test111' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest111.LOADColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DISPLACEMENT() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest111.DISPLACEMENTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DISPLACEMENT' in table 'test111' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest111.DISPLACEMENTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property VELOCITY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest111.VELOCITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VELOCITY' in table 'test111' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest111.VELOCITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ACCELERATION() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest111.ACCELERATIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ACCELERATION' in table 'test111' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest111.ACCELERATIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsLOADNull() As Boolean
            Return Me.IsNull(Me.tabletest111.LOADColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetLOADNull()
            Me(Me.tabletest111.LOADColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDISPLACEMENTNull() As Boolean
            Return Me.IsNull(Me.tabletest111.DISPLACEMENTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDISPLACEMENTNull()
            Me(Me.tabletest111.DISPLACEMENTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsVELOCITYNull() As Boolean
            Return Me.IsNull(Me.tabletest111.VELOCITYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetVELOCITYNull()
            Me(Me.tabletest111.VELOCITYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsACCELERATIONNull() As Boolean
            Return Me.IsNull(Me.tabletest111.ACCELERATIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetACCELERATIONNull()
            Me(Me.tabletest111.ACCELERATIONColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class test333Row
        Inherits Global.System.Data.DataRow
        
        Private tabletest333 As test333DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletest333 = CType(Me.Table,test333DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FX() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest333.FXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FX' in table 'test333' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest333.FXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest333.FYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FY' in table 'test333' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest333.FYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FZ() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest333.FZColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FZ' in table 'test333' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest333.FZColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
