Option Strict Off
Option Explicit On

Imports System

''' <summary>
''' Holds the table and column names of VellelioPackagesBinary as shared functions that return
''' literal strings, so callers that build queries or look up columns by name share one spelling.
''' Nothing here reads a DataTable, so renaming a column in the dataset does not change these
''' values; both sides must be edited together.
''' </summary>
Public Class FdVellelioPackagesBinarySchema
    
#Region "Methods"
    
#Region "Archivies methods"
    
    ''' <summary>
    ''' Returns a fixed literal, so every call yields the same string and no instance of the class
    ''' is needed.
    ''' </summary>
    Public Shared Function GetTableName() As String
        Return "VellelioPackagesBinary"
    End Function
    
    ''' <summary>
    ''' The name is lower-case rowguid, matching the casing of the rowguidColumn members in the
    ''' typed wrappers below; case-sensitive comparisons must keep it.
    ''' </summary>
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function
    
    ''' <summary>
    ''' Utilizzo and Package are also the first two key parts that FdVellelioPackagesBinaryDettaglio
    ''' packs for its lookups.
    ''' </summary>
    Public Shared Function GetUtilizzoColumnName() As String
        Return "Utilizzo"
    End Function
    
    Public Shared Function GetPackageColumnName() As String
        Return "Package"
    End Function
    
    Public Shared Function GetVersioneColumnName() As String
        Return "Versione"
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
    ''' The leading double underscore is part of the returned name; code that compares or trims
    ''' names must keep it intact.
    ''' </summary>
    Public Shared Function Get__AutoNodoColumnName() As String
        Return "__AutoNodo"
    End Function
    
#End Region
    
#End Region
    
End Class

''' <summary>
''' Typed wrapper over the generic FdTable for the VellelioPackagesBinaryDettaglio data table. Each
''' member does one of three things: casts between the plain DataTable or row held by the base class
''' and the typed dataset versions, picks a column for the base string helpers, or packs typed key
''' values into an object array for a base-class call. The class keeps no fields of its own, so all
''' data lives in whatever table the base currently holds.
''' </summary>
Public Class FdVellelioPackagesBinaryDettaglio
    Inherits Vellelio.Data.FdTable
    
#Region "Constructors"
    
    ''' <summary>
    ''' Assigns no table here, so members that reach Table depend on what the base constructor
    ''' stores until a table is set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Hands the typed table to the base constructor as a plain System.Data.DataTable; the typed
    ''' members below recover it by casting back.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.VellelioPackagesBinaryDettaglioDataTable)
        MyBase.New(CType(Table,System.Data.DataTable))
    End Sub
    
    ''' <summary>
    ''' Same as the single-argument form, but also forwards the FdDatabase instance, as the first
    ''' argument, to the base constructor.
    ''' </summary>
    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.VellelioPackagesBinaryDettaglioDataTable)
        MyBase.New(dataBase, CType(Table,System.Data.DataTable))
    End Sub
    
#End Region
    
