''' <summary>
''' Data of the preview report of DescrizioniRichTextForm: one row (Tabella) with the
''' edited description as RTF.
''' </summary>
Partial Public Class DescrizioniRichTextAnteprimaDataset
    Inherits Global.System.Data.DataSet

    Private ReadOnly tableTabella As TabellaDataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "DescrizioniRichTextAnteprimaDataset"
        Me.tableTabella = New TabellaDataTable()
        MyBase.Tables.Add(Me.tableTabella)
    End Sub

    Public ReadOnly Property Tabella() As TabellaDataTable
        Get
            Return Me.tableTabella
        End Get
    End Property

    ''' <summary>Table Tabella with typed rows.</summary>
    Partial Public Class TabellaDataTable
        Inherits Global.System.Data.TypedTableBase(Of TabellaRow)

        Public Sub New()
            MyBase.New()
            Me.TableName = "Tabella"
            Me.Columns.Add("Descrizione", GetType(String))
        End Sub

        Public Function NewTabellaRow() As TabellaRow
            Return CType(Me.NewRow(), TabellaRow)
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TabellaDataTable()
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TabellaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TabellaRow)
        End Function
    End Class

    Partial Public Class TabellaRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Descrizione() As String
            Get
                Return CType(Me("Descrizione"), String)
            End Get
            Set(ByVal value As String)
                Me("Descrizione") = value
            End Set
        End Property
    End Class
End Class
