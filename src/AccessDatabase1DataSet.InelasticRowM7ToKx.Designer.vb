Option Strict Off
Option Explicit On

Partial Public Class AccessDatabase1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class InelasticRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M7() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.M7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'M7' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.M7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qp1() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.Qp1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qp1' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.Qp1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qp2() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.Qp2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qp2' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.Qp2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qp3() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.Qp3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qp3' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.Qp3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qp4() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.Qp4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qp4' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.Qp4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qp5() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.Qp5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qp5' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.Qp5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qp6() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.Qp6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qp6' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.Qp6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qp7() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.Qp7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qp7' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.Qp7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HH() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.HHColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HH' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.HHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UU() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.UUColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UU' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.UUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ST() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.STColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ST' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.STColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property G() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.GColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'G' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.GColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IREV4() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.IREV4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IREV4' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.IREV4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NLBAR() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.NLBARColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NLBAR' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.NLBARColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property YS() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.YSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YS' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.YSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IREV1() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.IREV1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IREV1' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.IREV1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IREV2() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.IREV2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IREV2' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.IREV2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property YSHOOP() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.YSHOOPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YSHOOP' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.YSHOOPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EM() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.EMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EM' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.EMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RATIO3() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.RATIO3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RATIO3' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.RATIO3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PRC_replace() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.PRC_replaceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRC_replace' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.PRC_replaceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PHL_replace() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.PHL_replaceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PHL_replace' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.PHL_replaceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SMAT31() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.SMAT31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SMAT31' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.SMAT31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NLBARB() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.NLBARBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NLBARB' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.NLBARBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SMAT33() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.SMAT33Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SMAT33' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.SMAT33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NLBARS() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.NLBARSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NLBARS' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.NLBARSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SMAT35() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.SMAT35Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SMAT35' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.SMAT35Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ECU() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.ECUColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ECU' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.ECUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ESU() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.ESUColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ESU' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.ESUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RHOOPDIA() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.RHOOPDIAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RHOOPDIA' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.RHOOPDIAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RHOOPSPA() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.RHOOPSPAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RHOOPSPA' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.RHOOPSPAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property STRPERIOD() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.STRPERIODColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STRPERIOD' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.STRPERIODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SPLICELT() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.SPLICELTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SPLICELT' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.SPLICELTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f1() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.f1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f1' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.f1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f2() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.f2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f2' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.f2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f3() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.f3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f3' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.f3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f4() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.f4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f4' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.f4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f5() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.f5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f5' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.f5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f6() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.f6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f6' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.f6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f7() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.f7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f7' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.f7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f8() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.f8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f8' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.f8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f9() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.f9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f9' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.f9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f10() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.f10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f10' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.f10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f11() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.f11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f11' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.f11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f12() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.f12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f12' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.f12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f13() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.f13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f13' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.f13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f14() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.f14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f14' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.f14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kx() As String
            Get
                Try 
                    Return CType(Me(Me.tableInelastic.kxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kx' in table 'Inelastic' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInelastic.kxColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
