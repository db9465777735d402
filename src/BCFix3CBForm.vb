Partial Public Class BCFix3CBForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'DB ACCESS
    Public DBLocation As String = "|DataDirectory|\AccessDatabase1.mdb"
    ''' <summary>
    ''' Built once at construction; later changes to DBLocation do not reach this string.
    ''' </summary>
    Public ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & DBLocation & ";"

    'Counting variables
    Dim saveNewFail As Integer = 0
    Dim saveOldFail As Integer = 0

    Public Sub New()
        InitializeComponent()
        ' Under Mono a form placed in an MDI parent takes the parent's BindingContext, and its
        ' bound fields then never show their rows; a context of its own keeps them bound.
        Me.BindingContext = New BindingContext()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing; release it only on explicit Dispose, not finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
