''' <summary>
''' Returns, as shared literals, the vwiButtonJoinIndividui view name and its eleven column names,
''' in the order that FdvwiButtonJoinIndividui lists them.
''' </summary>
Public Class FdvwiButtonJoinIndividuiSchema

    Public Shared Function GetTableName() As String

        Return "vwiButtonJoinIndividui"

    End Function

    ''' <summary>
    ''' The first six names repeat FdvwiButtonSchema's literals exactly.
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
    ''' <summary>
    ''' Nome, Cognome, Cartellino and NegozioAbituale match the names in the individuals schemas.
    ''' </summary>
    Public Shared Function GetNomeColumnName() As String

        Return "Nome"

    End Function
    Public Shared Function GetCognomeColumnName() As String

        Return "Cognome"

    End Function
    Public Shared Function GetCartellinoColumnName() As String

        Return "Cartellino"

    End Function
    Public Shared Function GetNegozioAbitualeColumnName() As String

        Return "NegozioAbituale"

    End Function
    ''' <summary>
    ''' NegozioAbitualeDescrizione has no counterpart in any other schema here.
    ''' </summary>
    Public Shared Function GetNegozioAbitualeDescrizioneColumnName() As String

        Return "NegozioAbitualeDescrizione"

    End Function

End Class
