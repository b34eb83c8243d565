Namespace UI

#Region " Interfaces "

    ''' <summary>
    ''' Rappresenta l'interfaccia di un'oggetto <see cref="Vellelio.UI.FdDatabaseEnvForm"/>: il
    ''' database e il DataSet della form, con il commit dei dati e il loro controllo.
    ''' </summary>
    Public Interface IFdDatabaseEnvForm
        Inherits IFdCheck
        Inherits Vellelio.Data.IFdDataCommit
        Inherits Vellelio.Data.IFdDataRollback

#Region " Properties "

        Property FdDataBase() As Vellelio.Data.FdDatabase

        Property FdDataSet() As System.Data.DataSet

#End Region

#Region " Methods "

        Function FdCommit(ByVal dataSetSources As System.Data.DataSet) As Boolean

        Function FdCommit(ByVal tableSource As System.Data.DataTable) As Boolean

        Function FdCommit(ByVal tablesSource() As System.Data.DataTable) As Boolean

#End Region

    End Interface

#End Region

End Namespace
