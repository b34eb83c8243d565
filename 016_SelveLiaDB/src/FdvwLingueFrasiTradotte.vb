''' <summary>
''' Wraps an FdDataset.vwLingueFrasiTradotteDataTable in an FdView so callers get its table, current
''' row and columns with their typed forms. A companion schema class returns the view and column
''' names as fixed strings. Constructors upcast the typed table to DataTable for the base. The
''' shadowing Table and Row properties downcast what the base holds, and all column properties and
''' string getters go through Me.Table. As a result, the table must be set before they run, and it
''' must be of the typed class for the casts to succeed.
''' </summary>
Public Class FdvwLingueFrasiTradotte
    Inherits Vellelio.Data.FdView

    ''' <summary>
    ''' Hands the base no table; nothing here supplies one until Table is assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' CType to DataTable only picks the base constructor overload; the reference passed is the
    ''' caller's typed table itself.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.vwLingueFrasiTradotteDataTable)
        MyBase.New(CType(Table, System.Data.DataTable))
    End Sub
    ''' <summary>
    ''' Like the table-only overload, but also forwards dataBase to the base.
    ''' </summary>
    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.vwLingueFrasiTradotteDataTable)
        MyBase.New(dataBase, CType(Table, System.Data.DataTable))
    End Sub
    ''' <summary>
    ''' Shadows the base member, so a call through an FdView-typed variable bypasses this typed
    ''' property. Overridable lets subclasses replace it.
    ''' </summary>
    Public Overridable Shadows Property Table As FdDataset.vwLingueFrasiTradotteDataTable
        Get
            ' A null base table comes back as Nothing; a DataTable of another class makes CType
            ' throw InvalidCastException.
            Return CType(MyBase.Table, FdDataset.vwLingueFrasiTradotteDataTable)
        End Get
        Set(ByVal Value As FdDataset.vwLingueFrasiTradotteDataTable)
            ' Stores into the base, so base members and this getter see the same table.
            MyBase.Table = Value
        End Set
    End Property
    ''' <summary>
    ''' Column properties are re-read from Me.Table on every call, so they throw
    ''' NullReferenceException while no table is set.
    ''' </summary>
    Public ReadOnly Property LinguaColumn As System.Data.DataColumn
        Get
            Return Me.Table.LinguaColumn
        End Get
    End Property
    Public ReadOnly Property ProgressivoColumn As System.Data.DataColumn
        Get
            Return Me.Table.ProgressivoColumn
        End Get
    End Property
    Public ReadOnly Property FraseColumn As System.Data.DataColumn
        Get
            Return Me.Table.FraseColumn
        End Get
    End Property
    Public ReadOnly Property TraduzioneColumn As System.Data.DataColumn
        Get
            Return Me.Table.TraduzioneColumn
        End Get
    End Property
    Public ReadOnly Property AutomaticoColumn As System.Data.DataColumn
        Get
            Return Me.Table.AutomaticoColumn
        End Get
    End Property
    Public ReadOnly Property UtenteCreazioneColumn As System.Data.DataColumn
        Get
            Return Me.Table.UtenteCreazioneColumn
        End Get
    End Property
    Public ReadOnly Property DataCreazioneColumn As System.Data.DataColumn
        Get
            Return Me.Table.DataCreazioneColumn
        End Get
    End Property
    Public ReadOnly Property UtenteModificaColumn As System.Data.DataColumn
        Get
            Return Me.Table.UtenteModificaColumn
        End Get
    End Property
    Public ReadOnly Property DataModificaColumn As System.Data.DataColumn
        Get
            Return Me.Table.DataModificaColumn
        End Get
    End Property
    ''' <summary>
    ''' Typed view of the base's current row; the cast fails with InvalidCastException if the base
    ''' row belongs to a different table class.
    ''' </summary>
    Public Shadows ReadOnly Property Row As FdDataset.vwLingueFrasiTradotteRow
        Get
            Return CType(MyBase.Row, FdDataset.vwLingueFrasiTradotteRow)
        End Get
    End Property
    ''' <summary>
    ''' Every Get...InString method picks one typed column and delegates to the inherited
    ''' GetInString, so the result and any null handling come entirely from the base.
    ''' </summary>
    Public Overloads Function GetLinguaInString() As String
        Return Me.GetInString(Me.Table.LinguaColumn)
    End Function
    Public Overloads Function GetProgressivoInString() As String
        Return Me.GetInString(Me.Table.ProgressivoColumn)
    End Function
    Public Overloads Function GetFraseInString() As String
        Return Me.GetInString(Me.Table.FraseColumn)
    End Function
    Public Overloads Function GetTraduzioneInString() As String
        Return Me.GetInString(Me.Table.TraduzioneColumn)
    End Function
    ''' <summary>
    ''' Automatico is converted by the same base GetInString as the text columns; no special
    ''' handling of its type happens here.
    ''' </summary>
    Public Overloads Function GetAutomaticoInString() As String
        Return Me.GetInString(Me.Table.AutomaticoColumn)
    End Function
    Public Overloads Function GetUtenteCreazioneInString() As String
        Return Me.GetInString(Me.Table.UtenteCreazioneColumn)
    End Function
    Public Overloads Function GetDataCreazioneInString() As String
        Return Me.GetInString(Me.Table.DataCreazioneColumn)
    End Function
    Public Overloads Function GetUtenteModificaInString() As String
        Return Me.GetInString(Me.Table.UtenteModificaColumn)
    End Function
    Public Overloads Function GetDataModificaInString() As String
        Return Me.GetInString(Me.Table.DataModificaColumn)
    End Function
End Class
''' <summary>
''' The literals here are not derived from the typed table, so they stay correct only while the
''' FdDataset names match them.
''' </summary>
Public Class FdvwLingueFrasiTradotteSchema
    Public Shared Function GetTableName() As String
        Return "vwLingueFrasiTradotte"
    End Function
    ''' <summary>
    ''' Each function returns its property name minus the Column suffix; for example, LinguaColumn
    ''' corresponds to "Lingua".
    ''' </summary>
    Public Shared Function GetLinguaColumnName() As String
        Return "Lingua"
    End Function
    ''' <summary>
    ''' "Progressivo" and "Frase" match the names in FdvwLingueFrasiItalianoDaPackageSchema.
    ''' </summary>
    Public Shared Function GetProgressivoColumnName() As String
        Return "Progressivo"
    End Function
    Public Shared Function GetFraseColumnName() As String
        Return "Frase"
    End Function
    Public Shared Function GetTraduzioneColumnName() As String
        Return "Traduzione"
    End Function
    Public Shared Function GetAutomaticoColumnName() As String
        Return "Automatico"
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