#Region "Properties"
    
    ''' <summary>
    ''' Re-exposes the base table as the typed dataset class. The getter uses CType, so if the base
    ''' holds a DataTable of another type the read throws InvalidCastException, while a Nothing base
    ''' table comes back as Nothing. Because the property is declared Shadows, code that holds this
    ''' object through a variable typed FdTable reaches the base property, not this one. Overridable
    ''' lets a subclass replace it again.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.VellelioPackagesBinaryDettaglioDataTable
        Get
            Return CType(MyBase.Table,FdDataset.VellelioPackagesBinaryDettaglioDataTable)
        End Get
        Set
            ' The typed value is stored as its DataTable base; assigning Nothing passes Nothing
            ' through to the base property.
            MyBase.Table = CType(value,System.Data.DataTable)
        End Set
    End Property
    
    ''' <summary>
    ''' Each column property reads Table afresh, so it follows a table swapped in through the
    ''' setter. If Table is Nothing, the member access throws NullReferenceException.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As System.Data.DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property
    
    Public ReadOnly Property UtilizzoColumn() As System.Data.DataColumn
        Get
            Return Table.UtilizzoColumn
        End Get
    End Property
    
    Public ReadOnly Property PackageColumn() As System.Data.DataColumn
        Get
            Return Table.PackageColumn
        End Get
    End Property
    
    ''' <summary>
    ''' Nome is the third key part that Exists, Read, Find and the two load methods below pack,
    ''' after Utilizzo and Package.
    ''' </summary>
    Public ReadOnly Property NomeColumn() As System.Data.DataColumn
        Get
            Return Table.NomeColumn
        End Get
    End Property
    
    Public ReadOnly Property DatiColumn() As System.Data.DataColumn
        Get
            Return Table.DatiColumn
        End Get
    End Property
    
    Public ReadOnly Property UtenteCreazioneColumn() As System.Data.DataColumn
        Get
            Return Table.UtenteCreazioneColumn
        End Get
    End Property
    
    Public ReadOnly Property DataCreazioneColumn() As System.Data.DataColumn
        Get
            Return Table.DataCreazioneColumn
        End Get
    End Property
    
    Public ReadOnly Property UtenteModificaColumn() As System.Data.DataColumn
        Get
            Return Table.UtenteModificaColumn
        End Get
    End Property
    
    Public ReadOnly Property DataModificaColumn() As System.Data.DataColumn
        Get
            Return Table.DataModificaColumn
        End Get
    End Property
    
    Public ReadOnly Property __AutoNodoColumn() As System.Data.DataColumn
        Get
            Return Table.__AutoNodoColumn
        End Get
    End Property
    
    ''' <summary>
    ''' Casts the base Row value to the typed row under the same rules as Table: an incompatible row
    ''' type throws InvalidCastException and Nothing stays Nothing. The property is read-only, so
    ''' this class offers no way to assign a row.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.VellelioPackagesBinaryDettaglioRow
        Get
            Return CType(MyBase.Row,FdDataset.VellelioPackagesBinaryDettaglioRow)
        End Get
    End Property
    
#End Region
    
#Region "Methods"
    
#Region "Archivies common methods"
    
    ''' <summary>
    ''' Each Set…ByString and Get…InString pair forwards to the base SetByString and GetInString,
    ''' taking the column from the typed table. Any conversion between text and the column's data
    ''' type therefore happens in the base helpers; these wrappers only choose the column.
    ''' </summary>
    Public Sub SetrowguidByString(ByVal strValue As String)
        SetByString(Table.rowguidColumn, strValue)
    End Sub
    
    ''' <summary>
    ''' The column is resolved through Table on every call, so a table swapped in between a set and
    ''' a get is read from the new table.
    ''' </summary>
    Public Function GetrowguidInString() As String
        Return GetInString(Table.rowguidColumn)
    End Function
    
    Public Sub SetUtilizzoByString(ByVal strValue As String)
        SetByString(Table.UtilizzoColumn, strValue)
    End Sub
    
    Public Function GetUtilizzoInString() As String
        Return GetInString(Table.UtilizzoColumn)
    End Function
    
    Public Sub SetPackageByString(ByVal strValue As String)
        SetByString(Table.PackageColumn, strValue)
    End Sub
    
    Public Function GetPackageInString() As String
        Return GetInString(Table.PackageColumn)
    End Function
    
    Public Sub SetNomeByString(ByVal strValue As String)
        SetByString(Table.NomeColumn, strValue)
    End Sub
    
    Public Function GetNomeInString() As String
        Return GetInString(Table.NomeColumn)
    End Function
    
    ''' <summary>
    ''' The Dati column goes through the same text helpers as every other column; whatever the base
    ''' does with text for this column's type applies here unchanged.
    ''' </summary>
    Public Sub SetDatiByString(ByVal strValue As String)
        SetByString(Table.DatiColumn, strValue)
    End Sub
    
    Public Function GetDatiInString() As String
        Return GetInString(Table.DatiColumn)
    End Function
    
    Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
        SetByString(Table.UtenteCreazioneColumn, strValue)
    End Sub
    
    Public Function GetUtenteCreazioneInString() As String
        Return GetInString(Table.UtenteCreazioneColumn)
    End Function
    
    Public Sub SetDataCreazioneByString(ByVal strValue As String)
        SetByString(Table.DataCreazioneColumn, strValue)
    End Sub
    
    Public Function GetDataCreazioneInString() As String
        Return GetInString(Table.DataCreazioneColumn)
    End Function
    
    Public Sub SetUtenteModificaByString(ByVal strValue As String)
        SetByString(Table.UtenteModificaColumn, strValue)
    End Sub
    
    Public Function GetUtenteModificaInString() As String
        Return GetInString(Table.UtenteModificaColumn)
    End Function
    
    Public Sub SetDataModificaByString(ByVal strValue As String)
        SetByString(Table.DataModificaColumn, strValue)
    End Sub
    
    Public Function GetDataModificaInString() As String
        Return GetInString(Table.DataModificaColumn)
    End Function
    
    ''' <summary>
    ''' The __AutoNodo column gets string accessors like the data columns; no code in this class
    ''' restricts writes to it.
    ''' </summary>
    Public Sub Set__AutoNodoByString(ByVal strValue As String)
        SetByString(Table.__AutoNodoColumn, strValue)
    End Sub
    
    Public Function Get__AutoNodoInString() As String
        Return GetInString(Table.__AutoNodoColumn)
    End Function
    
#End Region
    
