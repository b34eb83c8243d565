''' <summary>
''' Literal names of vwArticoli.
''' </summary>
Public Class FdvwArticoliSchema

    Public Shared Function GetTableName() As String
        Return "vwArticoli"
    End Function

    ''' <summary>
    ''' Produttore and Articolo are the same strings that lead FdvwArticoliDettaglioSchema.
    ''' </summary>
    Public Shared Function GetProduttoreColumnName() As String
        Return "Produttore"
    End Function

    Public Shared Function GetArticoloColumnName() As String
        Return "Articolo"
    End Function

    ''' <summary>
    ''' The Mastro and Conto names come in pairs, one pair each for FattureVendita, NCVendita,
    ''' FattureAcquisto and NCAcquisto.
    ''' </summary>
    Public Shared Function GetMastroFattureVenditaColumnName() As String
        Return "MastroFattureVendita"
    End Function

    Public Shared Function GetContoFattureVenditaColumnName() As String
        Return "ContoFattureVendita"
    End Function

    Public Shared Function GetMastroNCVenditaColumnName() As String
        Return "MastroNCVendita"
    End Function

    Public Shared Function GetContoNCVenditaColumnName() As String
        Return "ContoNCVendita"
    End Function

    ''' <summary>
    ''' The acquisto pairs mirror the vendita pairs above in naming. Only the suffix differs, so a
    ''' typo breaks a single column.
    ''' </summary>
    Public Shared Function GetMastroFattureAcquistoColumnName() As String
        Return "MastroFattureAcquisto"
    End Function

    Public Shared Function GetContoFattureAcquistoColumnName() As String
        Return "ContoFattureAcquisto"
    End Function

    Public Shared Function GetMastroNCAcquistoColumnName() As String
        Return "MastroNCAcquisto"
    End Function

    Public Shared Function GetContoNCAcquistoColumnName() As String
        Return "ContoNCAcquisto"
    End Function

End Class
