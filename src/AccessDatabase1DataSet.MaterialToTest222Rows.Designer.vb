Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MaterialRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMAT_NumNull() As Boolean
            Return Me.IsNull(Me.tableMaterial.MAT_NumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMAT_NumNull()
            Me(Me.tableMaterial.MAT_NumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue1Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue1Null()
            Me(Me.tableMaterial.Value1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue2Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue2Null()
            Me(Me.tableMaterial.Value2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue3Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue3Null()
            Me(Me.tableMaterial.Value3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue4Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue4Null()
            Me(Me.tableMaterial.Value4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue5Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue5Null()
            Me(Me.tableMaterial.Value5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue6Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue6Null()
            Me(Me.tableMaterial.Value6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue7Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue7Null()
            Me(Me.tableMaterial.Value7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue8Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue8Null()
            Me(Me.tableMaterial.Value8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue9Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue9Null()
            Me(Me.tableMaterial.Value9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue10Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue10Null()
            Me(Me.tableMaterial.Value10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue11Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue11Null()
            Me(Me.tableMaterial.Value11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue12Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue12Null()
            Me(Me.tableMaterial.Value12Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue13Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value13Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue13Null()
            Me(Me.tableMaterial.Value13Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue14Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value14Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue14Null()
            Me(Me.tableMaterial.Value14Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue15Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue15Null()
            Me(Me.tableMaterial.Value15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue16Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value16Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue16Null()
            Me(Me.tableMaterial.Value16Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue17Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value17Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue17Null()
            Me(Me.tableMaterial.Value17Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue18Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value18Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue18Null()
            Me(Me.tableMaterial.Value18Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue19Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value19Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue19Null()
            Me(Me.tableMaterial.Value19Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue20Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value20Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue20Null()
            Me(Me.tableMaterial.Value20Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue21Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value21Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue21Null()
            Me(Me.tableMaterial.Value21Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue22Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value22Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue22Null()
            Me(Me.tableMaterial.Value22Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue23Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value23Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue23Null()
            Me(Me.tableMaterial.Value23Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue24Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value24Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue24Null()
            Me(Me.tableMaterial.Value24Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue25Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value25Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue25Null()
            Me(Me.tableMaterial.Value25Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue26Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value26Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue26Null()
            Me(Me.tableMaterial.Value26Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue27Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value27Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue27Null()
            Me(Me.tableMaterial.Value27Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue28Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value28Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue28Null()
            Me(Me.tableMaterial.Value28Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue29Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value29Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue29Null()
            Me(Me.tableMaterial.Value29Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue30Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value30Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue30Null()
            Me(Me.tableMaterial.Value30Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue31Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value31Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue31Null()
            Me(Me.tableMaterial.Value31Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue32Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value32Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue32Null()
            Me(Me.tableMaterial.Value32Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue33Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value33Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue33Null()
            Me(Me.tableMaterial.Value33Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue34Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value34Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue34Null()
            Me(Me.tableMaterial.Value34Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue35Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value35Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue35Null()
            Me(Me.tableMaterial.Value35Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue36Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value36Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue36Null()
            Me(Me.tableMaterial.Value36Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue37Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value37Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue37Null()
            Me(Me.tableMaterial.Value37Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue38Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value38Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue38Null()
            Me(Me.tableMaterial.Value38Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue39Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value39Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue39Null()
            Me(Me.tableMaterial.Value39Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue40Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value40Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue40Null()
            Me(Me.tableMaterial.Value40Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue41Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value41Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue41Null()
            Me(Me.tableMaterial.Value41Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue42Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value42Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue42Null()
            Me(Me.tableMaterial.Value42Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValue43Null() As Boolean
            Return Me.IsNull(Me.tableMaterial.Value43Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValue43Null()
            Me(Me.tableMaterial.Value43Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetMaterial_IREVRows() As Material_IREVRow()
            If (Me.Table.ChildRelations("Project_Info_Material_IREV") Is Nothing) Then
                Return New Material_IREVRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Project_Info_Material_IREV")),Material_IREVRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SOL01_JointRow
        Inherits Global.System.Data.DataRow
        
        Private tableSOL01_Joint As SOL01_JointDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSOL01_Joint = CType(Me.Table,SOL01_JointDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableSOL01_Joint.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableSOL01_Joint.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Joint.Project_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project_Name' in table 'SOL01_Joint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Joint.Project_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LOAD() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Joint.LOADColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LOAD' in table 'SOL01_Joint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Joint.LOADColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Joint_ID() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Joint.Joint_IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Joint_ID' in table 'SOL01_Joint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Joint.Joint_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IGEN() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Joint.IGENColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IGEN' in table 'SOL01_Joint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Joint.IGENColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Incre_ID() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Joint.Incre_IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Incre_ID' in table 'SOL01_Joint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Joint.Incre_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DIR() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Joint.DIRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DIR' in table 'SOL01_Joint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Joint.DIRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VALUE() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Joint.VALUEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VALUE' in table 'SOL01_Joint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Joint.VALUEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DIROpt() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOL01_Joint.DIROptColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DIROpt' in table 'SOL01_Joint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOL01_Joint.DIROptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_InfoRow() As Project_InfoRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("{55B28DEE-9127-44E2-9DC4-68496B30B25C}")),Project_InfoRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("{55B28DEE-9127-44E2-9DC4-68496B30B25C}"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProject_NameNull() As Boolean
            Return Me.IsNull(Me.tableSOL01_Joint.Project_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProject_NameNull()
            Me(Me.tableSOL01_Joint.Project_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLOADNull() As Boolean
            Return Me.IsNull(Me.tableSOL01_Joint.LOADColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLOADNull()
            Me(Me.tableSOL01_Joint.LOADColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsJoint_IDNull() As Boolean
            Return Me.IsNull(Me.tableSOL01_Joint.Joint_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetJoint_IDNull()
            Me(Me.tableSOL01_Joint.Joint_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIGENNull() As Boolean
            Return Me.IsNull(Me.tableSOL01_Joint.IGENColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIGENNull()
            Me(Me.tableSOL01_Joint.IGENColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIncre_IDNull() As Boolean
            Return Me.IsNull(Me.tableSOL01_Joint.Incre_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIncre_IDNull()
            Me(Me.tableSOL01_Joint.Incre_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDIRNull() As Boolean
            Return Me.IsNull(Me.tableSOL01_Joint.DIRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDIRNull()
            Me(Me.tableSOL01_Joint.DIRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVALUENull() As Boolean
            Return Me.IsNull(Me.tableSOL01_Joint.VALUEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVALUENull()
            Me(Me.tableSOL01_Joint.VALUEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDIROptNull() As Boolean
            Return Me.IsNull(Me.tableSOL01_Joint.DIROptColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDIROptNull()
            Me(Me.tableSOL01_Joint.DIROptColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class test222Row
        Inherits Global.System.Data.DataRow
        
        Private tabletest222 As test222DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletest222 = CType(Me.Table,test222DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property c1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest222.c1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c1' in table 'test222' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest222.c1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property c2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest222.c2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c2' in table 'test222' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest222.c2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property c3() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest222.c3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c3' in table 'test222' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest222.c3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property c4() As String
            Get
                Try 
                    Return CType(Me(Me.tabletest222.c4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'c4' in table 'test222' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletest222.c4Column) = value
            End Set
        End Property
        
    End Class
    
End Class
