' Gives typed access to the SpoolMail table of the dataset, built on the general FdTable base.
' Every column property, string accessor and key method reaches the data through the Table
' property, which casts the base table to FdDataset.SpoolMailDataTable. A table of that type must
' therefore be in place, through a constructor or the setter, before any of them is called. The
' string setters and getters hand a column object to the base SetByString and GetInString, which
' do the conversion. The key methods pack the single ID argument into a one-element Object array
' for the base Exists, Read, Find, Fill or Load. Shadows on those members makes calls through this
' type return the typed row.
Imports Vellelio
Imports Vellelio.Data
Imports Vellelio.GenericException
Imports Vellelio.Data.Schema
Imports Vellelio.ChiamaWeb

''' <summary>
''' Declares no fields of its own: every member reads or writes through what the FdTable base holds,
''' so two instances given the same table object return the same column objects.
''' </summary>
Public Class FdSpoolMail
    Inherits FdTable

#Region " Generated Code "
    ''' <summary>
    ''' Passes nothing to the base, so the Table property returns whatever the base constructor
    ''' leaves in place; assign a SpoolMailDataTable through Table before using the column or key
    ''' members, since they all cast the base table to that type.
    ''' </summary>
    Public Sub New()
              MyBase.New()
    End Sub

    ''' <summary>
    ''' Hands the typed table to the base constructor; the parameter type ensures that the later
    ''' cast in the Table getter succeeds for this table.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.SpoolMailDataTable)
              MyBase.New(Table)
    End Sub

    ''' <summary>
    ''' Works like the table-only overload, but also forwards the FdDatabase argument untouched to
    ''' the matching base constructor.
    ''' </summary>
    Public Sub New(dataBase As FdDatabase, ByVal Table As FdDataset.SpoolMailDataTable)
              MyBase.New(dataBase, Table)
    End Sub


    ''' <summary>
    ''' Overloads and Overridable re-declare the base Table with the typed table, so callers through
    ''' this class get a SpoolMailDataTable directly and a subclass can override it again.
    ''' </summary>
    Public Overridable Overloads Property Table() As FdDataset.SpoolMailDataTable
        Get
            ' CType on a reference turns a Nothing base table into Nothing here, while an object
            ' of any other type raises InvalidCastException; every column property below then
            ' fails on its member access.
            Return CType(MyBase.Table, FdDataset.SpoolMailDataTable)
        End Get
        Set(ByVal Value As FdDataset.SpoolMailDataTable)
            ' Stores the typed table in the base; because the parameter is typed, this setter
            ' cannot put a table of another type in place.
            MyBase.Table = Value
        End Set
    End Property

    ''' <summary>
    ''' Each column property looks the column up on the current Table at every call, so after Table
    ''' is replaced the same property returns the new table's column object rather than a cached
    ''' one.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As System.Data.DataColumn
        Get
            Return Me.Table.rowguidColumn
        End Get
    End Property
    ''' <summary>
    ''' The lookup methods at the end of the class take a single argument named ID, which they pass
    ''' to the base as a one-element key array.
    ''' </summary>
    Public ReadOnly Property IDColumn() As System.Data.DataColumn
        Get
            Return Me.Table.IDColumn
        End Get
    End Property
    Public ReadOnly Property ServerSpoolColumn() As System.Data.DataColumn
        Get
            Return Me.Table.ServerSpoolColumn
        End Get
    End Property
    Public ReadOnly Property UtenteColumn() As System.Data.DataColumn
        Get
            Return Me.Table.UtenteColumn
        End Get
    End Property
    ''' <summary>
    ''' Three date-and-time columns share the DataOra prefix; like every column here they are
    ''' exposed as a plain DataColumn, so their data type is known only from the typed table.
    ''' </summary>
    Public ReadOnly Property DataOraEseguiIlAlleColumn() As System.Data.DataColumn
        Get
            Return Me.Table.DataOraEseguiIlAlleColumn
        End Get
    End Property
    Public ReadOnly Property DataOraAccodatoIlAlleColumn() As System.Data.DataColumn
        Get
            Return Me.Table.DataOraAccodatoIlAlleColumn
        End Get
    End Property
    Public ReadOnly Property DataOraInviatoIlAlleColumn() As System.Data.DataColumn
        Get
            Return Me.Table.DataOraInviatoIlAlleColumn
        End Get
    End Property
    ''' <summary>
    ''' The Popup column and the six columns after it with the same prefix are returned the same
    ''' way; nothing in this class links them beyond the shared prefix.
    ''' </summary>
    Public ReadOnly Property PopupColumn() As System.Data.DataColumn
        Get
            Return Me.Table.PopupColumn
        End Get
    End Property
    Public ReadOnly Property PopupNotificatoAlleColumn() As System.Data.DataColumn
        Get
            Return Me.Table.PopupNotificatoAlleColumn
        End Get
    End Property
    Public ReadOnly Property PopupColoreColumn() As System.Data.DataColumn
        Get
            Return Me.Table.PopupColoreColumn
        End Get
    End Property
    Public ReadOnly Property PopupTitoloColumn() As System.Data.DataColumn
        Get
            Return Me.Table.PopupTitoloColumn
        End Get
    End Property
    Public ReadOnly Property PopupOggettoColumn() As System.Data.DataColumn
        Get
            Return Me.Table.PopupOggettoColumn
        End Get
    End Property
    Public ReadOnly Property PopupTestoColumn() As System.Data.DataColumn
        Get
            Return Me.Table.PopupTestoColumn
        End Get
    End Property
    Public ReadOnly Property PopupChiusuraManualeColumn() As System.Data.DataColumn
        Get
            Return Me.Table.PopupChiusuraManualeColumn
        End Get
    End Property
    ''' <summary>
    ''' The Mail columns run from MailServerNome through MailInvioEsito; this class only exposes
    ''' them and applies no check to their values.
    ''' </summary>
    Public ReadOnly Property MailServerNomeColumn() As System.Data.DataColumn
        Get
            Return Me.Table.MailServerNomeColumn
        End Get
    End Property
    Public ReadOnly Property MailAutenticazioneTipoColumn() As System.Data.DataColumn
        Get
            Return Me.Table.MailAutenticazioneTipoColumn
        End Get
    End Property
    Public ReadOnly Property MailUtenteColumn() As System.Data.DataColumn
        Get
            Return Me.Table.MailUtenteColumn
        End Get
    End Property
    Public ReadOnly Property MailPasswordColumn() As System.Data.DataColumn
        Get
            Return Me.Table.MailPasswordColumn
        End Get
    End Property
    Public ReadOnly Property MailBoxColumn() As System.Data.DataColumn
        Get
            Return Me.Table.MailBoxColumn
        End Get
    End Property
    Public ReadOnly Property MailMittenteColumn() As System.Data.DataColumn
        Get
            Return Me.Table.MailMittenteColumn
        End Get
    End Property
    Public ReadOnly Property MailDestinatarioColumn() As System.Data.DataColumn
        Get
            Return Me.Table.MailDestinatarioColumn
        End Get
    End Property
    Public ReadOnly Property MailCCColumn() As System.Data.DataColumn
        Get
            Return Me.Table.MailCCColumn
        End Get
    End Property
    Public ReadOnly Property MailBCCColumn() As System.Data.DataColumn
        Get
            Return Me.Table.MailBCCColumn
        End Get
    End Property
    Public ReadOnly Property MailOggettoColumn() As System.Data.DataColumn
        Get
            Return Me.Table.MailOggettoColumn
        End Get
    End Property
    Public ReadOnly Property MailTestoColumn() As System.Data.DataColumn
        Get
            Return Me.Table.MailTestoColumn
        End Get
    End Property
    Public ReadOnly Property MailInvioEsitoColumn() As System.Data.DataColumn
        Get
            Return Me.Table.MailInvioEsitoColumn
        End Get
    End Property
    ''' <summary>
    ''' Columns from here through RispostaAggiornamentoEsito share the Risposta prefix and are
    ''' exposed in the same order as their string accessors further down.
    ''' </summary>
    Public ReadOnly Property RispostaAmbienteColumn() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaAmbienteColumn
        End Get
    End Property
    Public ReadOnly Property RispostaUtilizzoColumn() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaUtilizzoColumn
        End Get
    End Property
    Public ReadOnly Property RispostaNomeTabellaColumn() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaNomeTabellaColumn
        End Get
    End Property
    ''' <summary>
    ''' RispostaNomeCampoChiave1 to 8 match by number the RispostaValoreCampoChiave1 to 8 declared
    ''' after them, giving eight numbered name and value column pairs.
    ''' </summary>
    Public ReadOnly Property RispostaNomeCampoChiave1Column() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaNomeCampoChiave1Column
        End Get
    End Property
    Public ReadOnly Property RispostaNomeCampoChiave2Column() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaNomeCampoChiave2Column
        End Get
    End Property
    Public ReadOnly Property RispostaNomeCampoChiave3Column() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaNomeCampoChiave3Column
        End Get
    End Property
    Public ReadOnly Property RispostaNomeCampoChiave4Column() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaNomeCampoChiave4Column
        End Get
    End Property
    Public ReadOnly Property RispostaNomeCampoChiave5Column() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaNomeCampoChiave5Column
        End Get
    End Property
    Public ReadOnly Property RispostaNomeCampoChiave6Column() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaNomeCampoChiave6Column
        End Get
    End Property
    Public ReadOnly Property RispostaNomeCampoChiave7Column() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaNomeCampoChiave7Column
        End Get
    End Property
    Public ReadOnly Property RispostaNomeCampoChiave8Column() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaNomeCampoChiave8Column
        End Get
    End Property
    ''' <summary>
    ''' Value counterpart of RispostaNomeCampoChiave1; the two numbered series are separate columns,
    ''' so reading one never returns the other.
    ''' </summary>
    Public ReadOnly Property RispostaValoreCampoChiave1Column() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaValoreCampoChiave1Column
        End Get
    End Property
    Public ReadOnly Property RispostaValoreCampoChiave2Column() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaValoreCampoChiave2Column
        End Get
    End Property
    Public ReadOnly Property RispostaValoreCampoChiave3Column() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaValoreCampoChiave3Column
        End Get
    End Property
    Public ReadOnly Property RispostaValoreCampoChiave4Column() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaValoreCampoChiave4Column
        End Get
    End Property
    Public ReadOnly Property RispostaValoreCampoChiave5Column() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaValoreCampoChiave5Column
        End Get
    End Property
    Public ReadOnly Property RispostaValoreCampoChiave6Column() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaValoreCampoChiave6Column
        End Get
    End Property
    Public ReadOnly Property RispostaValoreCampoChiave7Column() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaValoreCampoChiave7Column
        End Get
    End Property
    Public ReadOnly Property RispostaValoreCampoChiave8Column() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaValoreCampoChiave8Column
        End Get
    End Property
    ''' <summary>
    ''' Six RispostaNomeCampo columns with the suffixes Stringa, Decimale, Intero, Data, Booleano
    ''' and Note are followed by six RispostaValoreCampo columns with the same suffixes.
    ''' </summary>
    Public ReadOnly Property RispostaNomeCampoStringaColumn() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaNomeCampoStringaColumn
        End Get
    End Property
    Public ReadOnly Property RispostaNomeCampoDecimaleColumn() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaNomeCampoDecimaleColumn
        End Get
    End Property
    Public ReadOnly Property RispostaNomeCampoInteroColumn() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaNomeCampoInteroColumn
        End Get
    End Property
    Public ReadOnly Property RispostaNomeCampoDataColumn() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaNomeCampoDataColumn
        End Get
    End Property
    Public ReadOnly Property RispostaNomeCampoBooleanoColumn() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaNomeCampoBooleanoColumn
        End Get
    End Property
    Public ReadOnly Property RispostaNomeCampoNoteColumn() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaNomeCampoNoteColumn
        End Get
    End Property
    Public ReadOnly Property RispostaValoreCampoStringaColumn() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaValoreCampoStringaColumn
        End Get
    End Property
    Public ReadOnly Property RispostaValoreCampoDecimaleColumn() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaValoreCampoDecimaleColumn
        End Get
    End Property
    Public ReadOnly Property RispostaValoreCampoInteroColumn() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaValoreCampoInteroColumn
        End Get
    End Property
    Public ReadOnly Property RispostaValoreCampoDataColumn() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaValoreCampoDataColumn
        End Get
    End Property
    Public ReadOnly Property RispostaValoreCampoBooleanoColumn() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaValoreCampoBooleanoColumn
        End Get
    End Property
    Public ReadOnly Property RispostaValoreCampoNoteColumn() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaValoreCampoNoteColumn
        End Get
    End Property
    ''' <summary>
    ''' Three more RispostaNomeCampo columns end in RispostaAvvenutaDataOra,
    ''' RispostaElaborataDataOra and RispostaUtente, and each has a RispostaValoreCampo column with
    ''' the same ending.
    ''' </summary>
    Public ReadOnly Property RispostaNomeCampoRispostaAvvenutaDataOraColumn() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaNomeCampoRispostaAvvenutaDataOraColumn
        End Get
    End Property
    Public ReadOnly Property RispostaNomeCampoRispostaElaborataDataOraColumn() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaNomeCampoRispostaElaborataDataOraColumn
        End Get
    End Property
    Public ReadOnly Property RispostaNomeCampoRispostaUtenteColumn() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaNomeCampoRispostaUtenteColumn
        End Get
    End Property
    Public ReadOnly Property RispostaValoreCampoRispostaAvvenutaDataOraColumn() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaValoreCampoRispostaAvvenutaDataOraColumn
        End Get
    End Property
    Public ReadOnly Property RispostaValoreCampoRispostaElaborataDataOraColumn() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaValoreCampoRispostaElaborataDataOraColumn
        End Get
    End Property
    Public ReadOnly Property RispostaValoreCampoRispostaUtenteColumn() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaValoreCampoRispostaUtenteColumn
        End Get
    End Property
    ''' <summary>
    ''' Unlike the Nome and Valore series, these three Risposta columns have no name-and-value
    ''' counterpart.
    ''' </summary>
    Public ReadOnly Property RispostaAvvenutaDataOraColumn() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaAvvenutaDataOraColumn
        End Get
    End Property
    Public ReadOnly Property RispostaElaborataDataOraColumn() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaElaborataDataOraColumn
        End Get
    End Property
    Public ReadOnly Property RispostaAggiornamentoEsitoColumn() As System.Data.DataColumn
        Get
            Return Me.Table.RispostaAggiornamentoEsitoColumn
        End Get
    End Property
    ''' <summary>
    ''' The creation and modification columns come as two user and date pairs, exposed like every
    ''' other column.
    ''' </summary>
    Public ReadOnly Property UtenteCreazioneColumn() As System.Data.DataColumn
        Get
            Return Me.Table.UtenteCreazioneColumn
        End Get
    End Property
    Public ReadOnly Property DataCreazioneColumn() As System.Data.DataColumn
        Get
            Return Me.Table.DataCreazioneColumn
        End Get
    End Property
    Public ReadOnly Property UtenteModificaColumn() As System.Data.DataColumn
        Get
            Return Me.Table.UtenteModificaColumn
        End Get
    End Property
    Public ReadOnly Property DataModificaColumn() As System.Data.DataColumn
        Get
            Return Me.Table.DataModificaColumn
        End Get
    End Property
    ''' <summary>
    ''' Exposed like the others; the leading double underscore is part of the column name on the
    ''' typed table and is used as it stands.
    ''' </summary>
    Public ReadOnly Property __AutoNodoColumn() As System.Data.DataColumn
        Get
            Return Me.Table.__AutoNodoColumn
        End Get
    End Property

    ''' <summary>
    ''' Shadows hides the base Row instead of overriding it, so a caller holding this object as
    ''' FdTable gets the base Row while a caller typed as FdSpoolMail gets SpoolMailRow; a Nothing
    ''' base row comes back as Nothing.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.SpoolMailRow
        Get
            Return CType(MyBase.Row, FdDataset.SpoolMailRow)
        End Get
    End Property

    ''' <summary>
    ''' Each Set...ByString passes the column object, not its name, to the base SetByString, so
    ''' turning the text into the column's type, and any failure on bad text, happen there.
    ''' </summary>
    Sub SetrowguidByString(ByVal strValue As String)
        Me.SetByString(Me.Table.rowguidColumn, strValue)
    End Sub

    ''' <summary>
    ''' Each Get...InString reads through the base GetInString with the same column object, so the
    ''' text produced for nulls, numbers and dates is whatever the base returns.
    ''' </summary>
    Function GetrowguidInString() As String
        Return Me.GetInString(Me.Table.rowguidColumn)
    End Function

    ''' <summary>
    ''' Writes the ID column from text; the key methods below take their single ID argument as a
    ''' Decimal or Object instead.
    ''' </summary>
    Sub SetIDByString(ByVal strValue As String)
        Me.SetByString(Me.Table.IDColumn, strValue)
    End Sub

    Function GetIDInString() As String
        Return Me.GetInString(Me.Table.IDColumn)
    End Function

    Sub SetServerSpoolByString(ByVal strValue As String)
        Me.SetByString(Me.Table.ServerSpoolColumn, strValue)
    End Sub

    Function GetServerSpoolInString() As String
        Return Me.GetInString(Me.Table.ServerSpoolColumn)
    End Function

    ''' <summary>
    ''' Writes Utente from text; it is a separate column from UtenteCreazione and UtenteModifica,
    ''' each of which has its own pair of accessors.
    ''' </summary>
    Sub SetUtenteByString(ByVal strValue As String)
        Me.SetByString(Me.Table.UtenteColumn, strValue)
    End Sub

    Function GetUtenteInString() As String
        Return Me.GetInString(Me.Table.UtenteColumn)
    End Function

    ''' <summary>
    ''' For date-and-time columns the text must be in a form the base SetByString can convert; this
    ''' wrapper adds no parsing or culture handling of its own.
    ''' </summary>
    Sub SetDataOraEseguiIlAlleByString(ByVal strValue As String)
        Me.SetByString(Me.Table.DataOraEseguiIlAlleColumn, strValue)
    End Sub

    Function GetDataOraEseguiIlAlleInString() As String
        Return Me.GetInString(Me.Table.DataOraEseguiIlAlleColumn)
    End Function

    Sub SetDataOraAccodatoIlAlleByString(ByVal strValue As String)
        Me.SetByString(Me.Table.DataOraAccodatoIlAlleColumn, strValue)
    End Sub

    Function GetDataOraAccodatoIlAlleInString() As String
        Return Me.GetInString(Me.Table.DataOraAccodatoIlAlleColumn)
    End Function

    Sub SetDataOraInviatoIlAlleByString(ByVal strValue As String)
        Me.SetByString(Me.Table.DataOraInviatoIlAlleColumn, strValue)
    End Sub

    Function GetDataOraInviatoIlAlleInString() As String
        Return Me.GetInString(Me.Table.DataOraInviatoIlAlleColumn)
    End Function

    ''' <summary>
    ''' The setters and getters follow the column list one for one, each pair bound to exactly one
    ''' column; a column added to the typed table gets no string access until a new pair is written
    ''' here.
    ''' </summary>
    Sub SetPopupByString(ByVal strValue As String)
        Me.SetByString(Me.Table.PopupColumn, strValue)
    End Sub

    Function GetPopupInString() As String
        Return Me.GetInString(Me.Table.PopupColumn)
    End Function

    Sub SetPopupNotificatoAlleByString(ByVal strValue As String)
        Me.SetByString(Me.Table.PopupNotificatoAlleColumn, strValue)
    End Sub

    Function GetPopupNotificatoAlleInString() As String
        Return Me.GetInString(Me.Table.PopupNotificatoAlleColumn)
    End Function

    Sub SetPopupColoreByString(ByVal strValue As String)
        Me.SetByString(Me.Table.PopupColoreColumn, strValue)
    End Sub

    Function GetPopupColoreInString() As String
        Return Me.GetInString(Me.Table.PopupColoreColumn)
    End Function

    Sub SetPopupTitoloByString(ByVal strValue As String)
        Me.SetByString(Me.Table.PopupTitoloColumn, strValue)
    End Sub

    Function GetPopupTitoloInString() As String
        Return Me.GetInString(Me.Table.PopupTitoloColumn)
    End Function

    Sub SetPopupOggettoByString(ByVal strValue As String)
        Me.SetByString(Me.Table.PopupOggettoColumn, strValue)
    End Sub

    Function GetPopupOggettoInString() As String
        Return Me.GetInString(Me.Table.PopupOggettoColumn)
    End Function

    Sub SetPopupTestoByString(ByVal strValue As String)
        Me.SetByString(Me.Table.PopupTestoColumn, strValue)
    End Sub

    Function GetPopupTestoInString() As String
        Return Me.GetInString(Me.Table.PopupTestoColumn)
    End Function

    Sub SetPopupChiusuraManualeByString(ByVal strValue As String)
        Me.SetByString(Me.Table.PopupChiusuraManualeColumn, strValue)
    End Sub

    Function GetPopupChiusuraManualeInString() As String
        Return Me.GetInString(Me.Table.PopupChiusuraManualeColumn)
    End Function

    ''' <summary>
    ''' Each Mail setter writes one column; this class never combines them into a message.
    ''' </summary>
    Sub SetMailServerNomeByString(ByVal strValue As String)
        Me.SetByString(Me.Table.MailServerNomeColumn, strValue)
    End Sub

    Function GetMailServerNomeInString() As String
        Return Me.GetInString(Me.Table.MailServerNomeColumn)
    End Function

    Sub SetMailAutenticazioneTipoByString(ByVal strValue As String)
        Me.SetByString(Me.Table.MailAutenticazioneTipoColumn, strValue)
    End Sub

    Function GetMailAutenticazioneTipoInString() As String
        Return Me.GetInString(Me.Table.MailAutenticazioneTipoColumn)
    End Function

    Sub SetMailUtenteByString(ByVal strValue As String)
        Me.SetByString(Me.Table.MailUtenteColumn, strValue)
    End Sub

    Function GetMailUtenteInString() As String
        Return Me.GetInString(Me.Table.MailUtenteColumn)
    End Function

    Sub SetMailPasswordByString(ByVal strValue As String)
        Me.SetByString(Me.Table.MailPasswordColumn, strValue)
    End Sub

    Function GetMailPasswordInString() As String
        Return Me.GetInString(Me.Table.MailPasswordColumn)
    End Function

    Sub SetMailBoxByString(ByVal strValue As String)
        Me.SetByString(Me.Table.MailBoxColumn, strValue)
    End Sub

    Function GetMailBoxInString() As String
        Return Me.GetInString(Me.Table.MailBoxColumn)
    End Function

    Sub SetMailMittenteByString(ByVal strValue As String)
        Me.SetByString(Me.Table.MailMittenteColumn, strValue)
    End Sub

    Function GetMailMittenteInString() As String
        Return Me.GetInString(Me.Table.MailMittenteColumn)
    End Function

    Sub SetMailDestinatarioByString(ByVal strValue As String)
        Me.SetByString(Me.Table.MailDestinatarioColumn, strValue)
    End Sub

    Function GetMailDestinatarioInString() As String
        Return Me.GetInString(Me.Table.MailDestinatarioColumn)
    End Function

    Sub SetMailCCByString(ByVal strValue As String)
        Me.SetByString(Me.Table.MailCCColumn, strValue)
    End Sub

    Function GetMailCCInString() As String
        Return Me.GetInString(Me.Table.MailCCColumn)
    End Function

    Sub SetMailBCCByString(ByVal strValue As String)
        Me.SetByString(Me.Table.MailBCCColumn, strValue)
    End Sub

    Function GetMailBCCInString() As String
        Return Me.GetInString(Me.Table.MailBCCColumn)
    End Function

    Sub SetMailOggettoByString(ByVal strValue As String)
        Me.SetByString(Me.Table.MailOggettoColumn, strValue)
    End Sub

    Function GetMailOggettoInString() As String
        Return Me.GetInString(Me.Table.MailOggettoColumn)
    End Function

    Sub SetMailTestoByString(ByVal strValue As String)
        Me.SetByString(Me.Table.MailTestoColumn, strValue)
    End Sub

    Function GetMailTestoInString() As String
        Return Me.GetInString(Me.Table.MailTestoColumn)
    End Function

    ''' <summary>
    ''' Result columns such as MailInvioEsito here and RispostaAggiornamentoEsito later are set and
    ''' read as text like the rest.
    ''' </summary>
    Sub SetMailInvioEsitoByString(ByVal strValue As String)
        Me.SetByString(Me.Table.MailInvioEsitoColumn, strValue)
    End Sub

    Function GetMailInvioEsitoInString() As String
        Return Me.GetInString(Me.Table.MailInvioEsitoColumn)
    End Function

    ''' <summary>
    ''' First of the Risposta accessors, which follow the same order as the Risposta column
    ''' properties.
    ''' </summary>
    Sub SetRispostaAmbienteByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaAmbienteColumn, strValue)
    End Sub

    Function GetRispostaAmbienteInString() As String
        Return Me.GetInString(Me.Table.RispostaAmbienteColumn)
    End Function

    Sub SetRispostaUtilizzoByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaUtilizzoColumn, strValue)
    End Sub

    Function GetRispostaUtilizzoInString() As String
        Return Me.GetInString(Me.Table.RispostaUtilizzoColumn)
    End Function

    Sub SetRispostaNomeTabellaByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaNomeTabellaColumn, strValue)
    End Sub

    Function GetRispostaNomeTabellaInString() As String
        Return Me.GetInString(Me.Table.RispostaNomeTabellaColumn)
    End Function

    ''' <summary>
    ''' Setters for the eight numbered name columns; each number maps to its own column, so the
    ''' Chiave1 setter never touches Chiave2.
    ''' </summary>
    Sub SetRispostaNomeCampoChiave1ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaNomeCampoChiave1Column, strValue)
    End Sub

    Function GetRispostaNomeCampoChiave1InString() As String
        Return Me.GetInString(Me.Table.RispostaNomeCampoChiave1Column)
    End Function

    Sub SetRispostaNomeCampoChiave2ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaNomeCampoChiave2Column, strValue)
    End Sub

    Function GetRispostaNomeCampoChiave2InString() As String
        Return Me.GetInString(Me.Table.RispostaNomeCampoChiave2Column)
    End Function

    Sub SetRispostaNomeCampoChiave3ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaNomeCampoChiave3Column, strValue)
    End Sub

    Function GetRispostaNomeCampoChiave3InString() As String
        Return Me.GetInString(Me.Table.RispostaNomeCampoChiave3Column)
    End Function

    Sub SetRispostaNomeCampoChiave4ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaNomeCampoChiave4Column, strValue)
    End Sub

    Function GetRispostaNomeCampoChiave4InString() As String
        Return Me.GetInString(Me.Table.RispostaNomeCampoChiave4Column)
    End Function

    Sub SetRispostaNomeCampoChiave5ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaNomeCampoChiave5Column, strValue)
    End Sub

    Function GetRispostaNomeCampoChiave5InString() As String
        Return Me.GetInString(Me.Table.RispostaNomeCampoChiave5Column)
    End Function

    Sub SetRispostaNomeCampoChiave6ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaNomeCampoChiave6Column, strValue)
    End Sub

    Function GetRispostaNomeCampoChiave6InString() As String
        Return Me.GetInString(Me.Table.RispostaNomeCampoChiave6Column)
    End Function

    Sub SetRispostaNomeCampoChiave7ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaNomeCampoChiave7Column, strValue)
    End Sub

    Function GetRispostaNomeCampoChiave7InString() As String
        Return Me.GetInString(Me.Table.RispostaNomeCampoChiave7Column)
    End Function

    Sub SetRispostaNomeCampoChiave8ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaNomeCampoChiave8Column, strValue)
    End Sub

    Function GetRispostaNomeCampoChiave8InString() As String
        Return Me.GetInString(Me.Table.RispostaNomeCampoChiave8Column)
    End Function

    ''' <summary>
    ''' The numbered value setters mirror the name setters; setting a name and its value takes two
    ''' separate calls.
    ''' </summary>
    Sub SetRispostaValoreCampoChiave1ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaValoreCampoChiave1Column, strValue)
    End Sub

    Function GetRispostaValoreCampoChiave1InString() As String
        Return Me.GetInString(Me.Table.RispostaValoreCampoChiave1Column)
    End Function

    Sub SetRispostaValoreCampoChiave2ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaValoreCampoChiave2Column, strValue)
    End Sub

    Function GetRispostaValoreCampoChiave2InString() As String
        Return Me.GetInString(Me.Table.RispostaValoreCampoChiave2Column)
    End Function

    Sub SetRispostaValoreCampoChiave3ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaValoreCampoChiave3Column, strValue)
    End Sub

    Function GetRispostaValoreCampoChiave3InString() As String
        Return Me.GetInString(Me.Table.RispostaValoreCampoChiave3Column)
    End Function

    Sub SetRispostaValoreCampoChiave4ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaValoreCampoChiave4Column, strValue)
    End Sub

    Function GetRispostaValoreCampoChiave4InString() As String
        Return Me.GetInString(Me.Table.RispostaValoreCampoChiave4Column)
    End Function

    Sub SetRispostaValoreCampoChiave5ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaValoreCampoChiave5Column, strValue)
    End Sub

    Function GetRispostaValoreCampoChiave5InString() As String
        Return Me.GetInString(Me.Table.RispostaValoreCampoChiave5Column)
    End Function

    Sub SetRispostaValoreCampoChiave6ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaValoreCampoChiave6Column, strValue)
    End Sub

    Function GetRispostaValoreCampoChiave6InString() As String
        Return Me.GetInString(Me.Table.RispostaValoreCampoChiave6Column)
    End Function

    Sub SetRispostaValoreCampoChiave7ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaValoreCampoChiave7Column, strValue)
    End Sub

    Function GetRispostaValoreCampoChiave7InString() As String
        Return Me.GetInString(Me.Table.RispostaValoreCampoChiave7Column)
    End Function

    Sub SetRispostaValoreCampoChiave8ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaValoreCampoChiave8Column, strValue)
    End Sub

    Function GetRispostaValoreCampoChiave8InString() As String
        Return Me.GetInString(Me.Table.RispostaValoreCampoChiave8Column)
    End Function

    Sub SetRispostaNomeCampoStringaByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaNomeCampoStringaColumn, strValue)
    End Sub

    Function GetRispostaNomeCampoStringaInString() As String
        Return Me.GetInString(Me.Table.RispostaNomeCampoStringaColumn)
    End Function

    Sub SetRispostaNomeCampoDecimaleByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaNomeCampoDecimaleColumn, strValue)
    End Sub

    Function GetRispostaNomeCampoDecimaleInString() As String
        Return Me.GetInString(Me.Table.RispostaNomeCampoDecimaleColumn)
    End Function

    Sub SetRispostaNomeCampoInteroByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaNomeCampoInteroColumn, strValue)
    End Sub

    Function GetRispostaNomeCampoInteroInString() As String
        Return Me.GetInString(Me.Table.RispostaNomeCampoInteroColumn)
    End Function

    Sub SetRispostaNomeCampoDataByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaNomeCampoDataColumn, strValue)
    End Sub

    Function GetRispostaNomeCampoDataInString() As String
        Return Me.GetInString(Me.Table.RispostaNomeCampoDataColumn)
    End Function

    Sub SetRispostaNomeCampoBooleanoByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaNomeCampoBooleanoColumn, strValue)
    End Sub

    Function GetRispostaNomeCampoBooleanoInString() As String
        Return Me.GetInString(Me.Table.RispostaNomeCampoBooleanoColumn)
    End Function

    Sub SetRispostaNomeCampoNoteByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaNomeCampoNoteColumn, strValue)
    End Sub

    Function GetRispostaNomeCampoNoteInString() As String
        Return Me.GetInString(Me.Table.RispostaNomeCampoNoteColumn)
    End Function

    Sub SetRispostaValoreCampoStringaByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaValoreCampoStringaColumn, strValue)
    End Sub

    Function GetRispostaValoreCampoStringaInString() As String
        Return Me.GetInString(Me.Table.RispostaValoreCampoStringaColumn)
    End Function

    ''' <summary>
    ''' The RispostaValoreCampo setters for Decimale, Intero, Data and Booleano still take text;
    ''' turning it into the column's stored type is left to the base.
    ''' </summary>
    Sub SetRispostaValoreCampoDecimaleByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaValoreCampoDecimaleColumn, strValue)
    End Sub

    Function GetRispostaValoreCampoDecimaleInString() As String
        Return Me.GetInString(Me.Table.RispostaValoreCampoDecimaleColumn)
    End Function

    Sub SetRispostaValoreCampoInteroByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaValoreCampoInteroColumn, strValue)
    End Sub

    Function GetRispostaValoreCampoInteroInString() As String
        Return Me.GetInString(Me.Table.RispostaValoreCampoInteroColumn)
    End Function

    Sub SetRispostaValoreCampoDataByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaValoreCampoDataColumn, strValue)
    End Sub

    Function GetRispostaValoreCampoDataInString() As String
        Return Me.GetInString(Me.Table.RispostaValoreCampoDataColumn)
    End Function

    Sub SetRispostaValoreCampoBooleanoByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaValoreCampoBooleanoColumn, strValue)
    End Sub

    Function GetRispostaValoreCampoBooleanoInString() As String
        Return Me.GetInString(Me.Table.RispostaValoreCampoBooleanoColumn)
    End Function

    Sub SetRispostaValoreCampoNoteByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaValoreCampoNoteColumn, strValue)
    End Sub

    Function GetRispostaValoreCampoNoteInString() As String
        Return Me.GetInString(Me.Table.RispostaValoreCampoNoteColumn)
    End Function

    ''' <summary>
    ''' The three remaining name columns get string accessors in the same order as their column
    ''' properties.
    ''' </summary>
    Sub SetRispostaNomeCampoRispostaAvvenutaDataOraByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaNomeCampoRispostaAvvenutaDataOraColumn, strValue)
    End Sub

    Function GetRispostaNomeCampoRispostaAvvenutaDataOraInString() As String
        Return Me.GetInString(Me.Table.RispostaNomeCampoRispostaAvvenutaDataOraColumn)
    End Function

    Sub SetRispostaNomeCampoRispostaElaborataDataOraByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaNomeCampoRispostaElaborataDataOraColumn, strValue)
    End Sub

    Function GetRispostaNomeCampoRispostaElaborataDataOraInString() As String
        Return Me.GetInString(Me.Table.RispostaNomeCampoRispostaElaborataDataOraColumn)
    End Function

    Sub SetRispostaNomeCampoRispostaUtenteByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaNomeCampoRispostaUtenteColumn, strValue)
    End Sub

    Function GetRispostaNomeCampoRispostaUtenteInString() As String
        Return Me.GetInString(Me.Table.RispostaNomeCampoRispostaUtenteColumn)
    End Function

    Sub SetRispostaValoreCampoRispostaAvvenutaDataOraByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaValoreCampoRispostaAvvenutaDataOraColumn, strValue)
    End Sub

    Function GetRispostaValoreCampoRispostaAvvenutaDataOraInString() As String
        Return Me.GetInString(Me.Table.RispostaValoreCampoRispostaAvvenutaDataOraColumn)
    End Function

    Sub SetRispostaValoreCampoRispostaElaborataDataOraByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaValoreCampoRispostaElaborataDataOraColumn, strValue)
    End Sub

    Function GetRispostaValoreCampoRispostaElaborataDataOraInString() As String
        Return Me.GetInString(Me.Table.RispostaValoreCampoRispostaElaborataDataOraColumn)
    End Function

    Sub SetRispostaValoreCampoRispostaUtenteByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaValoreCampoRispostaUtenteColumn, strValue)
    End Sub

    Function GetRispostaValoreCampoRispostaUtenteInString() As String
        Return Me.GetInString(Me.Table.RispostaValoreCampoRispostaUtenteColumn)
    End Function

    ''' <summary>
    ''' Sets one of the three Risposta columns that have no name-and-value counterpart; like the
    ''' others it takes text.
    ''' </summary>
    Sub SetRispostaAvvenutaDataOraByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaAvvenutaDataOraColumn, strValue)
    End Sub

    Function GetRispostaAvvenutaDataOraInString() As String
        Return Me.GetInString(Me.Table.RispostaAvvenutaDataOraColumn)
    End Function

    Sub SetRispostaElaborataDataOraByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaElaborataDataOraColumn, strValue)
    End Sub

    Function GetRispostaElaborataDataOraInString() As String
        Return Me.GetInString(Me.Table.RispostaElaborataDataOraColumn)
    End Function

    Sub SetRispostaAggiornamentoEsitoByString(ByVal strValue As String)
        Me.SetByString(Me.Table.RispostaAggiornamentoEsitoColumn, strValue)
    End Sub

    Function GetRispostaAggiornamentoEsitoInString() As String
        Return Me.GetInString(Me.Table.RispostaAggiornamentoEsitoColumn)
    End Function

    ''' <summary>
    ''' The creation and modification columns can be set from text like any other; nothing in this
    ''' class fills them automatically.
    ''' </summary>
    Sub SetUtenteCreazioneByString(ByVal strValue As String)
        Me.SetByString(Me.Table.UtenteCreazioneColumn, strValue)
    End Sub

    Function GetUtenteCreazioneInString() As String
        Return Me.GetInString(Me.Table.UtenteCreazioneColumn)
    End Function

    Sub SetDataCreazioneByString(ByVal strValue As String)
        Me.SetByString(Me.Table.DataCreazioneColumn, strValue)
    End Sub

    Function GetDataCreazioneInString() As String
        Return Me.GetInString(Me.Table.DataCreazioneColumn)
    End Function

    Sub SetUtenteModificaByString(ByVal strValue As String)
        Me.SetByString(Me.Table.UtenteModificaColumn, strValue)
    End Sub

    Function GetUtenteModificaInString() As String
        Return Me.GetInString(Me.Table.UtenteModificaColumn)
    End Function

    ''' <summary>
    ''' DataModifica is set from text like DataCreazione, and neither setter checks one value
    ''' against the other.
    ''' </summary>
    Sub SetDataModificaByString(ByVal strValue As String)
        Me.SetByString(Me.Table.DataModificaColumn, strValue)
    End Sub

    Function GetDataModificaInString() As String
        Return Me.GetInString(Me.Table.DataModificaColumn)
    End Function

    ''' <summary>
    ''' Reads and writes the __AutoNodo column the same way as every other column, through the base
    ''' string conversion.
    ''' </summary>
    Sub Set__AutoNodoByString(ByVal strValue As String)
        Me.SetByString(Me.Table.__AutoNodoColumn, strValue)
    End Sub

    Function Get__AutoNodoInString() As String
        Return Me.GetInString(Me.Table.__AutoNodoColumn)
    End Function

    ''' <summary>
    ''' fillData defaults to False and onlyNOTNULLColumns to True; both go to the base NewRow
    ''' unchanged, and the result is cast to SpoolMailRow, which raises InvalidCastException if the
    ''' base returns a row of another type.
    ''' </summary>
    Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.SpoolMailRow
        Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.SpoolMailRow)
    End Function

    ''' <summary>
    ''' Wraps the single key in an array for the base: Exists(42D) builds values = {42D} and returns
    ''' MyBase.Exists(values). An argument typed Decimal binds to this overload, one typed Object to
    ''' the next.
    ''' </summary>
    Public Shadows Function Exists(ByVal ID As Decimal) As Boolean
        ' Dim values(0) sets an upper bound of 0, so the array holds exactly one element, matching
        ' the one ID value passed.
        Dim values(0) As Object
        values(0) = ID
        Return MyBase.Exists(values)
    End Function

    ''' <summary>
    ''' Takes the key untyped, so a boxed value or DBNull reaches the base exactly as given; no
    ''' conversion to Decimal happens here.
    ''' </summary>
    Public Shadows Function Exists(ByVal ID As Object) As Boolean
        Dim values(0) As Object
        values(0) = ID
        Return MyBase.Exists(values)
    End Function


    ''' <summary>
    ''' Unlike Exists, Read is declared here only for a Decimal; the Boolean comes straight from the
    ''' base Read, called with a one-element key array.
    ''' </summary>
    Public Shadows Function Read(ByVal ID As Decimal) As Boolean
        Dim values(0) As Object
        values(0) = ID
        Return MyBase.Read(values)
    End Function


    ''' <summary>
    ''' Uses the same packing as Read but forwards to the base Find; whether that searches loaded
    ''' rows or the database is left entirely to the base.
    ''' </summary>
    Public Shadows Function Find(ByVal ID As Decimal) As Boolean
        Dim values(0) As Object
        values(0) = ID
        Return MyBase.Find(values)
    End Function

    ''' <summary>
    ''' Calls the base Fill with the one-element array, despite the plural name, and returns that
    ''' call's Integer result unchanged.
    ''' </summary>
    Public Shadows Function FillByPrimaryKeys(ByVal ID As Object) As Integer
        Dim values(0) As Object
        values(0) = ID
        Return MyBase.Fill(values)
    End Function

    ''' <summary>
    ''' Has the same shape as FillByPrimaryKeys but forwards to the base Load; both take Object, so
    ''' an ID of any type compiles and is checked only by the base.
    ''' </summary>
    Public Shadows Function LoadByPrimaryKeys(ByVal ID As Object) As Integer
        Dim values(0) As Object
        values(0) = ID
        Return MyBase.Load(values)
    End Function
#End Region

End Class
