Imports Vellelio.Data

Namespace Common

    ''' <summary>
    ''' Handles shared by the designer's property editors.
    ''' </summary>
    Public Class Globals

        Private Shared _commerceDatabase As FdDatabase

        ''' <summary>
        ''' The commerce database of the program: the one the host program sets, else the database of
        ''' Configuration.Env.ApplicationDatabaseUse in the current execution environment, opened at the
        ''' first read. The search editor of the designer (SearchEditor) looks up articles and panels in it.
        ''' </summary>
        Public Shared Property CommerceDatabase() As FdDatabase
            Get
                If _commerceDatabase Is Nothing Then
                    Dim dbName As String = Configuration.DatabaseClass.GetDBName(Configuration.Env.ApplicationDatabaseUse, False)
                    If dbName <> String.Empty Then
                        _commerceDatabase = New FdDatabase(Configuration.DatabaseClass.GetConnectionString(dbName))
                    End If
                End If
                Return _commerceDatabase
            End Get
            Set(ByVal value As FdDatabase)
                _commerceDatabase = value
            End Set
        End Property

    End Class

End Namespace
