Option Strict On

Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports Microsoft.Office.Interop.Owc11

Partial Public Class BCFix6CBForm
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Public DBLocation As String = "|DataDirectory|\AccessDatabase1.mdb"
    ''' <summary>
    ''' Built once when the form is created, so assigning DBLocation later leaves this string
    ''' pointing at the original file.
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
        ' Nothing when the designer created no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
