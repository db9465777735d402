Option Strict Off
Option Explicit On
Imports System.Windows.Forms
Imports System.Drawing.Brushes
Imports System.Data.DataTable
Imports System.Data.SqlClient
Partial Public Class BCFix5CBForm
	Inherits System.Windows.Forms.Form

	Private components As System.ComponentModel.IContainer

    Public DBLocation As String = "|DataDirectory|\AccessDatabase1.mdb"
    ''' <summary>
    ''' Built once at construction; changing DBLocation afterwards leaves this string unchanged.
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

	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' Only on explicit disposal; the finalizer path must not touch managed components.
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub
End Class
