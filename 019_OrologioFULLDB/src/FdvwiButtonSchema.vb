''' <summary>
''' Returns, as shared literals, the vwiButton view name and its six column names, matching the
''' columns that FdvwiButton exposes.
''' </summary>
Public Class FdvwiButtonSchema

    Public Shared Function GetTableName() As String

        Return "vwiButton"

    End Function

    ''' <summary>
    ''' These six names are also the first six of the vwiButton join schema.
    ''' </summary>
    Public Shared Function GetCodiceIButtonColumnName() As String

        Return "CodiceIButton"

    End Function
    Public Shared Function GetIndividuoColumnName() As String

        Return "Individuo"

    End Function
    Public Shared Function GetUtenteCreazioneColumnName() As String

        Return "UtenteCreazione"

    End Function
    Public Shared Function GetDataCreazioneColumnName() As String

        Return "DataCreazione"

    End Function
    Public Shared Function GetUtenteModificaColumnName() As String

        Return "UtenteModifica"

    End Function
    Public Shared Function GetDataModificaColumnName() As String

        Return "DataModifica"

    End Function

End Class
