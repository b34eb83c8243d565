' Lets event handlers adjust a delete commit before it runs: the deleted-rows table is fixed by
' the constructor, while handlers may set the related tables to commit and whether the search
' table is committed first.
Imports System.Data
Public Class FdDeleteBeforeCommitEventArgs
    Inherits EventArgs

    Private _commitSearchTableBeforeOfRelatedTables As Boolean
    Private _relatedCommitTables() As DataTable
    Private _deletedRowsTable As DataTable

    Public Property CommitSearchTableBeforeOfRelatedTables() As Boolean
        Get
            Return _commitSearchTableBeforeOfRelatedTables
        End Get
        Set(ByVal value As Boolean)
            _commitSearchTableBeforeOfRelatedTables = value
        End Set
    End Property
    Public Property RelatedCommitTables() As DataTable()
        Get
            Return _relatedCommitTables
        End Get
        Set(ByVal value As DataTable())
            ' Assigning Nothing stores an empty array, so readers of RelatedCommitTables never get
            ' Nothing.
            If value Is Nothing Then
                _relatedCommitTables = New DataTable() {}
            Else
                _relatedCommitTables = value
            End If
        End Set
    End Property
    Public ReadOnly Property DeletedRowsTable() As DataTable
        Get
            Return _deletedRowsTable
        End Get
    End Property
    Public Sub New(ByVal deletedRowsTable As DataTable)
        Me._deletedRowsTable = deletedRowsTable
        ' By default the search table is committed first.
        Me._commitSearchTableBeforeOfRelatedTables = True
        Me._relatedCommitTables = New DataTable() {}
    End Sub
End Class
