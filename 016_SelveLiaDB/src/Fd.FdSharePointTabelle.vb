''' <summary>
''' Typed wrapper over Vellelio.Data.FdTable for SharePointTabelle. The key is Tabella alone. That is
''' the same name as the last key part of SharePointSitiDettaglio and the first key part of
''' SharePointTabelleDettaglio.
''' </summary>
Public Class FdSharePointTabelle
Inherits Vellelio.Data.FdTable


    ''' <summary>
    ''' Passes no table to the base. Every column property and string accessor goes through
    ''' Me.Table, so a SharePointTabelleDataTable must be assigned to Table before they are used.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Gives the base only the typed table, with no FdDatabase.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.SharePointTabelleDataTable)
        MyBase.new(Table)
    End Sub

    ''' <summary>
    ''' Gives the base both the FdDatabase and the typed table at construction.
    ''' </summary>
    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.SharePointTabelleDataTable)
        MyBase.new(dataBase, Table)
    End Sub

    ''' <summary>
    ''' This Shadows the base property rather than overriding it. A reference typed as
    ''' Vellelio.Data.FdTable sees the base property instead. The setter accepts only a
    ''' SharePointTabelleDataTable.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.SharePointTabelleDataTable
        Get
            ' The base value is converted to SharePointTabelleDataTable here. Any other table type
            ' in the base makes this throw InvalidCastException, and Nothing is returned as
            ' Nothing.
            Return MyBase.Table
        End Get
        Set(ByVal Value As FdDataset.SharePointTabelleDataTable)
            ' Writes through to the base property. No copy is kept in this class.
            MyBase.Table = Value
        End Set
    End Property

    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            ' Column lookups happen on each call against the current Table, so replacing Table
            ' changes what every column property returns.
            Return Me.Table.rowguidColumn
        End Get
    End Property

    Public ReadOnly Property TabellaColumn() As DataColumn
        Get
            Return Me.Table.TabellaColumn
        End Get
    End Property

    Public ReadOnly Property SequenzaColumn() As DataColumn
        Get
            Return Me.Table.SequenzaColumn
        End Get
    End Property

    Public ReadOnly Property DescrizioneColumn() As DataColumn
        Get
            Return Me.Table.DescrizioneColumn
        End Get
    End Property

    Public ReadOnly Property VisualizzaInQuickLaunchColumn() As DataColumn
        Get
            Return Me.Table.VisualizzaInQuickLaunchColumn
        End Get
    End Property

    Public ReadOnly Property VersioniGestioneColumn() As DataColumn
        Get
            Return Me.Table.VersioniGestioneColumn
        End Get
    End Property

    Public ReadOnly Property VisualizzazioneNumeroColonneColumn() As DataColumn
        Get
            Return Me.Table.VisualizzazioneNumeroColonneColumn
        End Get
    End Property

    Public ReadOnly Property EtichettaLarghezzaColumn() As DataColumn
        Get
            Return Me.Table.EtichettaLarghezzaColumn
        End Get
    End Property

    Public ReadOnly Property BoxLarghezzaColumn() As DataColumn
        Get
            Return Me.Table.BoxLarghezzaColumn
        End Get
    End Property

    Public ReadOnly Property UtenteCreazioneColumn() As DataColumn
        Get
            Return Me.Table.UtenteCreazioneColumn
        End Get
    End Property

    Public ReadOnly Property DataCreazioneColumn() As DataColumn
        Get
            Return Me.Table.DataCreazioneColumn
        End Get
    End Property

    Public ReadOnly Property UtenteModificaColumn() As DataColumn
        Get
            Return Me.Table.UtenteModificaColumn
        End Get
    End Property

    Public ReadOnly Property DataModificaColumn() As DataColumn
        Get
            Return Me.Table.DataModificaColumn
        End Get
    End Property

    Public ReadOnly Property __AutoNodoColumn() As DataColumn
        Get
            Return Me.Table.__AutoNodoColumn
        End Get
    End Property

    Public Overloads ReadOnly Property Row() As FdDataset.SharePointTabelleRow
        Get
            ' Hides the base Row by name and signature and converts the base row to
            ' SharePointTabelleRow. A row of another type throws InvalidCastException.
            Return MyBase.Row
        End Get
    End Property

    Public Sub SetrowguidByString(ByVal strValue As String)
        ' SetByString is called without MyBase, so a derived override would be used. Parsing
        ' strValue for the column's type happens there, not here.
        SetByString(Me.Table.rowguidColumn, strValue)
    End Sub

    Public Function GetrowguidInString() As String
        ' GetInString is called through MyBase, which binds to the FdTable implementation
        ' regardless of any override further down.
        Return MyBase.GetInString(Me.Table.rowguidColumn)
    End Function

    Public Sub SetTabellaByString(ByVal strValue As String)
        SetByString(Me.Table.TabellaColumn, strValue)
    End Sub

    Public Function GetTabellaInString() As String
        Return MyBase.GetInString(Me.Table.TabellaColumn)
    End Function

    Public Sub SetSequenzaByString(ByVal strValue As String)
        SetByString(Me.Table.SequenzaColumn, strValue)
    End Sub

    Public Function GetSequenzaInString() As String
        Return MyBase.GetInString(Me.Table.SequenzaColumn)
    End Function

    Public Sub SetDescrizioneByString(ByVal strValue As String)
        SetByString(Me.Table.DescrizioneColumn, strValue)
    End Sub

    Public Function GetDescrizioneInString() As String
        Return MyBase.GetInString(Me.Table.DescrizioneColumn)
    End Function

    Public Sub SetVisualizzaInQuickLaunchByString(ByVal strValue As String)
        ' Like the other setters, this only picks the column. No check on strValue is made in this
        ' class.
        SetByString(Me.Table.VisualizzaInQuickLaunchColumn, strValue)
    End Sub

    Public Function GetVisualizzaInQuickLaunchInString() As String
        Return MyBase.GetInString(Me.Table.VisualizzaInQuickLaunchColumn)
    End Function

    Public Sub SetVersioniGestioneByString(ByVal strValue As String)
        SetByString(Me.Table.VersioniGestioneColumn, strValue)
    End Sub

    Public Function GetVersioniGestioneInString() As String
        Return MyBase.GetInString(Me.Table.VersioniGestioneColumn)
    End Function

    Public Sub SetVisualizzazioneNumeroColonneByString(ByVal strValue As String)
        SetByString(Me.Table.VisualizzazioneNumeroColonneColumn, strValue)
    End Sub

    Public Function GetVisualizzazioneNumeroColonneInString() As String
        Return MyBase.GetInString(Me.Table.VisualizzazioneNumeroColonneColumn)
    End Function

    Public Sub SetEtichettaLarghezzaByString(ByVal strValue As String)
        SetByString(Me.Table.EtichettaLarghezzaColumn, strValue)
    End Sub

    Public Function GetEtichettaLarghezzaInString() As String
        Return MyBase.GetInString(Me.Table.EtichettaLarghezzaColumn)
    End Function

    Public Sub SetBoxLarghezzaByString(ByVal strValue As String)
        SetByString(Me.Table.BoxLarghezzaColumn, strValue)
    End Sub

    Public Function GetBoxLarghezzaInString() As String
        Return MyBase.GetInString(Me.Table.BoxLarghezzaColumn)
    End Function

    Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
        SetByString(Me.Table.UtenteCreazioneColumn, strValue)
    End Sub

    Public Function GetUtenteCreazioneInString() As String
        Return MyBase.GetInString(Me.Table.UtenteCreazioneColumn)
    End Function

    Public Sub SetDataCreazioneByString(ByVal strValue As String)
        SetByString(Me.Table.DataCreazioneColumn, strValue)
    End Sub

    Public Function GetDataCreazioneInString() As String
        Return MyBase.GetInString(Me.Table.DataCreazioneColumn)
    End Function

    Public Sub SetUtenteModificaByString(ByVal strValue As String)
        SetByString(Me.Table.UtenteModificaColumn, strValue)
    End Sub

    Public Function GetUtenteModificaInString() As String
        Return MyBase.GetInString(Me.Table.UtenteModificaColumn)
    End Function

    Public Sub SetDataModificaByString(ByVal strValue As String)
        SetByString(Me.Table.DataModificaColumn, strValue)
    End Sub

    Public Function GetDataModificaInString() As String
        Return MyBase.GetInString(Me.Table.DataModificaColumn)
    End Function

    Public Sub Set__AutoNodoByString(ByVal strValue As String)
        SetByString(Me.Table.__AutoNodoColumn, strValue)
    End Sub

    Public Function Get__AutoNodoInString() As String
        ' Read through MyBase like every getter here, so the string form of __AutoNodo is whatever
        ' the base GetInString builds.
        Return MyBase.GetInString(Me.Table.__AutoNodoColumn)
    End Function


    Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.SharePointTabelleRow
        ' fillData and onlyNOTNULLColumns pass through as given, False and True by default. The
        ' result is converted to SharePointTabelleRow.
        Return MyBase.NewRow(fillData, onlyNOTNULLColumns)
    End Function


    ''' <summary>
    ''' Dim pk(0) declares a one-slot array (upper bound 0) for the single key part, so Exists("X")
    ''' hands the base {"X"}.
    ''' </summary>
    Public Overloads Function Exists(ByVal Tabella As String) As Boolean
        Dim pk(0) As Object
        pk(0) = Tabella
        Return MyBase.Exists(pk)
    End Function

    ''' <summary>
    ''' A non-String argument, such as an Object read from a row or a boxed Integer, binds here
    ''' because widening to Object beats narrowing to String. It goes into pk unchanged.
    ''' </summary>
    Public Overloads Function Exists(ByVal Tabella As Object) As Boolean
        Dim pk(0) As Object
        pk(0) = Tabella
        Return MyBase.Exists(pk)
    End Function


    ''' <summary>
    ''' Read has only the String overload. Its Boolean is the base Read result for the one-slot key.
    ''' </summary>
    Public Overloads Function Read(ByVal Tabella As String) As Boolean
        Dim pk(0) As Object
        pk(0) = Tabella
        Return MyBase.Read(pk)
    End Function


    ''' <summary>
    ''' Same one-slot array as Read, handed to the base Find instead.
    ''' </summary>
    Public Overloads Function Find(ByVal Tabella As String) As Boolean
        Dim pk(0) As Object
        pk(0) = Tabella
        Return MyBase.Find(pk)
    End Function


    ''' <summary>
    ''' Takes Object, so the key reaches the base Fill in the caller's own type. The Integer result
    ''' is returned unchanged.
    ''' </summary>
    Public Overloads Function FillByPrimaryKeys(ByVal Tabella As Object) As Integer
        Dim pk(0) As Object
        pk(0) = Tabella
        Return MyBase.Fill(pk)
    End Function


    ''' <summary>
    ''' Same one-slot array as FillByPrimaryKeys, passed to the base Load.
    ''' </summary>
    Public Overloads Function LoadByPrimaryKeys(ByVal Tabella As Object) As Integer
        Dim pk(0) As Object
        pk(0) = Tabella
        Return MyBase.Load(pk)
    End Function


End Class