#Region "Archivies methods"
    
    ''' <summary>
    ''' Forwards both optional flags unchanged. The defaults declared here (fillData False,
    ''' onlyNOTNULLColumns True) are the ones callers get when they omit the arguments, whatever
    ''' defaults the base declares. The row the base returns is cast to the typed row, and a row of
    ''' another type throws InvalidCastException.
    ''' </summary>
    Public Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.VellelioPackagesBinaryDettaglioRow
        Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns),FdDataset.VellelioPackagesBinaryDettaglioRow)
    End Function
    
    ''' <summary>
    ''' Builds the key array for the base Exists. In Visual Basic, Dim pks(2) sets the upper bound,
    ''' not the length, so the array has three slots (0, 1 and 2), one per key part. Because these
    ''' methods are declared without Overloads, they shadow the base Exists by name for callers
    ''' using this class; the base form is reached here through MyBase.
    ''' </summary>
    Public Function Exists(ByVal Utilizzo As String, ByVal Package As String, ByVal Nome As String) As Boolean
        Dim pks(2) As Object
        
        ' Slots are filled in the fixed order Utilizzo, Package, Nome. The base receives only
        ' positions, so swapping two assignments changes which value stands for which key part.
        ' For example, Exists("A", "B", "C") hands over {"A", "B", "C"}.
        pks(0) = Utilizzo
        pks(1) = Package
        pks(2) = Nome
        Return MyBase.Exists(pks)
    End Function
    
    ''' <summary>
    ''' This Object overload wins when an argument is typed Object or cannot widen to String, for
    ''' example DBNull.Value or a value read untyped from another row. The values enter the array
    ''' exactly as passed, with no conversion.
    ''' </summary>
    Public Function Exists(ByVal Utilizzo As Object, ByVal Package As Object, ByVal Nome As Object) As Boolean
        Dim pks(2) As Object
        
        pks(0) = Utilizzo
        pks(1) = Package
        pks(2) = Nome
        Return MyBase.Exists(pks)
    End Function
    
    ''' <summary>
    ''' Read and Find have only the String form. Under Option Strict Off, an Object argument is
    ''' converted to String at the call, so a value such as DBNull.Value, which has no string
    ''' conversion, throws InvalidCastException before this method runs.
    ''' </summary>
    Public Function Read(ByVal Utilizzo As String, ByVal Package As String, ByVal Nome As String) As Boolean
        Dim pks(2) As Object
        
        ' Uses the same slot order as Exists, so a key found by one method is described
        ' identically to the others.
        pks(0) = Utilizzo
        pks(1) = Package
        pks(2) = Nome
        Return MyBase.Read(pks)
    End Function
    
    ''' <summary>
    ''' Packs the key exactly as Read does; any difference between Find and Read comes from the base
    ''' methods alone.
    ''' </summary>
    Public Function Find(ByVal Utilizzo As String, ByVal Package As String, ByVal Nome As String) As Boolean
        Dim pks(2) As Object
        
        pks(0) = Utilizzo
        pks(1) = Package
        pks(2) = Nome
        Return MyBase.Find(pks)
    End Function
    
    ''' <summary>
    ''' Takes Object keys in the same order as Exists and returns the base Fill result unchanged as
    ''' an Integer.
    ''' </summary>
    Public Function FillByPrimaryKeys(ByVal Utilizzo As Object, ByVal Package As Object, ByVal Nome As Object) As Integer
        Dim pks(2) As Object
        
        pks(0) = Utilizzo
        pks(1) = Package
        pks(2) = Nome
        Return MyBase.Fill(pks)
    End Function
    
    ''' <summary>
    ''' Shares the array shape and order with FillByPrimaryKeys but calls the base Load. Because
    ''' every key method here repeats the same packing, a change to the key order must be made in
    ''' all of them together.
    ''' </summary>
    Public Function LoadByPrimaryKeys(ByVal Utilizzo As Object, ByVal Package As Object, ByVal Nome As Object) As Integer
        Dim pks(2) As Object
        
        pks(0) = Utilizzo
        pks(1) = Package
        pks(2) = Nome
        Return MyBase.Load(pks)
    End Function
    
#End Region
    
#End Region
    
End Class

''' <summary>
''' Name constants for VellelioPackagesBinaryDettaglio. The column set is the one exposed by the
''' typed wrapper above, including Nome and Dati, which the VellelioPackagesBinary schema class does
''' not list.
''' </summary>
Public Class FdVellelioPackagesBinaryDettaglioSchema
    
#Region "Methods"
    
#Region "Archivies methods"
    
    ''' <summary>
    ''' Differs from the other table name only by the Dettaglio suffix, so a mix-up between the two
    ''' schema classes still compiles.
    ''' </summary>
    Public Shared Function GetTableName() As String
        Return "VellelioPackagesBinaryDettaglio"
    End Function
    
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function
    
    Public Shared Function GetUtilizzoColumnName() As String
        Return "Utilizzo"
    End Function
    
    Public Shared Function GetPackageColumnName() As String
        Return "Package"
    End Function
    
    ''' <summary>
    ''' Nome here is the same name as the third key part in
    ''' FdVellelioPackagesBinaryDettaglio.Exists.
    ''' </summary>
    Public Shared Function GetNomeColumnName() As String
        Return "Nome"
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
    
    Public Shared Function Get__AutoNodoColumnName() As String
        Return "__AutoNodo"
    End Function
    
#End Region
    
#End Region
    
End Class

''' <summary>
''' Typed wrapper for VellelioParametri over FdTable, built like the Dettaglio wrapper: casting
''' properties, per-column string accessors and key methods that pack an object array. Its key is
''' Categoria, Parametro and Deposito; Postazione and the Valore columns are not part of it, so two
''' rows that differ only in those columns share a key.
''' </summary>
Public Class FdVellelioParametri
    Inherits Vellelio.Data.FdTable
    
#Region "Constructors"
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Passes the typed table to the base constructor as a plain DataTable; the typed getters cast
    ''' it back.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.VellelioParametriDataTable)
        MyBase.New(CType(Table,System.Data.DataTable))
    End Sub
    
    ''' <summary>
    ''' Also forwards the FdDatabase instance, in first position, to the base constructor.
    ''' </summary>
    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.VellelioParametriDataTable)
        MyBase.New(dataBase, CType(Table,System.Data.DataTable))
    End Sub
    
#End Region
    
