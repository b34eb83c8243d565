' Wraps the generic Vellelio.Data.FdTable for four tables of FdDataset (Lingue,
' LingueFrasiItalianoCondensate, LingueFrasiItalianoDaPackage and Ibutton) and pairs each wrapper
' with a Schema class of shared name lookups. Each wrapper shadows the base Table and Row with
' that table's DataTable and row types, and exposes its columns as DataColumn properties read
' through that typed Table. For each column it also has Set...ByString and Get...InString methods
' that hand the column to the base SetByString and GetInString. Key lookups pack their arguments
' into an Object array in a fixed order and delegate to the base. All state lives in the base, so
' a table must be supplied before any column member is used.
Imports Vellelio.Data

'DOC Tabelle di sistema (per gestire la localizzazione e stampe)
'END

    '<SYS_TABLE AUTOIMPLEMENTED="SI">
    '  <DOC>la tabella delle lingue gestite</DOC>
Public Class FdLingue
        Inherits Vellelio.Data.FdTable
        '<RULE DRAFT="YES">
        'END
        '<AUTOIMPLEMENTED>
        Public Shadows ReadOnly Property rowguidColumn As DataColumn
            Get
                ' Here Table binds to this class's own Overridable typed Table property, not to
                ' the base one, so the column comes from LingueDataTable. A subclass that
                ' overrides Table changes what every column property of this class returns.
                Return Table.rowguidColumn
            End Get
        End Property
        ''' <summary>
        ''' Like every column property in these classes, this is Shadows rather than Overrides. A
        ''' call made through a variable typed Vellelio.Data.FdTable never binds to it; only a
        ''' reference typed FdLingue does. It reads through Table, so if Table returns Nothing it
        ''' throws NullReferenceException.
        ''' </summary>
        Public Shadows ReadOnly Property LinguaColumn As DataColumn
            Get
                Return Table.LinguaColumn
            End Get
        End Property
        Public Shadows ReadOnly Property DescrizioneColumn As DataColumn
            Get
                Return Table.DescrizioneColumn
            End Get
        End Property
        Public Shadows ReadOnly Property DescrizioneBaseColumn As DataColumn
            Get
                Return Table.DescrizioneBaseColumn
            End Get
        End Property
        Public Shadows ReadOnly Property AntePerInesistenteColumn As DataColumn
            Get
                Return Table.AntePerInesistenteColumn
            End Get
        End Property
        Public Shadows ReadOnly Property AntePerStringEmptyColumn As DataColumn
            Get
                Return Table.AntePerStringEmptyColumn
            End Get
        End Property
        Public Shadows ReadOnly Property UtenteCreazioneColumn As DataColumn
            Get
                Return Table.UtenteCreazioneColumn
            End Get
        End Property
        Public Shadows ReadOnly Property DataCreazioneColumn As DataColumn
            Get
                Return Table.DataCreazioneColumn
            End Get
        End Property
        Public Shadows ReadOnly Property UtenteModificaColumn As DataColumn
            Get
                Return Table.UtenteModificaColumn
            End Get
        End Property
        Public Shadows ReadOnly Property DataModificaColumn As DataColumn
            Get
                Return Table.DataModificaColumn
            End Get
        End Property
        Public Shadows ReadOnly Property __AutoNodoColumn As DataColumn
            Get
                Return Table.__AutoNodoColumn
            End Get
        End Property
        ''' <summary>
        ''' Returns the base Row converted to LingueRow with no explicit CType. An empty base row
        ''' comes back as Nothing. If the base holds a row of any other type, the implicit
        ''' conversion throws InvalidCastException.
        ''' </summary>
        Public Shadows ReadOnly Property Row() As FdDataset.LingueRow
            Get
                Return MyBase.Row
            End Get
        End Property
        ''' <summary>
        ''' No table is passed here, yet the column properties and the Set/Get string methods all
        ''' read Table, so a LingueDataTable has to be assigned through the Table property before
        ''' they are called.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            '<CUSTOM AREA="-1" ID="Constructor" >
            'END
        End Sub
        ''' <summary>
        ''' Supplies only the typed table and no FdDatabase. Whatever the base does with a database
        ''' is left to its own defaults.
        ''' </summary>
        Public Sub New(ByVal Table As FdDataset.LingueDataTable)
            MyBase.New(Table)
        End Sub
        ''' <summary>
        ''' Passes both the database and the typed table to the base in one call. It is the only
        ''' constructor here that binds a database at creation.
        ''' </summary>
        Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.LingueDataTable)
            MyBase.New(dataBase, Table)
            '<CUSTOM AREA="-1" ID="Constructor" >
            'END
        End Sub
        ''' <summary>
        ''' Shadows hides the base Table from callers that use an FdLingue reference, and
        ''' Overridable still lets a subclass replace this typed version. The getter narrows
        ''' MyBase.Table implicitly, so a base table of another type throws InvalidCastException
        ''' here and in every column property that reads it. The setter accepts only a
        ''' LingueDataTable.
        ''' </summary>
        Public Overridable Shadows Property Table() As FdDataset.LingueDataTable
            Get
                Return MyBase.Table
            End Get
            Set(ByVal Value As FdDataset.LingueDataTable)
                MyBase.Table = Value
            End Set
        End Property
        ''' <summary>
        ''' Hands the raw string and the typed rowguid column to the base SetByString. Parsing or
        ''' conversion of the text is left entirely to the base.
        ''' </summary>
        Public Sub SetrowguidByString(ByVal strValue As String)
            SetByString(Me.Table.rowguidColumn, strValue)
        End Sub
        ''' <summary>
        ''' Assigns to the function name rather than using Return. The value is whatever the base
        ''' GetInString produces for the rowguid column of the current row.
        ''' </summary>
        Public Function GetrowguidInString() As String
            GetrowguidInString = Me.GetInString(Me.Table.rowguidColumn)
        End Function
        ''' <summary>
        ''' Lingua is also the single key value that Exists, Read, Find, FillByPrimaryKeys and
        ''' LoadByPrimaryKeys wrap. Setting it by string changes the column value that those lookups
        ''' compare against.
        ''' </summary>
        Public Sub SetLinguaByString(ByVal strValue As String)
            SetByString(Me.Table.LinguaColumn, strValue)
        End Sub
        Public Function GetLinguaInString() As String
            GetLinguaInString = Me.GetInString(Me.Table.LinguaColumn)
        End Function
        Public Sub SetDescrizioneByString(ByVal strValue As String)
            SetByString(Me.Table.DescrizioneColumn, strValue)
        End Sub
        Public Function GetDescrizioneInString() As String
            GetDescrizioneInString = Me.GetInString(Me.Table.DescrizioneColumn)
        End Function
        Public Sub SetDescrizioneBaseByString(ByVal strValue As String)
            SetByString(Me.Table.DescrizioneBaseColumn, strValue)
        End Sub
        Public Function GetDescrizioneBaseInString() As String
            GetDescrizioneBaseInString = Me.GetInString(Me.Table.DescrizioneBaseColumn)
        End Function
        Public Sub SetAntePerInesistenteByString(ByVal strValue As String)
            SetByString(Me.Table.AntePerInesistenteColumn, strValue)
        End Sub
        Public Function GetAntePerInesistenteInString() As String
            GetAntePerInesistenteInString = Me.GetInString(Me.Table.AntePerInesistenteColumn)
        End Function
        Public Sub SetAntePerStringEmptyByString(ByVal strValue As String)
            SetByString(Me.Table.AntePerStringEmptyColumn, strValue)
        End Sub
        Public Function GetAntePerStringEmptyInString() As String
            GetAntePerStringEmptyInString = Me.GetInString(Me.Table.AntePerStringEmptyColumn)
        End Function
        Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
            SetByString(Me.Table.UtenteCreazioneColumn, strValue)
        End Sub
        Public Function GetUtenteCreazioneInString() As String
            GetUtenteCreazioneInString = Me.GetInString(Me.Table.UtenteCreazioneColumn)
        End Function
        Public Sub SetDataCreazioneByString(ByVal strValue As String)
            SetByString(Me.Table.DataCreazioneColumn, strValue)
        End Sub
        Public Function GetDataCreazioneInString() As String
            GetDataCreazioneInString = Me.GetInString(Me.Table.DataCreazioneColumn)
        End Function
        Public Sub SetUtenteModificaByString(ByVal strValue As String)
            SetByString(Me.Table.UtenteModificaColumn, strValue)
        End Sub
        Public Function GetUtenteModificaInString() As String
            GetUtenteModificaInString = Me.GetInString(Me.Table.UtenteModificaColumn)
        End Function
        Public Sub SetDataModificaByString(ByVal strValue As String)
            SetByString(Me.Table.DataModificaColumn, strValue)
        End Sub
        Public Function GetDataModificaInString() As String
            GetDataModificaInString = Me.GetInString(Me.Table.DataModificaColumn)
        End Function
        Public Sub Set__AutoNodoByString(ByVal strValue As String)
            SetByString(Me.Table.__AutoNodoColumn, strValue)
        End Sub
        Public Function Get__AutoNodoInString() As String
            Get__AutoNodoInString = Me.GetInString(Me.Table.__AutoNodoColumn)
        End Function
        ''' <summary>
        ''' Forwards both optional flags unchanged (fillData defaults to False, onlyNOTNULLColumns
        ''' to True) and narrows the base result with CType. A base row that is not a LingueRow
        ''' throws InvalidCastException.
        ''' </summary>
        Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.LingueRow
            NewRow = CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.LingueRow)
        End Function
        ''' <summary>
        ''' Wraps the one key value in a new one-element Object array, which is the form the base
        ''' Exists takes for every table in this file.
        ''' </summary>
        Public Overloads Function Exists(ByVal Lingua As String) As Boolean
            Exists = MyBase.Exists(New Object() {Lingua})
        End Function
        ''' <summary>
        ''' The parameter has no As clause, so it is Object, and overload resolution prefers it over
        ''' the String version for non-String arguments. For example, Exists(5) widens Integer to
        ''' Object and binds here, so the base receives {5} as an Integer rather than "5".
        ''' </summary>
        Public Overloads Function Exists(ByVal Lingua) As Boolean
            Exists = MyBase.Exists(New Object() {Lingua})
        End Function
        ''' <summary>
        ''' Only a String overload exists for Read. Under implicit conversion a non-String argument
        ''' is converted to String at the call site before the array is built.
        ''' </summary>
        Public Overloads Function Read(ByVal Lingua As String) As Boolean
            Read = MyBase.Read(New Object() {Lingua})
        End Function
        ''' <summary>
        ''' Same one-element key array as Read, but passed to the base Find. The two differ only in
        ''' which base method receives it.
        ''' </summary>
        Public Overloads Function Find(ByVal Lingua As String) As Boolean
            Find = MyBase.Find(New Object() {Lingua})
        End Function
        ''' <summary>
        ''' Calls the base Fill, not a method of the same name. It returns the base's Integer result
        ''' unchanged, and the key is Object-typed, like the second Exists overload.
        ''' </summary>
        Public Overloads Function FillByPrimaryKeys(ByVal Lingua) As Integer
            FillByPrimaryKeys = MyBase.Fill(New Object() {Lingua})
        End Function
        ''' <summary>
        ''' Mirrors FillByPrimaryKeys but goes to the base Load. Both keep the key as Object so any
        ''' value type reaches the base without conversion.
        ''' </summary>
        Public Overloads Function LoadByPrimaryKeys(ByVal Lingua) As Integer
            LoadByPrimaryKeys = MyBase.Load(New Object() {Lingua})
        End Function
        '<CUSTOM_AREA ID="TableClass_out" >
        '<CUSTOM_AREA ID="Methods" Inheritable="NO">
        '</CUSTOM_AREA>
    End Class

    ''' <summary>
    ''' Holds no state and is never instantiated by the code shown; every member is Shared. The
    ''' names are string literals and are not read from LingueDataTable, so renaming a column in the
    ''' dataset does not change them.
    ''' </summary>
    Public Class FdLingueSchema
        Public Shared Function GetTableName() As String
            ' Returns the literal table name, the same text as the FdDataset type prefix Lingue
            ' used by the wrapper above.
            GetTableName = "Lingue"
        End Function
        Public Shared Function GetrowguidColumnName() As String
            ' rowguid is spelled identically in all four Schema classes, so code that builds names
            ' generically can rely on the same text for each table.
            GetrowguidColumnName = "rowguid"
        End Function
        Public Shared Function GetLinguaColumnName() As String
            GetLinguaColumnName = "Lingua"
        End Function
        Public Shared Function GetDescrizioneColumnName() As String
            GetDescrizioneColumnName = "Descrizione"
        End Function
        Public Shared Function GetDescrizioneBaseColumnName() As String
            GetDescrizioneBaseColumnName = "DescrizioneBase"
        End Function
        Public Shared Function GetAntePerInesistenteColumnName() As String
            GetAntePerInesistenteColumnName = "AntePerInesistente"
        End Function
        Public Shared Function GetAntePerStringEmptyColumnName() As String
            GetAntePerStringEmptyColumnName = "AntePerStringEmpty"
        End Function
        Public Shared Function GetUtenteCreazioneColumnName() As String
            GetUtenteCreazioneColumnName = "UtenteCreazione"
        End Function
        Public Shared Function GetDataCreazioneColumnName() As String
            GetDataCreazioneColumnName = "DataCreazione"
        End Function
        Public Shared Function GetUtenteModificaColumnName() As String
            GetUtenteModificaColumnName = "UtenteModifica"
        End Function
        Public Shared Function GetDataModificaColumnName() As String
            GetDataModificaColumnName = "DataModifica"
        End Function
        ''' <summary>
        ''' The double-underscore name is returned exactly as written. Callers that compare column
        ''' names must match it literally, including the leading underscores.
        ''' </summary>
        Public Shared Function Get__AutoNodoColumnName() As String
            Get__AutoNodoColumnName = "__AutoNodo"
        End Function
        '<CUSTOM_AREA ID="TableSchemaClasse_out" >
    End Class
    '</SYS_TABLE>

    '<SYS_TABLE AUTOIMPLEMENTED="SI">
    '  <DOC>le singole frasi in italiano per ciascuna voce di menu</DOC>
