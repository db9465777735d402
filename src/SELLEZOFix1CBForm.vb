Imports System.Data.OleDb

Partial Public Class SELLEZOFix1CBForm
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Public DBLocation As String = "|DataDirectory|\AccessDatabase1.mdb"
    ''' <summary>
    ''' Built once from DBLocation when the form is created, so DBLocation must be declared first;
    ''' changing DBLocation afterwards does not update this.
    ''' </summary>
    Public ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & (DBLocation) & ";"
    Private saveNewFail As Integer = 0
    Private saveOldFail As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
