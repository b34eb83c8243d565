' Looks up list prices, discounts and commissions for article and customer pairs through SQL
' Server stored procedures, and works out a cascaded net price. A caller adds one criterion row
' per lookup with AddSearchCriteria, which first resolves the customer and article group roots
' with a direct query. The caller then calls Execute and reads ListiniOut through the Get methods.
' In Table mode every criterion row travels as one separator-joined string to a batch procedure.
' In SingleRecord mode only the first row is sent as typed parameters, and the output parameters
' are assembled into one result row. Both tables live in one typed dataset owned by the instance,
' which Clear empties and Dispose releases.
Imports System.Data.SqlClient
Imports System.Text
Imports Vellelio.Data
Imports Vellelio.Configuration
Imports VellelioCommerce.DB


Namespace StoredProcedures
    ''' <summary>
    ''' Holds state between calls: rows added to ListiniIn pile up until Clear, while Execute
    ''' empties only ListiniOut before each run. One instance can therefore run several times on the
    ''' same criteria, for example in different modes.
    ''' </summary>
    Public Class Listino
        Implements IDisposable

#Region " ---- Members ---- "

#Region " - Enumerators - "
        ''' <summary>
        ''' Execute branches on the numeric value alone, so the alias names below run exactly like
        ''' Table. Selection has its own value.
        ''' </summary>
        Public Enum ExecutionType
            Table = 0
            Selection = 1
            SingleRecord = 2
            ' The names the callers pass (003 ListiniForm, SearchProduttoreArticoloCatalogoSearchForm,
            ' SearchProduttoreArticoloConListiniSearchForm): each adds one criterion per row and reads
            ' GetListOutPut(i) for row i, which is what Table gives.
            Normal = Table
            DirectCalls = Table
            UltimoPrezzoEUltimoSconto = Table
        End Enum
        Public Enum ErrorType
            ''' <summary>
            ''' The values add up as numbers: All is Prezzo plus Sconti (1 + 2 = 3).
            ''' </summary>
            None = 0
            Prezzo = 1
            Sconti = 2
            All = 3
        End Enum
#End Region

#Region " - Variables - "
        ''' <summary>
        ''' Holds both ListiniIn, the criteria added by AddSearchCriteria, and ListiniOut, the
        ''' results filled by Execute. The Get methods hand out these same tables, not copies made
        ''' here.
        ''' </summary>
        Private _dataset As StoredProceduresSchema
        ''' <summary>
        ''' Makes a second Dispose call do nothing.
        ''' </summary>
        Private _isDisposed As Boolean
        ''' <summary>
        ''' Supplied by the caller and never disposed here. Execute reads its connection type and
        ''' string on every run, and _query is built on it.
        ''' </summary>
        Private _database As FdDatabase
        ''' <summary>
        ''' One query object is reused by every group lookup, and each lookup overwrites its
        ''' CommandText, so lookups run one at a time.
        ''' </summary>
        Private _query As FdQuery
#End Region

#Region " - Properties - "
        ''' <summary>
        ''' Defaults to SingleRecord, so a caller that wants a batch must pass Table, or one of its
        ''' aliases, to the constructor or to this property.
        ''' </summary>
        Private _executioMode As ExecutionType = ExecutionType.SingleRecord
        ''' <summary>
        ''' Read only when Execute runs, so it can be changed after the criteria have been added.
        ''' </summary>
        Public Property ExecutioMode() As ExecutionType
            Get
                Return Me._executioMode
            End Get
            Set(ByVal value As ExecutionType)
                Me._executioMode = value
            End Set
        End Property
#End Region

#End Region


#Region " - Costruttore - "
        ''' <summary>
        ''' The dataset and the query are created here and released by Dispose.
        ''' </summary>
        Public Sub New(ByVal database As FdDatabase)
            Me._dataset = New StoredProceduresSchema
            Me._database = database
            Me._query = New FdQuery(Me._database, 30)
        End Sub

        ''' <summary>
        ''' Chains to the first constructor, so the dataset and query exist before the mode is
        ''' stored.
        ''' </summary>
        Public Sub New(ByVal database As FdDatabase, ByVal mode As ExecutionType)
            Me.New(database)
            Me._executioMode = mode
        End Sub
#End Region

