''' <summary>
''' Gives typed access to an FdDataset.vwLingueFrasiItalianoDaPackageDataTable through the FdView
''' base class, and pairs it with a schema class that returns the view name and column names as
''' literal strings. Each constructor upcasts the typed table to System.Data.DataTable for the base.
''' The shadowing Table and Row properties cast the base's values back down to the typed forms.
''' Every column property and every Get...InString method reads through Me.Table, so a table must be
''' in place before any of them is called. The string getters only choose a typed column and leave
''' the conversion to the inherited GetInString.
''' </summary>
Public Class FdvwLingueFrasiItalianoDaPackage
    Inherits Vellelio.Data.FdView

    ''' <summary>
    ''' Passes no table to the base, so any table these members read has to come from the base
    ''' itself or from a later assignment to Table.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' The widening CType only selects the base overload that takes a plain DataTable; the same
    ''' table object reaches the base, not a copy.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.vwLingueFrasiItalianoDaPackageDataTable)
        MyBase.New(CType(Table, System.Data.DataTable))
    End Sub
    ''' <summary>
    ''' Same as the table-only overload, but also passes dataBase on to the base constructor.
    ''' </summary>
    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.vwLingueFrasiItalianoDaPackageDataTable)
        MyBase.New(dataBase, CType(Table, System.Data.DataTable))
    End Sub
    ''' <summary>
    ''' Shadows the base Table with the typed table. Code holding this object as an FdView reaches
    ''' the base property instead, and a subclass may override this one.
    ''' </summary>
    Public Overridable Shadows Property Table As FdDataset.vwLingueFrasiItalianoDaPackageDataTable
        Get
            ' CType turns a null base table into Nothing and throws InvalidCastException if the
            ' base holds a DataTable of any other type.
            Return CType(MyBase.Table, FdDataset.vwLingueFrasiItalianoDaPackageDataTable)
        End Get
        Set(ByVal Value As FdDataset.vwLingueFrasiItalianoDaPackageDataTable)
            ' Writes through to the base, so the base and this typed getter always share one table
            ' object.
            MyBase.Table = Value
        End Set
    End Property
    ''' <summary>
    ''' Each column property reads Me.Table afresh, so it follows later Table assignments and throws
    ''' NullReferenceException while Table is Nothing.
    ''' </summary>
    Public ReadOnly Property UtilizzoDatabaseColumn As System.Data.DataColumn
        Get
            Return Me.Table.UtilizzoDatabaseColumn
        End Get
    End Property
    Public ReadOnly Property PackageColumn As System.Data.DataColumn
        Get
            Return Me.Table.PackageColumn
        End Get
    End Property
    Public ReadOnly Property SolutionColumn As System.Data.DataColumn
        Get
            Return Me.Table.SolutionColumn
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
    ''' Casts the base's current row the same way Table casts the table: Nothing passes through, and
    ''' a row of another type throws InvalidCastException.
    ''' </summary>
    Public Shadows ReadOnly Property Row As FdDataset.vwLingueFrasiItalianoDaPackageRow
        Get
            Return CType(MyBase.Row, FdDataset.vwLingueFrasiItalianoDaPackageRow)
        End Get
    End Property
    ''' <summary>
    ''' Each getter passes its typed column to the inherited GetInString, so GetPackageInString()
    ''' returns the same as GetInString(PackageColumn); a new column needs a property and a getter
    ''' of this form.
    ''' </summary>
    Public Overloads Function GetUtilizzoDatabaseInString() As String
        Return Me.GetInString(Me.Table.UtilizzoDatabaseColumn)
    End Function
    Public Overloads Function GetPackageInString() As String
        Return Me.GetInString(Me.Table.PackageColumn)
    End Function
    Public Overloads Function GetSolutionInString() As String
        Return Me.GetInString(Me.Table.SolutionColumn)
    End Function
    Public Overloads Function GetProgressivoInString() As String
        Return Me.GetInString(Me.Table.ProgressivoColumn)
    End Function
    Public Overloads Function GetFraseInString() As String
        Return Me.GetInString(Me.Table.FraseColumn)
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
''' Holds the names as plain literals with no link to the typed table at run time, so a column
''' renamed in FdDataset needs a matching change here.
''' </summary>
Public Class FdvwLingueFrasiItalianoDaPackageSchema
    Public Shared Function GetTableName() As String
        Return "vwLingueFrasiItalianoDaPackage"
    End Function
    ''' <summary>
    ''' Each column-name function returns the matching property name without its Column suffix; for
    ''' example, UtilizzoDatabaseColumn corresponds to "UtilizzoDatabase".
    ''' </summary>
    Public Shared Function GetUtilizzoDatabaseColumnName() As String
        Return "UtilizzoDatabase"
    End Function
    Public Shared Function GetPackageColumnName() As String
        Return "Package"
    End Function
    Public Shared Function GetSolutionColumnName() As String
        Return "Solution"
    End Function
    ''' <summary>
    ''' "Progressivo" and "Frase" are also returned by FdvwLingueFrasiTradotteSchema, so both views
    ''' use the same names for these columns.
    ''' </summary>
    Public Shared Function GetProgressivoColumnName() As String
        Return "Progressivo"
    End Function
    Public Shared Function GetFraseColumnName() As String
        Return "Frase"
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
