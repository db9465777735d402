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
        ''' Fills the table as the base adapter does, then lets the grids bound to it show the rows.
        ''' </summary>
        Public Overloads Function Fill(ByVal dataTable As DataTable) As Integer
            Dim count As Integer = MyBase.Fill(dataTable)
            ShowFilledRows(dataTable, Application.OpenForms.Cast(Of Control)())
            Return count
        End Function

        ''' <summary>
        ''' Under Mono, a grid binds its rows only once its window is made, which for a grid on a tab
        ''' page not shown yet is later than the form's code reads it; and a grid that keeps a blank
        ''' row for new entries shows none of the rows that reach its table while that blank row is
        ''' there. So each grid bound to the table gets its window, and its blank row is taken away
        ''' and given back.
        ''' </summary>
        Private Shared Sub ShowFilledRows(ByVal table As DataTable, ByVal controls As IEnumerable(Of Control))
            For Each c As Control In controls
                Dim grid As DataGridView = TryCast(c, DataGridView)
                Dim source As BindingSource = If(grid Is Nothing, Nothing, TryCast(grid.DataSource, BindingSource))
                If source IsNot Nothing AndAlso source.DataSource Is table.DataSet AndAlso source.DataMember = table.TableName Then
                    Dim window As IntPtr = grid.Handle
                    If grid.AllowUserToAddRows Then
                        grid.AllowUserToAddRows = False
                        grid.AllowUserToAddRows = True
                    End If
                End If
                ShowFilledRows(table, c.Controls.Cast(Of Control)())
            Next
        End Sub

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
