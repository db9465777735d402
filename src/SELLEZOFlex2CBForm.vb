' Defines a form's Jet OLE DB connection settings and frees its designer-held components when the
' form is disposed.
Imports Microsoft.Win32
Imports System.Data.OleDb
Partial Public Class SELLEZOFlex2CBForm
    Inherits System.Windows.Forms.Form
    Private components As System.ComponentModel.IContainer
    Public DBLocation As String = "|DataDirectory|\AccessDatabase1.mdb"
    ''' <summary>
    ''' Built once from DBLocation during construction, so a later change to DBLocation does not
    ''' update this string.
    ''' </summary>
    Public ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & DBLocation & ";"
    Private saveNewFail As Integer = 0
    Private saveOldFail As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
