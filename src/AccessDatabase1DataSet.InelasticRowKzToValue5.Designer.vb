Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class InelasticRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kz() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.kzColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kz' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.kzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kry() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.kryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kry' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.kryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ICHOICE3() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.ICHOICE3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ICHOICE3' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.ICHOICE3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VCI() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.VCIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VCI' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.VCIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VCF() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.VCFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VCF' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.VCFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VS() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.VSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VS' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.VSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.CColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ALFA() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.ALFAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ALFA' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.ALFAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ENDI() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.ENDIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ENDI' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.ENDIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PTII() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.PTIIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PTII' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.PTIIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HCI() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.HCIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HCI' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.HCIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BCI() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.BCIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BCI' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.BCIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HBI() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.HBIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HBI' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.HBIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BBI() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.BBIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BBI' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.BBIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PRESI() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.PRESIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRESI' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.PRESIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ENDJ() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.ENDJColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ENDJ' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.ENDJColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PTIJ() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.PTIJColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PTIJ' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.PTIJColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HCJ() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.HCJColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HCJ' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.HCJColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BCJ() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.BCJColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BCJ' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.BCJColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HBJ() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.HBJColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HBJ' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.HBJColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BBJ() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.BBJColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BBJ' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.BBJColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PRESJ() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.PRESJColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRESJ' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.PRESJColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value1() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.Value1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value1' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.Value1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value2() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.Value2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value2' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.Value2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value3() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.Value3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value3' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.Value3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value4() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.Value4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value4' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.Value4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value5() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.Value5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value5' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.Value5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_InfoRow() As Project_InfoRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Project_Info_Inelastic")),Project_InfoRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Project_Info_Inelastic"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProject_NameNull() As Boolean
            Return Me.IsNull(Me.tableInelastic.Project_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProject_NameNull()
            Me(Me.tableInelastic.Project_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTemplate_TypeNull() As Boolean
            Return Me.IsNull(Me.tableInelastic.Template_TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTemplate_TypeNull()
            Me(Me.tableInelastic.Template_TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol_NumNull() As Boolean
            Return Me.IsNull(Me.tableInelastic.Col_NumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol_NumNull()
            Me(Me.tableInelastic.Col_NumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLpNull() As Boolean
            Return Me.IsNull(Me.tableInelastic.LpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLpNull()
            Me(Me.tableInelastic.LpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsJnNull() As Boolean
            Return Me.IsNull(Me.tableInelastic.JnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetJnNull()
            Me(Me.tableInelastic.JnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMnNull() As Boolean
            Return Me.IsNull(Me.tableInelastic.MnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMnNull()
            Me(Me.tableInelastic.MnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsJuNull() As Boolean
            Return Me.IsNull(Me.tableInelastic.JuColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetJuNull()
            Me(Me.tableInelastic.JuColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMuNull() As Boolean
            Return Me.IsNull(Me.tableInelastic.MuColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMuNull()
            Me(Me.tableInelastic.MuColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPRCNull() As Boolean
            Return Me.IsNull(Me.tableInelastic.PRCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPRCNull()
            Me(Me.tableInelastic.PRCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEANull() As Boolean
            Return Me.IsNull(Me.tableInelastic.EAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEANull()
            Me(Me.tableInelastic.EAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsJGNull() As Boolean
            Return Me.IsNull(Me.tableInelastic.JGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetJGNull()
            Me(Me.tableInelastic.JGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInteractionNull() As Boolean
            Return Me.IsNull(Me.tableInelastic.InteractionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInteractionNull()
            Me(Me.tableInelastic.InteractionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsA0Null() As Boolean
            Return Me.IsNull(Me.tableInelastic.A0Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetA0Null()
            Me(Me.tableInelastic.A0Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsA1Null() As Boolean
            Return Me.IsNull(Me.tableInelastic.A1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetA1Null()
            Me(Me.tableInelastic.A1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsA2Null() As Boolean
            Return Me.IsNull(Me.tableInelastic.A2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetA2Null()
            Me(Me.tableInelastic.A2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsA3Null() As Boolean
            Return Me.IsNull(Me.tableInelastic.A3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetA3Null()
            Me(Me.tableInelastic.A3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsB0Null() As Boolean
            Return Me.IsNull(Me.tableInelastic.B0Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetB0Null()
            Me(Me.tableInelastic.B0Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsB1Null() As Boolean
            Return Me.IsNull(Me.tableInelastic.B1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetB1Null()
            Me(Me.tableInelastic.B1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsB2Null() As Boolean
            Return Me.IsNull(Me.tableInelastic.B2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetB2Null()
            Me(Me.tableInelastic.B2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsB3Null() As Boolean
            Return Me.IsNull(Me.tableInelastic.B3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetB3Null()
            Me(Me.tableInelastic.B3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPA1Null() As Boolean
            Return Me.IsNull(Me.tableInelastic.PA1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPA1Null()
            Me(Me.tableInelastic.PA1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPA2Null() As Boolean
            Return Me.IsNull(Me.tableInelastic.PA2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPA2Null()
            Me(Me.tableInelastic.PA2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPA3Null() As Boolean
            Return Me.IsNull(Me.tableInelastic.PA3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPA3Null()
            Me(Me.tableInelastic.PA3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPA4Null() As Boolean
            Return Me.IsNull(Me.tableInelastic.PA4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPA4Null()
            Me(Me.tableInelastic.PA4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPA5Null() As Boolean
            Return Me.IsNull(Me.tableInelastic.PA5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPA5Null()
            Me(Me.tableInelastic.PA5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPA6Null() As Boolean
            Return Me.IsNull(Me.tableInelastic.PA6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPA6Null()
            Me(Me.tableInelastic.PA6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPA7Null() As Boolean
            Return Me.IsNull(Me.tableInelastic.PA7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPA7Null()
            Me(Me.tableInelastic.PA7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPB1Null() As Boolean
            Return Me.IsNull(Me.tableInelastic.PB1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPB1Null()
            Me(Me.tableInelastic.PB1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPB2Null() As Boolean
            Return Me.IsNull(Me.tableInelastic.PB2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPB2Null()
            Me(Me.tableInelastic.PB2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPB3Null() As Boolean
            Return Me.IsNull(Me.tableInelastic.PB3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPB3Null()
            Me(Me.tableInelastic.PB3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPB4Null() As Boolean
            Return Me.IsNull(Me.tableInelastic.PB4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPB4Null()
            Me(Me.tableInelastic.PB4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPB5Null() As Boolean
            Return Me.IsNull(Me.tableInelastic.PB5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPB5Null()
            Me(Me.tableInelastic.PB5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPB6Null() As Boolean
            Return Me.IsNull(Me.tableInelastic.PB6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPB6Null()
            Me(Me.tableInelastic.PB6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPB7Null() As Boolean
            Return Me.IsNull(Me.tableInelastic.PB7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPB7Null()
            Me(Me.tableInelastic.PB7Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class
