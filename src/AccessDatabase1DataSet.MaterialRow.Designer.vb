Option Strict Off
Option Explicit On

Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MaterialRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMaterial = CType(Me.Table,MaterialDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Material_ID() As Integer
            Get
                Return CType(Me(Me.tableMaterial.Material_IDColumn),Integer)
            End Get
            Set
                Me(Me.tableMaterial.Material_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_Name() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Project_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project_Name' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Project_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Material_Type() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Material_TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Material_Type' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Material_TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MAT_Num() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.MAT_NumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MAT_Num' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.MAT_NumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value1() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value1' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value2() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value2' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value3() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value3' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value4() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value4' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value5() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value5' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value6() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value6' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value7() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value7' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value8() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value8' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value9() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value9' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value10() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value10' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value11() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value11' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value12() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value12' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value13() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value13' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value14() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value14' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value15() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value15' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value16() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value16' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value17() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value17' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value18() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value18' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value19() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value19' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value20() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value20' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value21() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value21' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value22() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value22' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value23() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value23' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value24() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value24' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value25() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value25' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value26() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value26' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value27() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value27Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value27' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value28() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value28Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value28' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value29() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value29Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value29' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value30() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value30Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value30' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value30Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value31() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value31' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value32() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value32Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value32' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value33() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value33Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value33' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value34() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value34Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value34' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value35() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value35Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value35' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value35Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value36() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value36Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value36' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value36Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value37() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value37Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value37' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value37Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value38() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value38Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value38' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value38Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value39() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value39Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value39' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value39Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value40() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value40Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value40' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value40Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value41() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value41Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value41' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value41Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value42() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value42Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value42' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value42Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value43() As String
            Get
                Try
                    Return CType(Me(Me.tableMaterial.Value43Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value43' in table 'Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterial.Value43Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_InfoRow() As Project_InfoRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("{4D65023F-1FE1-443F-B02F-FC7D7B8E72D4}")),Project_InfoRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("{4D65023F-1FE1-443F-B02F-FC7D7B8E72D4}"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProject_NameNull() As Boolean
            Return Me.IsNull(Me.tableMaterial.Project_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProject_NameNull()
            Me(Me.tableMaterial.Project_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaterial_TypeNull() As Boolean
            Return Me.IsNull(Me.tableMaterial.Material_TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaterial_TypeNull()
            Me(Me.tableMaterial.Material_TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