#Region "Properties"
    
    ''' <summary>
    ''' Typed view of the base table. The CType cast throws InvalidCastException if the base holds a
    ''' table of another type. Shadows means callers using an FdTable reference see the base
    ''' property instead.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.VellelioParametriDataTable
        Get
            Return CType(MyBase.Table,FdDataset.VellelioParametriDataTable)
        End Get
        Set
            ' The setter stores any VellelioParametriDataTable, or Nothing, as a plain DataTable.
            MyBase.Table = CType(value,System.Data.DataTable)
        End Set
    End Property
    
    ''' <summary>
    ''' Like every column property here, this dereferences Table, so it throws
    ''' NullReferenceException when no table is assigned.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As System.Data.DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property
    
    Public ReadOnly Property CategoriaColumn() As System.Data.DataColumn
        Get
            Return Table.CategoriaColumn
        End Get
    End Property
    
    Public ReadOnly Property ParametroColumn() As System.Data.DataColumn
        Get
            Return Table.ParametroColumn
        End Get
    End Property
    
    ''' <summary>
    ''' Deposito is the only key part typed Integer in the String overloads below; the other key
    ''' parts are strings.
    ''' </summary>
    Public ReadOnly Property DepositoColumn() As System.Data.DataColumn
        Get
            Return Table.DepositoColumn
        End Get
    End Property
    
    Public ReadOnly Property PostazioneColumn() As System.Data.DataColumn
        Get
            Return Table.PostazioneColumn
        End Get
    End Property
    
    ''' <summary>
    ''' Five Valore columns are exposed separately. This class neither chooses nor checks which of
    ''' them a given row fills.
    ''' </summary>
    Public ReadOnly Property ValoreInteroColumn() As System.Data.DataColumn
        Get
            Return Table.ValoreInteroColumn
        End Get
    End Property
    
    Public ReadOnly Property ValoreStringaColumn() As System.Data.DataColumn
        Get
            Return Table.ValoreStringaColumn
        End Get
    End Property
    
    Public ReadOnly Property ValoreDataColumn() As System.Data.DataColumn
        Get
            Return Table.ValoreDataColumn
        End Get
    End Property
    
    Public ReadOnly Property ValoreDecimaleColumn() As System.Data.DataColumn
        Get
            Return Table.ValoreDecimaleColumn
        End Get
    End Property
    
    Public ReadOnly Property ValoreBooleanoColumn() As System.Data.DataColumn
        Get
            Return Table.ValoreBooleanoColumn
        End Get
    End Property
    
    Public ReadOnly Property UtenteCreazioneColumn() As System.Data.DataColumn
        Get
            Return Table.UtenteCreazioneColumn
        End Get
    End Property
    
    Public ReadOnly Property DataCreazioneColumn() As System.Data.DataColumn
        Get
            Return Table.DataCreazioneColumn
        End Get
    End Property
    
    Public ReadOnly Property UtenteModificaColumn() As System.Data.DataColumn
        Get
            Return Table.UtenteModificaColumn
        End Get
    End Property
    
    Public ReadOnly Property DataModificaColumn() As System.Data.DataColumn
        Get
            Return Table.DataModificaColumn
        End Get
    End Property
    
    Public ReadOnly Property __AutoNodoColumn() As System.Data.DataColumn
        Get
            Return Table.__AutoNodoColumn
        End Get
    End Property
    
    ''' <summary>
    ''' Cast of the base Row to the typed row, with the same throw-or-Nothing behaviour as Table.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.VellelioParametriRow
        Get
            Return CType(MyBase.Row,FdDataset.VellelioParametriRow)
        End Get
    End Property
    
#End Region
    
#Region "Methods"
    
#Region "Archivies common methods"
    
    ''' <summary>
    ''' Forwards to the base helpers with the column chosen from the typed table; conversion for
    ''' every column type is left to SetByString and GetInString.
    ''' </summary>
    Public Sub SetrowguidByString(ByVal strValue As String)
        SetByString(Table.rowguidColumn, strValue)
    End Sub
    
    Public Function GetrowguidInString() As String
        Return GetInString(Table.rowguidColumn)
    End Function
    
    Public Sub SetCategoriaByString(ByVal strValue As String)
        SetByString(Table.CategoriaColumn, strValue)
    End Sub
    
    Public Function GetCategoriaInString() As String
        Return GetInString(Table.CategoriaColumn)
    End Function
    
    Public Sub SetParametroByString(ByVal strValue As String)
        SetByString(Table.ParametroColumn, strValue)
    End Sub
    
    Public Function GetParametroInString() As String
        Return GetInString(Table.ParametroColumn)
    End Function
    
    Public Sub SetDepositoByString(ByVal strValue As String)
        SetByString(Table.DepositoColumn, strValue)
    End Sub
    
    Public Function GetDepositoInString() As String
        Return GetInString(Table.DepositoColumn)
    End Function
    
    Public Sub SetPostazioneByString(ByVal strValue As String)
        SetByString(Table.PostazioneColumn, strValue)
    End Sub
    
    Public Function GetPostazioneInString() As String
        Return GetInString(Table.PostazioneColumn)
    End Function
    
    ''' <summary>
    ''' The text reaches SetByString unchanged, whatever the column type, so any parsing rules for
    ''' non-text columns are decided by the base method.
    ''' </summary>
    Public Sub SetValoreInteroByString(ByVal strValue As String)
        SetByString(Table.ValoreInteroColumn, strValue)
    End Sub
    
    Public Function GetValoreInteroInString() As String
        Return GetInString(Table.ValoreInteroColumn)
    End Function
    
    Public Sub SetValoreStringaByString(ByVal strValue As String)
        SetByString(Table.ValoreStringaColumn, strValue)
    End Sub
    
    Public Function GetValoreStringaInString() As String
        Return GetInString(Table.ValoreStringaColumn)
    End Function
    
    Public Sub SetValoreDataByString(ByVal strValue As String)
        SetByString(Table.ValoreDataColumn, strValue)
    End Sub
    
    Public Function GetValoreDataInString() As String
        Return GetInString(Table.ValoreDataColumn)
    End Function
    
    Public Sub SetValoreDecimaleByString(ByVal strValue As String)
        SetByString(Table.ValoreDecimaleColumn, strValue)
    End Sub
    
    Public Function GetValoreDecimaleInString() As String
        Return GetInString(Table.ValoreDecimaleColumn)
    End Function
    
    Public Sub SetValoreBooleanoByString(ByVal strValue As String)
        SetByString(Table.ValoreBooleanoColumn, strValue)
    End Sub
    
    Public Function GetValoreBooleanoInString() As String
        Return GetInString(Table.ValoreBooleanoColumn)
    End Function
    
    Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
        SetByString(Table.UtenteCreazioneColumn, strValue)
    End Sub
    
    Public Function GetUtenteCreazioneInString() As String
        Return GetInString(Table.UtenteCreazioneColumn)
    End Function
    
    Public Sub SetDataCreazioneByString(ByVal strValue As String)
        SetByString(Table.DataCreazioneColumn, strValue)
    End Sub
    
    Public Function GetDataCreazioneInString() As String
        Return GetInString(Table.DataCreazioneColumn)
    End Function
    
    Public Sub SetUtenteModificaByString(ByVal strValue As String)
        SetByString(Table.UtenteModificaColumn, strValue)
    End Sub
    
    Public Function GetUtenteModificaInString() As String
        Return GetInString(Table.UtenteModificaColumn)
    End Function
    
    Public Sub SetDataModificaByString(ByVal strValue As String)
        SetByString(Table.DataModificaColumn, strValue)
    End Sub
    
    Public Function GetDataModificaInString() As String
        Return GetInString(Table.DataModificaColumn)
    End Function
    
    Public Sub Set__AutoNodoByString(ByVal strValue As String)
        SetByString(Table.__AutoNodoColumn, strValue)
    End Sub
    
    Public Function Get__AutoNodoInString() As String
        Return GetInString(Table.__AutoNodoColumn)
    End Function
    
#End Region
    
#Region "Archivies methods"
    
    ''' <summary>
    ''' Flag defaults are taken from this declaration, not the base one. The result is cast to
    ''' VellelioParametriRow.
    ''' </summary>
    Public Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.VellelioParametriRow
        Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns),FdDataset.VellelioParametriRow)
    End Function
    
    ''' <summary>
    ''' Three-slot key array, with Deposito boxed as an Integer rather than text. For example,
    ''' Exists("Stampa", "Formato", 3) passes {"Stampa", "Formato", 3}. If the caller instead passes
    ''' Deposito as the String "3", overload resolution prefers the Object version, because widening
    ''' to Object beats narrowing to Integer, and the key then carries the text "3".
    ''' </summary>
    Public Function Exists(ByVal Categoria As String, ByVal Parametro As String, ByVal Deposito As Integer) As Boolean
        Dim pks(2) As Object
        
        ' The fixed order Categoria, Parametro, Deposito is the only thing that tells the base
        ' which value belongs to which key part.
        pks(0) = Categoria
        pks(1) = Parametro
        pks(2) = Deposito
        Return MyBase.Exists(pks)
    End Function
    
    ''' <summary>
    ''' Chosen for Object-typed arguments and, as noted above, for a String Deposito; the values go
    ''' into the array untouched.
    ''' </summary>
    Public Function Exists(ByVal Categoria As Object, ByVal Parametro As Object, ByVal Deposito As Object) As Boolean
        Dim pks(2) As Object
        
        pks(0) = Categoria
        pks(1) = Parametro
        pks(2) = Deposito
        Return MyBase.Exists(pks)
    End Function
    
    ''' <summary>
    ''' With no Object overload, a Deposito given as a String is converted to Integer at the call
    ''' under Option Strict Off. For example, "3" becomes 3, while a non-numeric string throws
    ''' InvalidCastException before Read runs.
    ''' </summary>
    Public Function Read(ByVal Categoria As String, ByVal Parametro As String, ByVal Deposito As Integer) As Boolean
        Dim pks(2) As Object
        
        pks(0) = Categoria
        pks(1) = Parametro
        pks(2) = Deposito
        Return MyBase.Read(pks)
    End Function
    
    ''' <summary>
    ''' Same packing and conversion rules as Read; only the base call differs.
    ''' </summary>
    Public Function Find(ByVal Categoria As String, ByVal Parametro As String, ByVal Deposito As Integer) As Boolean
        Dim pks(2) As Object
        
        pks(0) = Categoria
        pks(1) = Parametro
        pks(2) = Deposito
        Return MyBase.Find(pks)
    End Function
    
    ''' <summary>
    ''' Object keys in Categoria, Parametro, Deposito order; returns the base Fill result as is.
    ''' </summary>
    Public Function FillByPrimaryKeys(ByVal Categoria As Object, ByVal Parametro As Object, ByVal Deposito As Object) As Integer
        Dim pks(2) As Object
        
        pks(0) = Categoria
        pks(1) = Parametro
        pks(2) = Deposito
        Return MyBase.Fill(pks)
    End Function
    
    ''' <summary>
    ''' Identical packing to FillByPrimaryKeys, handing the array to the base Load instead.
    ''' </summary>
    Public Function LoadByPrimaryKeys(ByVal Categoria As Object, ByVal Parametro As Object, ByVal Deposito As Object) As Integer
        Dim pks(2) As Object
        
        pks(0) = Categoria
        pks(1) = Parametro
        pks(2) = Deposito
        Return MyBase.Load(pks)
    End Function
    
#End Region
    
#End Region
    
End Class

''' <summary>
''' Literal table and column names for VellelioParametri, matching the columns exposed by
''' FdVellelioParametri. They are not read from the dataset, so they must be kept in step with it by
''' hand.
''' </summary>
Public Class FdVellelioParametriSchema
    
