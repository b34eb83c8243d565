' Typed wrappers over the generic FdTable and FdView classes for three tables
' (UtentiDettaglioStatus, UtentiDettaglioTipoRecord, UtentiStatus) and three views
' (vwVellelioFilesBinary, vwLingue, vwLingueFrasiItalianoCondensate), each followed by a Schema
' class of shared name getters. Each wrapper keeps no state of its own. It re-exposes the base
' class's Table and Row through DirectCast as the matching FdDataset typed DataTable and row, so a
' table of the wrong type shows up as an InvalidCastException on first access. Column properties
' and the string getters and setters pass the typed table's DataColumn into the base GetInString
' and SetByString. The table wrappers also pack a single key value into a one-element array for
' the base lookup and load calls, while the view wrappers only read values as strings.
Imports Vellelio.Data

''' <summary>
''' Wrapper for the UtentiDettaglioStatus typed table. Its key-based methods each take one value,
''' named Status, and place it alone in the key array handed to the base class.
''' </summary>
Public Class FdUtentiDettaglioStatus
    Inherits FdTable

    ''' <summary>
    ''' Table setup is left entirely to the base constructor. If the base leaves its Table unset,
    ''' the Table getter below returns Nothing, and every column property and string accessor then
    ''' fails with NullReferenceException until a table is assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Because this constructor only accepts the typed DataTable, a table supplied here always
    ''' passes the DirectCast in the Table getter.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.UtentiDettaglioStatusDataTable)
        MyBase.New(Table)
    End Sub

    ''' <summary>
    ''' The parameter is declared as dataBase but passed as DataBase. VB identifiers are
    ''' case-insensitive, so both names refer to the same argument, and both arguments go to the
    ''' base unchanged.
    ''' </summary>
    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.UtentiDettaglioStatusDataTable)
        MyBase.New(DataBase, Table)
    End Sub
    ''' <summary>
    ''' The property is declared Shadows, not Overrides. Code holding the object as FdTable sees the
    ''' base property, and code using this type sees the typed table, but both read and write the
    ''' same base value. The getter casts on every read: Nothing comes back as Nothing, and a table
    ''' of another type throws InvalidCastException.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.UtentiDettaglioStatusDataTable
        Get
            Return DirectCast(MyBase.Table, FdDataset.UtentiDettaglioStatusDataTable)
        End Get
        Set(ByVal Value As FdDataset.UtentiDettaglioStatusDataTable)
            MyBase.Table = Value
        End Set
    End Property
    ''' <summary>
    ''' Each column accessor goes through the shadowed Table property. It therefore repeats the cast
    ''' on every call and returns the column object exposed by the typed table.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            Return Me.Table.rowguidColumn
        End Get
    End Property
    Public ReadOnly Property StatusColumn() As DataColumn
        Get
            Return Me.Table.StatusColumn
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

    ''' <summary>
    ''' Casts the base class's current row. Nothing passes through as Nothing, and a row of another
    ''' typed table throws InvalidCastException.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.UtentiDettaglioStatusRow
        Get
            Return DirectCast(MyBase.Row, FdDataset.UtentiDettaglioStatusRow)
        End Get
    End Property
    ''' <summary>
    ''' Each string setter and getter in this class passes the typed table's column to the base
    ''' SetByString or GetInString. How text is converted to and from the column's type, and how
    ''' empty or null values are treated, is decided there; the pairs differ only in the column they
    ''' name.
    ''' </summary>
    Public Sub SetrowguidByString(ByVal strValue As String)
        Me.SetByString(Me.Table.rowguidColumn, strValue)
    End Sub

    Public Function GetrowguidInString() As String
        Return Me.GetInString(Me.Table.rowguidColumn)
    End Function

    Public Sub SetStatusByString(ByVal strValue As String)
        Me.SetByString(Me.Table.StatusColumn, strValue)
    End Sub

    Public Function GetStatusInString() As String
        Return Me.GetInString(Me.Table.StatusColumn)
    End Function

    Public Sub SetSequenzaByString(ByVal strValue As String)
        Me.SetByString(Me.Table.SequenzaColumn, strValue)
    End Sub

    Public Function GetSequenzaInString() As String
        Return Me.GetInString(Me.Table.SequenzaColumn)
    End Function

    Public Sub SetDescrizioneByString(ByVal strValue As String)
        Me.SetByString(Me.Table.DescrizioneColumn, strValue)
    End Sub

    Public Function GetDescrizioneInString() As String
        Return Me.GetInString(Me.Table.DescrizioneColumn)
    End Function

    Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
        Me.SetByString(Me.Table.UtenteCreazioneColumn, strValue)
    End Sub

    Public Function GetUtenteCreazioneInString() As String
        Return Me.GetInString(Me.Table.UtenteCreazioneColumn)
    End Function

    Public Sub SetDataCreazioneByString(ByVal strValue As String)
        Me.SetByString(Me.Table.DataCreazioneColumn, strValue)
    End Sub

    Public Function GetDataCreazioneInString() As String
        Return Me.GetInString(Me.Table.DataCreazioneColumn)
    End Function

    Public Sub SetUtenteModificaByString(ByVal strValue As String)
        Me.SetByString(Me.Table.UtenteModificaColumn, strValue)
    End Sub

    Public Function GetUtenteModificaInString() As String
        Return Me.GetInString(Me.Table.UtenteModificaColumn)
    End Function

    Public Sub SetDataModificaByString(ByVal strValue As String)
        Me.SetByString(Me.Table.DataModificaColumn, strValue)
    End Sub

    Public Function GetDataModificaInString() As String
        Return Me.GetInString(Me.Table.DataModificaColumn)
    End Function

    ''' <summary>
    ''' Even the __AutoNodo column gets a string setter here, so this class itself places no write
    ''' restriction on it.
    ''' </summary>
    Public Sub Set__AutoNodoByString(ByVal strValue As String)
        Me.SetByString(Me.Table.__AutoNodoColumn, strValue)
    End Sub

    Public Function Get__AutoNodoInString() As String
        Return Me.GetInString(Me.Table.__AutoNodoColumn)
    End Function

    ''' <summary>
    ''' Overloads adds a variant with a typed return value instead of replacing the base method. The
    ''' defaults (False, True) go to the base unchanged, so NewRow() equals the base NewRow(False,
    ''' True) followed by a cast to UtentiDettaglioStatusRow.
    ''' </summary>
    Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.UtentiDettaglioStatusRow
        Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.UtentiDettaglioStatusRow)
    End Function

    ''' <summary>
    ''' Dim pk(0) declares an array with upper bound 0, which is exactly one slot for the single key
    ''' value. For example, Exists("A") hands the array {"A"} to the base Exists and returns its
    ''' Boolean as is.
    ''' </summary>
    Public Overloads Function Exists(ByVal Status As String) As Boolean
        Dim pk(0) As Object
        pk(0) = Status
        Return MyBase.Exists(pk)
    End Function
    ''' <summary>
    ''' This overload builds the same one-element array from an Object. A String argument binds to
    ''' the String overload as the more specific match, so both routes reach the base with identical
    ''' arrays.
    ''' </summary>
    Public Overloads Function Exists(ByVal Status As Object) As Boolean
        Dim pk(0) As Object
        pk(0) = Status
        Return MyBase.Exists(pk)
    End Function

    ''' <summary>
    ''' Read and Find have only a String overload. A key held as another type must be converted
    ''' first, or is converted implicitly when Option Strict is Off.
    ''' </summary>
    Public Overloads Function Read(ByVal Status As String) As Boolean
        Dim pk(0) As Object
        pk(0) = Status
        Return MyBase.Read(pk)
    End Function

    ''' <summary>
    ''' Builds the same one-element array as Read, but passes it to the base Find. The Boolean
    ''' result is returned unchanged.
    ''' </summary>
    Public Overloads Function Find(ByVal Status As String) As Boolean
        Dim pk(0) As Object
        pk(0) = Status
        Return MyBase.Find(pk)
    End Function
    ''' <summary>
    ''' Unlike the Boolean lookups, this returns the Integer from Fill. Fill is called without
    ''' MyBase, so an override in a derived class would be used if the base declares Fill
    ''' overridable.
    ''' </summary>
    Public Function FillByPrimaryKeys(ByVal Status As Object) As Integer
        Dim pk(0) As Object
        pk(0) = Status
        Return Fill(pk)
    End Function

    ''' <summary>
    ''' Mirrors FillByPrimaryKeys, but calls Load unqualified with the same one-element array and
    ''' returns its Integer result.
    ''' </summary>
    Public Function LoadByPrimaryKeys(ByVal Status As Object) As Integer
        Dim pk(0) As Object
        pk(0) = Status
        Return Load(pk)
    End Function


End Class

''' <summary>
''' Shared string literals for the table and its columns. Nothing links them to the FdDataset typed
''' table, so a rename there has to be repeated here by hand.
''' </summary>
Public Class FdUtentiDettaglioStatusSchema

    Public Shared Function GetTableName() As String
        Return "UtentiDettaglioStatus"
    End Function
    ''' <summary>
    ''' The rowguid literal is identical in all three table schemas in this file.
    ''' </summary>
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function
    Public Shared Function GetStatusColumnName() As String
        Return "Status"
    End Function
    Public Shared Function GetSequenzaColumnName() As String
        Return "Sequenza"
    End Function
    Public Shared Function GetDescrizioneColumnName() As String
        Return "Descrizione"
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
    ''' The leading underscores are part of the literal and must match the column name exactly.
    ''' </summary>
    Public Shared Function Get__AutoNodoColumnName() As String
        Return "__AutoNodo"
    End Function