#Region " ---- REFCATEGORIA1 ( GRUPPI RIFERIMENTO ) ---- "
        ''' <summary>
        ''' Resolves the customer group root and article group root for a sale and returns both
        ''' through the ByRef arguments. Both start at 0 and stay 0 when cliente is not positive,
        ''' when the query fails or when it finds no rows. AddSearchCriteria stores whatever comes
        ''' back in the criterion row, so 0 is what the procedures get for "no group condition".
        ''' </summary>
        Private Sub AdCheckCondizioniVenditaPerGruppi(ByVal produttore As String, ByVal articolo As String, ByVal cliente As Integer, ByVal contatto As Integer, ByRef IDRadiceCliente As Integer, ByRef IDRadiceArticolo As Integer, ByVal data As DateTime)
            Dim sqlCommand As String = ""
            Dim idForCheckCliente As Integer
            Dim idForCheckArticolo As Integer
            IDRadiceCliente = 0
            IDRadiceArticolo = 0
            If cliente > 0 Then
                sqlCommand = " SELECT  dbo.Condizioni_ClientiInsiemi_ArticoliInsiemi.IDCliente, dbo.Condizioni_ClientiInsiemi_ArticoliInsiemi.IDArticolo, "
                sqlCommand &= " dbo.Condizioni_ClientiInsiemi_ArticoliInsiemi.FasciaQuantita, dbo.Condizioni_ClientiInsiemi_ArticoliInsiemi.Dal, "
                sqlCommand &= " dbo.Condizioni_ClientiInsiemi_ArticoliInsiemi.Al, dbo.Condizioni_ClientiInsiemi_ArticoliInsiemi.Descrizione, "
                sqlCommand &= " dbo.ClientiInsiemiStrutture.IDRadice AS IDRadiceCliente, dbo.Clienti_ClientiInsiemiStrutture.Cliente, dbo.Clienti_ClientiInsiemiStrutture.Contatto, "
                sqlCommand &= " dbo.ArticoliInsiemiStrutture.IDRadice AS IDRadiceArticolo, dbo.Articoli_ArticoliInsiemiStrutture.Produttore, "
                sqlCommand &= " dbo.Articoli_ArticoliInsiemiStrutture.Articolo"
                sqlCommand &= " FROM dbo.Condizioni_ClientiInsiemi_ArticoliInsiemi INNER JOIN "
                sqlCommand &= " dbo.ClientiInsiemiStrutture ON dbo.Condizioni_ClientiInsiemi_ArticoliInsiemi.IDCliente = dbo.ClientiInsiemiStrutture.ID INNER JOIN "
                sqlCommand &= " dbo.Clienti_ClientiInsiemiStrutture ON dbo.ClientiInsiemiStrutture.ID = dbo.Clienti_ClientiInsiemiStrutture.ID INNER JOIN "
                sqlCommand &= " dbo.ArticoliInsiemiStrutture ON dbo.Condizioni_ClientiInsiemi_ArticoliInsiemi.IDArticolo = dbo.ArticoliInsiemiStrutture.ID INNER JOIN "
                sqlCommand &= " dbo.Articoli_ArticoliInsiemiStrutture ON dbo.ArticoliInsiemiStrutture.ID = dbo.Articoli_ArticoliInsiemiStrutture.ID "
                ' The filter keeps condition rows whose customer group contains this cliente and
                ' contatto, and whose article group contains this produttore and articolo. The
                ' numbers are formatted straight into the text, while the strings have their
                ' single quotes doubled so a name such as O'Neil stays inside its SQL literal.
                sqlCommand &= String.Format(" WHERE (dbo.Clienti_ClientiInsiemiStrutture.Cliente = {0}) ", cliente)
                sqlCommand &= String.Format(" AND (dbo.Clienti_ClientiInsiemiStrutture.Contatto = {0}) ", contatto)
                sqlCommand &= String.Format(" AND (dbo.Articoli_ArticoliInsiemiStrutture.Produttore = '{0}') ", Replace(produttore, "'", "''"))
                sqlCommand &= String.Format(" AND (dbo.Articoli_ArticoliInsiemiStrutture.Articolo = '{0}')", Replace(articolo, "'", "''"))
                ' The same date literal bounds both ends, so a condition counts when Dal <= data
                ' <= Al, inclusive on both days.
                sqlCommand &= String.Format("  AND (dbo.Condizioni_ClientiInsiemi_ArticoliInsiemi.Dal <= {0})", Env.SQLDateToStringTraApici(data))
                sqlCommand &= String.Format(" AND (dbo.Condizioni_ClientiInsiemi_ArticoliInsiemi.Al >= {0})", Env.SQLDateToStringTraApici(data))

                Me._query.CommandText = sqlCommand
                If Me._query.Execute Then
                    ' The loop walks every returned row, so it can detect more than one distinct
                    ' group pair.
                    For i As Integer = 0 To Me._query.Table.Rows.Count - 1
                        Me._query.MoveAt(i)
                        ' The first row fixes the pair (IDCliente, IDArticolo) that every later
                        ' row is compared with, and supplies the roots that are kept when no
                        ' conflict turns up.
                        If i = 0 Then
                            idForCheckCliente = CInt(Me._query.Row("IDCliente"))
                            idForCheckArticolo = CInt(Me._query.Row("IDArticolo"))
                            IDRadiceCliente = CInt(Me._query.Row("IDRadiceCliente"))
                            IDRadiceArticolo = CInt(Me._query.Row("IDRadiceArticolo"))
                        End If
                        ' Rows with the same pair are accepted, for example two rows (5, 7) with
                        ' different FasciaQuantita. A later row (5, 9) names a different pair.
                        ' That case shows the warning, sets both roots back to 0 and stops, so the
                        ' group discounts are dropped rather than chosen arbitrarily.
                        If Not (idForCheckCliente = CInt(Me._query.Row("IDCliente")) AndAlso idForCheckArticolo = CInt(Me._query.Row("IDArticolo"))) Then
                            MsgBox.Warning(Nothing, "Sono state trovate condizioni di vendita ambigue per i gruppi " & _
                                            "di appartenenza dell'articolo e del cliente selezionati. Verificare i dati." & Shortcut.CrLfDoppio & _
                                            "A causa di questo errore gli sconti associati ai gruppi non verranno presi in considerazione.", False)
                            IDRadiceCliente = 0
                            IDRadiceArticolo = 0
                            Return
                        End If
                    Next
                End If
            End If
        End Sub
#End Region

#Region " ---- ADD ---- "
        ''' <summary>
        ''' Adds one lookup to the batch. The group roots are resolved at this point, with the given
        ''' date, and stored in the row, so Execute never queries the group tables itself. The
        ''' arguments go to AddListiniInRow in that generated method's column order, so the order
        ''' here must match the ListiniIn schema.
        ''' </summary>
        Public Sub AddSearchCriteria(ByVal listinoStandard As Integer, ByVal listinoPersonalizzato As Integer, ByVal produttore As String, ByVal articolo As String, ByVal cliente As Integer, ByVal contatto As Integer, ByVal fasciaPrezzo As Decimal, ByVal quantita As Decimal, ByVal data As DateTime)
            Dim idRadiceCliente As Integer = 0
            Dim idRadiceArticolo As Integer = 0
            AdCheckCondizioniVenditaPerGruppi(produttore, articolo, cliente, contatto, idRadiceCliente, idRadiceArticolo, data)
            Me._dataset.ListiniIn.AddListiniInRow(listinoStandard, listinoPersonalizzato, cliente, contatto, idRadiceCliente, idRadiceArticolo, produttore, articolo, fasciaPrezzo, quantita, data)
        End Sub
#End Region