#Region "Methods"
    
#Region "Archivies methods"
    
    Public Shared Function GetTableName() As String
        Return "VellelioParametri"
    End Function
    
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function
    
    ''' <summary>
    ''' Categoria, Parametro and Deposito name the three key parts that FdVellelioParametri packs
    ''' for its lookups.
    ''' </summary>
    Public Shared Function GetCategoriaColumnName() As String
        Return "Categoria"
    End Function
    
    Public Shared Function GetParametroColumnName() As String
        Return "Parametro"
    End Function
    
    Public Shared Function GetDepositoColumnName() As String
        Return "Deposito"
    End Function
    
    Public Shared Function GetPostazioneColumnName() As String
        Return "Postazione"
    End Function
    
    Public Shared Function GetValoreInteroColumnName() As String
        Return "ValoreIntero"
    End Function
    
    Public Shared Function GetValoreStringaColumnName() As String
        Return "ValoreStringa"
    End Function
    
    Public Shared Function GetValoreDataColumnName() As String
        Return "ValoreData"
    End Function
    
    Public Shared Function GetValoreDecimaleColumnName() As String
        Return "ValoreDecimale"
    End Function
    
    Public Shared Function GetValoreBooleanoColumnName() As String
        Return "ValoreBooleano"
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
        Return "__AutoNodo"
    End Function
    
#End Region
    
#End Region
    
End Class

