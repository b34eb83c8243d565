''' <summary>
''' Literal names of vwArticoliDettaglio.
''' </summary>
Public Class FdvwArticoliDettaglioSchema

    ''' <summary>
    ''' Each getter returns only a fixed literal, with no lookup in FdDataset. A renamed view or
    ''' column has to be changed in the matching string here by hand.
    ''' </summary>
    Public Shared Function GetTableName() As String
        Return "vwArticoliDettaglio"
    End Function

    ''' <summary>
    ''' Produttore and Articolo use the same literals as the first two columns of
    ''' FdvwArticoliSchema.
    ''' </summary>
    Public Shared Function GetProduttoreColumnName() As String
        Return "Produttore"
    End Function

    Public Shared Function GetArticoloColumnName() As String
        Return "Articolo"
    End Function

    Public Shared Function GetProgressivoColumnName() As String
        Return "Progressivo"
    End Function

    ''' <summary>
    ''' DettaglioTipoRecord is spelled the same as in FdvwArticoliDettaglioTipoRecordSchema.
    ''' </summary>
    Public Shared Function GetDettaglioTipoRecordColumnName() As String
        Return "DettaglioTipoRecord"
    End Function

    ''' <summary>
    ''' The five Dato names, Note, Sequenza and Attivo match FdvwClientiDettaglioSchema letter for
    ''' letter. Editing one class alone makes the two diverge.
    ''' </summary>
    Public Shared Function GetDatoStringaColumnName() As String
        Return "DatoStringa"
    End Function

    Public Shared Function GetDatoInteroColumnName() As String
        Return "DatoIntero"
    End Function

    Public Shared Function GetDatoDecimaleColumnName() As String
        Return "DatoDecimale"
    End Function

    Public Shared Function GetDatoDataColumnName() As String
        Return "DatoData"
    End Function

    Public Shared Function GetDatoBooleanoColumnName() As String
        Return "DatoBooleano"
    End Function

    Public Shared Function GetNoteColumnName() As String
        Return "Note"
    End Function

    ''' <summary>
    ''' Sequenza is also a column name in the TipoRecord schema classes.
    ''' </summary>
    Public Shared Function GetSequenzaColumnName() As String
        Return "Sequenza"
    End Function

    Public Shared Function GetAttivoColumnName() As String
        Return "Attivo"
    End Function

End Class
