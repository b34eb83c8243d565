Namespace Data

    ''' <summary>
    ''' A statement sent by FdDatabase failed; CommandText is the statement.
    ''' </summary>
    Public Class FdDatabaseSqlException
        Inherits Exception

        Private _CommandText As String

        Public Sub New(ByVal message As String, ByVal commandText As String)
            MyBase.New(message)
            _CommandText = commandText
        End Sub

        Public ReadOnly Property CommandText() As String
            Get
                Return _CommandText
            End Get
        End Property

    End Class

    ''' <summary>
    ''' A commit was rolled back. Table is the caller's table whose update failed, still holding
    ''' its pending changes; RowUpdatedEventArgs is the adapter's event for the failing row
    ''' (Nothing when the failure came before any row was sent).
    ''' </summary>
    Public Class FdDatabaseCommitException
        Inherits Exception

        Private _Table As DataTable
        Private _RowUpdatedEventArgs As System.Data.Common.RowUpdatedEventArgs

        Public Sub New(ByVal message As String, ByVal table As DataTable, ByVal innerException As Exception, ByVal rowUpdatedEventArgs As System.Data.Common.RowUpdatedEventArgs)
            MyBase.New(message, innerException)
            _Table = table
            _RowUpdatedEventArgs = rowUpdatedEventArgs
        End Sub

        Public ReadOnly Property Table() As DataTable
            Get
                Return _Table
            End Get
        End Property

        Public ReadOnly Property RowUpdatedEventArgs() As System.Data.Common.RowUpdatedEventArgs
            Get
                Return _RowUpdatedEventArgs
            End Get
        End Property

    End Class

    ''' <summary>
    ''' FdDatabase was given a connection type it does not handle.
    ''' </summary>
    Public Class FdDatabaseConnectionTypeUnmanagedException
        Inherits Exception

        Public Sub New(ByVal connectionType As FdDatabase.ConnectionTypes)
            MyBase.New("Tipo di connessione non gestito: " & connectionType.ToString)
        End Sub

    End Class

End Namespace