Public Class FdLingueFrasiItalianoCondensate
        Inherits Vellelio.Data.FdTable
        '<RULE DRAFT="YES">
        'END
        '<AUTOIMPLEMENTED>
        Public Shadows ReadOnly Property rowguidColumn As DataColumn
            Get
                ' Built the same way as the FdLingue column properties, but Table here is the
                ' LingueFrasiItalianoCondensateDataTable version, so each column comes from that
                ' typed table.
                Return Table.rowguidColumn
            End Get
        End Property
        Public Shadows ReadOnly Property ProgressivoColumn As DataColumn
            Get
                ' Progressivo is the single key column of this table. The typed key overloads
                ' below take it as Integer, where FdLingue takes a String key.
                Return Table.ProgressivoColumn
            End Get
        End Property
        Public Shadows ReadOnly Property FraseColumn As DataColumn
            Get
                Return Table.FraseColumn
            End Get
        End Property
        Public Shadows ReadOnly Property ObsoletoColumn As DataColumn
            Get
                ' Of the four tables in this file, only this one has an Obsoleto column. It is
                ' exposed the same way as the others, with no extra handling.
                Return Table.ObsoletoColumn
            End Get
        End Property
        Public Shadows ReadOnly Property UtenteCreazioneColumn As DataColumn
            Get
                Return Table.UtenteCreazioneColumn
            End Get
        End Property
        Public Shadows ReadOnly Property DataCreazioneColumn As DataColumn
            Get
                Return Table.DataCreazioneColumn
            End Get
        End Property
        Public Shadows ReadOnly Property UtenteModificaColumn As DataColumn
            Get
                Return Table.UtenteModificaColumn
            End Get
        End Property
        Public Shadows ReadOnly Property DataModificaColumn As DataColumn
            Get
                Return Table.DataModificaColumn
            End Get
        End Property
        Public Shadows ReadOnly Property __AutoNodoColumn As DataColumn
            Get
                Return Table.__AutoNodoColumn
            End Get
        End Property
        ''' <summary>
        ''' Narrows the base Row to LingueFrasiItalianoCondensateRow implicitly. Nothing passes
        ''' through, and a row of another type throws InvalidCastException.
        ''' </summary>
        Public Shadows ReadOnly Property Row() As FdDataset.LingueFrasiItalianoCondensateRow
            Get
                Return MyBase.Row
            End Get
        End Property
        ''' <summary>
        ''' No table is bound here. Table must be assigned before any column property or string
        ''' accessor is used, since each one dereferences it.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            '<CUSTOM AREA="-1" ID="Constructor" >
            'END
        End Sub
        Public Sub New(ByVal Table As FdDataset.LingueFrasiItalianoCondensateDataTable)
            MyBase.New(Table)
        End Sub
        Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.LingueFrasiItalianoCondensateDataTable)
            ' MyBase.new in lower case is the same constructor call as MyBase.New, because Visual
            ' Basic keywords are case-insensitive.
            MyBase.new(dataBase, Table)
            '<CUSTOM AREA="-1" ID="Constructor" >
            'END
        End Sub
        ''' <summary>
        ''' Shadows the base Table with the typed LingueFrasiItalianoCondensateDataTable, which
        ''' every column member of this class reads. The getter's implicit narrowing throws
        ''' InvalidCastException if the base holds a different table type.
        ''' </summary>
        Public Overridable Shadows Property Table() As FdDataset.LingueFrasiItalianoCondensateDataTable
            Get
                Return MyBase.Table
            End Get
            Set(ByVal Value As FdDataset.LingueFrasiItalianoCondensateDataTable)
                MyBase.Table = Value
            End Set
        End Property
        Public Sub SetrowguidByString(ByVal strValue As String)
            SetByString(Me.Table.rowguidColumn, strValue)
        End Sub
        Public Function GetrowguidInString() As String
            GetrowguidInString = Me.GetInString(Me.Table.rowguidColumn)
        End Function
        ''' <summary>
        ''' Takes Progressivo as text, while the key lookups take it as Integer. Converting the
        ''' string is left to the base SetByString.
        ''' </summary>
        Public Sub SetProgressivoByString(ByVal strValue As String)
            SetByString(Me.Table.ProgressivoColumn, strValue)
        End Sub
        Public Function GetProgressivoInString() As String
            GetProgressivoInString = Me.GetInString(Me.Table.ProgressivoColumn)
        End Function
        Public Sub SetFraseByString(ByVal strValue As String)
            SetByString(Me.Table.FraseColumn, strValue)
        End Sub
        Public Function GetFraseInString() As String
            GetFraseInString = Me.GetInString(Me.Table.FraseColumn)
        End Function
        ''' <summary>
        ''' Obsoleto is written from a string like every other column. Any interpretation of the
        ''' text is done by the base SetByString.
        ''' </summary>
        Public Sub SetObsoletoByString(ByVal strValue As String)
            SetByString(Me.Table.ObsoletoColumn, strValue)
        End Sub
        Public Function GetObsoletoInString() As String
            GetObsoletoInString = Me.GetInString(Me.Table.ObsoletoColumn)
        End Function
        Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
            SetByString(Me.Table.UtenteCreazioneColumn, strValue)
        End Sub
        Public Function GetUtenteCreazioneInString() As String
            GetUtenteCreazioneInString = Me.GetInString(Me.Table.UtenteCreazioneColumn)
        End Function
        Public Sub SetDataCreazioneByString(ByVal strValue As String)
            SetByString(Me.Table.DataCreazioneColumn, strValue)
        End Sub
        Public Function GetDataCreazioneInString() As String
            GetDataCreazioneInString = Me.GetInString(Me.Table.DataCreazioneColumn)
        End Function
        Public Sub SetUtenteModificaByString(ByVal strValue As String)
            SetByString(Me.Table.UtenteModificaColumn, strValue)
        End Sub
        Public Function GetUtenteModificaInString() As String
            GetUtenteModificaInString = Me.GetInString(Me.Table.UtenteModificaColumn)
        End Function
        Public Sub SetDataModificaByString(ByVal strValue As String)
            SetByString(Me.Table.DataModificaColumn, strValue)
        End Sub
        Public Function GetDataModificaInString() As String
            GetDataModificaInString = Me.GetInString(Me.Table.DataModificaColumn)
        End Function
        Public Sub Set__AutoNodoByString(ByVal strValue As String)
            SetByString(Me.Table.__AutoNodoColumn, strValue)
        End Sub
        Public Function Get__AutoNodoInString() As String
            Get__AutoNodoInString = Me.GetInString(Me.Table.__AutoNodoColumn)
        End Function
        ''' <summary>
        ''' Passes fillData and onlyNOTNULLColumns through unchanged and casts the result to
        ''' LingueFrasiItalianoCondensateRow. A mismatched row type throws InvalidCastException.
        ''' </summary>
        Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.LingueFrasiItalianoCondensateRow
            NewRow = CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.LingueFrasiItalianoCondensateRow)
        End Function
        ''' <summary>
        ''' Boxes the Integer key into a one-element Object array, so the base receives
        ''' {Progressivo} with the value as Integer.
        ''' </summary>
        Public Overloads Function Exists(ByVal Progressivo As Integer) As Boolean
            Exists = MyBase.Exists(New Object() {Progressivo})
        End Function
        ''' <summary>
        ''' The parameter is Object. Overload resolution picks this version whenever reaching the
        ''' Integer one would need a narrowing conversion. Exists(5L) binds here because Long to
        ''' Object widens while Long to Integer narrows, and Exists("5") passes the String "5"
        ''' through unconverted.
        ''' </summary>
        Public Overloads Function Exists(ByVal Progressivo) As Boolean
            Exists = MyBase.Exists(New Object() {Progressivo})
        End Function
        ''' <summary>
        ''' Only an Integer overload exists. A String argument such as "5" is converted to 5 at the
        ''' call site, and "abc" throws InvalidCastException before the base is reached.
        ''' </summary>
        Public Overloads Function Read(ByVal Progressivo As Integer) As Boolean
            Read = MyBase.Read(New Object() {Progressivo})
        End Function
        Public Overloads Function Find(ByVal Progressivo As Integer) As Boolean
            Find = MyBase.Find(New Object() {Progressivo})
        End Function
        ''' <summary>
        ''' Delegates to the base Fill with a one-element array and returns its Integer result. The
        ''' key stays Object, so no conversion to Integer happens here.
        ''' </summary>
        Public Overloads Function FillByPrimaryKeys(ByVal Progressivo) As Integer
            FillByPrimaryKeys = MyBase.Fill(New Object() {Progressivo})
        End Function
        ''' <summary>
        ''' Same array as FillByPrimaryKeys, but handed to the base Load. Its Integer result is
        ''' returned unchanged.
        ''' </summary>
        Public Overloads Function LoadByPrimaryKeys(ByVal Progressivo) As Integer
            LoadByPrimaryKeys = MyBase.Load(New Object() {Progressivo})
        End Function
        '<CUSTOM_AREA ID="TableClass_out" >
        '<CUSTOM_AREA ID="Methods" Inheritable="NO">
        '</CUSTOM_AREA>
    End Class

    ''' <summary>
    ''' All members are Shared functions returning literals. They duplicate names that also appear
    ''' in the typed dataset, and nothing here keeps the two in step.
    ''' </summary>
    Public Class FdLingueFrasiItalianoCondensateSchema
        Public Shared Function GetTableName() As String
            ' The table name equals the FdDataset type prefix used by
            ' FdLingueFrasiItalianoCondensate, but it is an independent literal.
            GetTableName = "LingueFrasiItalianoCondensate"
        End Function
        Public Shared Function GetrowguidColumnName() As String
            GetrowguidColumnName = "rowguid"
        End Function
        Public Shared Function GetProgressivoColumnName() As String
            GetProgressivoColumnName = "Progressivo"
        End Function
        Public Shared Function GetFraseColumnName() As String
            GetFraseColumnName = "Frase"
        End Function
        Public Shared Function GetObsoletoColumnName() As String
            GetObsoletoColumnName = "Obsoleto"
        End Function
        Public Shared Function GetUtenteCreazioneColumnName() As String
            GetUtenteCreazioneColumnName = "UtenteCreazione"
        End Function
        Public Shared Function GetDataCreazioneColumnName() As String
            GetDataCreazioneColumnName = "DataCreazione"
        End Function
        Public Shared Function GetUtenteModificaColumnName() As String
            GetUtenteModificaColumnName = "UtenteModifica"
        End Function
        Public Shared Function GetDataModificaColumnName() As String
            GetDataModificaColumnName = "DataModifica"
        End Function
        Public Shared Function Get__AutoNodoColumnName() As String
            Get__AutoNodoColumnName = "__AutoNodo"
        End Function
        '<CUSTOM_AREA ID="TableSchemaClasse_out" >
    End Class
    '</SYS_TABLE>

    '<SYS_TABLE AUTOIMPLEMENTED="SI">
    '  <DOC>le singole frasi in italiano ricavate dai Package del sistema (quindi destinate al sistema stesso)</DOC>