End Class

''' <summary>
''' Wrapper for UtentiDettaglioTipoRecord with the same structure as FdUtentiDettaglioStatus. The
''' key value is named DettaglioTipoRecord, and there is no Descrizione column.
''' </summary>
Public Class FdUtentiDettaglioTipoRecord
    Inherits FdTable

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.UtentiDettaglioTipoRecordDataTable)
        MyBase.New(Table)
    End Sub

    ''' <summary>
    ''' As in the other table wrappers, dataBase and DataBase are one identifier, since VB ignores
    ''' case.
    ''' </summary>
    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.UtentiDettaglioTipoRecordDataTable)
        MyBase.New(DataBase, Table)
    End Sub
    ''' <summary>
    ''' This is a separate shadowed property typed to UtentiDettaglioTipoRecordDataTable. A table
    ''' from another wrapper assigned to the base fails this cast on the next read.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.UtentiDettaglioTipoRecordDataTable
        Get
            Return DirectCast(MyBase.Table, FdDataset.UtentiDettaglioTipoRecordDataTable)
        End Get
        Set(ByVal Value As FdDataset.UtentiDettaglioTipoRecordDataTable)
            MyBase.Table = Value
        End Set
    End Property
    ''' <summary>
    ''' These column accessors repeat the cast through Table on each call. They throw
    ''' NullReferenceException while no table is set.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            Return Me.Table.rowguidColumn
        End Get
    End Property
    Public ReadOnly Property DettaglioTipoRecordColumn() As DataColumn
        Get
            Return Me.Table.DettaglioTipoRecordColumn
        End Get
    End Property
    Public ReadOnly Property SequenzaColumn() As DataColumn
        Get
            Return Me.Table.SequenzaColumn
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

    ''' <summary>
    ''' Casts the base current row to UtentiDettaglioTipoRecordRow. Nothing stays Nothing, and a
    ''' foreign row type throws InvalidCastException.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.UtentiDettaglioTipoRecordRow
        Get
            Return DirectCast(MyBase.Row, FdDataset.UtentiDettaglioTipoRecordRow)
        End Get
    End Property
    ''' <summary>
    ''' Conversion between text and column type is handled by the base SetByString and GetInString.
    ''' Only the column passed differs between the pairs below.
    ''' </summary>
    Public Sub SetrowguidByString(ByVal strValue As String)
        Me.SetByString(Me.Table.rowguidColumn, strValue)
    End Sub

    Public Function GetrowguidInString() As String
        Return Me.GetInString(Me.Table.rowguidColumn)
    End Function

    Public Sub SetDettaglioTipoRecordByString(ByVal strValue As String)
        Me.SetByString(Me.Table.DettaglioTipoRecordColumn, strValue)
    End Sub

    Public Function GetDettaglioTipoRecordInString() As String
        Return Me.GetInString(Me.Table.DettaglioTipoRecordColumn)
    End Function

    Public Sub SetSequenzaByString(ByVal strValue As String)
        Me.SetByString(Me.Table.SequenzaColumn, strValue)
    End Sub

    Public Function GetSequenzaInString() As String
        Return Me.GetInString(Me.Table.SequenzaColumn)
    End Function

    Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
        Me.SetByString(Me.Table.UtenteCreazioneColumn, strValue)
    End Sub

    Public Function GetUtenteCreazioneInString() As String
        Return Me.GetInString(Me.Table.UtenteCreazioneColumn)
    End Function

    Public Sub SetDataCreazioneByString(ByVal strValue As String)
        Me.SetByString(Me.Table.DataCreazioneColumn, strValue)
    End Sub

    Public Function GetDataCreazioneInString() As String
        Return Me.GetInString(Me.Table.DataCreazioneColumn)
    End Function

    Public Sub SetUtenteModificaByString(ByVal strValue As String)
        Me.SetByString(Me.Table.UtenteModificaColumn, strValue)
    End Sub

    Public Function GetUtenteModificaInString() As String
        Return Me.GetInString(Me.Table.UtenteModificaColumn)
    End Function

    Public Sub SetDataModificaByString(ByVal strValue As String)
        Me.SetByString(Me.Table.DataModificaColumn, strValue)
    End Sub

    Public Function GetDataModificaInString() As String
        Return Me.GetInString(Me.Table.DataModificaColumn)
    End Function

    Public Sub Set__AutoNodoByString(ByVal strValue As String)
        Me.SetByString(Me.Table.__AutoNodoColumn, strValue)
    End Sub

    Public Function Get__AutoNodoInString() As String
        Return Me.GetInString(Me.Table.__AutoNodoColumn)
    End Function

    ''' <summary>
    ''' The defaults are forwarded as given, so NewRow() is the base NewRow(False, True) with its
    ''' result cast to the typed row.
    ''' </summary>
    Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.UtentiDettaglioTipoRecordRow
        Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.UtentiDettaglioTipoRecordRow)
    End Function

    ''' <summary>
    ''' The key value becomes element 0 of a one-slot array; for example, Exists("R1") sends {"R1"}
    ''' to the base Exists.
    ''' </summary>
    Public Overloads Function Exists(ByVal DettaglioTipoRecord As String) As Boolean
        Dim pk(0) As Object
        pk(0) = DettaglioTipoRecord
        Return MyBase.Exists(pk)
    End Function
    ''' <summary>
    ''' The Object overload yields the same array. String arguments resolve to the String overload
    ''' above.
    ''' </summary>
    Public Overloads Function Exists(ByVal DettaglioTipoRecord As Object) As Boolean
        Dim pk(0) As Object
        pk(0) = DettaglioTipoRecord
        Return MyBase.Exists(pk)
    End Function

    ''' <summary>
    ''' Only a String overload is offered, like Find below. Callers with a non-String key convert it
    ''' themselves unless Option Strict is Off.
    ''' </summary>
    Public Overloads Function Read(ByVal DettaglioTipoRecord As String) As Boolean
        Dim pk(0) As Object
        pk(0) = DettaglioTipoRecord
        Return MyBase.Read(pk)
    End Function

    Public Overloads Function Find(ByVal DettaglioTipoRecord As String) As Boolean
        Dim pk(0) As Object
        pk(0) = DettaglioTipoRecord
        Return MyBase.Find(pk)
    End Function
    ''' <summary>
    ''' Returns the Integer from Fill, called through Me rather than MyBase, with the one-element
    ''' key array.
    ''' </summary>
    Public Function FillByPrimaryKeys(ByVal DettaglioTipoRecord As Object) As Integer
        Dim pk(0) As Object
        pk(0) = DettaglioTipoRecord
        Return Fill(pk)
    End Function

    ''' <summary>
    ''' Same key array as FillByPrimaryKeys, passed to Load and returning its Integer unchanged.
    ''' </summary>
    Public Function LoadByPrimaryKeys(ByVal DettaglioTipoRecord As Object) As Integer
        Dim pk(0) As Object
        pk(0) = DettaglioTipoRecord
        Return Load(pk)
    End Function


