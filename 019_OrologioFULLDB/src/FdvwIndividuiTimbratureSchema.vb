''' <summary>
''' Returns, as shared literals, the vwIndividuiTimbrature view name and its twelve column names, in
''' the order that FdvwIndividuiTimbrature lists them.
''' </summary>
Public Class FdvwIndividuiTimbratureSchema

    Public Shared Function GetTableName() As String

        Return "vwIndividuiTimbrature"

    End Function

    Public Shared Function GetIndividuoColumnName() As String

        Return "Individuo"

    End Function
    ''' <summary>
    ''' Tick and DataOra are distinct names, matching the two separate columns of the view class.
    ''' </summary>
    Public Shared Function GetTickColumnName() As String

        Return "Tick"

    End Function
    Public Shared Function GetDataOraColumnName() As String

        Return "DataOra"

    End Function
    Public Shared Function GetCodiceLettoreColumnName() As String

        Return "CodiceLettore"

    End Function
    ''' <summary>
    ''' CodiceIButton is the same literal used in both vwiButton schemas.
    ''' </summary>
    Public Shared Function GetCodiceIButtonColumnName() As String

        Return "CodiceIButton"

    End Function
    Public Shared Function GetNegozioColumnName() As String

        Return "Negozio"

    End Function
    Public Shared Function GetEntrataUscitaColumnName() As String

        Return "EntrataUscita"

    End Function
    Public Shared Function GetEstrattaColumnName() As String

        Return "Estratta"

    End Function
    ''' <summary>
    ''' The four creation and modification names close the list and are identical to those in every
    ''' other schema here.
    ''' </summary>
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
