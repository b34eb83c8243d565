''' <summary>
''' Gives the table name SharePointTabelleDettaglio and the names of its twenty-three columns as
''' shared functions. Each returns a fixed string literal with no instance, table or database
''' needed.
''' </summary>
Public Class FdSharePointTabelleDettaglioSchema

    Public Shared Function GetTableName() As String
        ' Called as FdSharePointTabelleDettaglioSchema.GetTableName(). The literal is written
        ' here, not taken from FdDataset, so both must be edited together on a rename.
        Return "SharePointTabelleDettaglio"
    End Function

    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function


    Public Shared Function GetTabellaColumnName() As String
        ' Tabella and Progressivo name the two key parts that FdSharePointTabelleDettaglio puts in
        ' pk(0) and pk(1).
        Return "Tabella"
    End Function


    Public Shared Function GetProgressivoColumnName() As String
        Return "Progressivo"
    End Function


    Public Shared Function GetSequenzaColumnName() As String
        Return "Sequenza"
    End Function


    Public Shared Function GetNomeColumnName() As String
        Return "Nome"
    End Function


    Public Shared Function GetTipoColumnName() As String
        ' Returned as a plain name like the others. No rule tying it to the Text, Number, DateTime
        ' or Boolean columns is attached here.
        Return "Tipo"
    End Function


    Public Shared Function GetDescrizioneColumnName() As String
        Return "Descrizione"
    End Function


    Public Shared Function GetRichiestoColumnName() As String
        Return "Richiesto"
    End Function


    Public Shared Function GetInDefaultViewColumnName() As String
        Return "InDefaultView"
    End Function


    Public Shared Function GetTextLunghezzaMassimaColumnName() As String
        Return "TextLunghezzaMassima"
    End Function


    Public Shared Function GetTextDefaultColumnName() As String
        Return "TextDefault"
    End Function


    Public Shared Function GetNumberValoreMinimoColumnName() As String
        Return "NumberValoreMinimo"
    End Function


    Public Shared Function GetNumberValoreMassimoColumnName() As String
        Return "NumberValoreMassimo"
    End Function


    Public Shared Function GetNumberDecimaliNumeroColumnName() As String
        Return "NumberDecimaliNumero"
    End Function


    Public Shared Function GetNumberDefaultColumnName() As String
        Return "NumberDefault"
    End Function


    Public Shared Function GetDateTimeSoloDataColumnName() As String
        Return "DateTimeSoloData"
    End Function


    Public Shared Function GetDateTimeDefaultColumnName() As String
        Return "DateTimeDefault"
    End Function


    Public Shared Function GetBooleanDefaultColumnName() As String
        Return "BooleanDefault"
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
        ' The two leading underscores are part of the returned name. The wrapper's matching
        ' property is __AutoNodoColumn.
        Return "__AutoNodo"
    End Function


End Class
