Imports System.IO  'used for streaming files 
Imports System.Text  ' used for the UTF8:.bytestring
Imports System.Math
Imports System.Data.OleDb 'used for database connections
Imports System.Drawing.Printing
Imports OWC10 ' Office 10 Web components
Imports OWC11 ' Office 11 Web components
Imports System.Windows.Forms

Partial Public Class BCFlex2CBForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public DBLocation As String = "|DataDirectory|\AccessDatabase1.mdb"
    ''' <summary>
    ''' Set once at creation, after DBLocation; later changes to DBLocation do not reach this
    ''' string.
    ''' </summary>
    Public ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & DBLocation & ";"
    Dim saveNewFail As Integer = 0
    Dim saveOldFail As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is Nothing when the designer added none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs even when disposing is False, so the base form always cleans up.
        MyBase.Dispose(disposing)
    End Sub

End Class
