Partial Public Class BCFix5PHForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public DBLocation As String = "|DataDirectory|\AccessDatabase1.mdb" 'declare and set dblocation variable
    ''' <summary>
    ''' Built once from DBLocation when the form is created, so DBLocation must stay declared above
    ''' this line, and later changes to DBLocation never reach ConnString.
    ''' </summary>
    Public ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & DBLocation & ";" 'set location of database file
    Private saveNewFail As Integer = 0 'flag that save has failed
    Private saveOldFail As Integer = 0

    Public Sub New()
        InitializeComponent()
        ' Under Mono a form placed in an MDI parent takes the parent's BindingContext, and its
        ' bound fields then never show their rows; a context of its own keeps them bound.
        Me.BindingContext = New BindingContext()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