''' <summary>
''' Typed wrapper for VellelioReplica over FdTable, with the same casting properties and string
''' accessors as the other wrappers. Its key has a single part, Pubblicazione, so each key method
''' builds a one-element array.
''' </summary>
Public Class FdVellelioReplica
    Inherits Vellelio.Data.FdTable
    
#Region "Constructors"
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Hands the typed table to the base constructor as a plain DataTable.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.VellelioReplicaDataTable)
        MyBase.New(CType(Table,System.Data.DataTable))
    End Sub
    
    ''' <summary>
    ''' Also forwards the FdDatabase instance, first, to the base constructor.
    ''' </summary>
    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.VellelioReplicaDataTable)
        MyBase.New(dataBase, CType(Table,System.Data.DataTable))
    End Sub
    
#End Region
    
#Region "Properties"
    
    ''' <summary>
    ''' Typed view of the base table; the CType cast throws on a table of another type and passes
    ''' Nothing through.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.VellelioReplicaDataTable
        Get
            Return CType(MyBase.Table,FdDataset.VellelioReplicaDataTable)
        End Get
        Set
            ' Stores the typed table, or Nothing, as a plain DataTable in the base.
            MyBase.Table = CType(value,System.Data.DataTable)
        End Set
    End Property
    
    ''' <summary>
    ''' Reads through Table on every access, so it throws NullReferenceException while no table is
    ''' assigned.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As System.Data.DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property
    
    Public ReadOnly Property PubblicazioneColumn() As System.Data.DataColumn
        Get
            Return Table.PubblicazioneColumn
        End Get
    End Property
    
    Public ReadOnly Property DescrizioneColumn() As System.Data.DataColumn
        Get
            Return Table.DescrizioneColumn
        End Get
    End Property
    
    Public ReadOnly Property IstanzaDiPubblicazioneColumn() As System.Data.DataColumn
        Get
            Return Table.IstanzaDiPubblicazioneColumn
        End Get
    End Property
    
    Public ReadOnly Property IstanzaDiDistribuzioneColumn() As System.Data.DataColumn
        Get
            Return Table.IstanzaDiDistribuzioneColumn
        End Get
    End Property
    
    Public ReadOnly Property DataBasePubblicazioneColumn() As System.Data.DataColumn
        Get
            Return Table.DataBasePubblicazioneColumn
        End Get
    End Property
    
    Public ReadOnly Property SnapshotUtenteNomeColumn() As System.Data.DataColumn
        Get
            Return Table.SnapshotUtenteNomeColumn
        End Get
    End Property
    
    ''' <summary>
    ''' Exposed exactly like the other columns; no member of this class transforms the value on the
    ''' way in or out.
    ''' </summary>
    Public ReadOnly Property SnapshotUtentePasswordColumn() As System.Data.DataColumn
        Get
            Return Table.SnapshotUtentePasswordColumn
        End Get
    End Property
    
    Public ReadOnly Property SottoscrittoriGruppoNomeColumn() As System.Data.DataColumn
        Get
            Return Table.SottoscrittoriGruppoNomeColumn
        End Get
    End Property
    
    Public ReadOnly Property FiltroPubblicazioneColumn() As System.Data.DataColumn
        Get
            Return Table.FiltroPubblicazioneColumn
        End Get
    End Property
    
    Public ReadOnly Property FunzioniElencoColumn() As System.Data.DataColumn
        Get
            Return Table.FunzioniElencoColumn
        End Get
    End Property
    
    Public ReadOnly Property UtenteNomeColumn() As System.Data.DataColumn
        Get
            Return Table.UtenteNomeColumn
        End Get
    End Property
    
    Public ReadOnly Property UtentePasswordColumn() As System.Data.DataColumn
        Get
            Return Table.UtentePasswordColumn
        End Get
    End Property
    
    Public ReadOnly Property AutenticazioneColumn() As System.Data.DataColumn
        Get
            Return Table.AutenticazioneColumn
        End Get
    End Property
    
    Public ReadOnly Property TipoDiPubblicazioneColumn() As System.Data.DataColumn
        Get
            Return Table.TipoDiPubblicazioneColumn
        End Get
    End Property
    
    Public ReadOnly Property EseguiSincronizzazionePianificataColumn() As System.Data.DataColumn
        Get
            Return Table.EseguiSincronizzazionePianificataColumn
        End Get
    End Property
    
    Public ReadOnly Property UtenteCreazioneColumn() As System.Data.DataColumn
        Get
            Return Table.UtenteCreazioneColumn
        End Get
    End Property
    
    Public ReadOnly Property DataCreazioneColumn() As System.Data.DataColumn
        Get
            Return Table.DataCreazioneColumn
        End Get
    End Property
    
    Public ReadOnly Property UtenteModificaColumn() As System.Data.DataColumn
        Get
            Return Table.UtenteModificaColumn
        End Get
    End Property
    
    Public ReadOnly Property DataModificaColumn() As System.Data.DataColumn
        Get
            Return Table.DataModificaColumn
        End Get
    End Property
    
    Public ReadOnly Property __AutoNodoColumn() As System.Data.DataColumn
        Get
            Return Table.__AutoNodoColumn
        End Get
    End Property
    
    ''' <summary>
    ''' Cast of the base Row to VellelioReplicaRow, with the same throw-or-Nothing rules as Table.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.VellelioReplicaRow
        Get
            Return CType(MyBase.Row,FdDataset.VellelioReplicaRow)
        End Get
    End Property
    
#End Region
    
#Region "Methods"
    
