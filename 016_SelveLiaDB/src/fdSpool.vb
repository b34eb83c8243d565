' Wraps the SpoolStampeDettaglio and SpoolUtentiGruppiStampanti tables of FdDataset in FdTable
' subclasses, each paired with a schema class of literal names. Each wrapper casts the base Table
' and Row to the typed dataset classes and hands a typed column to the inherited string accessors.
' Key calls pack their arguments into an Object array in key order for the base Exists, Read,
' Find, Fill or Load. The first table is keyed by a Decimal ID and an Integer Progressivo, the
' second by two strings, Utente and Gruppo. A typed table must be set before any column member is
' read.
Imports Vellelio.Data

#Region " FdSpoolStampeDettaglio "
''' <summary>
''' Wrapper for SpoolStampeDettaglio, keyed by ID then Progressivo; every member either narrows a
''' base type or builds a key array and delegates to FdTable.
''' </summary>
Public Class FdSpoolStampeDettaglio
    Inherits FdTable

    ''' <summary>
    ''' Passes no table to the base, so Table must later hold a SpoolStampeDettaglioDataTable before
    ''' the column members are used.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Requiring the typed table here rejects a table of another type at compile time instead of at
    ''' the Table getter's cast.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.SpoolStampeDettaglioDataTable)
        MyBase.New(Table)
    End Sub
    ''' <summary>
    ''' Also hands an FdDatabase to the base constructor, ahead of the table.
    ''' </summary>
    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.SpoolStampeDettaglioDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    ''' <summary>
    ''' The getter's DirectCast yields Nothing for no table and throws InvalidCastException for a
    ''' table of another type. Shadows means code holding the object as FdTable reaches the base
    ''' property instead.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.SpoolStampeDettaglioDataTable
        Get
            Return DirectCast(MyBase.Table, FdDataset.SpoolStampeDettaglioDataTable)
        End Get
        Set(ByVal value As FdDataset.SpoolStampeDettaglioDataTable)
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Each column property reads Table on every call and caches nothing.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property

    Public ReadOnly Property IDColumn() As DataColumn
        Get
            Return Table.IDColumn
        End Get
    End Property

    Public ReadOnly Property ProgressivoColumn() As DataColumn
        Get
            Return Table.ProgressivoColumn
        End Get
    End Property

    Public ReadOnly Property PathENomeOriginaleColumn() As DataColumn
        Get
            Return Table.PathENomeOriginaleColumn
        End Get
    End Property

    Public ReadOnly Property DatiColumn() As DataColumn
        Get
            Return Table.DatiColumn
        End Get
    End Property

    Public ReadOnly Property UtenteCreazioneColumn() As DataColumn
        Get
            Return Table.UtenteCreazioneColumn
        End Get
    End Property

    Public ReadOnly Property DataCreazioneColumn() As DataColumn
        Get
            Return Table.DataCreazioneColumn
        End Get
    End Property

    Public ReadOnly Property UtenteModificaColumn() As DataColumn
        Get
            Return Table.UtenteModificaColumn
        End Get
    End Property

    Public ReadOnly Property DataModificaColumn() As DataColumn
        Get
            Return Table.DataModificaColumn
        End Get
    End Property

    Public ReadOnly Property __AutoNodoColumn() As DataColumn
        Get
            Return Table.__AutoNodoColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing when the base has no current row; a row from another table type throws
    ''' InvalidCastException.
    ''' </summary>
    Public Overloads ReadOnly Property Row() As FdDataset.SpoolStampeDettaglioRow
        Get
            Return DirectCast(MyBase.Row, FdDataset.SpoolStampeDettaglioRow)
        End Get
    End Property

    ''' <summary>
    ''' Each accessor pair passes one column of Table to the inherited SetByString or GetInString,
    ''' so a Decimal ID or the Dati column goes through whatever conversion those base methods
    ''' apply.
    ''' </summary>
    Public Sub SetrowguidByString(ByVal strValue As String)
        Me.SetByString(Table.rowguidColumn, strValue)
    End Sub
    Public Function GetrowguidInString() As String
        Return Me.GetInString(Table.rowguidColumn)
    End Function
    Public Sub SetIDByString(ByVal strValue As String)
        Me.SetByString(Table.IDColumn, strValue)
    End Sub
    Public Function GetIDInString() As String
        Return Me.GetInString(Table.IDColumn)
    End Function
    Public Sub SetProgressivoByString(ByVal strValue As String)
        Me.SetByString(Table.ProgressivoColumn, strValue)
    End Sub
    Public Function GetProgressivoInString() As String
        Return Me.GetInString(Table.ProgressivoColumn)
    End Function
    Public Sub SetPathENomeOriginaleByString(ByVal strValue As String)
        Me.SetByString(Table.PathENomeOriginaleColumn, strValue)
    End Sub
    Public Function GetPathENomeOriginaleInString() As String
        Return Me.GetInString(Table.PathENomeOriginaleColumn)
    End Function
    Public Sub SetDatiByString(ByVal strValue As String)
        Me.SetByString(Table.DatiColumn, strValue)
    End Sub
    Public Function GetDatiInString() As String
        Return Me.GetInString(Table.DatiColumn)
    End Function
    Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteCreazioneColumn, strValue)
    End Sub
    Public Function GetUtenteCreazioneInString() As String
        Return Me.GetInString(Table.UtenteCreazioneColumn)
    End Function
    Public Sub SetDataCreazioneByString(ByVal strValue As String)
        Me.SetByString(Table.DataCreazioneColumn, strValue)
    End Sub
    Public Function GetDataCreazioneInString() As String
        Return Me.GetInString(Table.DataCreazioneColumn)
    End Function
    Public Sub SetUtenteModificaByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteModificaColumn, strValue)
    End Sub
    Public Function GetUtenteModificaInString() As String
        Return Me.GetInString(Table.UtenteModificaColumn)
    End Function
    Public Sub SetDataModificaByString(ByVal strValue As String)
        Me.SetByString(Table.DataModificaColumn, strValue)
    End Sub
    Public Function GetDataModificaInString() As String
        Return Me.GetInString(Table.DataModificaColumn)
    End Function
    Public Sub Set__AutoNodoByString(ByVal strValue As String)
        Me.SetByString(Table.__AutoNodoColumn, strValue)
    End Sub
    Public Function Get__AutoNodoInString() As String
        Return Me.GetInString(Table.__AutoNodoColumn)
    End Function

    ''' <summary>
    ''' The defaults, fillData False and onlyNOTNULLColumns True, are passed through, and the base
    ''' row is cast to SpoolStampeDettaglioRow.
    ''' </summary>
    Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.SpoolStampeDettaglioRow
        Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.SpoolStampeDettaglioRow)
    End Function

    ''' <summary>
    ''' Packs {ID, Progressivo} in that order. Example: Exists(7, 1) binds here because Integer to
    ''' Decimal widens, so the array holds Decimal 7 and Integer 1.
    ''' </summary>
    Public Overloads Function Exists(ByVal ID As Decimal, ByVal Progressivo As Integer) As Boolean
        Return MyBase.Exists(New Object() {ID, Progressivo})
    End Function
    ''' <summary>
    ''' Example: Exists(CObj(7), 1) binds here, because Object to Decimal would narrow, so the array
    ''' holds the boxed Integer 7 unconverted and any conversion is left to the base.
    ''' </summary>
    Public Overloads Function Exists(ByVal ID As Object, ByVal Progressivo As Object) As Boolean
        Return MyBase.Exists(New Object() {ID, Progressivo})
    End Function

    ''' <summary>
    ''' Read and Find build the same {ID, Progressivo} array and differ only in the base method
    ''' called; neither has an Object overload.
    ''' </summary>
    Public Overloads Function Read(ByVal ID As Decimal, ByVal Progressivo As Integer) As Boolean
        Return MyBase.Read(New Object() {ID, Progressivo})
    End Function
    Public Overloads Function Find(ByVal ID As Decimal, ByVal Progressivo As Integer) As Boolean
        Return MyBase.Find(New Object() {ID, Progressivo})
    End Function
    ''' <summary>
    ''' Calls the base Fill with the two-element key and returns its Integer unchanged.
    ''' </summary>
    Public Overloads Function FillByPrimaryKeys(ByVal ID As Object, ByVal Progressivo As Object) As Integer
        Return MyBase.Fill(New Object() {ID, Progressivo})
    End Function
    ''' <summary>
    ''' Calls the base Load rather than Fill, with the same key order.
    ''' </summary>
    Public Overloads Function LoadByPrimaryKeys(ByVal ID As Object, ByVal Progressivo As Object) As Integer
        Return MyBase.Load(New Object() {ID, Progressivo})
    End Function
