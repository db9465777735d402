Imports System.Data.OleDb

Partial Public Class SELLEZOFix2CBForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public DBLocation As String = "|DataDirectory|\AccessDatabase1.mdb"
    ''' <summary>
    ''' ConnString is built once from DBLocation here, so assigning DBLocation later does not change
    ''' it.
    ''' </summary>
    Public ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & DBLocation & ";"
    Dim saveNewFail As Integer = 0
    Dim saveOldFail As Integer = 0

    Public Sub New()
        InitializeComponent()
        ' Under Mono a form placed in an MDI parent takes the parent's BindingContext, and its
        ' bound fields then never show their rows; a context of its own keeps them bound.
        Me.BindingContext = New BindingContext()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing, so it is checked before disposing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
