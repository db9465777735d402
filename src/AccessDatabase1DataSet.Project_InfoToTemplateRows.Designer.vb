Option Strict Off
Option Explicit On

Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Project_InfoRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSOL04_FactorRows() As SOL04_FactorRow()
            If (Me.Table.ChildRelations("{9B6CC0D7-F54E-4FDE-8915-94C730CEC07D}") Is Nothing) Then
                Return New SOL04_FactorRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("{9B6CC0D7-F54E-4FDE-8915-94C730CEC07D}")),SOL04_FactorRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSOL04_JointRows() As SOL04_JointRow()
            If (Me.Table.ChildRelations("{55D7135F-5FED-45D7-A922-DAC7D98E00FE}") Is Nothing) Then
                Return New SOL04_JointRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("{55D7135F-5FED-45D7-A922-DAC7D98E00FE}")),SOL04_JointRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSOL04_ElementRows() As SOL04_ElementRow()
            If (Me.Table.ChildRelations("{7AEBDDAA-856F-4F34-BAE5-13E996709867}") Is Nothing) Then
                Return New SOL04_ElementRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("{7AEBDDAA-856F-4F34-BAE5-13E996709867}")),SOL04_ElementRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCosinesRows() As CosinesRow()
            If (Me.Table.ChildRelations("{578BC8EB-6887-4B79-A855-9257A71E2DD0}") Is Nothing) Then
                Return New CosinesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("{578BC8EB-6887-4B79-A855-9257A71E2DD0}")),CosinesRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetConstraintsRows() As ConstraintsRow()
            If (Me.Table.ChildRelations("{0DB90739-0C16-47BB-980E-9226B450C01F}") Is Nothing) Then
                Return New ConstraintsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("{0DB90739-0C16-47BB-980E-9226B450C01F}")),ConstraintsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetElementRows() As ElementRow()
            If (Me.Table.ChildRelations("{6B163596-FFE4-4523-BC49-F2EBFAD134D7}") Is Nothing) Then
                Return New ElementRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("{6B163596-FFE4-4523-BC49-F2EBFAD134D7}")),ElementRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetMaterialRows() As MaterialRow()
            If (Me.Table.ChildRelations("{4D65023F-1FE1-443F-B02F-FC7D7B8E72D4}") Is Nothing) Then
                Return New MaterialRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("{4D65023F-1FE1-443F-B02F-FC7D7B8E72D4}")),MaterialRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSOL01_JointRows() As SOL01_JointRow()
            If (Me.Table.ChildRelations("{55B28DEE-9127-44E2-9DC4-68496B30B25C}") Is Nothing) Then
                Return New SOL01_JointRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("{55B28DEE-9127-44E2-9DC4-68496B30B25C}")),SOL01_JointRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetRestraintsRows() As RestraintsRow()
            If (Me.Table.ChildRelations("{B5DD33F4-90B0-46E5-AF0C-4495803ABF67}") Is Nothing) Then
                Return New RestraintsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("{B5DD33F4-90B0-46E5-AF0C-4495803ABF67}")),RestraintsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCondensationRows() As CondensationRow()
            If (Me.Table.ChildRelations("{6AB83A24-308C-4C52-9124-84174534E5CC}") Is Nothing) Then
                Return New CondensationRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("{6AB83A24-308C-4C52-9124-84174534E5CC}")),CondensationRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCoordinatesRows() As CoordinatesRow()
            If (Me.Table.ChildRelations("{7B72762A-1A10-4CC3-A954-E9E604C64893}") Is Nothing) Then
                Return New CoordinatesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("{7B72762A-1A10-4CC3-A954-E9E604C64893}")),CoordinatesRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetDeadLoadRows() As DeadLoadRow()
            If (Me.Table.ChildRelations("Project_Info_DeadLoad") Is Nothing) Then
                Return New DeadLoadRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Project_Info_DeadLoad")),DeadLoadRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetTemplateRows() As TemplateRow()
            If (Me.Table.ChildRelations("Project_Info_Template") Is Nothing) Then
                Return New TemplateRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Project_Info_Template")),TemplateRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetInelasticRows() As InelasticRow()
            If (Me.Table.ChildRelations("Project_Info_Inelastic") Is Nothing) Then
                Return New InelasticRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Project_Info_Inelastic")),InelasticRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DeadLoadRow
        Inherits Global.System.Data.DataRow
        
        Private tableDeadLoad As DeadLoadDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDeadLoad = CType(Me.Table,DeadLoadDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableDeadLoad.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableDeadLoad.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableDeadLoad.Project_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project_Name' in table 'DeadLoad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeadLoad.Project_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pi() As String
            Get
                Try 
                    Return CType(Me(Me.tableDeadLoad.PiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pi' in table 'DeadLoad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeadLoad.PiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ri() As String
            Get
                Try 
                    Return CType(Me(Me.tableDeadLoad.RiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ri' in table 'DeadLoad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDeadLoad.RiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_InfoRow() As Project_InfoRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Project_Info_DeadLoad")),Project_InfoRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Project_Info_DeadLoad"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProject_NameNull() As Boolean
            Return Me.IsNull(Me.tableDeadLoad.Project_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProject_NameNull()
            Me(Me.tableDeadLoad.Project_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPiNull() As Boolean
            Return Me.IsNull(Me.tableDeadLoad.PiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPiNull()
            Me(Me.tableDeadLoad.PiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRiNull() As Boolean
            Return Me.IsNull(Me.tableDeadLoad.RiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRiNull()
            Me(Me.tableDeadLoad.RiColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class TemplateRow
        Inherits Global.System.Data.DataRow
        
        Private tableTemplate As TemplateDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTemplate = CType(Me.Table,TemplateDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Template_ID() As Integer
            Get
                Return CType(Me(Me.tableTemplate.Template_IDColumn),Integer)
            End Get
            Set
                Me(Me.tableTemplate.Template_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.Project_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project_Name' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.Project_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Template_Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.Template_TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Template_Type' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.Template_TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Model() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.ModelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Model' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.ModelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Title() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.TitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.TitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property L1() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.L1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L1' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.L1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property L2() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.L2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L2' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.L2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property L3() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.L3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L3' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.L3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property L4() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.L4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L4' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.L4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property L5() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.L5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L5' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.L5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property L6() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.L6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L6' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.L6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Xs() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.XsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Xs' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.XsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Es() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.EsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Es' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.EsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S1() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.S1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'S1' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.S1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S2() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.S2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'S2' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.S2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S3() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.S3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'S3' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.S3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S4() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.S4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'S4' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.S4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S5() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.S5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'S5' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.S5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S6() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.S6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'S6' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.S6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S7() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.S7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'S7' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.S7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property D() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.DColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'D' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.DColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CS() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.CSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CS' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.CSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C1() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.C1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C1' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.C1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C2() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.C2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C2' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.C2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C3() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.C3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C3' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.C3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C4() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.C4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C4' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.C4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C5() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.C5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C5' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.C5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C6() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.C6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C6' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.C6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CE() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.CEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CE' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.CEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property W1() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplate.W1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'W1' in table 'Template' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplate.W1Column) = value
            End Set
        End Property
        
    End Class
    
End Class
