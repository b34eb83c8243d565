''' <summary>
''' Literal names for Individui. Individuo is the Integer lookup column in FdIndividui. The
''' rowguid, creation, modification and __AutoNodo names repeat in every schema class.
''' </summary>
Public Class FdIndividuiSchema

    ''' <summary>
    ''' Returns the bare table name with no schema prefix, brackets or quotes, so any delimiting is
    ''' left to the caller; the name lacks the Fd prefix that the class name carries.
    ''' </summary>
    Public Shared Function GetTableName() As String
        Return "Individui"
    End Function

    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function

    ''' <summary>
    ''' Editing this literal changes the key name only for code that asks this method, so the
    ''' database column has to be renamed to match it.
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
    ''' The method name keeps the column's double underscore exactly as it stands.
    ''' </summary>
    Public Shared Function Get__AutoNodoColumnName() As String
        Return "__AutoNodo"
    End Function

End Class