Public Class FdLingueFrasiItalianoDaPackage
        Inherits Vellelio.Data.FdTable
        '<RULE DRAFT="YES">
        'END
        '<AUTOIMPLEMENTED>
        Public Shadows ReadOnly Property rowguidColumn As DataColumn
            Get
                ' Reads rowguidColumn from this class's typed Table, the
                ' LingueFrasiItalianoDaPackageDataTable, like the other column properties of this
                ' class.
                Return Table.rowguidColumn
            End Get
        End Property
        Public Shadows ReadOnly Property UtilizzoDatabaseColumn As DataColumn
            Get
                ' UtilizzoDatabase is the first of four key parts. Every key method below places
                ' it first in the Object array, ahead of Package, Solution and Progressivo.
                Return Table.UtilizzoDatabaseColumn
            End Get
        End Property
        Public Shadows ReadOnly Property PackageColumn As DataColumn
            Get
                Return Table.PackageColumn
            End Get
        End Property
        Public Shadows ReadOnly Property SolutionColumn As DataColumn
            Get
                Return Table.SolutionColumn
            End Get
        End Property
        Public Shadows ReadOnly Property ProgressivoColumn As DataColumn
            Get
                ' Progressivo is the last key part and the only one typed Integer in the typed key
                ' overloads. The other three parts are String.
                Return Table.ProgressivoColumn
            End Get
        End Property
        Public Shadows ReadOnly Property FraseColumn As DataColumn
            Get
                Return Table.FraseColumn
            End Get
        End Property
        Public Shadows ReadOnly Property UtenteCreazioneColumn As DataColumn
            Get
                Return Table.UtenteCreazioneColumn
            End Get
        End Property
        Public Shadows ReadOnly Property DataCreazioneColumn As DataColumn
            Get
                Return Table.DataCreazioneColumn
            End Get
        End Property
        Public Shadows ReadOnly Property UtenteModificaColumn As DataColumn
            Get
                Return Table.UtenteModificaColumn
            End Get
        End Property
        Public Shadows ReadOnly Property DataModificaColumn As DataColumn
            Get
                Return Table.DataModificaColumn
            End Get
        End Property
        Public Shadows ReadOnly Property __AutoNodoColumn As DataColumn
            Get
                Return Table.__AutoNodoColumn
            End Get
        End Property
        ''' <summary>
        ''' Narrows the base Row to LingueFrasiItalianoDaPackageRow implicitly. Nothing stays
        ''' Nothing, and a row of another type throws InvalidCastException.
        ''' </summary>
        Public Shadows ReadOnly Property Row() As FdDataset.LingueFrasiItalianoDaPackageRow
            Get
                Return MyBase.Row
            End Get
        End Property
        ''' <summary>
        ''' Leaves Table unset. Every column property and string accessor dereferences Table, so it
        ''' must be assigned before they run.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            '<CUSTOM AREA="-1" ID="Constructor" >
            'END
        End Sub
        Public Sub New(ByVal Table As FdDataset.LingueFrasiItalianoDaPackageDataTable)
            MyBase.New(Table)
        End Sub
        ''' <summary>
        ''' Binds database and typed table together through the base constructor. The lower-case new
        ''' is the same call as New.
        ''' </summary>
        Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.LingueFrasiItalianoDaPackageDataTable)
            MyBase.new(dataBase, Table)
            '<CUSTOM AREA="-1" ID="Constructor" >
            'END
        End Sub
        ''' <summary>
        ''' Shadows the base Table with the typed DataTable that the column members read. The getter
        ''' narrows implicitly and throws if the base holds another table type.
        ''' </summary>
        Public Overridable Shadows Property Table() As FdDataset.LingueFrasiItalianoDaPackageDataTable
            Get
                Return MyBase.Table
            End Get
            Set(ByVal Value As FdDataset.LingueFrasiItalianoDaPackageDataTable)
                MyBase.Table = Value
            End Set
        End Property
        Public Sub SetrowguidByString(ByVal strValue As String)
            SetByString(Me.Table.rowguidColumn, strValue)
        End Sub
        Public Function GetrowguidInString() As String
            GetrowguidInString = Me.GetInString(Me.Table.rowguidColumn)
        End Function
        ''' <summary>
        ''' Sets the first key part from text. Changing it on an existing row changes which key the
        ''' four-part lookups would match.
        ''' </summary>
        Public Sub SetUtilizzoDatabaseByString(ByVal strValue As String)
            SetByString(Me.Table.UtilizzoDatabaseColumn, strValue)
        End Sub
        Public Function GetUtilizzoDatabaseInString() As String
            GetUtilizzoDatabaseInString = Me.GetInString(Me.Table.UtilizzoDatabaseColumn)
        End Function
        Public Sub SetPackageByString(ByVal strValue As String)
            SetByString(Me.Table.PackageColumn, strValue)
        End Sub
        Public Function GetPackageInString() As String
            GetPackageInString = Me.GetInString(Me.Table.PackageColumn)
        End Function
        Public Sub SetSolutionByString(ByVal strValue As String)
            SetByString(Me.Table.SolutionColumn, strValue)
        End Sub
        Public Function GetSolutionInString() As String
            GetSolutionInString = Me.GetInString(Me.Table.SolutionColumn)
        End Function
        Public Sub SetProgressivoByString(ByVal strValue As String)
            SetByString(Me.Table.ProgressivoColumn, strValue)
        End Sub
        Public Function GetProgressivoInString() As String
            GetProgressivoInString = Me.GetInString(Me.Table.ProgressivoColumn)
        End Function
        Public Sub SetFraseByString(ByVal strValue As String)
            SetByString(Me.Table.FraseColumn, strValue)
        End Sub
        Public Function GetFraseInString() As String
            GetFraseInString = Me.GetInString(Me.Table.FraseColumn)
        End Function
        Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
            SetByString(Me.Table.UtenteCreazioneColumn, strValue)
        End Sub
        Public Function GetUtenteCreazioneInString() As String
            GetUtenteCreazioneInString = Me.GetInString(Me.Table.UtenteCreazioneColumn)
        End Function
        Public Sub SetDataCreazioneByString(ByVal strValue As String)
            SetByString(Me.Table.DataCreazioneColumn, strValue)
        End Sub
        Public Function GetDataCreazioneInString() As String
            GetDataCreazioneInString = Me.GetInString(Me.Table.DataCreazioneColumn)
        End Function
        Public Sub SetUtenteModificaByString(ByVal strValue As String)
            SetByString(Me.Table.UtenteModificaColumn, strValue)
        End Sub
        Public Function GetUtenteModificaInString() As String
            GetUtenteModificaInString = Me.GetInString(Me.Table.UtenteModificaColumn)
        End Function
        Public Sub SetDataModificaByString(ByVal strValue As String)
            SetByString(Me.Table.DataModificaColumn, strValue)
        End Sub
        Public Function GetDataModificaInString() As String
            GetDataModificaInString = Me.GetInString(Me.Table.DataModificaColumn)
        End Function
        Public Sub Set__AutoNodoByString(ByVal strValue As String)
            SetByString(Me.Table.__AutoNodoColumn, strValue)
        End Sub
        Public Function Get__AutoNodoInString() As String
            Get__AutoNodoInString = Me.GetInString(Me.Table.__AutoNodoColumn)
        End Function
        ''' <summary>
        ''' Forwards both flags and casts the new row to LingueFrasiItalianoDaPackageRow. A
        ''' different row type from the base throws InvalidCastException.
        ''' </summary>
        Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.LingueFrasiItalianoDaPackageRow
            NewRow = CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.LingueFrasiItalianoDaPackageRow)
        End Function
        ''' <summary>
        ''' Builds a four-element array in the fixed order UtilizzoDatabase, Package, Solution,
        ''' Progressivo. All six key methods use this same order, so reordering one would make it
        ''' disagree with the rest and with what the base receives elsewhere.
        ''' </summary>
        Public Overloads Function Exists(ByVal UtilizzoDatabase As String, ByVal Package As String, ByVal Solution As String, ByVal Progressivo As Integer) As Boolean
            Exists = MyBase.Exists(New Object() {UtilizzoDatabase, Package, Solution, Progressivo})
        End Function
        ''' <summary>
        ''' All four parameters are Object. This overload wins whenever the typed one would need
        ''' narrowing: Exists("A", "B", "C", 7L) binds here because Long to Integer narrows, and the
        ''' base gets {"A", "B", "C", 7L} with the Long intact.
        ''' </summary>
        Public Overloads Function Exists(ByVal UtilizzoDatabase, ByVal Package, ByVal Solution, ByVal Progressivo) As Boolean
            Exists = MyBase.Exists(New Object() {UtilizzoDatabase, Package, Solution, Progressivo})
        End Function
        ''' <summary>
        ''' The typed overload is the only Read. String parts pass as they are, and Progressivo must
        ''' convert to Integer at the call site.
        ''' </summary>
        Public Overloads Function Read(ByVal UtilizzoDatabase As String, ByVal Package As String, ByVal Solution As String, ByVal Progressivo As Integer) As Boolean
            Read = MyBase.Read(New Object() {UtilizzoDatabase, Package, Solution, Progressivo})
        End Function
        ''' <summary>
        ''' Uses the same four-part array and order as Read, but calls the base Find instead.
        ''' </summary>
        Public Overloads Function Find(ByVal UtilizzoDatabase As String, ByVal Package As String, ByVal Solution As String, ByVal Progressivo As Integer) As Boolean
            Find = MyBase.Find(New Object() {UtilizzoDatabase, Package, Solution, Progressivo})
        End Function
        ''' <summary>
        ''' Calls the base Fill with the four key parts as Object, in the shared order, and returns
        ''' its Integer result.
        ''' </summary>
        Public Overloads Function FillByPrimaryKeys(ByVal UtilizzoDatabase, ByVal Package, ByVal Solution, ByVal Progressivo) As Integer
            FillByPrimaryKeys = MyBase.Fill(New Object() {UtilizzoDatabase, Package, Solution, Progressivo})
        End Function
        ''' <summary>
        ''' Same array and order as FillByPrimaryKeys, handed to the base Load. The Integer result
        ''' is returned as is.
        ''' </summary>
        Public Overloads Function LoadByPrimaryKeys(ByVal UtilizzoDatabase, ByVal Package, ByVal Solution, ByVal Progressivo) As Integer
            LoadByPrimaryKeys = MyBase.Load(New Object() {UtilizzoDatabase, Package, Solution, Progressivo})
        End Function
        '<CUSTOM_AREA ID="TableClass_out" >
        '<CUSTOM_AREA ID="Methods" Inheritable="NO">
        '</CUSTOM_AREA>
    End Class

    ''' <summary>
    ''' Shared literal lookups only. The key column names appear here in the same sequence as the
    ''' key array order used by the wrapper class.
    ''' </summary>
    Public Class FdLingueFrasiItalianoDaPackageSchema
        Public Shared Function GetTableName() As String
            GetTableName = "LingueFrasiItalianoDaPackage"
        End Function
        Public Shared Function GetrowguidColumnName() As String
            GetrowguidColumnName = "rowguid"
        End Function
        ''' <summary>
        ''' Returns the first key part's column name as a literal string.
        ''' </summary>
        Public Shared Function GetUtilizzoDatabaseColumnName() As String
            GetUtilizzoDatabaseColumnName = "UtilizzoDatabase"
        End Function
        Public Shared Function GetPackageColumnName() As String
            GetPackageColumnName = "Package"
        End Function
        Public Shared Function GetSolutionColumnName() As String
            GetSolutionColumnName = "Solution"
        End Function
        Public Shared Function GetProgressivoColumnName() As String
            GetProgressivoColumnName = "Progressivo"
        End Function
        Public Shared Function GetFraseColumnName() As String
            GetFraseColumnName = "Frase"
        End Function
        Public Shared Function GetUtenteCreazioneColumnName() As String
            GetUtenteCreazioneColumnName = "UtenteCreazione"
        End Function
        Public Shared Function GetDataCreazioneColumnName() As String
            GetDataCreazioneColumnName = "DataCreazione"
        End Function
        Public Shared Function GetUtenteModificaColumnName() As String
            GetUtenteModificaColumnName = "UtenteModifica"
        End Function
        Public Shared Function GetDataModificaColumnName() As String
            GetDataModificaColumnName = "DataModifica"
        End Function
        Public Shared Function Get__AutoNodoColumnName() As String
            Get__AutoNodoColumnName = "__AutoNodo"
        End Function
        '<CUSTOM_AREA ID="TableSchemaClasse_out" >
    End Class
    '</SYS_TABLE>

    '<SYS_TABLE AUTOIMPLEMENTED="SI">
Public Class FdIbutton
        Inherits Vellelio.Data.FdTable
        '<RULE DRAFT="YES">
        'END
        '<AUTOIMPLEMENTED>
        Public Shadows ReadOnly Property rowguidColumn As DataColumn
            Get
                ' Reads rowguidColumn from the typed IbuttonDataTable through this class's
                ' shadowing Table property.
                Return Table.rowguidColumn
            End Get
        End Property
        Public Shadows ReadOnly Property IDColumn As DataColumn
            Get
                ' ID is the single key column of this table. The typed key overloads take it as
                ' String.
                Return Table.IDColumn
            End Get
        End Property
        Public Shadows ReadOnly Property NomeUtenteColumn As DataColumn
            Get
                ' NomeUtente is not part of the key. No lookup here uses it; it is reached only
                ' through this property and its string accessors.
                Return Table.NomeUtenteColumn
            End Get
        End Property
        Public Shadows ReadOnly Property UtenteCreazioneColumn As DataColumn
            Get
                Return Table.UtenteCreazioneColumn
            End Get
        End Property
        Public Shadows ReadOnly Property DataCreazioneColumn As DataColumn
            Get
                Return Table.DataCreazioneColumn
            End Get
        End Property
        Public Shadows ReadOnly Property UtenteModificaColumn As DataColumn
            Get
                Return Table.UtenteModificaColumn
            End Get
        End Property
        Public Shadows ReadOnly Property DataModificaColumn As DataColumn
            Get
                Return Table.DataModificaColumn
            End Get
        End Property
        Public Shadows ReadOnly Property __AutoNodoColumn As DataColumn
            Get
                Return Table.__AutoNodoColumn
            End Get
        End Property
        ''' <summary>
        ''' Narrows the base Row to IbuttonRow implicitly. Nothing passes through, and another row
        ''' type throws InvalidCastException.
        ''' </summary>
        Public Shadows ReadOnly Property Row() As FdDataset.IbuttonRow
            Get
                Return MyBase.Row
            End Get
        End Property
        ''' <summary>
        ''' No table is bound. Assign an IbuttonDataTable through Table before any column member is
        ''' used.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            '<CUSTOM AREA="-1" ID="Constructor" >
            'END
        End Sub
        Public Sub New(ByVal Table As FdDataset.IbuttonDataTable)
            MyBase.New(Table)
        End Sub
        ''' <summary>
        ''' Hands both database and table to the base constructor. Lower-case new is the same call
        ''' as New.
        ''' </summary>
        Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.IbuttonDataTable)
            MyBase.new(dataBase, Table)
            '<CUSTOM AREA="-1" ID="Constructor" >
            'END
        End Sub
        ''' <summary>
        ''' Shadows the base Table with IbuttonDataTable. A differently typed base table makes this
        ''' getter, and every column property reading it, throw InvalidCastException.
        ''' </summary>
        Public Overridable Shadows Property Table() As FdDataset.IbuttonDataTable
            Get
                Return MyBase.Table
            End Get
            Set(ByVal Value As FdDataset.IbuttonDataTable)
                MyBase.Table = Value
            End Set
        End Property
        Public Sub SetrowguidByString(ByVal strValue As String)
            SetByString(Me.Table.rowguidColumn, strValue)
        End Sub
        Public Function GetrowguidInString() As String
            GetrowguidInString = Me.GetInString(Me.Table.rowguidColumn)
        End Function
        ''' <summary>
        ''' Writes the key column from a string. Any later Exists, Read or Find with the old ID
        ''' would no longer match this row's value.
        ''' </summary>
        Public Sub SetIDByString(ByVal strValue As String)
            SetByString(Me.Table.IDColumn, strValue)
        End Sub
        Public Function GetIDInString() As String
            GetIDInString = Me.GetInString(Me.Table.IDColumn)
        End Function
        Public Sub SetNomeUtenteByString(ByVal strValue As String)
            SetByString(Me.Table.NomeUtenteColumn, strValue)
        End Sub
        Public Function GetNomeUtenteInString() As String
            GetNomeUtenteInString = Me.GetInString(Me.Table.NomeUtenteColumn)
        End Function
        Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
            SetByString(Me.Table.UtenteCreazioneColumn, strValue)
        End Sub
        Public Function GetUtenteCreazioneInString() As String
            GetUtenteCreazioneInString = Me.GetInString(Me.Table.UtenteCreazioneColumn)
        End Function
        Public Sub SetDataCreazioneByString(ByVal strValue As String)
            SetByString(Me.Table.DataCreazioneColumn, strValue)
        End Sub
        Public Function GetDataCreazioneInString() As String
            GetDataCreazioneInString = Me.GetInString(Me.Table.DataCreazioneColumn)
        End Function
        Public Sub SetUtenteModificaByString(ByVal strValue As String)
            SetByString(Me.Table.UtenteModificaColumn, strValue)
        End Sub
        Public Function GetUtenteModificaInString() As String
            GetUtenteModificaInString = Me.GetInString(Me.Table.UtenteModificaColumn)
        End Function
        Public Sub SetDataModificaByString(ByVal strValue As String)
            SetByString(Me.Table.DataModificaColumn, strValue)
        End Sub
        Public Function GetDataModificaInString() As String
            GetDataModificaInString = Me.GetInString(Me.Table.DataModificaColumn)
        End Function
        Public Sub Set__AutoNodoByString(ByVal strValue As String)
            SetByString(Me.Table.__AutoNodoColumn, strValue)
        End Sub
        Public Function Get__AutoNodoInString() As String
            Get__AutoNodoInString = Me.GetInString(Me.Table.__AutoNodoColumn)
        End Function
        ''' <summary>
        ''' Forwards both optional flags and casts the base result to IbuttonRow. A mismatch throws
        ''' InvalidCastException.
        ''' </summary>
        Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.IbuttonRow
            NewRow = CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.IbuttonRow)
        End Function
        ''' <summary>
        ''' Wraps the String ID in a one-element Object array for the base Exists.
        ''' </summary>
        Public Overloads Function Exists(ByVal ID As String) As Boolean
            Exists = MyBase.Exists(New Object() {ID})
        End Function
        ''' <summary>
        ''' Object parameter. A non-String argument such as Exists(12) binds here through widening,
        ''' so the base receives the Integer 12 rather than "12".
        ''' </summary>
        Public Overloads Function Exists(ByVal ID) As Boolean
            Exists = MyBase.Exists(New Object() {ID})
        End Function
        ''' <summary>
        ''' Only the String overload exists. Other argument types are converted to String at the
        ''' call site before the key array is built.
        ''' </summary>
        Public Overloads Function Read(ByVal ID As String) As Boolean
            Read = MyBase.Read(New Object() {ID})
        End Function
        ''' <summary>
        ''' Same key array as Read, sent to the base Find instead.
        ''' </summary>
        Public Overloads Function Find(ByVal ID As String) As Boolean
            Find = MyBase.Find(New Object() {ID})
        End Function
        ''' <summary>
        ''' Calls the base Fill with the Object key and returns its Integer result unchanged.
        ''' </summary>
        Public Overloads Function FillByPrimaryKeys(ByVal ID) As Integer
            FillByPrimaryKeys = MyBase.Fill(New Object() {ID})
        End Function
        ''' <summary>
        ''' Calls the base Load with the same one-element array as FillByPrimaryKeys.
        ''' </summary>
        Public Overloads Function LoadByPrimaryKeys(ByVal ID) As Integer
            LoadByPrimaryKeys = MyBase.Load(New Object() {ID})
        End Function
        '<CUSTOM_AREA ID="TableClass_out" >
        '<CUSTOM_AREA ID="Methods" Inheritable="NO">
        '</CUSTOM_AREA>
    End Class

    ''' <summary>
    ''' Shared literal name lookups with no state, independent of the IbuttonDataTable definition.
    ''' </summary>
    Public Class FdIbuttonSchema
        Public Shared Function GetTableName() As String
            GetTableName = "Ibutton"
        End Function
        Public Shared Function GetrowguidColumnName() As String
            GetrowguidColumnName = "rowguid"
        End Function
        Public Shared Function GetIDColumnName() As String
            ' Returns the key column's name exactly as written, in upper case.
            GetIDColumnName = "ID"
        End Function
        Public Shared Function GetNomeUtenteColumnName() As String
            GetNomeUtenteColumnName = "NomeUtente"
        End Function
        Public Shared Function GetUtenteCreazioneColumnName() As String
            GetUtenteCreazioneColumnName = "UtenteCreazione"
        End Function
        Public Shared Function GetDataCreazioneColumnName() As String
            GetDataCreazioneColumnName = "DataCreazione"
        End Function
        Public Shared Function GetUtenteModificaColumnName() As String
            GetUtenteModificaColumnName = "UtenteModifica"
        End Function
        Public Shared Function GetDataModificaColumnName() As String
            GetDataModificaColumnName = "DataModifica"
        End Function
        Public Shared Function Get__AutoNodoColumnName() As String
            ' The same __AutoNodo literal appears in all four Schema classes, like rowguid and the
            ' four Utente/Data audit names.
            Get__AutoNodoColumnName = "__AutoNodo"
        End Function
        '<CUSTOM_AREA ID="TableSchemaClasse_out" >
    End Class
    '</SYS_TABLE>
