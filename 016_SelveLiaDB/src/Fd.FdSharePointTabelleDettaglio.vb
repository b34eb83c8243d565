''' <summary>
''' Typed wrapper over Vellelio.Data.FdTable for SharePointTabelleDettaglio, the field rows of each
''' list. The key is Tabella plus Progressivo, so many rows can share one Tabella and are told apart
''' by Progressivo.
''' </summary>
Public Class FdSharePointTabelleDettaglio
Inherits Vellelio.Data.FdTable


    ''' <summary>
    ''' Supplies no table to the base. The column properties and string accessors all go through
    ''' Me.Table, so a SharePointTabelleDettaglioDataTable must be assigned to Table before they are
    ''' used.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Gives the base the typed table alone, with no FdDatabase.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.SharePointTabelleDettaglioDataTable)
        MyBase.new(Table)
    End Sub

    ''' <summary>
    ''' Gives the base the FdDatabase and the typed table together.
    ''' </summary>
    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.SharePointTabelleDettaglioDataTable)
        MyBase.new(dataBase, Table)
    End Sub

    ''' <summary>
    ''' This Shadows the base property rather than overriding it. Callers holding a
    ''' Vellelio.Data.FdTable reference get the base Table, not this typed property. The setter accepts
    ''' only a SharePointTabelleDettaglioDataTable.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.SharePointTabelleDettaglioDataTable
        Get
            ' The base table is converted to SharePointTabelleDettaglioDataTable on return.
            ' Another table type in the base makes this throw InvalidCastException, and Nothing
            ' comes back as Nothing.
            Return MyBase.Table
        End Get
        Set(ByVal Value As FdDataset.SharePointTabelleDettaglioDataTable)
            ' Stored only in the base. This class keeps no field, so the typed and base views of
            ' Table refer to the same object.
            MyBase.Table = Value
        End Set
    End Property

    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            ' Every column property resolves its column on the current Table at call time, so
            ' replacing Table redirects all of them at once.
            Return Me.Table.rowguidColumn
        End Get
    End Property

    Public ReadOnly Property TabellaColumn() As DataColumn
        Get
            Return Me.Table.TabellaColumn
        End Get
    End Property

    Public ReadOnly Property ProgressivoColumn() As DataColumn
        Get
            ' Progressivo's column is exposed like any other. The key methods below take its value
            ' as Int32 or Object, never through this property.
            Return Me.Table.ProgressivoColumn
        End Get
    End Property

    Public ReadOnly Property SequenzaColumn() As DataColumn
        Get
            Return Me.Table.SequenzaColumn
        End Get
    End Property

    Public ReadOnly Property NomeColumn() As DataColumn
        Get
            Return Me.Table.NomeColumn
        End Get
    End Property

    Public ReadOnly Property TipoColumn() As DataColumn
        Get
            Return Me.Table.TipoColumn
        End Get
    End Property

    Public ReadOnly Property DescrizioneColumn() As DataColumn
        Get
            Return Me.Table.DescrizioneColumn
        End Get
    End Property

    Public ReadOnly Property RichiestoColumn() As DataColumn
        Get
            Return Me.Table.RichiestoColumn
        End Get
    End Property

    Public ReadOnly Property InDefaultViewColumn() As DataColumn
        Get
            Return Me.Table.InDefaultViewColumn
        End Get
    End Property

    Public ReadOnly Property TextLunghezzaMassimaColumn() As DataColumn
        Get
            ' The Text, Number, DateTime and Boolean column properties all just return their
            ' column. Nothing in this class reads one column to decide another.
            Return Me.Table.TextLunghezzaMassimaColumn
        End Get
    End Property

    Public ReadOnly Property TextDefaultColumn() As DataColumn
        Get
            Return Me.Table.TextDefaultColumn
        End Get
    End Property

    Public ReadOnly Property NumberValoreMinimoColumn() As DataColumn
        Get
            Return Me.Table.NumberValoreMinimoColumn
        End Get
    End Property

    Public ReadOnly Property NumberValoreMassimoColumn() As DataColumn
        Get
            Return Me.Table.NumberValoreMassimoColumn
        End Get
    End Property

    Public ReadOnly Property NumberDecimaliNumeroColumn() As DataColumn
        Get
            Return Me.Table.NumberDecimaliNumeroColumn
        End Get
    End Property

    Public ReadOnly Property NumberDefaultColumn() As DataColumn
        Get
            Return Me.Table.NumberDefaultColumn
        End Get
    End Property

    Public ReadOnly Property DateTimeSoloDataColumn() As DataColumn
        Get
            Return Me.Table.DateTimeSoloDataColumn
        End Get
    End Property

    Public ReadOnly Property DateTimeDefaultColumn() As DataColumn
        Get
            Return Me.Table.DateTimeDefaultColumn
        End Get
    End Property

    Public ReadOnly Property BooleanDefaultColumn() As DataColumn
        Get
            Return Me.Table.BooleanDefaultColumn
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

    Public Overloads ReadOnly Property Row() As FdDataset.SharePointTabelleDettaglioRow
        Get
            ' Hides the base Row by name and signature. The base row is converted to
            ' SharePointTabelleDettaglioRow, so a row of another type throws InvalidCastException.
            Return MyBase.Row
        End Get
    End Property

    Public Sub SetrowguidByString(ByVal strValue As String)
        ' SetByString is reached without MyBase, so a derived override would run. Converting
        ' strValue into the column's value is done there.
        SetByString(Me.Table.rowguidColumn, strValue)
    End Sub

    Public Function GetrowguidInString() As String
        ' GetInString goes through MyBase, binding to the FdTable implementation whatever a
        ' subclass of this wrapper overrides.
        Return MyBase.GetInString(Me.Table.rowguidColumn)
    End Function

    Public Sub SetTabellaByString(ByVal strValue As String)
        SetByString(Me.Table.TabellaColumn, strValue)
    End Sub

    Public Function GetTabellaInString() As String
        Return MyBase.GetInString(Me.Table.TabellaColumn)
    End Function

    Public Sub SetProgressivoByString(ByVal strValue As String)
        ' Progressivo is an Int32 in the key methods, but here it is written from text. Whether
        ' "7" or "abc" is accepted is decided by the inherited SetByString.
        SetByString(Me.Table.ProgressivoColumn, strValue)
    End Sub

    Public Function GetProgressivoInString() As String
        Return MyBase.GetInString(Me.Table.ProgressivoColumn)
    End Function

    Public Sub SetSequenzaByString(ByVal strValue As String)
        SetByString(Me.Table.SequenzaColumn, strValue)
    End Sub

    Public Function GetSequenzaInString() As String
        Return MyBase.GetInString(Me.Table.SequenzaColumn)
    End Function

    Public Sub SetNomeByString(ByVal strValue As String)
        SetByString(Me.Table.NomeColumn, strValue)
    End Sub

    Public Function GetNomeInString() As String
        Return MyBase.GetInString(Me.Table.NomeColumn)
    End Function

    Public Sub SetTipoByString(ByVal strValue As String)
        ' Tipo is stored as given. No check against the Text, Number, DateTime or Boolean columns
        ' is made here.
        SetByString(Me.Table.TipoColumn, strValue)
    End Sub

    Public Function GetTipoInString() As String
        Return MyBase.GetInString(Me.Table.TipoColumn)
    End Function

    Public Sub SetDescrizioneByString(ByVal strValue As String)
        SetByString(Me.Table.DescrizioneColumn, strValue)
    End Sub

    Public Function GetDescrizioneInString() As String
        Return MyBase.GetInString(Me.Table.DescrizioneColumn)
    End Function

    Public Sub SetRichiestoByString(ByVal strValue As String)
        SetByString(Me.Table.RichiestoColumn, strValue)
    End Sub

    Public Function GetRichiestoInString() As String
        Return MyBase.GetInString(Me.Table.RichiestoColumn)
    End Function

    Public Sub SetInDefaultViewByString(ByVal strValue As String)
        SetByString(Me.Table.InDefaultViewColumn, strValue)
    End Sub

    Public Function GetInDefaultViewInString() As String
        Return MyBase.GetInString(Me.Table.InDefaultViewColumn)
    End Function

    Public Sub SetTextLunghezzaMassimaByString(ByVal strValue As String)
        SetByString(Me.Table.TextLunghezzaMassimaColumn, strValue)
    End Sub

    Public Function GetTextLunghezzaMassimaInString() As String
        Return MyBase.GetInString(Me.Table.TextLunghezzaMassimaColumn)
    End Function

    Public Sub SetTextDefaultByString(ByVal strValue As String)
        SetByString(Me.Table.TextDefaultColumn, strValue)
    End Sub

    Public Function GetTextDefaultInString() As String
        Return MyBase.GetInString(Me.Table.TextDefaultColumn)
    End Function

    Public Sub SetNumberValoreMinimoByString(ByVal strValue As String)
        SetByString(Me.Table.NumberValoreMinimoColumn, strValue)
    End Sub

    Public Function GetNumberValoreMinimoInString() As String
        Return MyBase.GetInString(Me.Table.NumberValoreMinimoColumn)
    End Function

    Public Sub SetNumberValoreMassimoByString(ByVal strValue As String)
        SetByString(Me.Table.NumberValoreMassimoColumn, strValue)
    End Sub

    Public Function GetNumberValoreMassimoInString() As String
        Return MyBase.GetInString(Me.Table.NumberValoreMassimoColumn)
    End Function

    Public Sub SetNumberDecimaliNumeroByString(ByVal strValue As String)
        SetByString(Me.Table.NumberDecimaliNumeroColumn, strValue)
    End Sub

    Public Function GetNumberDecimaliNumeroInString() As String
        Return MyBase.GetInString(Me.Table.NumberDecimaliNumeroColumn)
    End Function

    Public Sub SetNumberDefaultByString(ByVal strValue As String)
        SetByString(Me.Table.NumberDefaultColumn, strValue)
    End Sub

    Public Function GetNumberDefaultInString() As String
        Return MyBase.GetInString(Me.Table.NumberDefaultColumn)
    End Function

    Public Sub SetDateTimeSoloDataByString(ByVal strValue As String)
        SetByString(Me.Table.DateTimeSoloDataColumn, strValue)
    End Sub

    Public Function GetDateTimeSoloDataInString() As String
        Return MyBase.GetInString(Me.Table.DateTimeSoloDataColumn)
    End Function

    Public Sub SetDateTimeDefaultByString(ByVal strValue As String)
        SetByString(Me.Table.DateTimeDefaultColumn, strValue)
    End Sub

    Public Function GetDateTimeDefaultInString() As String
        Return MyBase.GetInString(Me.Table.DateTimeDefaultColumn)
    End Function

    Public Sub SetBooleanDefaultByString(ByVal strValue As String)
        SetByString(Me.Table.BooleanDefaultColumn, strValue)
    End Sub

    Public Function GetBooleanDefaultInString() As String
        Return MyBase.GetInString(Me.Table.BooleanDefaultColumn)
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
        ' Like every getter in this class, returns whatever string the base GetInString builds,
        ' with no formatting of its own.
        Return MyBase.GetInString(Me.Table.__AutoNodoColumn)
    End Function


    Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.SharePointTabelleDettaglioRow
        ' Both flags are forwarded as given, False and True by default, and the new row is
        ' converted to SharePointTabelleDettaglioRow.
        Return MyBase.NewRow(fillData, onlyNOTNULLColumns)
    End Function


    ''' <summary>
    ''' Dim pk(1) has upper bound 1, giving two slots for the two key parts. Progressivo is typed
    ''' Int32, so Exists("X", 3) hands the base {"X", 3} with 3 as a boxed Int32.
    ''' </summary>
    Public Overloads Function Exists(ByVal Tabella As String, ByVal Progressivo As Int32) As Boolean
        Dim pk(1) As Object
        pk(0) = Tabella
        pk(1) = Progressivo
        Return MyBase.Exists(pk)
    End Function

    ''' <summary>
    ''' Overload resolution prefers widening to narrowing. Exists("X", 3L) would need Long to Int32
    ''' narrowing above but only widening to Object here, so it lands here and pk(1) holds a boxed
    ''' Long. How that Long is matched against the key is up to the base Exists.
    ''' </summary>
    Public Overloads Function Exists(ByVal Tabella As Object, ByVal Progressivo As Object) As Boolean
        Dim pk(1) As Object
        pk(0) = Tabella
        pk(1) = Progressivo
        Return MyBase.Exists(pk)
    End Function


    ''' <summary>
    ''' Read has only the String and Int32 signature, so Progressivo reaches the base Read as a
    ''' boxed Int32.
    ''' </summary>
    Public Overloads Function Read(ByVal Tabella As String, ByVal Progressivo As Int32) As Boolean
        Dim pk(1) As Object
        pk(0) = Tabella
        pk(1) = Progressivo
        Return MyBase.Read(pk)
    End Function


    ''' <summary>
    ''' As with Read, the base Find receives Tabella as a String and Progressivo as a boxed Int32,
    ''' in that order.
    ''' </summary>
    Public Overloads Function Find(ByVal Tabella As String, ByVal Progressivo As Int32) As Boolean
        Dim pk(1) As Object
        pk(0) = Tabella
        pk(1) = Progressivo
        Return MyBase.Find(pk)
    End Function


    ''' <summary>
    ''' Object parameters only, so both parts reach the base Fill in the caller's own types. A
    ''' Progressivo given as Long or String is not turned into Int32 here.
    ''' </summary>
    Public Overloads Function FillByPrimaryKeys(ByVal Tabella As Object, ByVal Progressivo As Object) As Integer
        Dim pk(1) As Object
        pk(0) = Tabella
        pk(1) = Progressivo
        Return MyBase.Fill(pk)
    End Function


    ''' <summary>
    ''' Same two-slot array as FillByPrimaryKeys, handed to the base Load. Its Integer is returned
    ''' unchanged.
    ''' </summary>
    Public Overloads Function LoadByPrimaryKeys(ByVal Tabella As Object, ByVal Progressivo As Object) As Integer
        Dim pk(1) As Object
        pk(0) = Tabella
        pk(1) = Progressivo
        Return MyBase.Load(pk)
    End Function


End Class
