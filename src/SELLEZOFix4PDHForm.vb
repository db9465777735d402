Partial Public Class SELLEZOFix4PDHForm
    Inherits System.Windows.Forms.Form
    Public DBLocation As String = "|DataDirectory|\AccessDatabase1.mdb" 'This is the location of the database relative to the location of the .exe file.  If the database is in the sub-directory "Database" of the directory containing the .exe file, you would just have to change this to ("Database\XXXXX.mdb") to include XXXXX.mdb, where XXXXX.mdb is the filename of your database. The substitution for DataDirectory will automatically find the full name, regardless of what PC the .exe is installed on.
    ''' <summary>
    ''' Built once at construction from DBLocation, which must stay declared above this line; later
    ''' changes to DBLocation do not update this string.
    ''' </summary>
    Public ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" + Me.DBLocation + ";" 'This is the Access connection string. It should work for Office/Access 97-03 databases - change "4.0" to "12.0" for 2007, and to "16.0" for 2013.
#Region " Windows Form Designer generated code "
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Private saveNewFail As Integer = 0
    Private saveOldFail As Integer = 0

    Public Sub New()
        InitializeComponent()
        ' Under Mono a form placed in an MDI parent takes the parent's BindingContext, and its
        ' bound fields then never show their rows; a context of its own keeps them bound.
        Me.BindingContext = New BindingContext()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, never from the finalizer;
        ' components stays Nothing when the designer added none.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
#End Region

End Class
