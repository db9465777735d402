Imports System.Data.OleDb 'needed for database access
Partial Public Class BCFix5PForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public DBLocation As String 'default MS Access database path for the Debug directory
    Public ConnString As String 'Connection string for the MS Access database
    Private saveNewFail As Integer
    Private saveOldFail As Integer

    Sub New()
        ' |DataDirectory| is replaced when the connection opens, using the AppDomain DataDirectory
        ' setting, normally the application folder.
        DBLocation = "|DataDirectory|\AccessDatabase1.mdb"
        ' Built once here, so changing DBLocation afterwards leaves ConnString pointing at the old
        ' path.
        ConnString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & DBLocation & ";"
        saveNewFail = 0
        saveOldFail = 0
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Under Mono a form placed in an MDI parent takes the parent's BindingContext, and its
        ' bound fields then never show their rows; a context of its own keeps them bound.
        Me.BindingContext = New BindingContext()

        ' Add any initialization after the InitializeComponent() call.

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