#Region "Archivies common methods"
    
    ''' <summary>
    ''' String accessors forward to the base helpers with the column picked from the typed table;
    ''' all conversion happens in the base.
    ''' </summary>
    Public Sub SetrowguidByString(ByVal strValue As String)
        SetByString(Table.rowguidColumn, strValue)
    End Sub
    
    Public Function GetrowguidInString() As String
        Return GetInString(Table.rowguidColumn)
    End Function
    
    Public Sub SetPubblicazioneByString(ByVal strValue As String)
        SetByString(Table.PubblicazioneColumn, strValue)
    End Sub
    
    Public Function GetPubblicazioneInString() As String
        Return GetInString(Table.PubblicazioneColumn)
    End Function
    
    Public Sub SetDescrizioneByString(ByVal strValue As String)
        SetByString(Table.DescrizioneColumn, strValue)
    End Sub
    
    Public Function GetDescrizioneInString() As String
        Return GetInString(Table.DescrizioneColumn)
    End Function
    
    Public Sub SetIstanzaDiPubblicazioneByString(ByVal strValue As String)
        SetByString(Table.IstanzaDiPubblicazioneColumn, strValue)
    End Sub
    
    Public Function GetIstanzaDiPubblicazioneInString() As String
        Return GetInString(Table.IstanzaDiPubblicazioneColumn)
    End Function
    
    Public Sub SetIstanzaDiDistribuzioneByString(ByVal strValue As String)
        SetByString(Table.IstanzaDiDistribuzioneColumn, strValue)
    End Sub
    
    Public Function GetIstanzaDiDistribuzioneInString() As String
        Return GetInString(Table.IstanzaDiDistribuzioneColumn)
    End Function
    
    Public Sub SetDataBasePubblicazioneByString(ByVal strValue As String)
        SetByString(Table.DataBasePubblicazioneColumn, strValue)
    End Sub
    
    Public Function GetDataBasePubblicazioneInString() As String
        Return GetInString(Table.DataBasePubblicazioneColumn)
    End Function
    
    Public Sub SetSnapshotUtenteNomeByString(ByVal strValue As String)
        SetByString(Table.SnapshotUtenteNomeColumn, strValue)
    End Sub
    
    Public Function GetSnapshotUtenteNomeInString() As String
        Return GetInString(Table.SnapshotUtenteNomeColumn)
    End Function
    
    ''' <summary>
    ''' The value goes through SetByString and GetInString like any other column's, with no extra
    ''' handling in this class.
    ''' </summary>
    Public Sub SetSnapshotUtentePasswordByString(ByVal strValue As String)
        SetByString(Table.SnapshotUtentePasswordColumn, strValue)
    End Sub
    
    Public Function GetSnapshotUtentePasswordInString() As String
        Return GetInString(Table.SnapshotUtentePasswordColumn)
    End Function
    
    Public Sub SetSottoscrittoriGruppoNomeByString(ByVal strValue As String)
        SetByString(Table.SottoscrittoriGruppoNomeColumn, strValue)
    End Sub
    
    Public Function GetSottoscrittoriGruppoNomeInString() As String
        Return GetInString(Table.SottoscrittoriGruppoNomeColumn)
    End Function
    
    Public Sub SetFiltroPubblicazioneByString(ByVal strValue As String)
        SetByString(Table.FiltroPubblicazioneColumn, strValue)
    End Sub
    
    Public Function GetFiltroPubblicazioneInString() As String
        Return GetInString(Table.FiltroPubblicazioneColumn)
    End Function
    
    Public Sub SetFunzioniElencoByString(ByVal strValue As String)
        SetByString(Table.FunzioniElencoColumn, strValue)
    End Sub
    
    Public Function GetFunzioniElencoInString() As String
        Return GetInString(Table.FunzioniElencoColumn)
    End Function
    
    Public Sub SetUtenteNomeByString(ByVal strValue As String)
        SetByString(Table.UtenteNomeColumn, strValue)
    End Sub
    
    Public Function GetUtenteNomeInString() As String
        Return GetInString(Table.UtenteNomeColumn)
    End Function
    
    Public Sub SetUtentePasswordByString(ByVal strValue As String)
        SetByString(Table.UtentePasswordColumn, strValue)
    End Sub
    
    Public Function GetUtentePasswordInString() As String
        Return GetInString(Table.UtentePasswordColumn)
    End Function
    
    Public Sub SetAutenticazioneByString(ByVal strValue As String)
        SetByString(Table.AutenticazioneColumn, strValue)
    End Sub
    
    Public Function GetAutenticazioneInString() As String
        Return GetInString(Table.AutenticazioneColumn)
    End Function
    
    Public Sub SetTipoDiPubblicazioneByString(ByVal strValue As String)
        SetByString(Table.TipoDiPubblicazioneColumn, strValue)
    End Sub
    
    Public Function GetTipoDiPubblicazioneInString() As String
        Return GetInString(Table.TipoDiPubblicazioneColumn)
    End Function
    
    Public Sub SetEseguiSincronizzazionePianificataByString(ByVal strValue As String)
        SetByString(Table.EseguiSincronizzazionePianificataColumn, strValue)
    End Sub
    
    Public Function GetEseguiSincronizzazionePianificataInString() As String
        Return GetInString(Table.EseguiSincronizzazionePianificataColumn)
    End Function
    
    Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
        SetByString(Table.UtenteCreazioneColumn, strValue)
    End Sub
    
    Public Function GetUtenteCreazioneInString() As String
        Return GetInString(Table.UtenteCreazioneColumn)
    End Function
    
    Public Sub SetDataCreazioneByString(ByVal strValue As String)
        SetByString(Table.DataCreazioneColumn, strValue)
    End Sub
    
    Public Function GetDataCreazioneInString() As String
        Return GetInString(Table.DataCreazioneColumn)
    End Function
    
    Public Sub SetUtenteModificaByString(ByVal strValue As String)
        SetByString(Table.UtenteModificaColumn, strValue)
    End Sub
    
    Public Function GetUtenteModificaInString() As String
        Return GetInString(Table.UtenteModificaColumn)
    End Function
    
    Public Sub SetDataModificaByString(ByVal strValue As String)
        SetByString(Table.DataModificaColumn, strValue)
    End Sub
    
    Public Function GetDataModificaInString() As String
        Return GetInString(Table.DataModificaColumn)
    End Function
    
    Public Sub Set__AutoNodoByString(ByVal strValue As String)
        SetByString(Table.__AutoNodoColumn, strValue)
    End Sub
    
    Public Function Get__AutoNodoInString() As String
        Return GetInString(Table.__AutoNodoColumn)
    End Function
    
