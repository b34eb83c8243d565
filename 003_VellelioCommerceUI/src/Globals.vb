' Holds application-wide constants, an enum whose members carry Italian description texts, and a
' shared database object built on demand. The ApplicationDatabase property creates its FdDatabase
' on the first read, from the database name and connection string supplied by
' Vellelio.Configuration. It keeps the instance in a shared field, so later reads return the same
' object.
Imports Vellelio.Data

''' <summary>
''' Classe d'esempio per la definizione di costanti, metodi e proprieta valide per tutta l'applicazione
''' </summary>
Public Class Globals

#Region " Costanti "

    Public Const OperazioneNullValue As Integer = -1

    Public Const PagamentoNullValue As Integer = -1

    Public Const IvaNullValue As Integer = -1

    Public Const CliForTipoRecordDefaultValue As String = "Sede"

    Public Const DepositoDefaultValue As Integer = -1


    Public Const PostazioneDefaultValue As String = "Sistema"

    Public Const RichTextIdentificativo As String = "###RichText###"
#End Region

#Region " Membri "

    ''' <summary>
    ''' Each member carries a System.ComponentModel DescriptionAttribute, which reflection-based
    ''' code can read to get the Italian text instead of the member name.
    ''' </summary>
    Public Enum SuggestedDate
        <System.ComponentModel.Description("Nessuna data")> _
        NoData

        <System.ComponentModel.Description("Data odierna")> _
        Today

        <System.ComponentModel.Description("Data ultimo documento")> _
        LastDocument
    End Enum

#End Region

#Region " Proprieta "

    Private Shared _database As FdDatabase
    Public Shared ReadOnly Property ApplicationDatabase() As FdDatabase
        Get

            ' Lazy creation: the configuration lookup runs only while no database has been cached
            ' yet.
            If _database Is Nothing Then

                'verifico quale Application data base deve essere utilizzata in produzione
                'condizione di utilizzo 
                Dim databaseToUse As String = Vellelio.Configuration.DatabaseClass.GetDBName(Vellelio.Configuration.Env.ApplicationDatabaseUse, False)
                ' An empty configured name leaves _database as Nothing, so the property returns
                ' Nothing and the lookup is tried again on the next read.
                If databaseToUse <> String.Empty Then
                    _database = New FdDatabase(Vellelio.Configuration.DatabaseClass.GetConnectionString(databaseToUse))
                End If

            End If

            Return _database
        End Get
    End Property

#End Region


End Class
