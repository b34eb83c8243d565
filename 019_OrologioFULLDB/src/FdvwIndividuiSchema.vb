''' <summary>
''' Holds the vwIndividui view name and its nine column names as shared functions that return
''' literals, one for each column of FdvwIndividui.
''' </summary>
Public Class FdvwIndividuiSchema

    Public Shared Function GetTableName() As String

        Return "vwIndividui"

    End Function

    ''' <summary>
    ''' Individuo is also the name used in the timbrature and vwiButton schemas.
    ''' </summary>
    Public Shared Function GetIndividuoColumnName() As String

        Return "Individuo"

    End Function
    Public Shared Function GetNomeColumnName() As String

        Return "Nome"

    End Function
    Public Shared Function GetCognomeColumnName() As String

        Return "Cognome"

    End Function
    Public Shared Function GetCartellinoColumnName() As String

        Return "Cartellino"

    End Function
    ''' <summary>
    ''' Returns NegozioAbituale; the vwiButton join schema pairs it with a separate
    ''' NegozioAbitualeDescrizione name.
    ''' </summary>
    Public Shared Function GetNegozioAbitualeColumnName() As String

        Return "NegozioAbituale"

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
