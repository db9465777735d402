' Stand-in for System.Data.OleDb.OleDbDataAdapter and its RowUpdated event: the framework's
' DbDataAdapter fills and updates tables through the stand-in OleDbCommand (see OleDbCommand.vb),
' and RowUpdated tells of each row it has saved.
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Event RowUpdated As OleDbRowUpdatedEventHandler

        Protected Overrides Function CreateRowUpdatedEvent(ByVal dataRow As DataRow, ByVal command As IDbCommand, ByVal statementType As StatementType, ByVal tableMapping As DataTableMapping) As RowUpdatedEventArgs
            Return New OleDbRowUpdatedEventArgs(dataRow, command, statementType, tableMapping)
        End Function

        ''' <summary>
        ''' Fills the table a row at a time, so that grids bound to it through a BindingSource show the
        ''' rows: under Mono, the base Fill loads in BeginLoadData mode, which tells bound views nothing.
        ''' </summary>
        Public Overloads Function Fill(ByVal dataTable As DataTable) As Integer
            Dim loaded As DataTable = dataTable.Clone()
            Dim count As Integer = MyBase.Fill(loaded)
            For Each row As DataRow In loaded.Rows
                dataTable.LoadDataRow(row.ItemArray, True)
            Next
            Return count
        End Function

        Protected Overrides Sub OnRowUpdated(ByVal value As RowUpdatedEventArgs)
            RaiseEvent RowUpdated(Me, CType(value, OleDbRowUpdatedEventArgs))
        End Sub

    End Class

    Public Delegate Sub OleDbRowUpdatedEventHandler(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)

    Public Class OleDbRowUpdatedEventArgs
        Inherits RowUpdatedEventArgs

        Public Sub New(ByVal dataRow As DataRow, ByVal command As IDbCommand, ByVal statementType As StatementType, ByVal tableMapping As DataTableMapping)
            MyBase.New(dataRow, command, statementType, tableMapping)
        End Sub

    End Class

End Namespace
