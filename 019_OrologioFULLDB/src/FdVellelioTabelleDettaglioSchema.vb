''' <summary>
''' Table and column names of VellelioTabelleDettaglio, as literal strings. They must match the
''' database spelling exactly, so renaming a column there needs the same change here.
''' </summary>
Public Class FdVellelioTabelleDettaglioSchema

    ''' <summary>
    ''' Each function returns the same literal on every call and needs no instance, so results can
    ''' be compared with ordinary string equality.
    ''' </summary>
    Public Shared Function GetTableName() As String
        Return "VellelioTabelleDettaglio"
    End Function

    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function

    Public Shared Function GetNomeTabellaOVistaColumnName() As String
        Return "NomeTabellaOVista"
    End Function

    Public Shared Function GetNomeColonnaColumnName() As String
        Return "NomeColonna"
    End Function

    Public Shared Function GetTestoColumnName() As String
        Return "Testo"
    End Function

    Public Shared Function GetUtilizzataColumnName() As String
        Return "Utilizzata"
    End Function

    ''' <summary>
    ''' The three Visualizzata names and the two Ricerca names below are separate columns, each with
    ''' its own function. No function builds a name from a prefix and a suffix, so a new column
    ''' needs a function of its own.
    ''' </summary>
    Public Shared Function GetVisualizzataStandardColumnName() As String
        Return "VisualizzataStandard"
    End Function

    Public Shared Function GetVisualizzataLunghezzaColumnName() As String
        Return "VisualizzataLunghezza"
    End Function

    Public Shared Function GetVisualizzataSequenzaColumnName() As String
        Return "VisualizzataSequenza"
    End Function

    Public Shared Function GetRicercaStandardColumnName() As String
        Return "RicercaStandard"
    End Function

    Public Shared Function GetRicercaSequenzaColumnName() As String
        Return "RicercaSequenza"
    End Function

    ''' <summary>
    ''' From UtenteCreazione down, these five names, like rowguid above, are spelled the same as in
    ''' the GruppiDiNegozi and IButton schema classes.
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

    Public Shared Function Get__AutoNodoColumnName() As String
        Return "__AutoNodo"
    End Function

End Class
