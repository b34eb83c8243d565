''' <summary>
''' Returns, as shared literals, the name of the vwIndividuiJoinNegozi view and its twelve column
''' names, in the same order that FdvwIndividuiJoinNegozi lists its columns.
''' </summary>
Public Class FdvwIndividuiJoinNegoziSchema

    Public Shared Function GetTableName() As String

        Return "vwIndividuiJoinNegozi"

    End Function

    ''' <summary>
    ''' The first nine names equal those in FdvwIndividuiSchema, so either class gives the same
    ''' string for a column the two views share.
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
    ''' <summary>
    ''' These three names belong to the join-only columns. Descrizione is the same literal as in the
    ''' store-groups schema, while GruppoDescrizione has no match elsewhere.
    ''' </summary>
    Public Shared Function GetGruppoDiNegoziColumnName() As String

        Return "GruppoDiNegozi"

    End Function
    Public Shared Function GetDescrizioneColumnName() As String

        Return "Descrizione"

    End Function
    Public Shared Function GetGruppoDescrizioneColumnName() As String

        Return "GruppoDescrizione"

    End Function

End Class
