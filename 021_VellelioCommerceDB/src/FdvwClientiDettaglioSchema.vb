''' <summary>
''' Literal names of vwClientiDettaglio.
''' </summary>
Public Class FdvwClientiDettaglioSchema

    ''' <summary>
    ''' Each getter returns a fixed literal and never checks it against FdDataset.
    ''' </summary>
    Public Shared Function GetTableName() As String
        Return "vwClientiDettaglio"
    End Function

    ''' <summary>
    ''' Conto and Contatto lead this view where Produttore and Articolo lead vwArticoliDettaglio.
    ''' The columns after them share names with that view.
    ''' </summary>
    Public Shared Function GetContoColumnName() As String
        Return "Conto"
    End Function

    Public Shared Function GetContattoColumnName() As String
        Return "Contatto"
    End Function

    Public Shared Function GetProgressivoColumnName() As String
        Return "Progressivo"
    End Function

    ''' <summary>
    ''' DettaglioTipoRecord has the same spelling in FdvwClientiDettaglioTipoRecordSchema.
    ''' </summary>
    Public Shared Function GetDettaglioTipoRecordColumnName() As String
        Return "DettaglioTipoRecord"
    End Function

    ''' <summary>
    ''' DatoStringa through DatoBooleano, Note, Sequenza and Attivo are identical to the names in
    ''' FdvwArticoliDettaglioSchema. Renaming one set alone makes the two diverge.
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

    Public Shared Function GetSequenzaColumnName() As String
        Return "Sequenza"
    End Function

    Public Shared Function GetAttivoColumnName() As String
        Return "Attivo"
    End Function

End Class
