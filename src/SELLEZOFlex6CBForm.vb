Imports System.ComponentModel
Imports System.Data.OleDb

Partial Public Class SELLEZOFlex6CBForm : Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' ConnString is built from DBLocation's initial value when the form is created, so setting
    ''' DBLocation afterwards does not change ConnString.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Contained components are released only on an explicit Dispose, not when called with
        ' disposing False.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form's cleanup runs in both cases.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region

    ''' <summary>
    ''' The location of the database to use
    ''' </summary>
    Public DBLocation As String = "|DataDirectory|\AccessDatabase1.mdb"

    ''' <summary>
    ''' The Access conection string to use
    ''' </summary>
    Public ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" + DBLocation + ";"

    ''' Helpers used when saving to the data base to keep track of any errors
    Private saveNewFail As Integer = 0 'from inserting new data
    Private saveOldFail As Integer = 0 'from updating old data

End Class