#End Region
    
#Region "Archivies methods"
    
    ''' <summary>
    ''' The defaults declared here apply when callers omit the flags; the returned row is cast to
    ''' VellelioReplicaRow.
    ''' </summary>
    Public Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.VellelioReplicaRow
        Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns),FdDataset.VellelioReplicaRow)
    End Function
    
    ''' <summary>
    ''' Dim pks(0) creates one slot, because the number is the last index. The one-element array
    ''' gives single-key lookups the same call shape as the three-part keys of the other wrappers.
    ''' </summary>
    Public Function Exists(ByVal Pubblicazione As String) As Boolean
        Dim pks(0) As Object
        
        pks(0) = Pubblicazione
        Return MyBase.Exists(pks)
    End Function
    
    ''' <summary>
    ''' Chosen when the argument is typed Object or is not a String, for example an Integer or
    ''' DBNull.Value, which then enters the array unconverted.
    ''' </summary>
    Public Function Exists(ByVal Pubblicazione As Object) As Boolean
        Dim pks(0) As Object
        
        pks(0) = Pubblicazione
        Return MyBase.Exists(pks)
    End Function
    
    ''' <summary>
    ''' Only a String form exists, so non-string arguments are converted to String at the call under
    ''' Option Strict Off; DBNull.Value throws InvalidCastException there.
    ''' </summary>
    Public Function Read(ByVal Pubblicazione As String) As Boolean
        Dim pks(0) As Object
        
        pks(0) = Pubblicazione
        Return MyBase.Read(pks)
    End Function
    
    ''' <summary>
    ''' Same one-slot packing as Read; the two methods differ only in the base call.
    ''' </summary>
    Public Function Find(ByVal Pubblicazione As String) As Boolean
        Dim pks(0) As Object
        
        pks(0) = Pubblicazione
        Return MyBase.Find(pks)
    End Function
    
    ''' <summary>
    ''' Returns the base Fill result unchanged for the single Pubblicazione key.
    ''' </summary>
    Public Function FillByPrimaryKeys(ByVal Pubblicazione As Object) As Integer
        Dim pks(0) As Object
        
        pks(0) = Pubblicazione
        Return MyBase.Fill(pks)
    End Function
    
    ''' <summary>
    ''' Same array as FillByPrimaryKeys, passed to the base Load.
    ''' </summary>
    Public Function LoadByPrimaryKeys(ByVal Pubblicazione As Object) As Integer
        Dim pks(0) As Object
        
        pks(0) = Pubblicazione
        Return MyBase.Load(pks)
    End Function
    
#End Region
    
#End Region
    
End Class

''' <summary>
''' Literal names for VellelioReplica and its columns, matching the properties of FdVellelioReplica.
''' They are hard-coded, so a renamed column needs an edit here too.
''' </summary>
Public Class FdVellelioReplicaSchema
    
#Region "Methods"
    
#Region "Archivies methods"
    
    Public Shared Function GetTableName() As String
        Return "VellelioReplica"
    End Function
    
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function
    
    ''' <summary>
    ''' Pubblicazione is the name of the single key column that FdVellelioReplica packs in its
    ''' lookups.
    ''' </summary>
    Public Shared Function GetPubblicazioneColumnName() As String
        Return "Pubblicazione"
    End Function
    
    Public Shared Function GetDescrizioneColumnName() As String
        Return "Descrizione"
    End Function
    
    Public Shared Function GetIstanzaDiPubblicazioneColumnName() As String
        Return "IstanzaDiPubblicazione"
    End Function
    
    Public Shared Function GetIstanzaDiDistribuzioneColumnName() As String
        Return "IstanzaDiDistribuzione"
    End Function
    
    Public Shared Function GetDataBasePubblicazioneColumnName() As String
        Return "DataBasePubblicazione"
    End Function
    
    Public Shared Function GetSnapshotUtenteNomeColumnName() As String
        Return "SnapshotUtenteNome"
    End Function
    
    Public Shared Function GetSnapshotUtentePasswordColumnName() As String
        Return "SnapshotUtentePassword"
    End Function
    
    Public Shared Function GetSottoscrittoriGruppoNomeColumnName() As String
        Return "SottoscrittoriGruppoNome"
    End Function
    
    Public Shared Function GetFiltroPubblicazioneColumnName() As String
        Return "FiltroPubblicazione"
    End Function
    
    Public Shared Function GetFunzioniElencoColumnName() As String
        Return "FunzioniElenco"
    End Function
    
    Public Shared Function GetUtenteNomeColumnName() As String
        Return "UtenteNome"
    End Function
    
    Public Shared Function GetUtentePasswordColumnName() As String
        Return "UtentePassword"
    End Function
    
    Public Shared Function GetAutenticazioneColumnName() As String
        Return "Autenticazione"
    End Function
    
    Public Shared Function GetTipoDiPubblicazioneColumnName() As String
        Return "TipoDiPubblicazione"
    End Function
    
    Public Shared Function GetEseguiSincronizzazionePianificataColumnName() As String
        Return "EseguiSincronizzazionePianificata"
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
    ''' As in the other schema classes, the double underscore prefix is part of the returned name.
    ''' </summary>
    Public Shared Function Get__AutoNodoColumnName() As String
        Return "__AutoNodo"
    End Function
    
#End Region
    
#End Region
    
End Class