End Class

''' <summary>
''' Hard-coded names for UtentiDettaglioTipoRecord. They have to be kept in step with the typed
''' table by hand.
''' </summary>
Public Class FdUtentiDettaglioTipoRecordSchema

    Public Shared Function GetTableName() As String
        Return "UtentiDettaglioTipoRecord"
    End Function
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function
    ''' <summary>
    ''' This key column name differs from the Status key used by the two status schemas.
    ''' </summary>
    Public Shared Function GetDettaglioTipoRecordColumnName() As String
        Return "DettaglioTipoRecord"
    End Function
    Public Shared Function GetSequenzaColumnName() As String
        Return "Sequenza"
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

End Class

''' <summary>
''' Wrapper for UtentiStatus. Its column list is the same as FdUtentiDettaglioStatus, but the typed
''' table and row are different classes, so the two wrappers are not interchangeable: a
''' UtentiDettaglioStatusDataTable in this base fails the Table cast.
''' </summary>
Public Class FdUtentiStatus
    Inherits FdTable

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.UtentiStatusDataTable)
        MyBase.New(Table)
    End Sub

    ''' <summary>
    ''' Both arguments go directly to the base constructor; dataBase and DataBase are one name,
    ''' since VB ignores case.
    ''' </summary>
    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.UtentiStatusDataTable)
        MyBase.New(DataBase, Table)
    End Sub
    ''' <summary>
    ''' Shadowed typed view of the base Table. The getter casts on every read, and the setter
    ''' accepts only UtentiStatusDataTable, so values stored through it always pass that cast.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.UtentiStatusDataTable
        Get
            Return DirectCast(MyBase.Table, FdDataset.UtentiStatusDataTable)
        End Get
        Set(ByVal Value As FdDataset.UtentiStatusDataTable)
            MyBase.Table = Value
        End Set
    End Property
    ''' <summary>
    ''' The accessors below read through the shadowed Table, so each call casts again and needs a
    ''' table to be set.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            Return Me.Table.rowguidColumn
        End Get
    End Property
    Public ReadOnly Property StatusColumn() As DataColumn
        Get
            Return Me.Table.StatusColumn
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

    ''' <summary>
    ''' Nothing is returned as Nothing when the base has no current row. A row of another type
    ''' throws InvalidCastException.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.UtentiStatusRow
        Get
            Return DirectCast(MyBase.Row, FdDataset.UtentiStatusRow)
        End Get
    End Property
    ''' <summary>
    ''' Each setter and getter pair hands the matching typed column to the base string conversion;
    ''' the only difference between pairs is the column.
    ''' </summary>
    Public Sub SetrowguidByString(ByVal strValue As String)
        Me.SetByString(Me.Table.rowguidColumn, strValue)
    End Sub

    Public Function GetrowguidInString() As String
        Return Me.GetInString(Me.Table.rowguidColumn)
    End Function

    Public Sub SetStatusByString(ByVal strValue As String)
        Me.SetByString(Me.Table.StatusColumn, strValue)
    End Sub

    Public Function GetStatusInString() As String
        Return Me.GetInString(Me.Table.StatusColumn)
    End Function

    Public Sub SetSequenzaByString(ByVal strValue As String)
        Me.SetByString(Me.Table.SequenzaColumn, strValue)
    End Sub

    Public Function GetSequenzaInString() As String
        Return Me.GetInString(Me.Table.SequenzaColumn)
    End Function

    Public Sub SetDescrizioneByString(ByVal strValue As String)
        Me.SetByString(Me.Table.DescrizioneColumn, strValue)
    End Sub

    Public Function GetDescrizioneInString() As String
        Return Me.GetInString(Me.Table.DescrizioneColumn)
    End Function

    Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
        Me.SetByString(Me.Table.UtenteCreazioneColumn, strValue)
    End Sub

    Public Function GetUtenteCreazioneInString() As String
        Return Me.GetInString(Me.Table.UtenteCreazioneColumn)
    End Function

    Public Sub SetDataCreazioneByString(ByVal strValue As String)
        Me.SetByString(Me.Table.DataCreazioneColumn, strValue)
    End Sub

    Public Function GetDataCreazioneInString() As String
        Return Me.GetInString(Me.Table.DataCreazioneColumn)
    End Function

    Public Sub SetUtenteModificaByString(ByVal strValue As String)
        Me.SetByString(Me.Table.UtenteModificaColumn, strValue)
    End Sub

    Public Function GetUtenteModificaInString() As String
        Return Me.GetInString(Me.Table.UtenteModificaColumn)
    End Function

    Public Sub SetDataModificaByString(ByVal strValue As String)
        Me.SetByString(Me.Table.DataModificaColumn, strValue)
    End Sub

    Public Function GetDataModificaInString() As String
        Return Me.GetInString(Me.Table.DataModificaColumn)
    End Function

    Public Sub Set__AutoNodoByString(ByVal strValue As String)
        Me.SetByString(Me.Table.__AutoNodoColumn, strValue)
    End Sub

    Public Function Get__AutoNodoInString() As String
        Return Me.GetInString(Me.Table.__AutoNodoColumn)
    End Function

    ''' <summary>
    ''' Forwards both optional flags unchanged and casts the new row to UtentiStatusRow.
    ''' </summary>
    Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.UtentiStatusRow
        Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.UtentiStatusRow)
    End Function

    ''' <summary>
    ''' Status is stored in the single slot of pk, so Exists("S") passes {"S"} to the base.
    ''' </summary>
    Public Overloads Function Exists(ByVal Status As String) As Boolean
        Dim pk(0) As Object
        pk(0) = Status
        Return MyBase.Exists(pk)
    End Function
    ''' <summary>
    ''' Identical array built from an Object. A String argument binds to the String overload
    ''' instead.
    ''' </summary>
    Public Overloads Function Exists(ByVal Status As Object) As Boolean
        Dim pk(0) As Object
        pk(0) = Status
        Return MyBase.Exists(pk)
    End Function

    ''' <summary>
    ''' Read and Find accept only a String key value.
    ''' </summary>
    Public Overloads Function Read(ByVal Status As String) As Boolean
        Dim pk(0) As Object
        pk(0) = Status
        Return MyBase.Read(pk)
    End Function

    Public Overloads Function Find(ByVal Status As String) As Boolean
        Dim pk(0) As Object
        pk(0) = Status
        Return MyBase.Find(pk)
    End Function
    ''' <summary>
    ''' Returns the base Fill count as an Integer. Fill is reached through Me, so a derived override
    ''' would take part.
    ''' </summary>
    Public Function FillByPrimaryKeys(ByVal Status As Object) As Integer
        Dim pk(0) As Object
        pk(0) = Status
        Return Fill(pk)
    End Function

    ''' <summary>
    ''' Same one-slot key array, passed to Load instead of Fill.
    ''' </summary>
    Public Function LoadByPrimaryKeys(ByVal Status As Object) As Integer
        Dim pk(0) As Object
        pk(0) = Status
        Return Load(pk)
    End Function


End Class

''' <summary>
''' The name literals here match FdUtentiDettaglioStatusSchema except for the table name. The
''' columns are the same, but they belong to a different table.
''' </summary>
Public Class FdUtentiStatusSchema

    Public Shared Function GetTableName() As String
        Return "UtentiStatus"
    End Function
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function
    Public Shared Function GetStatusColumnName() As String
        Return "Status"
    End Function
    Public Shared Function GetSequenzaColumnName() As String
        Return "Sequenza"
    End Function
    Public Shared Function GetDescrizioneColumnName() As String
        Return "Descrizione"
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

End Class

''' <summary>
''' View wrapper on FdView. Unlike the table wrappers, it has no string setters, NewRow or key
''' methods, so values can only be read here, in string form.
''' </summary>
Public Class FdvwVellelioFilesBinary
    Inherits FdView

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwVellelioFilesBinaryDataTable)
        MyBase.New(Table)
    End Sub

    ''' <summary>
    ''' Both arguments pass straight to the FdView constructor; DataBase in the call is the dataBase
    ''' parameter, since VB ignores case.
    ''' </summary>
    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.vwVellelioFilesBinaryDataTable)
        MyBase.New(DataBase, Table)
    End Sub
    ''' <summary>
    ''' The setter's value parameter has no ByVal keyword, which is VB's default anyway. The getter
    ''' casts the base table to vwVellelioFilesBinaryDataTable on each read.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.vwVellelioFilesBinaryDataTable
        Get
            Return DirectCast(MyBase.Table, FdDataset.vwVellelioFilesBinaryDataTable)
        End Get
        Set(value As FdDataset.vwVellelioFilesBinaryDataTable)
            MyBase.Table = value
        End Set
    End Property
    ''' <summary>
    ''' These accessors depend on the shadowed Table, so they throw NullReferenceException while the
    ''' base table is Nothing.
    ''' </summary>
    Public ReadOnly Property CategoriaColumn() As DataColumn
        Get
            Return Me.Table.CategoriaColumn
        End Get
    End Property
    Public ReadOnly Property NomeColumn() As DataColumn
        Get
            Return Me.Table.NomeColumn
        End Get
    End Property
    Public ReadOnly Property DepositoColumn() As DataColumn
        Get
            Return Me.Table.DepositoColumn
        End Get
    End Property
    Public ReadOnly Property PostazioneColumn() As DataColumn
        Get
            Return Me.Table.PostazioneColumn
        End Get
    End Property
    Public ReadOnly Property PathENomeFileColumn() As DataColumn
        Get
            Return Me.Table.PathENomeFileColumn
        End Get
    End Property
    Public ReadOnly Property DatiColumn() As DataColumn
        Get
            Return Me.Table.DatiColumn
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
    ''' <summary>
    ''' Casts the base current row to vwVellelioFilesBinaryRow; Nothing passes through unchanged.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.vwVellelioFilesBinaryRow
        Get
            Return DirectCast(MyBase.Row, FdDataset.vwVellelioFilesBinaryRow)
        End Get
    End Property

    ''' <summary>
    ''' Getters only: each passes its typed column to the base GetInString, which decides the text
    ''' form of the value.
    ''' </summary>
    Public Function GetCategoriaInString() As String
        Return Me.GetInString(Me.Table.CategoriaColumn)
    End Function
    Public Function GetNomeInString() As String
        Return Me.GetInString(Me.Table.NomeColumn)
    End Function
    Public Function GetDepositoInString() As String
        Return Me.GetInString(Me.Table.DepositoColumn)
    End Function
    Public Function GetPostazioneInString() As String
        Return Me.GetInString(Me.Table.PostazioneColumn)
    End Function
    Public Function GetPathENomeFileInString() As String
        Return Me.GetInString(Me.Table.PathENomeFileColumn)
    End Function
    ''' <summary>
    ''' Dati is read through the same GetInString path as the other columns, so its string form is
    ''' whatever the base produces for that column's type.
    ''' </summary>
    Public Function GetDatiInString() As String
        Return Me.GetInString(Me.Table.DatiColumn)
    End Function
    Public Function GetUtenteCreazioneInString() As String
        Return Me.GetInString(Me.Table.UtenteCreazioneColumn)
    End Function
    Public Function GetDataCreazioneInString() As String
        Return Me.GetInString(Me.Table.DataCreazioneColumn)
    End Function
    Public Function GetUtenteModificaInString() As String
        Return Me.GetInString(Me.Table.UtenteModificaColumn)
    End Function
    Public Function GetDataModificaInString() As String
        Return Me.GetInString(Me.Table.DataModificaColumn)
    End Function