#Region " ---- GET ---- "
        ''' <summary>
        ''' Hands back the live criteria table, so changes the caller makes to it are what Execute
        ''' sends.
        ''' </summary>
        Public Function GetListInput() As StoredProceduresSchema.ListiniInDataTable
            Return Me._dataset.ListiniIn
        End Function
        ''' <summary>
        ''' Hands back the live results table. Execute clears and refills it, and Clear empties it,
        ''' so a reference held across those calls sees the new contents.
        ''' </summary>
        Public Function GetListOutPut() As StoredProceduresSchema.ListiniOutDataTable
            Return Me._dataset.ListiniOut
        End Function

        ''' <summary>
        ''' Indexes the typed table directly. An index outside 0 to Count - 1 throws, and in
        ''' SingleRecord mode the row Execute composes is the last one.
        ''' </summary>
        Public Function GetRowOutPut(ByVal index As Integer) As StoredProceduresSchema.ListiniOutRow
            Return Me._dataset.ListiniOut(index)
        End Function
#End Region

#Region " ---- UTILITIES ---- "
        ''' <summary>
        ''' Picks a character for GetListFromTable to join values with. Chr maps codes above 127
        ''' through the system ANSI code page, so the actual character depends on that code page. A
        ''' candidate is rejected when any row's Articolo, Produttore or DataAttuale text contains
        ''' it, and then the next code is tried.
        ''' </summary>
        Private Function GetValidSeparator(ByVal tableInput As Vellelio.Commerce.Sistema.StoredProcedures.StoredProceduresSchema.ListiniInDataTable) As Char
            Dim r As Integer = 128
            Dim separator As Char
            Dim trovato As Boolean = True
            Do
                separator = Chr(r)
                For Each row As StoredProceduresSchema.ListiniInRow In tableInput
                    ' Every row is tested against the current candidate, and the first hit leaves
                    ' the inner loop. With an empty table the flag keeps its initial True and the
                    ' first candidate is returned, but Execute never calls this on an empty table.
                    trovato = row.Articolo.IndexOf(separator) = -1 AndAlso row.DataAttuale.ToString.IndexOf(separator) = -1 AndAlso row.Produttore.IndexOf(separator) = -1
                    If Not trovato Then Exit For
                Next
                ' Moves to the next code, for example from 128 to 129 when an article code
                ' contains Chr(128).
                r += 1
            Loop While Not trovato
            If Not trovato Then
                MsgBox.Error(Nothing, Shortcut.Traduci("Non trovato separatore valido!"), False)
                Return Nothing
            End If
            Return separator
        End Function
        ''' <summary>
        ''' Flattens the whole table into one string: each row's columns in schema order, row after
        ''' row, with the separator after every value. Row boundaries carry no mark, so the
        ''' procedure must split by column count: 2 rows of n columns give 2n values and 2n - 1
        ''' separators.
        ''' </summary>
        Private Function GetListFromTable(ByVal tableInput As Vellelio.Commerce.Sistema.StoredProcedures.StoredProceduresSchema.ListiniInDataTable, ByVal separator As Char) As String
            Dim b As New System.Text.StringBuilder
            For Each row As StoredProceduresSchema.ListiniInRow In tableInput
                For i As Integer = 0 To tableInput.Columns.Count - 1
                    ' Booleans become 1 or 0 and dates use Env.SQLDateFormat. Any other value goes
                    ' through ToString, so DBNull becomes an empty field and decimals take the
                    ' current culture's decimal separator.
                    If TypeOf row(i) Is Boolean Then
                        If CBool(row(i)) Then
                            b.Append("1")
                        Else
                            b.Append("0")
                        End If
                    ElseIf TypeOf row(i) Is Date Then
                        b.Append(Format(row(i), Env.SQLDateFormat))
                    Else
                        b.Append(row(i).ToString)
                    End If
                    b.Append(separator)
                Next
            Next
            ' Drops the separator left after the last value. An empty table yields an empty
            ' string.
            If b.Length > 0 Then
                Dim a As String = b.ToString
                b.Remove(b.Length - 1, 1)
            End If
            Return b.ToString
        End Function
#End Region

#Region " ---- INTERFACE IDISPOSABLE ---- "
        ''' <summary>
        ''' Runs the managed cleanup once and tells the runtime that no finalization is needed.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Me.Dispose(True)
            System.GC.SuppressFinalize(Me)
        End Sub

        ''' <summary>
        ''' Only the dataset and the query are released, never the caller's database. After this
        ''' call the fields are Nothing, so any other member call fails.
        ''' </summary>
        Protected Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (Me._isDisposed) Then
                    Me._dataset.Dispose()
                    Me._dataset = Nothing
                    Me._query.Dispose()
                    Me._query = Nothing
                    Me._isDisposed = True
                End If
            End If
        End Sub
#End Region

