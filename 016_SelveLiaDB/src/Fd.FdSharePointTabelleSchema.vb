''' <summary>
''' Supplies the table name SharePointTabelle and the names of its fourteen columns through shared
''' functions that each return a fixed string literal.
''' </summary>
Public Class FdSharePointTabelleSchema

    Public Shared Function GetTableName() As String
        ' No instance is needed, and the literal is not derived from FdDataset, so a rename there
        ' must be repeated here.
        Return "SharePointTabelle"
    End Function

    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function


    Public Shared Function GetTabellaColumnName() As String
        ' Tabella is the single key part that FdSharePointTabelle puts in pk(0). The same literal
        ' is returned by the other two schema classes.
        Return "Tabella"
    End Function


    Public Shared Function GetSequenzaColumnName() As String
        Return "Sequenza"
    End Function


    Public Shared Function GetDescrizioneColumnName() As String
        Return "Descrizione"
    End Function


    Public Shared Function GetVisualizzaInQuickLaunchColumnName() As String
        Return "VisualizzaInQuickLaunch"
    End Function


    Public Shared Function GetVersioniGestioneColumnName() As String
        Return "VersioniGestione"
    End Function


    Public Shared Function GetVisualizzazioneNumeroColonneColumnName() As String
        Return "VisualizzazioneNumeroColonne"
    End Function


    Public Shared Function GetEtichettaLarghezzaColumnName() As String
        Return "EtichettaLarghezza"
    End Function


    Public Shared Function GetBoxLarghezzaColumnName() As String
        Return "BoxLarghezza"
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


    Public Shared Function Get__AutoNodoColumnName() As String
        ' Returned with its two leading underscores intact, matching the wrapper's
        ' __AutoNodoColumn property.
        Return "__AutoNodo"
    End Function


End Class