End Class

''' <summary>
''' Names for the vwVellelioFilesBinary view. They are literals and do not follow changes to the
''' typed DataTable.
''' </summary>
Public Class FdvwVellelioFilesBinarySchema

    ''' <summary>
    ''' The table name returned here is the view name itself, so callers that treat every Schema
    ''' class alike get the view.
    ''' </summary>
    Public Shared Function GetTableName() As String
        Return "vwVellelioFilesBinary"
    End Function
    Public Shared Function GetCategoriaColumnName() As String
        Return "Categoria"
    End Function
    Public Shared Function GetNomeColumnName() As String
        Return "Nome"
    End Function
    Public Shared Function GetDepositoColumnName() As String
        Return "Deposito"
    End Function
    Public Shared Function GetPostazioneColumnName() As String
        Return "Postazione"
    End Function
    Public Shared Function GetPathENomeFileColumnName() As String
        Return "PathENomeFile"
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

End Class

''' <summary>
''' Read-only view wrapper for vwLingue, built the same way as FdvwVellelioFilesBinary: typed casts
''' over FdView plus string getters.
''' </summary>
Public Class FdvwLingue
    Inherits FdView

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwLingueDataTable)
        MyBase.New(Table)
    End Sub

    ''' <summary>
    ''' The parameter is passed with the same casing it is declared with, unlike the table wrappers;
    ''' the behaviour is the same.
    ''' </summary>
    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.vwLingueDataTable)
        MyBase.New(dataBase, Table)
    End Sub
    ''' <summary>
    ''' Shadowed typed property; each read casts the base table to vwLingueDataTable, and a table of
    ''' any other type throws InvalidCastException.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.vwLingueDataTable
        Get
            Return DirectCast(MyBase.Table, FdDataset.vwLingueDataTable)
        End Get
        Set(ByVal value As FdDataset.vwLingueDataTable)
            MyBase.Table = value
        End Set
    End Property
    Public ReadOnly Property LinguaColumn() As DataColumn
        Get
            Return Me.Table.LinguaColumn
        End Get
    End Property
    Public ReadOnly Property DescrizioneColumn() As DataColumn
        Get
            Return Me.Table.DescrizioneColumn
        End Get
    End Property
    Public ReadOnly Property DescrizioneBaseColumn() As DataColumn
        Get
            Return Me.Table.DescrizioneBaseColumn
        End Get
    End Property
    ''' <summary>
    ''' AntePerInesistente and AntePerStringEmpty are exposed like every other column; this class
    ''' gives them no special handling.
    ''' </summary>
    Public ReadOnly Property AntePerInesistenteColumn() As DataColumn
        Get
            Return Me.Table.AntePerInesistenteColumn
        End Get
    End Property
    Public ReadOnly Property AntePerStringEmptyColumn() As DataColumn
        Get
            Return Me.Table.AntePerStringEmptyColumn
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
    ''' <summary>
    ''' Casts the base current row to vwLingueRow; a missing row comes back as Nothing.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.vwLingueRow
        Get
            Return DirectCast(MyBase.Row, FdDataset.vwLingueRow)
        End Get
    End Property

    ''' <summary>
    ''' Each getter sends its typed column to the base GetInString; no setters exist for this view.
    ''' </summary>
    Public Function GetLinguaInString() As String
        Return Me.GetInString(Me.Table.LinguaColumn)
    End Function
    Public Function GetDescrizioneInString() As String
        Return Me.GetInString(Me.Table.DescrizioneColumn)
    End Function
    Public Function GetDescrizioneBaseInString() As String
        Return Me.GetInString(Me.Table.DescrizioneBaseColumn)
    End Function
    Public Function GetAntePerInesistenteInString() As String
        Return Me.GetInString(Me.Table.AntePerInesistenteColumn)
    End Function
    Public Function GetAntePerStringEmptyInString() As String
        Return Me.GetInString(Me.Table.AntePerStringEmptyColumn)
    End Function
    Public Function GetUtenteCreazioneInString() As String
        Return Me.GetInString(Me.Table.UtenteCreazioneColumn)
    End Function
    Public Function GetDataCreazioneInString() As String
        Return Me.GetInString(Me.Table.DataCreazioneColumn)
    End Function
    Public Function GetUtenteModificaInString() As String
        Return Me.GetInString(Me.Table.UtenteModificaColumn)
    End Function
    Public Function GetDataModificaInString() As String
        Return Me.GetInString(Me.Table.DataModificaColumn)
    End Function