End Class

#End Region

#Region " FdSpoolStampeDettaglioSchema "
''' <summary>
''' Shared literal names for SpoolStampeDettaglio and its columns, usable without an instance; each
''' matches the stem of a wrapper property.
''' </summary>
Public Class FdSpoolStampeDettaglioSchema

    ''' <summary>
    ''' Nothing links these strings to FdDataset at compile time, so a renamed table or column must
    ''' be changed here by hand.
    ''' </summary>
    Public Shared Function GetTableName() As String
        Return "SpoolStampeDettaglio"
    End Function
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function
    Public Shared Function GetIDColumnName() As String
        Return "ID"
    End Function
    Public Shared Function GetProgressivoColumnName() As String
        Return "Progressivo"
    End Function
    Public Shared Function GetPathENomeOriginaleColumnName() As String
        Return "PathENomeOriginale"
    End Function
    Public Shared Function GetDatiColumnName() As String
        Return "Dati"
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
    ''' The double leading underscore is part of the name.
    ''' </summary>
    Public Shared Function Get__AutoNodoColumnName() As String
        Return "__AutoNodo"
    End Function

End Class

#End Region
#Region " FdSpoolUtentiGruppiStampanti "
''' <summary>
''' Wrapper for SpoolUtentiGruppiStampanti, keyed by Utente then Gruppo, both strings.
''' </summary>
Public Class FdSpoolUtentiGruppiStampanti
    Inherits FdTable

    ''' <summary>
    ''' Passes no table, so Table must be assigned a SpoolUtentiGruppiStampantiDataTable before any
    ''' column member is used.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' The typed parameter rejects a table of another type at compile time.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.SpoolUtentiGruppiStampantiDataTable)
        MyBase.New(Table)
    End Sub
    ''' <summary>
    ''' Also hands an FdDatabase to the base constructor, ahead of the table.
    ''' </summary>
    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.SpoolUtentiGruppiStampantiDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    ''' <summary>
    ''' Same typed shadowing: Nothing for no table, InvalidCastException for a table of another
    ''' type, and the base property is what an FdTable reference sees.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.SpoolUtentiGruppiStampantiDataTable
        Get
            Return DirectCast(MyBase.Table, FdDataset.SpoolUtentiGruppiStampantiDataTable)
        End Get
        Set(ByVal value As FdDataset.SpoolUtentiGruppiStampantiDataTable)
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Column properties read Table on every call, so a replaced table shows through at once.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property

    Public ReadOnly Property UtenteColumn() As DataColumn
        Get
            Return Table.UtenteColumn
        End Get
    End Property

    Public ReadOnly Property GruppoColumn() As DataColumn
        Get
            Return Table.GruppoColumn
        End Get
    End Property

    Public ReadOnly Property AttivoColumn() As DataColumn
        Get
            Return Table.AttivoColumn
        End Get
    End Property

    Public ReadOnly Property UtenteCreazioneColumn() As DataColumn
        Get
            Return Table.UtenteCreazioneColumn
        End Get
    End Property

    Public ReadOnly Property DataCreazioneColumn() As DataColumn
        Get
            Return Table.DataCreazioneColumn
        End Get
    End Property

    Public ReadOnly Property UtenteModificaColumn() As DataColumn
        Get
            Return Table.UtenteModificaColumn
        End Get
    End Property

    Public ReadOnly Property DataModificaColumn() As DataColumn
        Get
            Return Table.DataModificaColumn
        End Get
    End Property

    Public ReadOnly Property __AutoNodoColumn() As DataColumn
        Get
            Return Table.__AutoNodoColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing when the base row is absent and throws InvalidCastException for a row of
    ''' another table type.
    ''' </summary>
    Public Overloads ReadOnly Property Row() As FdDataset.SpoolUtentiGruppiStampantiRow
        Get
            Return DirectCast(MyBase.Row, FdDataset.SpoolUtentiGruppiStampantiRow)
        End Get
    End Property

    ''' <summary>
    ''' Each pair hands one column to the inherited SetByString or GetInString; the Attivo value is
    ''' read and written as text, with its conversion left to those base methods.
    ''' </summary>
    Public Sub SetrowguidByString(ByVal strValue As String)
        Me.SetByString(Table.rowguidColumn, strValue)
    End Sub
    Public Function GetrowguidInString() As String
        Return Me.GetInString(Table.rowguidColumn)
    End Function
    Public Sub SetUtenteByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteColumn, strValue)
    End Sub
    Public Function GetUtenteInString() As String
        Return Me.GetInString(Table.UtenteColumn)
    End Function
    Public Sub SetGruppoByString(ByVal strValue As String)
        Me.SetByString(Table.GruppoColumn, strValue)
    End Sub
    Public Function GetGruppoInString() As String
        Return Me.GetInString(Table.GruppoColumn)
    End Function
    Public Sub SetAttivoByString(ByVal strValue As String)
        Me.SetByString(Table.AttivoColumn, strValue)
    End Sub
    Public Function GetAttivoInString() As String
        Return Me.GetInString(Table.AttivoColumn)
    End Function
    Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteCreazioneColumn, strValue)
    End Sub
    Public Function GetUtenteCreazioneInString() As String
        Return Me.GetInString(Table.UtenteCreazioneColumn)
    End Function
    Public Sub SetDataCreazioneByString(ByVal strValue As String)
        Me.SetByString(Table.DataCreazioneColumn, strValue)
    End Sub
    Public Function GetDataCreazioneInString() As String
        Return Me.GetInString(Table.DataCreazioneColumn)
    End Function
    Public Sub SetUtenteModificaByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteModificaColumn, strValue)
    End Sub
    Public Function GetUtenteModificaInString() As String
        Return Me.GetInString(Table.UtenteModificaColumn)
    End Function
    Public Sub SetDataModificaByString(ByVal strValue As String)
        Me.SetByString(Table.DataModificaColumn, strValue)
    End Sub
    Public Function GetDataModificaInString() As String
        Return Me.GetInString(Table.DataModificaColumn)
    End Function
    Public Sub Set__AutoNodoByString(ByVal strValue As String)
        Me.SetByString(Table.__AutoNodoColumn, strValue)
    End Sub
    Public Function Get__AutoNodoInString() As String
        Return Me.GetInString(Table.__AutoNodoColumn)
    End Function

    ''' <summary>
    ''' Passes the two flags through unchanged and casts the base row to
    ''' SpoolUtentiGruppiStampantiRow.
    ''' </summary>
    Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.SpoolUtentiGruppiStampantiRow
        Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.SpoolUtentiGruppiStampantiRow)
    End Function

    ''' <summary>
    ''' Both key parts are String, so the compiler cannot catch swapped arguments; the array must be
    ''' {Utente, Gruppo} in that order.
    ''' </summary>
    Public Overloads Function Exists(ByVal Utente As String, ByVal Gruppo As String) As Boolean
        Return MyBase.Exists(New Object() {Utente, Gruppo})
    End Function
    ''' <summary>
    ''' A call with two Strings or two Nothing values binds to the String overload; this one takes
    ''' other values, such as DBNull, and places them in the array unconverted.
    ''' </summary>
    Public Overloads Function Exists(ByVal Utente As Object, ByVal Gruppo As Object) As Boolean
        Return MyBase.Exists(New Object() {Utente, Gruppo})
    End Function

    ''' <summary>
    ''' Read and Find use the same {Utente, Gruppo} array and differ only in the base method called.
    ''' </summary>
    Public Overloads Function Read(ByVal Utente As String, ByVal Gruppo As String) As Boolean
        Return MyBase.Read(New Object() {Utente, Gruppo})
    End Function
    Public Overloads Function Find(ByVal Utente As String, ByVal Gruppo As String) As Boolean
        Return MyBase.Find(New Object() {Utente, Gruppo})
    End Function
    ''' <summary>
    ''' Calls the base Fill and returns its Integer unchanged.
    ''' </summary>
    Public Overloads Function FillByPrimaryKeys(ByVal Utente As Object, ByVal Gruppo As Object) As Integer
        Return MyBase.Fill(New Object() {Utente, Gruppo})
    End Function
    ''' <summary>
    ''' Calls the base Load with the same key order.
    ''' </summary>
    Public Overloads Function LoadByPrimaryKeys(ByVal Utente As Object, ByVal Gruppo As Object) As Integer
        Return MyBase.Load(New Object() {Utente, Gruppo})
    End Function
End Class

#End Region

#Region " FdSpoolUtentiGruppiStampantiSchema "
''' <summary>
''' Shared literal names for SpoolUtentiGruppiStampanti and its columns; Utente and the audit names
''' repeat those of the other schema classes as separate literals.
''' </summary>
Public Class FdSpoolUtentiGruppiStampantiSchema

    Public Shared Function GetTableName() As String
        Return "SpoolUtentiGruppiStampanti"
    End Function
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function
    Public Shared Function GetUtenteColumnName() As String
        Return "Utente"
    End Function
    Public Shared Function GetGruppoColumnName() As String
        Return "Gruppo"
    End Function
    Public Shared Function GetAttivoColumnName() As String
        Return "Attivo"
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
    ''' The double underscore is spelled the same as in the wrapper members.
    ''' </summary>
    Public Shared Function Get__AutoNodoColumnName() As String
        Return "__AutoNodo"
    End Function

End Class

#End Region