#Region " ---- EXECUTE ---- "
        ''' <summary>
        ''' Runs the lookup chosen by ExecutioMode and returns False after showing a message when
        ''' there is no input or the procedure call throws. The adapter, command and connection are
        ''' built anew on each call, and the command carries either the batch string or a full set
        ''' of typed input and output parameters.
        ''' </summary>
        Public Function Execute() As Boolean
            Dim da As New SqlClient.SqlDataAdapter
            Dim cmd As New SqlClient.SqlCommand
            Dim conn As New SqlConnection

            'Pulisco il dataset
            Me._dataset.ListiniOut.Clear()

            ' Table mode sends all criterion rows in one call, and the procedure's result set
            ' becomes ListiniOut.
            If _executioMode = ExecutionType.Table Then 'Esecuzione in tabella
                ' With no criteria the information message is shown and False is returned, after
                ' ListiniOut has already been emptied.
                If Me._dataset.ListiniIn.Count = 0 Then
                    MsgBox.Information(Nothing, Shortcut.Traduci("Informazioni di input non impostate correttamente."))
                    Return False
                End If
                ' The separator has to be chosen before flattening, because it is written between
                ' every value and sent alongside so the procedure can split the string.
                Dim separator As Char = Me.GetValidSeparator(Me._dataset.ListiniIn)
                Dim stringaValori As String = Me.GetListFromTable(Me._dataset.ListiniIn, separator)

                'Preparo il command da inviare alla stored
                conn.ConnectionString = If(Me._database.ConnectionType = FdDatabase.ConnectionTypes.SqlClient, Me._database.ConnectionString, Me._database.ConnectionString.Substring(Me._database.ConnectionString.IndexOf(";") + 1))
                ' The connection string set just above drops everything up to and including the
                ' first semicolon of the database connection string. Without a semicolon IndexOf
                ' gives -1 and the whole string is used. A SqlClient database (FdDatabase opens SQL
                ' Server's OLE DB strings so) has no Provider part left: its string is used whole.
                cmd.CommandText = "dbo.ListinoGlobaleDaQuery"
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Connection = conn

                'Aggiungo i parametri della stored procedure
                cmd.Parameters.Add(New SqlClient.SqlParameter("@RETURN_VALUE", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.ReturnValue, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, Nothing))
                ' NText carries the whole batch, whatever the number of rows.
                cmd.Parameters.Add(New SqlClient.SqlParameter("@StringaValori", SqlDbType.NText))
                cmd.Parameters.Add(New SqlClient.SqlParameter("@Separatore", SqlDbType.VarChar, 1))

                da.SelectCommand = cmd
                Try
                    ' The values are set inside the Try, so an error while filling surfaces as a
                    ' message and False.
                    da.SelectCommand.Parameters("@StringaValori").Value = stringaValori
                    da.SelectCommand.Parameters("@Separatore").Value = separator
                    ' Fill opens the closed connection, reads the result set into ListiniOut
                    ' matching columns by name, and closes the connection again.
                    da.Fill(Me._dataset.ListiniOut)
                Catch ex As Exception
                    MsgBox.Error(Nothing, ex.Message, False)
                    Return False
                End Try
            ElseIf _executioMode = ExecutionType.Selection Then

            ElseIf _executioMode = ExecutionType.SingleRecord Then 'Esecuzione singolo record
                ' Same empty-input guard as the batch path. Here only row 0 is used later, and any
                ' further rows are ignored.
                If Me._dataset.ListiniIn.Count = 0 Then
                    MsgBox.Information(Nothing, Shortcut.Traduci("Informazioni di input non impostate correttamente."))
                    Return False
                End If
                'Preparo il command da inviare alla stored
                conn.ConnectionString = If(Me._database.ConnectionType = FdDatabase.ConnectionTypes.SqlClient, Me._database.ConnectionString, Me._database.ConnectionString.Substring(Me._database.ConnectionString.IndexOf(";") + 1))
                ' The single-record procedure returns its figures through output parameters,
                ' declared below in four groups: LI, PE, GR and OF.
                cmd.CommandText = "dbo.ListinoGlobale"
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Connection = conn

                'Aggiungo i parametri della stored procedure
                'Parametro return value
                cmd.Parameters.Add(New SqlClient.SqlParameter("@RETURN_VALUE", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.ReturnValue, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, Nothing))

                'Parametri di input --
                cmd.Parameters.Add(New SqlClient.SqlParameter("@ListinoStandard", SqlDbType.Int))
                ' The inputs mirror the ListiniIn columns one for one, including the two group
                ' roots resolved in AddSearchCriteria.
                cmd.Parameters.Add(New SqlClient.SqlParameter("@ListinoPersonalizzato", SqlDbType.Int))
                cmd.Parameters.Add(New SqlClient.SqlParameter("@Cliente", SqlDbType.Int))
                cmd.Parameters.Add(New SqlClient.SqlParameter("@Contatto", SqlDbType.Int))
                cmd.Parameters.Add(New SqlClient.SqlParameter("@IDRadiceCliente", SqlDbType.Int))
                cmd.Parameters.Add(New SqlClient.SqlParameter("@IDRadiceArticolo", SqlDbType.Int))
                cmd.Parameters.Add(New SqlClient.SqlParameter("@Produttore", SqlDbType.VarChar))
                cmd.Parameters.Add(New SqlClient.SqlParameter("@Articolo", SqlDbType.VarChar))
                cmd.Parameters.Add(New SqlClient.SqlParameter("@FasciaPrezzo", SqlDbType.Decimal))
                cmd.Parameters.Add(New SqlClient.SqlParameter("@Quantita", SqlDbType.Decimal))
                cmd.Parameters.Add(New SqlClient.SqlParameter("@DataAttuale", SqlDbType.DateTime))

                ' Parametri di output ListinoStandard  --
                cmd.Parameters.Add(New SqlClient.SqlParameter("@LI_Prezzo", SqlDbType.Decimal))
                cmd.Parameters("@LI_Prezzo").Direction = ParameterDirection.Output
                cmd.Parameters("@LI_Prezzo").Precision = CType(18, Byte)
                cmd.Parameters("@LI_Prezzo").Scale = CType(5, Byte)
                cmd.Parameters.Add(New SqlClient.SqlParameter("@LI_DataDaPrezzo", SqlDbType.DateTime))
                cmd.Parameters("@LI_DataDaPrezzo").Direction = ParameterDirection.Output
                cmd.Parameters.Add(New SqlClient.SqlParameter("@LI_DataAPrezzo", SqlDbType.DateTime))
                cmd.Parameters("@LI_DataAPrezzo").Direction = ParameterDirection.Output
                cmd.Parameters.Add(New SqlClient.SqlParameter("@LI_Sconto1", SqlDbType.Decimal))
                cmd.Parameters("@LI_Sconto1").Direction = ParameterDirection.Output
                cmd.Parameters("@LI_Sconto1").Precision = CType(18, Byte)
                cmd.Parameters("@LI_Sconto1").Scale = CType(5, Byte)
                cmd.Parameters.Add(New SqlClient.SqlParameter("@LI_Sconto2", SqlDbType.Decimal))
                cmd.Parameters("@LI_Sconto2").Direction = ParameterDirection.Output
                cmd.Parameters("@LI_Sconto2").Precision = CType(18, Byte)
                cmd.Parameters("@LI_Sconto2").Scale = CType(5, Byte)
                cmd.Parameters.Add(New SqlClient.SqlParameter("@LI_Sconto3", SqlDbType.Decimal))
                cmd.Parameters("@LI_Sconto3").Direction = ParameterDirection.Output
                cmd.Parameters("@LI_Sconto3").Precision = CType(18, Byte)
                cmd.Parameters("@LI_Sconto3").Scale = CType(5, Byte)
                cmd.Parameters.Add(New SqlClient.SqlParameter("@LI_Sconto4", SqlDbType.Decimal))
                cmd.Parameters("@LI_Sconto4").Direction = ParameterDirection.Output
                cmd.Parameters("@LI_Sconto4").Precision = CType(18, Byte)
                cmd.Parameters("@LI_Sconto4").Scale = CType(5, Byte)
                cmd.Parameters.Add(New SqlClient.SqlParameter("@LI_Sconto5", SqlDbType.Decimal))
                cmd.Parameters("@LI_Sconto5").Direction = ParameterDirection.Output
                cmd.Parameters("@LI_Sconto5").Precision = CType(18, Byte)
                cmd.Parameters("@LI_Sconto5").Scale = CType(5, Byte)
                cmd.Parameters.Add(New SqlClient.SqlParameter("@LI_MolPrezzo", SqlDbType.Int))
                cmd.Parameters("@LI_MolPrezzo").Direction = ParameterDirection.Output
                cmd.Parameters.Add(New SqlClient.SqlParameter("@LI_DivQuantita", SqlDbType.Int))
                cmd.Parameters("@LI_DivQuantita").Direction = ParameterDirection.Output
                cmd.Parameters.Add(New SqlClient.SqlParameter("@LI_Provvigione", SqlDbType.Decimal))
                cmd.Parameters("@LI_Provvigione").Direction = ParameterDirection.Output
                cmd.Parameters("@LI_Provvigione").Precision = CType(18, Byte)
                cmd.Parameters("@LI_Provvigione").Scale = CType(5, Byte)

                ' Parametri di output ListinoPersonalizzato  --
                cmd.Parameters.Add(New SqlClient.SqlParameter("@PE_Prezzo", SqlDbType.Decimal))
                cmd.Parameters("@PE_Prezzo").Direction = ParameterDirection.Output
                cmd.Parameters("@PE_Prezzo").Precision = CType(18, Byte)
                cmd.Parameters("@PE_Prezzo").Scale = CType(5, Byte)
                cmd.Parameters.Add(New SqlClient.SqlParameter("@PE_DataDaPrezzo", SqlDbType.DateTime))
                cmd.Parameters("@PE_DataDaPrezzo").Direction = ParameterDirection.Output
                cmd.Parameters.Add(New SqlClient.SqlParameter("@PE_DataAPrezzo", SqlDbType.DateTime))
                cmd.Parameters("@PE_DataAPrezzo").Direction = ParameterDirection.Output
                cmd.Parameters.Add(New SqlClient.SqlParameter("@PE_Sconto1", SqlDbType.Decimal))
                cmd.Parameters("@PE_Sconto1").Direction = ParameterDirection.Output
                cmd.Parameters("@PE_Sconto1").Precision = CType(18, Byte)
                cmd.Parameters("@PE_Sconto1").Scale = CType(5, Byte)
                cmd.Parameters.Add(New SqlClient.SqlParameter("@PE_Sconto2", SqlDbType.Decimal))
                cmd.Parameters("@PE_Sconto2").Direction = ParameterDirection.Output
                cmd.Parameters("@PE_Sconto2").Precision = CType(18, Byte)
                cmd.Parameters("@PE_Sconto2").Scale = CType(5, Byte)
                cmd.Parameters.Add(New SqlClient.SqlParameter("@PE_Sconto3", SqlDbType.Decimal))
                cmd.Parameters("@PE_Sconto3").Direction = ParameterDirection.Output
                cmd.Parameters("@PE_Sconto3").Precision = CType(18, Byte)
                cmd.Parameters("@PE_Sconto3").Scale = CType(5, Byte)
                cmd.Parameters.Add(New SqlClient.SqlParameter("@PE_Sconto4", SqlDbType.Decimal))
                cmd.Parameters("@PE_Sconto4").Direction = ParameterDirection.Output
                cmd.Parameters("@PE_Sconto4").Precision = CType(18, Byte)
                cmd.Parameters("@PE_Sconto4").Scale = CType(5, Byte)
                cmd.Parameters.Add(New SqlClient.SqlParameter("@PE_Sconto5", SqlDbType.Decimal))
                cmd.Parameters("@PE_Sconto5").Direction = ParameterDirection.Output
                cmd.Parameters("@PE_Sconto5").Precision = CType(18, Byte)
                cmd.Parameters("@PE_Sconto5").Scale = CType(5, Byte)
                cmd.Parameters.Add(New SqlClient.SqlParameter("@PE_MolPrezzo", SqlDbType.Int))
                cmd.Parameters("@PE_MolPrezzo").Direction = ParameterDirection.Output
                cmd.Parameters.Add(New SqlClient.SqlParameter("@PE_DivQuantita", SqlDbType.Int))
                cmd.Parameters("@PE_DivQuantita").Direction = ParameterDirection.Output
                cmd.Parameters.Add(New SqlClient.SqlParameter("@PE_Provvigione", SqlDbType.Decimal))
                cmd.Parameters("@PE_Provvigione").Direction = ParameterDirection.Output
                cmd.Parameters("@PE_Provvigione").Precision = CType(18, Byte)
                cmd.Parameters("@PE_Provvigione").Scale = CType(5, Byte)

                ' Parametri di output GruppiRif  --
                cmd.Parameters.Add(New SqlClient.SqlParameter("@GR_Sconto1", SqlDbType.Decimal))
                cmd.Parameters("@GR_Sconto1").Direction = ParameterDirection.Output
                cmd.Parameters("@GR_Sconto1").Precision = CType(18, Byte)
                cmd.Parameters("@GR_Sconto1").Scale = CType(5, Byte)
                cmd.Parameters.Add(New SqlClient.SqlParameter("@GR_Sconto2", SqlDbType.Decimal))
                cmd.Parameters("@GR_Sconto2").Direction = ParameterDirection.Output
                cmd.Parameters("@GR_Sconto2").Precision = CType(18, Byte)
                cmd.Parameters("@GR_Sconto2").Scale = CType(5, Byte)
                cmd.Parameters.Add(New SqlClient.SqlParameter("@GR_Sconto3", SqlDbType.Decimal))
                cmd.Parameters("@GR_Sconto3").Direction = ParameterDirection.Output
                cmd.Parameters("@GR_Sconto3").Precision = CType(18, Byte)
                cmd.Parameters("@GR_Sconto3").Scale = CType(5, Byte)
                cmd.Parameters.Add(New SqlClient.SqlParameter("@GR_MolPrezzo", SqlDbType.Int))
                cmd.Parameters("@GR_MolPrezzo").Direction = ParameterDirection.Output
                cmd.Parameters.Add(New SqlClient.SqlParameter("@GR_DivQuantita", SqlDbType.Int))
                cmd.Parameters("@GR_DivQuantita").Direction = ParameterDirection.Output
                cmd.Parameters.Add(New SqlClient.SqlParameter("@GR_Provvigione", SqlDbType.Decimal))
                cmd.Parameters("@GR_Provvigione").Direction = ParameterDirection.Output
                cmd.Parameters("@GR_Provvigione").Precision = CType(18, Byte)
                cmd.Parameters("@GR_Provvigione").Scale = CType(5, Byte)
                cmd.Parameters.Add(New SqlClient.SqlParameter("@GR_ScontiComplementari", SqlDbType.Bit))
                cmd.Parameters("@GR_ScontiComplementari").Direction = ParameterDirection.Output

                ' Parametri di output Offerte  --
                cmd.Parameters.Add(New SqlClient.SqlParameter("@OF_Prezzo", SqlDbType.Decimal))
                cmd.Parameters("@OF_Prezzo").Direction = ParameterDirection.Output
                cmd.Parameters("@OF_Prezzo").Precision = CType(18, Byte)
                cmd.Parameters("@OF_Prezzo").Scale = CType(5, Byte)
                cmd.Parameters.Add(New SqlClient.SqlParameter("@OF_DataDaPrezzo", SqlDbType.DateTime))
                cmd.Parameters("@OF_DataDaPrezzo").Direction = ParameterDirection.Output
                cmd.Parameters.Add(New SqlClient.SqlParameter("@OF_DataAPrezzo", SqlDbType.DateTime))
                cmd.Parameters("@OF_DataAPrezzo").Direction = ParameterDirection.Output
                cmd.Parameters.Add(New SqlClient.SqlParameter("@OF_Sconto1", SqlDbType.Decimal))
                cmd.Parameters("@OF_Sconto1").Direction = ParameterDirection.Output
                cmd.Parameters("@OF_Sconto1").Precision = CType(18, Byte)
                cmd.Parameters("@OF_Sconto1").Scale = CType(5, Byte)
                cmd.Parameters.Add(New SqlClient.SqlParameter("@OF_Sconto2", SqlDbType.Decimal))
                cmd.Parameters("@OF_Sconto2").Direction = ParameterDirection.Output
                cmd.Parameters("@OF_Sconto2").Precision = CType(18, Byte)
                cmd.Parameters("@OF_Sconto2").Scale = CType(5, Byte)
                cmd.Parameters.Add(New SqlClient.SqlParameter("@OF_Sconto3", SqlDbType.Decimal))
                cmd.Parameters("@OF_Sconto3").Direction = ParameterDirection.Output
                cmd.Parameters("@OF_Sconto3").Precision = CType(18, Byte)
                cmd.Parameters("@OF_Sconto3").Scale = CType(5, Byte)
                cmd.Parameters.Add(New SqlClient.SqlParameter("@OF_MolPrezzo", SqlDbType.Int))
                cmd.Parameters("@OF_MolPrezzo").Direction = ParameterDirection.Output
                cmd.Parameters.Add(New SqlClient.SqlParameter("@OF_DivQuantita", SqlDbType.Int))
                cmd.Parameters("@OF_DivQuantita").Direction = ParameterDirection.Output
                cmd.Parameters.Add(New SqlClient.SqlParameter("@OF_Provvigione", SqlDbType.Decimal))
                cmd.Parameters("@OF_Provvigione").Direction = ParameterDirection.Output
                cmd.Parameters("@OF_Provvigione").Precision = CType(18, Byte)
                cmd.Parameters("@OF_Provvigione").Scale = CType(5, Byte)
                cmd.Parameters.Add(New SqlClient.SqlParameter("@OF_ScontiComplementari", SqlDbType.Bit))
                cmd.Parameters("@OF_ScontiComplementari").Direction = ParameterDirection.Output

                da.SelectCommand = cmd
                Try
                    ' All inputs come from the first criterion row only.
                    da.SelectCommand.Parameters("@ListinoStandard").Value = Me._dataset.ListiniIn(0).ListinoStandard
                    da.SelectCommand.Parameters("@ListinoPersonalizzato").Value = Me._dataset.ListiniIn(0).ListinoPersonalizzato
                    da.SelectCommand.Parameters("@Cliente").Value = Me._dataset.ListiniIn(0).Cliente
                    da.SelectCommand.Parameters("@Contatto").Value = Me._dataset.ListiniIn(0).Contatto
                    da.SelectCommand.Parameters("@IDRadiceCliente").Value = Me._dataset.ListiniIn(0).IDRadiceCliente
                    da.SelectCommand.Parameters("@IDRadiceArticolo").Value = Me._dataset.ListiniIn(0).IDRadiceArticolo
                    da.SelectCommand.Parameters("@Produttore").Value = Me._dataset.ListiniIn(0).Produttore
                    da.SelectCommand.Parameters("@Articolo").Value = Me._dataset.ListiniIn(0).Articolo
                    da.SelectCommand.Parameters("@FasciaPrezzo").Value = Me._dataset.ListiniIn(0).FasciaPrezzo
                    da.SelectCommand.Parameters("@Quantita").Value = Me._dataset.ListiniIn(0).Quantita
                    da.SelectCommand.Parameters("@DataAttuale").Value = Me._dataset.ListiniIn(0).DataAttuale

                    ' The output parameters are read after Fill because they hold their values
                    ' only once Fill has finished reading and closed the result reader.
                    da.Fill(Me._dataset.ListiniOut)

                    Dim rPrezzo As StoredProceduresSchema.ListiniOutRow
                    ' A detached row is built, and the inputs are copied onto it, so the result
                    ' carries the criteria it answers.
                    rPrezzo = Me._dataset.ListiniOut.NewListiniOutRow()
                    rPrezzo.Articolo = Me._dataset.ListiniIn(0).Articolo
                    rPrezzo.Cliente = Me._dataset.ListiniIn(0).Cliente
                    rPrezzo.Contatto = Me._dataset.ListiniIn(0).Contatto
                    rPrezzo.IDRadiceCliente = Me._dataset.ListiniIn(0).IDRadiceCliente
                    rPrezzo.IDRadiceArticolo = Me._dataset.ListiniIn(0).IDRadiceArticolo
                    rPrezzo.DataAttuale = Me._dataset.ListiniIn(0).DataAttuale
                    rPrezzo.FasciaPrezzo = Me._dataset.ListiniIn(0).FasciaPrezzo
                    rPrezzo.ListinoStandard = Me._dataset.ListiniIn(0).ListinoStandard
                    rPrezzo.ListinoPersonalizzato = Me._dataset.ListiniIn(0).ListinoPersonalizzato
                    rPrezzo.Produttore = Me._dataset.ListiniIn(0).Produttore
                    rPrezzo.Quantita = Me._dataset.ListiniIn(0).Quantita

                    ' CDec, CInt and CBool throw on DBNull, so a NULL in any non-date output ends
                    ' in the Catch. The result is a message and False, with no row added.
                    rPrezzo.LI_Prezzo = CDec(cmd.Parameters("@LI_Prezzo").Value)
                    rPrezzo.PE_Prezzo = CDec(cmd.Parameters("@PE_Prezzo").Value)
                    rPrezzo.OF_Prezzo = CDec(cmd.Parameters("@OF_Prezzo").Value)

                    ' Start dates may be NULL, and each one becomes a null column instead of a
                    ' cast.
                    If Not cmd.Parameters("@LI_DataDaPrezzo").Value Is DBNull.Value Then
                        rPrezzo.LI_DataDaPrezzo = CDate(cmd.Parameters("@LI_DataDaPrezzo").Value)
                    Else
                        rPrezzo.SetLI_DataDaPrezzoNull()
                    End If
                    If Not cmd.Parameters("@PE_DataDaPrezzo").Value Is DBNull.Value Then
                        rPrezzo.PE_DataDaPrezzo = CDate(cmd.Parameters("@PE_DataDaPrezzo").Value)
                    Else
                        rPrezzo.SetPE_DataDaPrezzoNull()
                    End If
                    If Not cmd.Parameters("@OF_DataDaPrezzo").Value Is DBNull.Value Then
                        rPrezzo.OF_DataDaPrezzo = CDate(cmd.Parameters("@OF_DataDaPrezzo").Value)
                    Else
                        rPrezzo.SetOF_DataDaPrezzoNull()
                    End If

                    ' The same NULL handling applies to the end dates.
                    If Not cmd.Parameters("@LI_DataaPrezzo").Value Is DBNull.Value Then
                        rPrezzo.LI_DataAPrezzo = CDate(cmd.Parameters("@LI_DataaPrezzo").Value)
                    Else
                        rPrezzo.SetLI_DataAPrezzoNull()
                    End If
                    If Not cmd.Parameters("@PE_DataaPrezzo").Value Is DBNull.Value Then
                        rPrezzo.PE_DataAPrezzo = CDate(cmd.Parameters("@PE_DataaPrezzo").Value)
                    Else
                        rPrezzo.SetPE_DataAPrezzoNull()
                    End If
                    If Not cmd.Parameters("@OF_DataaPrezzo").Value Is DBNull.Value Then
                        rPrezzo.OF_DataAPrezzo = CDate(cmd.Parameters("@OF_DataAPrezzo").Value)
                    Else
                        rPrezzo.SetOF_DataAPrezzoNull()
                    End If

                    ' The LI, PE, GR and OF groups each return their own multiplier, divisor and
                    ' commission, copied as they come.
                    rPrezzo.LI_MolPrezzo = CInt(cmd.Parameters("@LI_MolPrezzo").Value)
                    rPrezzo.PE_MolPrezzo = CInt(cmd.Parameters("@PE_MolPrezzo").Value)
                    rPrezzo.GR_MolPrezzo = CInt(cmd.Parameters("@GR_MolPrezzo").Value)
                    rPrezzo.OF_MolPrezzo = CInt(cmd.Parameters("@OF_MolPrezzo").Value)

                    rPrezzo.LI_DivQuantita = CInt(cmd.Parameters("@LI_DivQuantita").Value)
                    rPrezzo.PE_DivQuantita = CInt(cmd.Parameters("@PE_DivQuantita").Value)
                    rPrezzo.GR_DivQuantita = CInt(cmd.Parameters("@GR_DivQuantita").Value)
                    rPrezzo.OF_DivQuantita = CInt(cmd.Parameters("@OF_DivQuantita").Value)

                    rPrezzo.LI_Provvigione = CDec(cmd.Parameters("@LI_Provvigione").Value)
                    rPrezzo.PE_Provvigione = CDec(cmd.Parameters("@PE_Provvigione").Value)
                    rPrezzo.GR_Provvigione = CDec(cmd.Parameters("@GR_Provvigione").Value)
                    rPrezzo.OF_Provvigione = CDec(cmd.Parameters("@OF_Provvigione").Value)

                    rPrezzo.LI_Sconto1 = CDec(cmd.Parameters("@LI_Sconto1").Value)
                    rPrezzo.LI_Sconto2 = CDec(cmd.Parameters("@LI_Sconto2").Value)
                    rPrezzo.LI_Sconto3 = CDec(cmd.Parameters("@LI_Sconto3").Value)
                    rPrezzo.LI_Sconto4 = CDec(cmd.Parameters("@LI_Sconto4").Value)
                    rPrezzo.LI_Sconto5 = CDec(cmd.Parameters("@LI_Sconto5").Value)

                    rPrezzo.PE_Sconto1 = CDec(cmd.Parameters("@PE_Sconto1").Value)
                    rPrezzo.PE_Sconto2 = CDec(cmd.Parameters("@PE_Sconto2").Value)
                    rPrezzo.PE_Sconto3 = CDec(cmd.Parameters("@PE_Sconto3").Value)
                    rPrezzo.PE_Sconto4 = CDec(cmd.Parameters("@PE_Sconto4").Value)
                    rPrezzo.PE_Sconto5 = CDec(cmd.Parameters("@PE_Sconto5").Value)

                    ' Only the three GR and three OF discounts exist, matching the parameters
                    ' declared for those groups.
                    rPrezzo.GR_Sconto1 = CDec(cmd.Parameters("@GR_Sconto1").Value)
                    rPrezzo.GR_Sconto2 = CDec(cmd.Parameters("@GR_Sconto2").Value)
                    rPrezzo.GR_Sconto3 = CDec(cmd.Parameters("@GR_Sconto3").Value)

                    rPrezzo.OF_Sconto1 = CDec(cmd.Parameters("@OF_Sconto1").Value)
                    rPrezzo.OF_Sconto2 = CDec(cmd.Parameters("@OF_Sconto2").Value)
                    rPrezzo.OF_Sconto3 = CDec(cmd.Parameters("@OF_Sconto3").Value)

                    ' The bit outputs become Booleans, and NULL throws here like the other casts.
                    rPrezzo.GR_ScontiComplementari = CBool(cmd.Parameters("@GR_ScontiComplementari").Value)
                    rPrezzo.OF_ScontiComplementari = CBool(cmd.Parameters("@OF_ScontiComplementari").Value)

                    ' The composed row is appended after any rows Fill loaded from a result set.
                    Me._dataset.ListiniOut.AddListiniOutRow(rPrezzo)
                Catch ex As Exception
                    MsgBox.Error(Nothing, ex.Message, False)
                    Return False
                End Try

            End If

            ' Reached after a procedure call without an exception, or when the mode matches no
            ' branch that sends a command.
            Return True
        End Function

