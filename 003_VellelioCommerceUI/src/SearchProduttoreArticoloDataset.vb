''' <summary>
''' Working data of SearchProduttoreArticoloControl and SearchProduttoreArticoloBarCodeSearchForm:
''' ArticoliBarCode holds the barcodes read for one search, from the barcodes of the articles
''' (vwArticoliBarCodeJoinArticoli) and, when packs are used, of the packs
''' (vwArticoliBarCodeConfezioniJoinArticoli). DescrizioneArticolo is the article's Descrizione;
''' Pezzi and DescrizioneConfezione are filled for packs only.
''' </summary>
Partial Public Class SearchProduttoreArticoloDataset
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Built once in the constructor and added to Tables, so this field and
    ''' Tables("ArticoliBarCode") refer to the same table for the whole life of the dataset.
    ''' </summary>
    Private ReadOnly tableArticoliBarCode As ArticoliBarCodeDataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "SearchProduttoreArticoloDataset"
        Me.tableArticoliBarCode = New ArticoliBarCodeDataTable()
        MyBase.Tables.Add(Me.tableArticoliBarCode)
    End Sub

    Public ReadOnly Property ArticoliBarCode() As ArticoliBarCodeDataTable
        Get
            Return Me.tableArticoliBarCode
        End Get
    End Property

    ''' <summary>Table ArticoliBarCode with typed rows.</summary>
    Partial Public Class ArticoliBarCodeDataTable
        Inherits Global.System.Data.TypedTableBase(Of ArticoliBarCodeRow)

        Public Sub New()
            MyBase.New()
            Me.TableName = "ArticoliBarCode"
            Me.Columns.Add("BarCode", GetType(String))
            Me.Columns.Add("Produttore", GetType(String))
            Me.Columns.Add("Articolo", GetType(String))
            Me.Columns.Add("DescrizioneArticolo", GetType(String))
            Me.Columns.Add("Status", GetType(String))
            Me.Columns.Add("ProgressivoRighelloTGC", GetType(Integer))
            Me.Columns.Add("ProduttorePadre", GetType(String))
            Me.Columns.Add("ArticoloPadre", GetType(String))
            Me.Columns.Add("Pezzi", GetType(Decimal))
            Me.Columns.Add("DescrizioneConfezione", GetType(String))
            ' With BarCode as primary key, adding a second row with a barcode already in the table
            ' throws a ConstraintException, so each barcode appears once per search; the key also
            ' lets Rows.Find look a row up by barcode.
            Me.PrimaryKey = New Global.System.Data.DataColumn() {Me.Columns("BarCode")}
        End Sub

        Public Function NewArticoliBarCodeRow() As ArticoliBarCodeRow
            ' NewRow builds its row through NewRowFromBuilder, so this cast always succeeds; the
            ' row stays detached until it is passed to Rows.Add.
            Return CType(Me.NewRow(), ArticoliBarCodeRow)
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base DataTable calls this when it copies the table, as in Clone or Copy, so
            ' copies keep the typed class and get the same columns from the constructor.
            Return New ArticoliBarCodeDataTable()
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ArticoliBarCodeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ArticoliBarCodeRow)
        End Function
    End Class

    Partial Public Class ArticoliBarCodeRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property BarCode() As String
            Get
                ' The cast throws InvalidCastException when the column holds DBNull, which is the
                ' default for a new row, so set the value before reading it.
                Return CType(Me("BarCode"), String)
            End Get
            Set(ByVal value As String)
                Me("BarCode") = value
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

        Public Property ProgressivoRighelloTGC() As Integer
            Get
                ' A new row holds DBNull here until the value is set, and the cast would then
                ' throw, so callers test IsProgressivoRighelloTGCNull first.
                Return CType(Me("ProgressivoRighelloTGC"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ProgressivoRighelloTGC") = value
            End Set
        End Property

        Public Function IsProgressivoRighelloTGCNull() As Boolean
            Return Me.IsNull("ProgressivoRighelloTGC")
        End Function

        Public Function IsArticoloPadreNull() As Boolean
            ' True while ArticoloPadre holds DBNull, which is the case in a new row until
            ' something sets it.
            Return Me.IsNull("ArticoloPadre")
        End Function
    End Class
End Class
