Imports System.Data.SqlClient
Imports VellelioCommerce.DB
Imports Xunit

''' <summary>
''' dbo.ListinoGlobale and dbo.ListinoGlobaleDaQuery called as 002 StoredProcedures/Listino.Execute
''' calls them (raw SqlClient on the FdDatabase's connection string less its first part).
''' </summary>
Public Class ListinoProceduresTests

    ''' <summary>
    ''' These are the eleven input parameter names, in the order the first test's value and type
    ''' arrays follow. Eleven inputs plus the 39 outputs of Uscite give 11 + 39 = 50, the column
    ''' count the second test checks.
    ''' </summary>
    Private Shared ReadOnly Ingressi As String() = {"ListinoStandard", "ListinoPersonalizzato", "Cliente", "Contatto", "IDRadiceCliente",
        "IDRadiceArticolo", "Produttore", "Articolo", "FasciaPrezzo", "Quantita", "DataAttuale"}

    ''' <summary>The OUTPUT parameters of ListinoGlobale with the SqlDbType Listino.Execute gives them.</summary>
    Private Shared Function Uscite() As List(Of KeyValuePair(Of String, SqlDbType))
        Dim result As New List(Of KeyValuePair(Of String, SqlDbType))
        ' Outputs are added prefix by prefix in this fixed order. LI_ and PE_ give 3 + 5 + 3 = 11
        ' parameters each, GR_ gives 3 + 3 + 1 = 7 and OF_ gives 3 + 3 + 3 + 1 = 10, making 39 in
        ' all.
        For Each prefisso In New String() {"LI_", "PE_", "GR_", "OF_"}
            ' GR_ alone has no price or validity dates.
            If prefisso <> "GR_" Then
                result.Add(New KeyValuePair(Of String, SqlDbType)(prefisso & "Prezzo", SqlDbType.Decimal))
                result.Add(New KeyValuePair(Of String, SqlDbType)(prefisso & "DataDaPrezzo", SqlDbType.DateTime))
                result.Add(New KeyValuePair(Of String, SqlDbType)(prefisso & "DataAPrezzo", SqlDbType.DateTime))
            End If
            ' LI_ and PE_ get five discounts each, while GR_ and OF_ get three.
            For i = 1 To If(prefisso = "LI_" OrElse prefisso = "PE_", 5, 3)
                result.Add(New KeyValuePair(Of String, SqlDbType)(prefisso & "Sconto" & i, SqlDbType.Decimal))
            Next
            result.Add(New KeyValuePair(Of String, SqlDbType)(prefisso & "MolPrezzo", SqlDbType.Int))
            result.Add(New KeyValuePair(Of String, SqlDbType)(prefisso & "DivQuantita", SqlDbType.Int))
            result.Add(New KeyValuePair(Of String, SqlDbType)(prefisso & "Provvigione", SqlDbType.Decimal))
            ' Only GR_ and OF_ carry the ScontiComplementari bit.
            If prefisso = "GR_" OrElse prefisso = "OF_" Then result.Add(New KeyValuePair(Of String, SqlDbType)(prefisso & "ScontiComplementari", SqlDbType.Bit))
        Next
        Return result
    End Function

    ''' <summary>
    ''' The database wrapper is opened only to obtain its connection string.
    ''' </summary>
    Private Shared Function Connessione() As SqlConnection
        Dim db As New AdDBVellelioCommerce
        db.InitializeWithConnectionString(StandIn.ConnectionString("VellelioCommerce"))
        Dim cs = db.Database.ConnectionString
        ' Everything after the first semicolon is kept. With no semicolon, IndexOf gives -1 and
        ' Substring(0) keeps the whole string.
        Return New SqlConnection(cs.Substring(cs.IndexOf(";") + 1))
    End Function

    Private Shared Sub Esegui(ByVal conn As SqlConnection, ByVal sql As String, ByVal ParamArray valori() As Object)
        Using cmd As New SqlCommand(sql, conn)
            For i = 0 To valori.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valori(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Article a of producer p: in list l two validity periods, in list l + 1 one price; the customer
    ''' k, contact 0, is in group k under root k, the article in group k + 1 under root k + 1, with a
    ''' group condition for quantities from 0 and one from 10.
    ''' </summary>
    Private Shared Sub Prezzi(ByVal conn As SqlConnection, ByVal l As Integer, ByVal p As String, ByVal a As String)
        ' Listino, Produttore, Articolo, the dates, the price, the first two discounts and the
        ' commission vary. Sconto3 to Sconto5 are fixed at 0, and the multiplier and divisor at 1.
        Const Riga As String = "INSERT INTO ListiniDettaglio (Listino, Produttore, Articolo, DataDaPrezzo, DataAPrezzo, Prezzo, Sconto1, Sconto2, Sconto3, Sconto4, Sconto5, MolPrezzo, DivQuantita, Provvigione) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, 0, 0, 0, 1, 1, @p8)"
        ' List l has 2023 at 90 with no discount, and 2024 at 100 less 10 and 5 with commission 3.
        ' List l + 1 has only a 2024 price, at 80.
        Esegui(conn, Riga, l, p, a, New Date(2023, 1, 1), New Date(2023, 12, 31), 90D, 0D, 0D, 2D)
        Esegui(conn, Riga, l, p, a, New Date(2024, 1, 1), New Date(2024, 12, 31), 100D, 10D, 5D, 3D)
        Esegui(conn, Riga, l + 1, p, a, New Date(2024, 1, 1), New Date(2024, 12, 31), 80D, 0D, 0D, 1D)
        ' The customer and article groups reuse l and l + 1 as IDs and roots. The caller therefore
        ' passes l as IDRadiceCliente and l + 1 as IDRadiceArticolo.
        Esegui(conn, "INSERT INTO ClientiInsiemiStrutture (ID, IDPadre, IDRadice, Progressivo, Descrizione, Livello) VALUES (@p0, 0, @p0, 1, N'Clienti', 1)", l)
        Esegui(conn, "INSERT INTO Clienti_ClientiInsiemiStrutture (ID, Cliente, Contatto) VALUES (@p0, @p0, 0)", l)
        Esegui(conn, "INSERT INTO ArticoliInsiemiStrutture (ID, IDPadre, IDRadice, Progressivo, Descrizione, Livello) VALUES (@p0, 0, @p0, 1, N'Articoli', 1)", l + 1)
        Esegui(conn, "INSERT INTO Articoli_ArticoliInsiemiStrutture (ID, Produttore, Articolo) VALUES (@p0, @p1, @p2)", l + 1, p, a)
        Const Condizione As String = "INSERT INTO Condizioni_ClientiInsiemi_ArticoliInsiemi (IDCliente, IDArticolo, FasciaQuantita, Dal, Al, Descrizione, Sconto1, Sconto2, Sconto3, MolPrezzo, DivQuantita, Provvigione, ScontiComplementari) VALUES (@p0, @p1, @p2, @p3, @p4, N'Gruppi', @p5, 0, 0, 1, 1, 0, 1)"
        ' Both conditions cover 2024 between customer group l and article group l + 1. Band 0
        ' gives Sconto1 4 and band 10 gives 6.
        Esegui(conn, Condizione, l, l + 1, 0D, New Date(2024, 1, 1), New Date(2024, 12, 31), 4D)
        Esegui(conn, Condizione, l, l + 1, 10D, New Date(2024, 1, 1), New Date(2024, 12, 31), 6D)
    End Sub

    <Fact>
    Public Sub ListinoGlobaleGivesThePriceValidOnTheDateTheGroupConditionOfTheQuantityAndMinusOneWhereNoPriceIs()
        ' l, l + 1 and l + 2 serve as list, group and root keys, keeping this test's rows apart
        ' from those of other runs.
        Dim l = StandIn.NewKey()
        Using conn = Connessione()
            conn.Open()
            Prezzi(conn, l, "P" & l, "A")

            ' Listino.Execute, ExecutionType.SingleRecord
            Dim cmd As New SqlCommand("dbo.ListinoGlobale", conn) With {.CommandType = CommandType.StoredProcedure}
            cmd.Parameters.Add(New SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, False, 0, 0, "", DataRowVersion.Current, Nothing))
            ' The values follow Ingressi: standard list l and customer list l + 2, which has no
            ' prices. Then come customer l with contact 0, root l, article root l + 1, producer
            ' "P" & l and article "A". Last are band 0, quantity 12 and the date 5 March 2024.
            Dim valori As Object() = {l, l + 2, l, 0, l, l + 1, "P" & l, "A", 0D, 12D, New Date(2024, 3, 5)}
            Dim tipi As SqlDbType() = {SqlDbType.Int, SqlDbType.Int, SqlDbType.Int, SqlDbType.Int, SqlDbType.Int, SqlDbType.Int,
                SqlDbType.VarChar, SqlDbType.VarChar, SqlDbType.Decimal, SqlDbType.Decimal, SqlDbType.DateTime}
            For i = 0 To Ingressi.Length - 1
                cmd.Parameters.Add(New SqlParameter("@" & Ingressi(i), tipi(i))).Value = valori(i)
            Next
            For Each u In Uscite()
                Dim parametro = cmd.Parameters.Add(New SqlParameter("@" & u.Key, u.Value))
                parametro.Direction = ParameterDirection.Output
                If u.Value = SqlDbType.Decimal Then
                    ' Every decimal output gets precision 18 and scale 5, while Int, DateTime and
                    ' Bit outputs keep their defaults.
                    parametro.Precision = 18
                    parametro.Scale = 5
                End If
            Next
            Dim risultato As New DataTable
            ' Fill runs the procedure and closes its reader. The output and return values are read
            ' from the parameters only after that.
            Call New SqlDataAdapter(cmd).Fill(risultato)

            Assert.Equal(0, CInt(cmd.Parameters("@RETURN_VALUE").Value))
            ' 5 March 2024 falls in list l's second period. So price 100, discounts 10 and 5,
            ' commission 3 and start date 1 January 2024 all come from that row, not the 2023 one
            ' at 90.
            Assert.Equal(100D, CDec(cmd.Parameters("@LI_Prezzo").Value))
            Assert.Equal(New Date(2024, 1, 1), CDate(cmd.Parameters("@LI_DataDaPrezzo").Value))
            Assert.Equal(10D, CDec(cmd.Parameters("@LI_Sconto1").Value))
            Assert.Equal(5D, CDec(cmd.Parameters("@LI_Sconto2").Value))
            Assert.Equal(3D, CDec(cmd.Parameters("@LI_Provvigione").Value))
            ' No price in the customer's list l + 2: -1, the dates NULL (CalcoloListino.GetValues, Listino.Execute).
            Assert.Equal(-1D, CDec(cmd.Parameters("@PE_Prezzo").Value))
            Assert.Equal(-1D, CDec(cmd.Parameters("@PE_Provvigione").Value))
            Assert.Equal(DBNull.Value, cmd.Parameters("@PE_DataDaPrezzo").Value)
            ' Quantity 12: the condition of band 10.
            Assert.Equal(6D, CDec(cmd.Parameters("@GR_Sconto1").Value))
            Assert.True(CBool(cmd.Parameters("@GR_ScontiComplementari").Value))
            ' No OF_ data was inserted, so the price is -1 and the bit is false.
            Assert.Equal(-1D, CDec(cmd.Parameters("@OF_Prezzo").Value))
            Assert.False(CBool(cmd.Parameters("@OF_ScontiComplementari").Value))
        End Using
    End Sub

    <Fact>
    Public Sub ListinoGlobaleDaQueryGivesOneListiniOutRowPerInputRowInOrder()
        Dim l = StandIn.NewKey()
        Using conn = Connessione()
            conn.Open()
            Prezzi(conn, l, "P" & l, "A")

            ' Listino.GetListFromTable: every value followed by the separator, the last one dropped.
            Dim separatore As Char = Chr(128)
            Dim righe As New List(Of Object())
            ' Each row holds eleven values in Ingressi order, with the date written day-first. Row
            ' 0 asks list l for article A on 30 June 2023.
            righe.Add(New Object() {l, l + 1, 0, 0, 0, 0, "P" & l, "A", 0D, 0D, New Date(2023, 6, 30).ToString("dd/MM/yyyy")})
            ' Row 1 asks list l + 1 for article B, which has no price anywhere, with quantity 1.5
            ' on 30 June 2024.
            righe.Add(New Object() {l + 1, l + 1, 0, 0, 0, 0, "P" & l, "B", 0D, 1.5D, New Date(2024, 6, 30).ToString("dd/MM/yyyy")})
            Dim b As New System.Text.StringBuilder
            For Each riga In righe
                For Each valore In riga
                    ' Every value is followed by the separator, so the 2 × 11 values run on with
                    ' no marker between rows.
                    b.Append(valore.ToString).Append(separatore)
                Next
            Next
            ' This drops the trailing separator. It needs at least one value, since Remove(-1, 1)
            ' on an empty builder throws.
            b.Remove(b.Length - 1, 1)

            ' Listino.Execute, ExecutionType.Table
            Dim cmd As New SqlCommand("dbo.ListinoGlobaleDaQuery", conn) With {.CommandType = CommandType.StoredProcedure}
            cmd.Parameters.Add(New SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, False, 0, 0, "", DataRowVersion.Current, Nothing))
            ' The value list is sent as NText, so its length is not bound by a varchar size.
            cmd.Parameters.Add(New SqlParameter("@StringaValori", SqlDbType.NText)).Value = b.ToString
            cmd.Parameters.Add(New SqlParameter("@Separatore", SqlDbType.VarChar, 1)).Value = separatore
            Dim listiniOut As New DataTable
            Call New SqlDataAdapter(cmd).Fill(listiniOut)

            ' The procedure returns one output row per input row, in input order.
            Assert.Equal(2, listiniOut.Rows.Count)
            Assert.Equal(50, listiniOut.Columns.Count)
            Assert.Equal(l, CInt(listiniOut.Rows(0)("ListinoStandard")))
            ' Row 0's date, 30 June 2023, falls in list l's first period, so the price is 90 and
            ' the end date 31 December 2023. List l + 1 has only a 2024 price, so PE_Prezzo is -1.
            Assert.Equal(90D, CDec(listiniOut.Rows(0)("LI_Prezzo")))
            Assert.Equal(New Date(2023, 12, 31), CDate(listiniOut.Rows(0)("LI_DataAPrezzo")))
            Assert.Equal(-1D, CDec(listiniOut.Rows(0)("PE_Prezzo")))
            Assert.Equal("B", listiniOut.Rows(1)("Articolo"))
            Assert.Equal(1.5D, CDec(listiniOut.Rows(1)("Quantita")))
            ' In row 1, article B has no price rows, so the price is -1. With customer 0 and roots
            ' 0 no group condition applies, which gives GR_Sconto1 0.
            Assert.Equal(-1D, CDec(listiniOut.Rows(1)("LI_Prezzo")))
            Assert.Equal(0D, CDec(listiniOut.Rows(1)("GR_Sconto1")))
        End Using
    End Sub

End Class