#End Region

#Region " ---- CLEAR ---- "
        ''' <summary>
        ''' Empties every table of the dataset, criteria included, so the next batch starts with no
        ''' leftover rows.
        ''' </summary>
        Public Sub Clear()
            Me._dataset.Clear()
        End Sub
#End Region

#Region " ---- FUNZIONI LISTINO COMMERCE ---- "

#Region " - Sconti Prezzo - "

        ''' <summary>
        ''' Applies the standard list discounts LI_Sconto1 to LI_Sconto5 one after another, each to
        ''' the price already reduced by the ones before. Only discounts that are switched on count,
        ''' and they must be switched on as an unbroken run starting at the first.
        ''' </summary>
        Public Shared Function GetPrezzoNetto( _
            ByVal row As StoredProceduresSchema.ListiniOutRow, _
            ByVal hasSconto1 As Boolean, _
            ByVal hasSconto2 As Boolean, _
            ByVal hasSconto3 As Boolean, _
            ByVal hasSconto4 As Boolean, _
            ByVal hasSconto5 As Boolean, _
            Optional ByVal decimalDigits As Integer = 5, _
            Optional ByVal round As Decimal = 0.5D) As Decimal

            Dim errore As Boolean = False
            Dim newSconto As Decimal
            ' Only the LI figures are used, and the PE, GR and OF values in the row do not enter
            ' the result.
            Dim valueNetto As Decimal = row.LI_Prezzo
            ' Builds 10 to the power decimalDigits from a padded string: 5 gives "100000", and 2
            ' gives 100.
            Dim movePoint As Decimal = CType("1".PadRight(decimalDigits + 1, "0"c), Decimal)

            If hasSconto1 Then
                ' Each discount is scaled up by movePoint, has round added, is floored and is
                ' scaled back, so it is rounded to decimalDigits places. With round 0.5 and a
                ' positive amount this rounds half up. Example with 2 digits: price 10 and 12.345%
                ' give 123.45 + 0.5 = 123.95, floored to 123, which is 1.23, so the price becomes
                ' 8.77.
                newSconto = ((valueNetto * row.LI_Sconto1 * movePoint) / 100) + round
                newSconto = Math.Floor(newSconto) / movePoint
                valueNetto -= newSconto

                If hasSconto2 Then
                    ' The second discount works on the reduced price: 10% of 8.77 gives 87.7 + 0.5
                    ' = 88.2, floored to 88, which is 0.88, so the price becomes 7.89.
                    newSconto = ((valueNetto * row.LI_Sconto2 * movePoint) / 100) + round
                    newSconto = Math.Floor(newSconto) / movePoint
                    valueNetto -= newSconto

                    If hasSconto3 Then
                        newSconto = ((valueNetto * row.LI_Sconto3 * movePoint) / 100) + round
                        newSconto = Math.Floor(newSconto) / movePoint
                        valueNetto -= newSconto

                        If hasSconto4 Then
                            newSconto = ((valueNetto * row.LI_Sconto4 * movePoint) / 100) + round
                            newSconto = Math.Floor(newSconto) / movePoint
                            valueNetto -= newSconto

                            If hasSconto5 Then
                                newSconto = ((valueNetto * row.LI_Sconto5 * movePoint) / 100) + round
                                newSconto = Math.Floor(newSconto) / movePoint
                                valueNetto -= newSconto
                            End If

                        ElseIf hasSconto5 Then
                            ' A later discount was switched on without the ones before it. Each
                            ' branch of this kind only sets the flag, so the discounts already
                            ' applied stand and the rest are skipped.
                            errore = True
                        End If

                    ElseIf hasSconto4 Or hasSconto5 Then
                        errore = True
                    End If

                ElseIf hasSconto3 Or hasSconto4 Or hasSconto5 Then
                    errore = True
                End If

            ElseIf hasSconto2 Or hasSconto3 Or hasSconto4 Or hasSconto5 Then
                ' When the first discount is off but a later one is on, nothing is deducted and
                ' the flag is set.
                errore = True
            End If

            ' The message is shown, but the function still returns a price rather than failing.
            If errore Then
                'Mostro un messaggio di errore perchè non si possono applicare gli sconti senza applicare prima quelli precedenti.
                MsgBox.Error(Nothing, "Chiamata del calcolo sconti errata ( l'applicazione degli sconti non è in cascata )", "Classe" & Shortcut.TraApici("FunzioniListino", "'", "'", True) & " funzione" & Shortcut.TraApici("PrezzoNetto", "'", "'", True), True)
            End If

            ' This is the list price less the leading run of enabled discounts. With every flag
            ' off it is LI_Prezzo unchanged.
            Return valueNetto

        End Function

#End Region

#End Region

    End Class
End Namespace