End Class

''' <summary>
''' Fixed name literals for vwLingue; they are not read from the typed table, so renames must be
''' copied here by hand.
''' </summary>
Public Class FdvwLingueSchema

    Public Shared Function GetTableName() As String
        Return "vwLingue"
    End Function
    Public Shared Function GetLinguaColumnName() As String
        Return "Lingua"
    End Function
    Public Shared Function GetDescrizioneColumnName() As String
        Return "Descrizione"
    End Function
    Public Shared Function GetDescrizioneBaseColumnName() As String
        Return "DescrizioneBase"
    End Function
    Public Shared Function GetAntePerInesistenteColumnName() As String
        Return "AntePerInesistente"
    End Function
    Public Shared Function GetAntePerStringEmptyColumnName() As String
        Return "AntePerStringEmpty"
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

End Class

''' <summary>
''' Read-only wrapper for vwLingueFrasiItalianoCondensate, with the same cast-and-forward structure
''' as the other view wrappers.
''' </summary>
Public Class FdvwLingueFrasiItalianoCondensate
    Inherits FdView

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwLingueFrasiItalianoCondensateDataTable)
        MyBase.New(Table)
    End Sub

    ''' <summary>
    ''' Both arguments go to the FdView constructor unchanged.
    ''' </summary>
    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.vwLingueFrasiItalianoCondensateDataTable)
        MyBase.New(dataBase, Table)
    End Sub
    ''' <summary>
    ''' The getter casts the base table to vwLingueFrasiItalianoCondensateDataTable on each read;
    ''' the setter stores the typed value in the base.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.vwLingueFrasiItalianoCondensateDataTable
        Get
            Return DirectCast(MyBase.Table, FdDataset.vwLingueFrasiItalianoCondensateDataTable)
        End Get
        Set(ByVal value As FdDataset.vwLingueFrasiItalianoCondensateDataTable)
            MyBase.Table = value
        End Set
    End Property
    ''' <summary>
    ''' Column accessors reached through the shadowed Table; they fail while no table is set.
    ''' </summary>
    Public ReadOnly Property ProgressivoColumn() As DataColumn
        Get
            Return Me.Table.ProgressivoColumn
        End Get
    End Property
    Public ReadOnly Property FraseColumn() As DataColumn
        Get
            Return Me.Table.FraseColumn
        End Get
    End Property
    Public ReadOnly Property ObsoletoColumn() As DataColumn
        Get
            Return Me.Table.ObsoletoColumn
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
    ''' <summary>
    ''' Nothing stays Nothing, and a row of another type throws InvalidCastException.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.vwLingueFrasiItalianoCondensateRow
        Get
            Return DirectCast(MyBase.Row, FdDataset.vwLingueFrasiItalianoCondensateRow)
        End Get
    End Property

    ''' <summary>
    ''' String getters only; converting Progressivo and Obsoleto to text is left to the base
    ''' GetInString.
    ''' </summary>
    Public Function GetProgressivoInString() As String
        Return Me.GetInString(Me.Table.ProgressivoColumn)
    End Function
    Public Function GetFraseInString() As String
        Return Me.GetInString(Me.Table.FraseColumn)
    End Function
    Public Function GetObsoletoInString() As String
        Return Me.GetInString(Me.Table.ObsoletoColumn)
    End Function
    Public Function GetUtenteCreazioneInString() As String
        Return Me.GetInString(Me.Table.UtenteCreazioneColumn)
    End Function
    Public Function GetDataCreazioneInString() As String
        Return Me.GetInString(Me.Table.DataCreazioneColumn)
    End Function
    Public Function GetUtenteModificaInString() As String
        Return Me.GetInString(Me.Table.UtenteModificaColumn)
    End Function
    Public Function GetDataModificaInString() As String
        Return Me.GetInString(Me.Table.DataModificaColumn)
    End Function

End Class

''' <summary>
''' Literal names for vwLingueFrasiItalianoCondensate. This schema has no rowguid or __AutoNodo
''' getter because the view exposes neither column.
''' </summary>
Public Class FdvwLingueFrasiItalianoCondensateSchema

    Public Shared Function GetTableName() As String
        Return "vwLingueFrasiItalianoCondensate"
    End Function
    Public Shared Function GetProgressivoColumnName() As String
        Return "Progressivo"
    End Function
    Public Shared Function GetFraseColumnName() As String
        Return "Frase"
    End Function
    Public Shared Function GetObsoletoColumnName() As String
        Return "Obsoleto"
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
        ' Like the other audit-column names, this literal is repeated in each Schema class rather
        ' than shared.
        Return "DataModifica"
    End Function

End Class
