Partial Public Class Dialog34
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One connection object shared by all Dialog34 instances; |DataDirectory| expands to the
    ''' application's data folder.
    ''' </summary>
    Shared myConn As System.Data.OleDb.OleDbConnection = New  _
            System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")
End Class
