Namespace StoredProcedures

    ''' <summary>
    ''' Typed data set of the price-list procedures (Listino): ListiniIn holds the criteria sent to
    ''' dbo.ListinoGlobale and dbo.ListinoGlobaleDaQuery, in the order of their input parameters (the
    ''' batch string of ListinoGlobaleDaQuery is written in this column order); ListiniOut the prices
    ''' they give back, named as the procedures' OUTPUT parameters and result columns.
    ''' </summary>
    Partial Public Class StoredProceduresSchema
        Inherits Global.System.Data.DataSet

        ''' <summary>
        ''' Holds the two tables used to exchange price-list data with the database procedures: rows
        ''' of lookup criteria go in, and rows of prices, Sconto values and date ranges come back.
        ''' The constructor builds both tables and adds them to the set, and the typed properties
        ''' return those same instances. Each table creates its own row class through
        ''' NewRowFromBuilder, and that is what lets the indexers and AddListiniInRow cast plain
        ''' DataRows to typed rows. Row properties read and write by literal column name, so a
        ''' column renamed in a table constructor must be renamed in its property too. Reading a
        ''' column that still holds DBNull throws; the LI_, PE_ and OF_ date getters turn that into
        ''' a StrongTypingException and have setters that write DBNull.
        ''' </summary>
        Private ReadOnly tableListiniIn As ListiniInDataTable
        ''' <summary>
        ''' Set once in the constructor, like tableListiniIn. The ListiniOut property returns this
        ''' field instead of looking the table up in Tables, so it keeps returning this instance
        ''' even if Tables is changed later.
        ''' </summary>
        Private ReadOnly tableListiniOut As ListiniOutDataTable

        ''' <summary>
        ''' Each table is created and added to Tables at once, so a new set already holds both
        ''' tables, empty. Their names differ, as DataTableCollection.Add requires; a duplicate name
        ''' in the same set would throw DuplicateNameException.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            ' DataSetName becomes the root element name when the set is written as XML with
            ' WriteXml.
            Me.DataSetName = "StoredProceduresSchema"
            Me.tableListiniIn = New ListiniInDataTable()
            ' Adding the table sets its DataSet property to this set. A DataTable can belong to
            ' one DataSet only, and so each schema instance builds its own fresh tables.
            MyBase.Tables.Add(Me.tableListiniIn)
            Me.tableListiniOut = New ListiniOutDataTable()
            MyBase.Tables.Add(Me.tableListiniOut)
        End Sub

        ''' <summary>
        ''' Returns the instance made in the constructor. Every call gives the same table, so rows
        ''' added through it are the rows the set holds.
        ''' </summary>
        Public ReadOnly Property ListiniIn() As ListiniInDataTable
            Get
                Return Me.tableListiniIn
            End Get
        End Property

        ''' <summary>
        ''' Same as ListiniIn: the one ListiniOut table built in the constructor and held in Tables.
        ''' </summary>
        Public ReadOnly Property ListiniOut() As ListiniOutDataTable
            Get
                Return Me.tableListiniOut
            End Get
        End Property

        ''' <summary>Table ListiniIn with typed rows.</summary>
        Partial Public Class ListiniInDataTable
            Inherits Global.System.Data.TypedTableBase(Of ListiniInRow)

            ''' <summary>
            ''' No column gets AllowDBNull = False or a DefaultValue, so every column of a row from
            ''' NewRow starts as DBNull. Its typed getter throws until the column is assigned. The
            ''' order of the Add calls fixes the column positions that AddListiniInRow depends on.
            ''' </summary>
            Public Sub New()
                MyBase.New()
                Me.TableName = "ListiniIn"
                ' Position 0. AddListiniInRow maps its arguments to columns by position:
                ' ListinoStandard lands here, Cliente (third argument) at index 2, and so on down
                ' to DataAttuale at index 10.
                Me.Columns.Add("ListinoStandard", GetType(Integer))
                Me.Columns.Add("ListinoPersonalizzato", GetType(Integer))
                Me.Columns.Add("Cliente", GetType(Integer))
                Me.Columns.Add("Contatto", GetType(Integer))
                Me.Columns.Add("IDRadiceCliente", GetType(Integer))
                Me.Columns.Add("IDRadiceArticolo", GetType(Integer))
                Me.Columns.Add("Produttore", GetType(String))
                Me.Columns.Add("Articolo", GetType(String))
                ' Decimal columns store the value exactly as assigned; nothing in this class
                ' rounds or range-checks FasciaPrezzo or Quantita.
                Me.Columns.Add("FasciaPrezzo", GetType(Decimal))
                Me.Columns.Add("Quantita", GetType(Decimal))
                Me.Columns.Add("DataAttuale", GetType(Date))
            End Sub

            ''' <summary>
            ''' Returns Rows.Count. It includes rows marked Deleted until AcceptChanges removes
            ''' them. It excludes detached rows that NewRow created but that were never added.
            ''' </summary>
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property

            ''' <summary>
            ''' Zero-based. An index outside 0..Count-1 throws IndexOutOfRangeException from the
            ''' Rows collection; for example, Item(1) throws on a table with one row. The cast
            ''' succeeds for any row of this table because NewRowFromBuilder makes every row a
            ''' ListiniInRow.
            ''' </summary>
            Default Public ReadOnly Property Item(ByVal index As Integer) As ListiniInRow
                Get
                    Return CType(Me.Rows(index), ListiniInRow)
                End Get
            End Property

            ''' <summary>
            ''' Creates, fills and attaches a row in one call, and returns it for further use. All
            ''' eleven columns receive a value, so rows made here hold no DBNull in their
            ''' value-typed columns, and those typed getters succeed on them.
            ''' </summary>
            Public Function AddListiniInRow(ByVal ListinoStandard As Integer, ByVal ListinoPersonalizzato As Integer, ByVal Cliente As Integer, ByVal Contatto As Integer, ByVal IDRadiceCliente As Integer, ByVal IDRadiceArticolo As Integer, ByVal Produttore As String, ByVal Articolo As String, ByVal FasciaPrezzo As Decimal, ByVal Quantita As Decimal, ByVal DataAttuale As Date) As ListiniInRow
                ' NewRow returns a detached row built by NewRowFromBuilder, which is why this cast
                ' to ListiniInRow holds.
                Dim row As ListiniInRow = CType(Me.NewRow(), ListiniInRow)
                ' ItemArray assigns by position, not by name. Element 0 goes to the first column
                ' added in the constructor, element 8 (FasciaPrezzo) to index 8, and so on.
                ' Reordering either list without the other sends values into the wrong columns or
                ' fails type conversion on store. An array longer than the column count makes
                ' ItemArray throw ArgumentException.
                row.ItemArray = New Object() {ListinoStandard, ListinoPersonalizzato, Cliente, Contatto, IDRadiceCliente, IDRadiceArticolo, Produttore, Articolo, FasciaPrezzo, Quantita, DataAttuale}
                ' Only after Rows.Add does the row become part of the table, counted by Count and
                ' reachable through Item. Adding it also raises the table's RowChanging and
                ' RowChanged events.
                Me.Rows.Add(row)
                Return row
            End Function

            ''' <summary>
            ''' DataTable.Clone and Copy create the new table through this method. A clone or copy
            ''' is therefore again a ListiniInDataTable and keeps producing ListiniInRow rows.
            ''' </summary>
            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                Return New ListiniInDataTable()
            End Function

            ''' <summary>
            ''' DataTable calls this for every row it creates, including rows made by NewRow and by
            ''' loading methods. Every row in this table is therefore a ListiniInRow, and Item and
            ''' AddListiniInRow cast on that basis.
            ''' </summary>
            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New ListiniInRow(builder)
            End Function

            ''' <summary>
            ''' Tells DataTable the class of its rows, which it uses when it creates row arrays. The
            ''' array that Select returns can therefore be cast to an array of ListiniInRow.
            ''' </summary>
            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(ListiniInRow)
            End Function
        End Class

        Partial Public Class ListiniInRow
            Inherits Global.System.Data.DataRow

            ''' <summary>
            ''' Takes a DataRowBuilder, which only DataTable can construct. Callers cannot create
            ''' rows with New; rows come into being through the table's NewRowFromBuilder.
            ''' </summary>
            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
            End Sub

            ''' <summary>
            ''' Reads and writes the column by name through the DataRow indexer. If the column still
            ''' holds DBNull, CType to Integer throws InvalidCastException, and this getter does not
            ''' wrap it. Every other property in this class follows the same pattern with its own
            ''' column name and type.
            ''' </summary>
            Public Property ListinoStandard() As Integer
                Get
                    Return CType(Me("ListinoStandard"), Integer)
                End Get
                Set(ByVal value As Integer)
                    ' The table converts and type-checks the value against the Integer column when
                    ' it is stored. Setting a column on an Unchanged row marks the row Modified.
                    Me("ListinoStandard") = value
                End Set
            End Property

            Public Property ListinoPersonalizzato() As Integer
                Get
                    Return CType(Me("ListinoPersonalizzato"), Integer)
                End Get
                Set(ByVal value As Integer)
                    Me("ListinoPersonalizzato") = value
                End Set
            End Property

            Public Property Cliente() As Integer
                Get
                    Return CType(Me("Cliente"), Integer)
                End Get
                Set(ByVal value As Integer)
                    Me("Cliente") = value
                End Set
            End Property

            Public Property Contatto() As Integer
                Get
                    Return CType(Me("Contatto"), Integer)
                End Get
                Set(ByVal value As Integer)
                    Me("Contatto") = value
                End Set
            End Property

            Public Property IDRadiceCliente() As Integer
                Get
                    Return CType(Me("IDRadiceCliente"), Integer)
                End Get
                Set(ByVal value As Integer)
                    Me("IDRadiceCliente") = value
                End Set
            End Property

            Public Property IDRadiceArticolo() As Integer
                Get
                    Return CType(Me("IDRadiceArticolo"), Integer)
                End Get
                Set(ByVal value As Integer)
                    Me("IDRadiceArticolo") = value
                End Set
            End Property

            Public Property Produttore() As String
                Get
                    Return CType(Me("Produttore"), String)
                End Get
                Set(ByVal value As String)
                    Me("Produttore") = value
                End Set
            End Property

            Public Property Articolo() As String
                Get
                    Return CType(Me("Articolo"), String)
                End Get
                Set(ByVal value As String)
                    Me("Articolo") = value
                End Set
            End Property

            ''' <summary>
            ''' Stored and read back as the exact Decimal given; no scale or rounding is applied
            ''' here.
            ''' </summary>
            Public Property FasciaPrezzo() As Decimal
                Get
                    Return CType(Me("FasciaPrezzo"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("FasciaPrezzo") = value
                End Set
            End Property

            Public Property Quantita() As Decimal
                Get
                    Return CType(Me("Quantita"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("Quantita") = value
                End Set
            End Property

            ''' <summary>
            ''' The Date keeps whatever time part the caller set; nothing here truncates it to the
            ''' day.
            ''' </summary>
            Public Property DataAttuale() As Date
                Get
                    Return CType(Me("DataAttuale"), Date)
                End Get
                Set(ByVal value As Date)
                    Me("DataAttuale") = value
                End Set
            End Property
        End Class

        ''' <summary>Table ListiniOut with typed rows.</summary>
        Partial Public Class ListiniOutDataTable
            Inherits Global.System.Data.TypedTableBase(Of ListiniOutRow)

            ''' <summary>
            ''' The first eleven columns repeat ListiniIn's names, types and order, so each result
            ''' row carries the criteria beside the prices. Four groups follow, marked by prefix.
            ''' LI_ and PE_ each have a Prezzo, a DataDaPrezzo/DataAPrezzo pair, Sconto1 to Sconto5,
            ''' MolPrezzo, DivQuantita and Provvigione. GR_ has Sconto1 to Sconto3, MolPrezzo,
            ''' DivQuantita, Provvigione and a ScontiComplementari flag. OF_ has the Prezzo and date
            ''' pair, three Sconto columns, the same three fields and the flag. As in ListiniIn, no
            ''' column has a default, so all fifty start as DBNull.
            ''' </summary>
            Public Sub New()
                MyBase.New()
                Me.TableName = "ListiniOut"
                Me.Columns.Add("ListinoStandard", GetType(Integer))
                Me.Columns.Add("ListinoPersonalizzato", GetType(Integer))
                Me.Columns.Add("Cliente", GetType(Integer))
                Me.Columns.Add("Contatto", GetType(Integer))
                Me.Columns.Add("IDRadiceCliente", GetType(Integer))
                Me.Columns.Add("IDRadiceArticolo", GetType(Integer))
                Me.Columns.Add("Produttore", GetType(String))
                Me.Columns.Add("Articolo", GetType(String))
                Me.Columns.Add("FasciaPrezzo", GetType(Decimal))
                Me.Columns.Add("Quantita", GetType(Decimal))
                Me.Columns.Add("DataAttuale", GetType(Date))
                ' The LI_ group starts here. A renamed column must also be renamed in the string
                ' inside its row property. For the date columns, it must also change in the
                ' exception message and the SetNull method, because each refers to the column by
                ' literal name.
                Me.Columns.Add("LI_Prezzo", GetType(Decimal))
                Me.Columns.Add("LI_DataDaPrezzo", GetType(Date))
                Me.Columns.Add("LI_DataAPrezzo", GetType(Date))
                Me.Columns.Add("LI_Sconto1", GetType(Decimal))
                Me.Columns.Add("LI_Sconto2", GetType(Decimal))
                Me.Columns.Add("LI_Sconto3", GetType(Decimal))
                Me.Columns.Add("LI_Sconto4", GetType(Decimal))
                Me.Columns.Add("LI_Sconto5", GetType(Decimal))
                Me.Columns.Add("LI_MolPrezzo", GetType(Integer))
                Me.Columns.Add("LI_DivQuantita", GetType(Integer))
                Me.Columns.Add("LI_Provvigione", GetType(Decimal))
                ' The PE_ group matches LI_ column for column, in the same order and with the same
                ' types.
                Me.Columns.Add("PE_Prezzo", GetType(Decimal))
                Me.Columns.Add("PE_DataDaPrezzo", GetType(Date))
                Me.Columns.Add("PE_DataAPrezzo", GetType(Date))
                Me.Columns.Add("PE_Sconto1", GetType(Decimal))
                Me.Columns.Add("PE_Sconto2", GetType(Decimal))
                Me.Columns.Add("PE_Sconto3", GetType(Decimal))
                Me.Columns.Add("PE_Sconto4", GetType(Decimal))
                Me.Columns.Add("PE_Sconto5", GetType(Decimal))
                Me.Columns.Add("PE_MolPrezzo", GetType(Integer))
                Me.Columns.Add("PE_DivQuantita", GetType(Integer))
                Me.Columns.Add("PE_Provvigione", GetType(Decimal))
                ' The GR_ group has no Prezzo and no date columns, so none of its getters convert
                ' DBNull into StrongTypingException.
                Me.Columns.Add("GR_Sconto1", GetType(Decimal))
                Me.Columns.Add("GR_Sconto2", GetType(Decimal))
                Me.Columns.Add("GR_Sconto3", GetType(Decimal))
                Me.Columns.Add("GR_MolPrezzo", GetType(Integer))
                Me.Columns.Add("GR_DivQuantita", GetType(Integer))
                Me.Columns.Add("GR_Provvigione", GetType(Decimal))
                Me.Columns.Add("GR_ScontiComplementari", GetType(Boolean))
                ' OF_ has the Prezzo and date pair of LI_, but only three Sconto columns, and ends
                ' with a ScontiComplementari flag like GR_.
                Me.Columns.Add("OF_Prezzo", GetType(Decimal))
                Me.Columns.Add("OF_DataDaPrezzo", GetType(Date))
                Me.Columns.Add("OF_DataAPrezzo", GetType(Date))
                Me.Columns.Add("OF_Sconto1", GetType(Decimal))
                Me.Columns.Add("OF_Sconto2", GetType(Decimal))
                Me.Columns.Add("OF_Sconto3", GetType(Decimal))
                Me.Columns.Add("OF_MolPrezzo", GetType(Integer))
                Me.Columns.Add("OF_DivQuantita", GetType(Integer))
                Me.Columns.Add("OF_Provvigione", GetType(Decimal))
                Me.Columns.Add("OF_ScontiComplementari", GetType(Boolean))
            End Sub

            ''' <summary>
            ''' Same as ListiniIn's Count. A row from NewListiniOutRow is not counted until
            ''' AddListiniOutRow attaches it.
            ''' </summary>
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property

            ''' <summary>
            ''' Zero-based. An index at or past Count throws IndexOutOfRangeException; the cast
            ''' holds because NewRowFromBuilder creates every row as a ListiniOutRow.
            ''' </summary>
            Default Public ReadOnly Property Item(ByVal index As Integer) As ListiniOutRow
                Get
                    Return CType(Me.Rows(index), ListiniOutRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns a detached row with every column set to DBNull. Callers set the columns they
            ''' have, then pass the row to AddListiniOutRow. A column never set remains DBNull after
            ''' the add, and its typed getter then throws.
            ''' </summary>
            Public Function NewListiniOutRow() As ListiniOutRow
                Return CType(Me.NewRow(), ListiniOutRow)
            End Function

            ''' <summary>
            ''' Attaches the row to the table. Rows.Add throws ArgumentException for a row created
            ''' by another table or already added. It throws ArgumentNullException for Nothing.
            ''' </summary>
            Public Sub AddListiniOutRow(ByVal row As ListiniOutRow)
                Me.Rows.Add(row)
            End Sub

            ''' <summary>
            ''' As in ListiniIn: Clone and Copy create the new table here, so copies stay
            ''' ListiniOutDataTable and keep producing ListiniOutRow rows.
            ''' </summary>
            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                Return New ListiniOutDataTable()
            End Function

            ''' <summary>
            ''' Called for every row the table creates, so casts to ListiniOutRow in Item and
            ''' NewListiniOutRow hold.
            ''' </summary>
            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New ListiniOutRow(builder)
            End Function

            ''' <summary>
            ''' Lets arrays returned by Select be cast to an array of ListiniOutRow.
            ''' </summary>
            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(ListiniOutRow)
            End Function
        End Class

        Partial Public Class ListiniOutRow
            Inherits Global.System.Data.DataRow

            ''' <summary>
            ''' As with ListiniInRow, rows come only from the table through its DataRowBuilder.
            ''' </summary>
            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
            End Sub

            ''' <summary>
            ''' The criteria properties down to DataAttuale repeat ListiniInRow's, and like them
            ''' they throw InvalidCastException on DBNull.
            ''' </summary>
            Public Property ListinoStandard() As Integer
                Get
                    Return CType(Me("ListinoStandard"), Integer)
                End Get
                Set(ByVal value As Integer)
                    Me("ListinoStandard") = value
                End Set
            End Property

            Public Property ListinoPersonalizzato() As Integer
                Get
                    Return CType(Me("ListinoPersonalizzato"), Integer)
                End Get
                Set(ByVal value As Integer)
                    Me("ListinoPersonalizzato") = value
                End Set
            End Property

            Public Property Cliente() As Integer
                Get
                    Return CType(Me("Cliente"), Integer)
                End Get
                Set(ByVal value As Integer)
                    Me("Cliente") = value
                End Set
            End Property

            Public Property Contatto() As Integer
                Get
                    Return CType(Me("Contatto"), Integer)
                End Get
                Set(ByVal value As Integer)
                    Me("Contatto") = value
                End Set
            End Property

            Public Property IDRadiceCliente() As Integer
                Get
                    Return CType(Me("IDRadiceCliente"), Integer)
                End Get
                Set(ByVal value As Integer)
                    Me("IDRadiceCliente") = value
                End Set
            End Property

            Public Property IDRadiceArticolo() As Integer
                Get
                    Return CType(Me("IDRadiceArticolo"), Integer)
                End Get
                Set(ByVal value As Integer)
                    Me("IDRadiceArticolo") = value
                End Set
            End Property

            Public Property Produttore() As String
                Get
                    Return CType(Me("Produttore"), String)
                End Get
                Set(ByVal value As String)
                    Me("Produttore") = value
                End Set
            End Property

            Public Property Articolo() As String
                Get
                    Return CType(Me("Articolo"), String)
                End Get
                Set(ByVal value As String)
                    Me("Articolo") = value
                End Set
            End Property

            Public Property FasciaPrezzo() As Decimal
                Get
                    Return CType(Me("FasciaPrezzo"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("FasciaPrezzo") = value
                End Set
            End Property

            Public Property Quantita() As Decimal
                Get
                    Return CType(Me("Quantita"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("Quantita") = value
                End Set
            End Property

            ''' <summary>
            ''' This Date getter is not wrapped, unlike the LI_, PE_ and OF_ date getters; a DBNull
            ''' here gives a plain InvalidCastException.
            ''' </summary>
            Public Property DataAttuale() As Date
                Get
                    Return CType(Me("DataAttuale"), Date)
                End Get
                Set(ByVal value As Date)
                    Me("DataAttuale") = value
                End Set
            End Property

            ''' <summary>
            ''' A DBNull price throws a plain InvalidCastException that does not name the column,
            ''' unlike the date getters below.
            ''' </summary>
            Public Property LI_Prezzo() As Decimal
                Get
                    Return CType(Me("LI_Prezzo"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("LI_Prezzo") = value
                End Set
            End Property

            ''' <summary>
            ''' The column type is Date, so the stored value is either a Date or DBNull, and an
            ''' InvalidCastException here can only come from DBNull. The catch rethrows it as
            ''' StrongTypingException naming the column, with the original as inner exception. For
            ''' example, reading this on a fresh NewListiniOutRow row throws StrongTypingException,
            ''' as it does again after SetLI_DataDaPrezzoNull. DataRow.IsNull("LI_DataDaPrezzo")
            ''' tells the two states apart before reading.
            ''' </summary>
            Public Property LI_DataDaPrezzo() As Date
                Get
                    Try
                        Return CType(Me("LI_DataDaPrezzo"), Date)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'LI_DataDaPrezzo' in table 'ListiniOut' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Date)
                    ' Writing a Date replaces any DBNull. This setter accepts only a Date, so
                    ' SetLI_DataDaPrezzoNull is the way back to DBNull.
                    Me("LI_DataDaPrezzo") = value
                End Set
            End Property

            ''' <summary>
            ''' Handled like LI_DataDaPrezzo: DBNull is reported as StrongTypingException, and
            ''' SetLI_DataAPrezzoNull writes it.
            ''' </summary>
            Public Property LI_DataAPrezzo() As Date
                Get
                    Try
                        Return CType(Me("LI_DataAPrezzo"), Date)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'LI_DataAPrezzo' in table 'ListiniOut' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Date)
                    Me("LI_DataAPrezzo") = value
                End Set
            End Property

            ''' <summary>
            ''' Each Sconto column is read and written on its own; nothing in this class combines
            ''' the five values or checks their range.
            ''' </summary>
            Public Property LI_Sconto1() As Decimal
                Get
                    Return CType(Me("LI_Sconto1"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("LI_Sconto1") = value
                End Set
            End Property

            Public Property LI_Sconto2() As Decimal
                Get
                    Return CType(Me("LI_Sconto2"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("LI_Sconto2") = value
                End Set
            End Property

            Public Property LI_Sconto3() As Decimal
                Get
                    Return CType(Me("LI_Sconto3"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("LI_Sconto3") = value
                End Set
            End Property

            Public Property LI_Sconto4() As Decimal
                Get
                    Return CType(Me("LI_Sconto4"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("LI_Sconto4") = value
                End Set
            End Property

            Public Property LI_Sconto5() As Decimal
                Get
                    Return CType(Me("LI_Sconto5"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("LI_Sconto5") = value
                End Set
            End Property

            ''' <summary>
            ''' Stored as given, including zero or negative values; this class performs no
            ''' arithmetic with MolPrezzo or DivQuantita.
            ''' </summary>
            Public Property LI_MolPrezzo() As Integer
                Get
                    Return CType(Me("LI_MolPrezzo"), Integer)
                End Get
                Set(ByVal value As Integer)
                    Me("LI_MolPrezzo") = value
                End Set
            End Property

            Public Property LI_DivQuantita() As Integer
                Get
                    Return CType(Me("LI_DivQuantita"), Integer)
                End Get
                Set(ByVal value As Integer)
                    Me("LI_DivQuantita") = value
                End Set
            End Property

            Public Property LI_Provvigione() As Decimal
                Get
                    Return CType(Me("LI_Provvigione"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("LI_Provvigione") = value
                End Set
            End Property

            ''' <summary>
            ''' The PE_ properties follow the LI_ pattern: plain casts for numbers, wrapped casts
            ''' for the two dates.
            ''' </summary>
            Public Property PE_Prezzo() As Decimal
                Get
                    Return CType(Me("PE_Prezzo"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("PE_Prezzo") = value
                End Set
            End Property

            ''' <summary>
            ''' Wrapped like LI_DataDaPrezzo; SetPE_DataDaPrezzoNull writes the DBNull that this
            ''' getter reports.
            ''' </summary>
            Public Property PE_DataDaPrezzo() As Date
                Get
                    Try
                        Return CType(Me("PE_DataDaPrezzo"), Date)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'PE_DataDaPrezzo' in table 'ListiniOut' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Date)
                    Me("PE_DataDaPrezzo") = value
                End Set
            End Property

            ''' <summary>
            ''' Same DBNull handling as PE_DataDaPrezzo, paired with SetPE_DataAPrezzoNull.
            ''' </summary>
            Public Property PE_DataAPrezzo() As Date
                Get
                    Try
                        Return CType(Me("PE_DataAPrezzo"), Date)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'PE_DataAPrezzo' in table 'ListiniOut' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Date)
                    Me("PE_DataAPrezzo") = value
                End Set
            End Property

            Public Property PE_Sconto1() As Decimal
                Get
                    Return CType(Me("PE_Sconto1"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("PE_Sconto1") = value
                End Set
            End Property

            Public Property PE_Sconto2() As Decimal
                Get
                    Return CType(Me("PE_Sconto2"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("PE_Sconto2") = value
                End Set
            End Property

            Public Property PE_Sconto3() As Decimal
                Get
                    Return CType(Me("PE_Sconto3"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("PE_Sconto3") = value
                End Set
            End Property

            Public Property PE_Sconto4() As Decimal
                Get
                    Return CType(Me("PE_Sconto4"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("PE_Sconto4") = value
                End Set
            End Property

            Public Property PE_Sconto5() As Decimal
                Get
                    Return CType(Me("PE_Sconto5"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("PE_Sconto5") = value
                End Set
            End Property

            Public Property PE_MolPrezzo() As Integer
                Get
                    Return CType(Me("PE_MolPrezzo"), Integer)
                End Get
                Set(ByVal value As Integer)
                    Me("PE_MolPrezzo") = value
                End Set
            End Property

            Public Property PE_DivQuantita() As Integer
                Get
                    Return CType(Me("PE_DivQuantita"), Integer)
                End Get
                Set(ByVal value As Integer)
                    Me("PE_DivQuantita") = value
                End Set
            End Property

            Public Property PE_Provvigione() As Decimal
                Get
                    Return CType(Me("PE_Provvigione"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("PE_Provvigione") = value
                End Set
            End Property

            ''' <summary>
            ''' GR_ getters use plain casts throughout, so any of them throws InvalidCastException
            ''' on DBNull.
            ''' </summary>
            Public Property GR_Sconto1() As Decimal
                Get
                    Return CType(Me("GR_Sconto1"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("GR_Sconto1") = value
                End Set
            End Property

            Public Property GR_Sconto2() As Decimal
                Get
                    Return CType(Me("GR_Sconto2"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("GR_Sconto2") = value
                End Set
            End Property

            Public Property GR_Sconto3() As Decimal
                Get
                    Return CType(Me("GR_Sconto3"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("GR_Sconto3") = value
                End Set
            End Property

            Public Property GR_MolPrezzo() As Integer
                Get
                    Return CType(Me("GR_MolPrezzo"), Integer)
                End Get
                Set(ByVal value As Integer)
                    Me("GR_MolPrezzo") = value
                End Set
            End Property

            Public Property GR_DivQuantita() As Integer
                Get
                    Return CType(Me("GR_DivQuantita"), Integer)
                End Get
                Set(ByVal value As Integer)
                    Me("GR_DivQuantita") = value
                End Set
            End Property

            Public Property GR_Provvigione() As Decimal
                Get
                    Return CType(Me("GR_Provvigione"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("GR_Provvigione") = value
                End Set
            End Property

            ''' <summary>
            ''' A stored False reads back as False, but DBNull throws InvalidCastException, so an
            ''' unset flag cannot be read as False.
            ''' </summary>
            Public Property GR_ScontiComplementari() As Boolean
                Get
                    Return CType(Me("GR_ScontiComplementari"), Boolean)
                End Get
                Set(ByVal value As Boolean)
                    Me("GR_ScontiComplementari") = value
                End Set
            End Property

            ''' <summary>
            ''' The OF_ numeric getters use plain casts like LI_ and PE_; only the two OF_ dates
            ''' below are wrapped.
            ''' </summary>
            Public Property OF_Prezzo() As Decimal
                Get
                    Return CType(Me("OF_Prezzo"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("OF_Prezzo") = value
                End Set
            End Property

            ''' <summary>
            ''' Wrapped like LI_DataDaPrezzo; SetOF_DataDaPrezzoNull writes the DBNull that this
            ''' getter reports.
            ''' </summary>
            Public Property OF_DataDaPrezzo() As Date
                Get
                    Try
                        Return CType(Me("OF_DataDaPrezzo"), Date)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'OF_DataDaPrezzo' in table 'ListiniOut' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Date)
                    Me("OF_DataDaPrezzo") = value
                End Set
            End Property

            ''' <summary>
            ''' Same DBNull handling as OF_DataDaPrezzo, paired with SetOF_DataAPrezzoNull.
            ''' </summary>
            Public Property OF_DataAPrezzo() As Date
                Get
                    Try
                        Return CType(Me("OF_DataAPrezzo"), Date)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'OF_DataAPrezzo' in table 'ListiniOut' is DBNull.", e)
                    End Try
                End Get
                Set(ByVal value As Date)
                    Me("OF_DataAPrezzo") = value
                End Set
            End Property

            Public Property OF_Sconto1() As Decimal
                Get
                    Return CType(Me("OF_Sconto1"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("OF_Sconto1") = value
                End Set
            End Property

            Public Property OF_Sconto2() As Decimal
                Get
                    Return CType(Me("OF_Sconto2"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("OF_Sconto2") = value
                End Set
            End Property

            Public Property OF_Sconto3() As Decimal
                Get
                    Return CType(Me("OF_Sconto3"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("OF_Sconto3") = value
                End Set
            End Property

            Public Property OF_MolPrezzo() As Integer
                Get
                    Return CType(Me("OF_MolPrezzo"), Integer)
                End Get
                Set(ByVal value As Integer)
                    Me("OF_MolPrezzo") = value
                End Set
            End Property

            Public Property OF_DivQuantita() As Integer
                Get
                    Return CType(Me("OF_DivQuantita"), Integer)
                End Get
                Set(ByVal value As Integer)
                    Me("OF_DivQuantita") = value
                End Set
            End Property

            Public Property OF_Provvigione() As Decimal
                Get
                    Return CType(Me("OF_Provvigione"), Decimal)
                End Get
                Set(ByVal value As Decimal)
                    Me("OF_Provvigione") = value
                End Set
            End Property

            ''' <summary>
            ''' Like GR_ScontiComplementari, DBNull throws InvalidCastException instead of reading
            ''' as False.
            ''' </summary>
            Public Property OF_ScontiComplementari() As Boolean
                Get
                    Return CType(Me("OF_ScontiComplementari"), Boolean)
                End Get
                Set(ByVal value As Boolean)
                    Me("OF_ScontiComplementari") = value
                End Set
            End Property

            ''' <summary>
            ''' Writes DBNull, which the wrapped getter reports as StrongTypingException. No column
            ''' has a default, so this returns the column to the state of a row fresh from
            ''' NewListiniOutRow. Setting DBNull on an Unchanged row marks it Modified.
            ''' </summary>
            Public Sub SetLI_DataDaPrezzoNull()
                Me("LI_DataDaPrezzo") = Global.System.Convert.DBNull
            End Sub

            ''' <summary>
            ''' Counterpart for LI_DataAPrezzo; its getter throws StrongTypingException afterwards.
            ''' </summary>
            Public Sub SetLI_DataAPrezzoNull()
                Me("LI_DataAPrezzo") = Global.System.Convert.DBNull
            End Sub

            ''' <summary>
            ''' Counterpart for PE_DataDaPrezzo.
            ''' </summary>
            Public Sub SetPE_DataDaPrezzoNull()
                Me("PE_DataDaPrezzo") = Global.System.Convert.DBNull
            End Sub

            ''' <summary>
            ''' Counterpart for PE_DataAPrezzo.
            ''' </summary>
            Public Sub SetPE_DataAPrezzoNull()
                Me("PE_DataAPrezzo") = Global.System.Convert.DBNull
            End Sub

            ''' <summary>
            ''' Counterpart for OF_DataDaPrezzo.
            ''' </summary>
            Public Sub SetOF_DataDaPrezzoNull()
                Me("OF_DataDaPrezzo") = Global.System.Convert.DBNull
            End Sub

            ''' <summary>
            ''' Counterpart for OF_DataAPrezzo; reading that column afterwards throws
            ''' StrongTypingException until a Date is written again.
            ''' </summary>
            Public Sub SetOF_DataAPrezzoNull()
                Me("OF_DataAPrezzo") = Global.System.Convert.DBNull
            End Sub
        End Class
    End Class

End Namespace
