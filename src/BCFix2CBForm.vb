Option Strict Off
Option Explicit On 

Imports System.Management
Imports System.Data.OleDb


Partial Public Class BCFix2CBForm
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Public DBLocation As String = "|DataDirectory|\AccessDatabase1.mdb"
    ''' <summary>
    ''' Set once at construction, so later changes to DBLocation are not picked up; DBLocation must
    ''' stay declared above.
    ''' </summary>
    Public ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" + DBLocation + ";"

    Dim saveNewFail As Integer = 0
    Dim saveOldFail As Integer = 0

    Public Sub New()
        InitializeComponent()
        ' Under Mono a form placed in an MDI parent takes the parent's BindingContext, and its
        ' bound fields then never show their rows; a context of its own keeps them bound.
        Me.BindingContext = New BindingContext()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Skip components when called from the finalizer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
