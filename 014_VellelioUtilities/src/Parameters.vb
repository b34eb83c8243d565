Imports Vellelio.Configuration
Imports Vellelio.Data

''' <summary>
''' Store of typed settings kept in a parameter table of a database (Parametri or its view
''' vwParametri in the commerce database, VellelioParametri in SelveLia and OrologioFULL): one
''' row per Categoria, Parametro, Deposito and Postazione, with the value in the column of its
''' type (ValoreBooleano, ValoreStringa, ValoreIntero, ValoreDecimale, ValoreData).
''' A program inherits this class and declares in it one nested class per category (the category
''' is the nested class name) with the parameter names, types and admitted values.
''' A value is looked up for the deposito and postazione given, then for the deposito with
''' postazione "Sistema", then for deposito -1 with "Sistema": the first row found wins.
''' </summary>
Public Class Parameters

    Public Const DepositoDefault As Integer = -1
    Public Const PostazioneDefault As String = "Sistema"

    ''' <summary>
    ''' Type of a parameter's value, that is which value column holds it. The names are also
    ''' stored as text (the placeholders of the stored SQL commands, EsecuzioneComandiSQLForm).
    ''' How the value is chosen (a list, a path, a table) is in ParameterAdmittedValuesStruct.
    ''' </summary>
    Public Enum ParameterTypes
        [String]
        [Boolean]
        [Integer]
        [Decimal]
        [DateTime]
    End Enum

    ''' <summary>
    ''' The values a parameter admits: Customizable when the user may change it, a List of
    ''' admitted texts, Printers when it names a printer, Path when it is a folder or file, or the
    ''' rows of TableName (TableColumnName, filtered by TableWhere, sorted by TableOrderBy).
    ''' </summary>
    Public Structure ParameterAdmittedValuesStruct
        Public Customizable As Boolean
        Public List As String()
        Public Printers As Boolean
        Public Path As Boolean
        Public TableName As String
        Public TableColumnName As String
        Public TableOrderBy As String
        Public TableWhere As String
    End Structure

    ''' <summary>
    ''' Reports a parameter name that a category does not declare (a programming error).
    ''' </summary>
    Public Class ErrorMessage
        Public Shared Sub Errore(ByVal parameterName As String)
            MsgBox.Error(Nothing, "Il parametro" & Shortcut.TraApici(parameterName, "'", "'", True) & "non è previsto nella sua categoria.", False)
        End Sub
    End Class

    ''' <summary>
    ''' The value of the parameter, of the given type, or Nothing when no row holds it (or its
    ''' value is NULL). With cifrato a String value is decrypted (Encryption64) with chiave, or with
    ''' the key SetStringEncrypted uses when chiave is empty.
    ''' </summary>
    ''' <param name="db">Database the table is read from; Nothing to look only in the rows of table.</param>
    ''' <param name="table">The parameter table (its TableName names the table or view to read).</param>
    Public Shared Function GetOptionalObject(ByVal db As FdDatabase, ByVal table As DataTable, ByVal categoria As String, ByVal parametro As String, _
                                             ByVal deposito As Integer, ByVal postazione As String, ByVal tipo As ParameterTypes, _
                                             Optional ByVal cifrato As Boolean = False, Optional ByVal chiave As String = "") As Object
        Dim row As DataRow = FindRow(db, table, categoria, parametro, deposito, postazione)
        If row Is Nothing Then Return Nothing
        Dim value As Object = row(ValueColumnName(tipo))
        If value Is DBNull.Value Then Return Nothing
        If cifrato AndAlso tipo = ParameterTypes.String Then
            Return Encryption64.Decrypt(CStr(value), If(chiave = "", Encryption64.ChiaveVellelio, chiave))
        End If
        Return value
    End Function

    ''' <summary>
    ''' The String value of the parameter, "" when there is none.
    ''' </summary>
    Public Shared Function GetString(ByVal db As FdDatabase, ByVal table As DataTable, ByVal categoria As String, ByVal parametro As String, ByVal deposito As Integer, ByVal postazione As String) As String
        Dim value As Object = GetOptionalObject(db, table, categoria, parametro, deposito, postazione, ParameterTypes.String)
        If value Is Nothing Then Return ""
        Return CStr(value)
    End Function

    ''' <summary>
    ''' The Integer value of the parameter, 0 when there is none.
    ''' </summary>
    Public Shared Function GetInteger(ByVal db As FdDatabase, ByVal table As DataTable, ByVal categoria As String, ByVal parametro As String, ByVal deposito As Integer, ByVal postazione As String) As Integer
        Dim value As Object = GetOptionalObject(db, table, categoria, parametro, deposito, postazione, ParameterTypes.Integer)
        If value Is Nothing Then Return 0
        Return CInt(value)
    End Function

    ''' <summary>
    ''' Writes valore encrypted (Encryption64) as the String value of the parameter for exactly
    ''' this deposito and postazione, adding the row to table when it is missing. With commit the
    ''' table is saved to db at once (DatabaseFunctions.CommitTables, which stamps the user and date
    ''' columns); otherwise the change stays in table for the caller to save.
    ''' </summary>
    Public Shared Sub SetStringEncrypted(ByVal db As FdDatabase, ByVal table As DataTable, ByVal categoria As String, ByVal parametro As String, _
                                         ByVal deposito As Integer, ByVal postazione As String, ByVal valore As String, ByVal commit As Boolean)
        Dim row As DataRow = FindRowInTable(table, categoria, parametro, deposito, postazione)
        If row Is Nothing AndAlso db IsNot Nothing Then
            Dim rows() As DataRow = ReadRows(db, table.TableName, categoria, parametro, New Integer() {deposito}, New String() {postazione})
            If rows.Length > 0 Then
                ' The stored row joins the table unchanged, so saving it updates it.
                row = table.NewRow()
                For Each column As DataColumn In rows(0).Table.Columns
                    If table.Columns.Contains(column.ColumnName) Then row(column.ColumnName) = rows(0)(column)
                Next
                table.Rows.Add(row)
                row.AcceptChanges()
            End If
        End If
        If row Is Nothing Then
            row = table.NewRow()
            row("Categoria") = categoria
            row("Parametro") = parametro
            row("Deposito") = deposito
            row("Postazione") = postazione
            table.Rows.Add(row)
        End If
        row(ValueColumnName(ParameterTypes.String)) = Encryption64.Encrypt(valore, Encryption64.ChiaveVellelio)
        If commit Then DatabaseFunctions.CommitTables(db, New DataTable() {table})
    End Sub

    Private Shared Function ValueColumnName(ByVal tipo As ParameterTypes) As String
        Select Case tipo
            Case ParameterTypes.Boolean : Return "ValoreBooleano"
            Case ParameterTypes.Integer : Return "ValoreIntero"
            Case ParameterTypes.Decimal : Return "ValoreDecimale"
            Case ParameterTypes.DateTime : Return "ValoreData"
            Case Else : Return "ValoreStringa"
        End Select
    End Function

    ''' <summary>
    ''' The row of the parameter, in the order of the lookup: (deposito, postazione), (deposito,
    ''' "Sistema"), (-1, "Sistema").
    ''' </summary>
    Private Shared Function FindRow(ByVal db As FdDatabase, ByVal table As DataTable, ByVal categoria As String, ByVal parametro As String, ByVal deposito As Integer, ByVal postazione As String) As DataRow
        Dim depositi() As Integer = {deposito, deposito, DepositoDefault}
        Dim postazioni() As String = {postazione, PostazioneDefault, PostazioneDefault}
        Dim rows() As DataRow = Nothing
        If db IsNot Nothing Then rows = ReadRows(db, table.TableName, categoria, parametro, depositi, postazioni)
        For i As Integer = 0 To depositi.Length - 1
            If db Is Nothing Then
                Dim row As DataRow = FindRowInTable(table, categoria, parametro, depositi(i), postazioni(i))
                If row IsNot Nothing Then Return row
            Else
                For Each row As DataRow In rows
                    If CInt(row("Deposito")) = depositi(i) AndAlso CStr(row("Postazione")) = postazioni(i) Then Return row
                Next
            End If
        Next
        Return Nothing
    End Function

    Private Shared Function FindRowInTable(ByVal table As DataTable, ByVal categoria As String, ByVal parametro As String, ByVal deposito As Integer, ByVal postazione As String) As DataRow
        For Each row As DataRow In table.Rows
            If row.RowState = DataRowState.Deleted Then Continue For
            If CStr(row("Categoria")) = categoria AndAlso CStr(row("Parametro")) = parametro AndAlso _
               CInt(row("Deposito")) = deposito AndAlso CStr(row("Postazione")) = postazione Then Return row
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The rows of tableName for the category and parameter whose deposito and postazione are
    ''' among those given.
    ''' </summary>
    Private Shared Function ReadRows(ByVal db As FdDatabase, ByVal tableName As String, ByVal categoria As String, ByVal parametro As String, ByVal depositi() As Integer, ByVal postazioni() As String) As DataRow()
        Dim query As New FdQuery(db)
        query.CommandText = "SELECT * FROM [" & tableName & "] WHERE Categoria = "
        query.AddParameter(categoria)
        query.CommandText &= " AND Parametro = "
        query.AddParameter(parametro)
        query.CommandText &= " AND Deposito IN ("
        For i As Integer = 0 To depositi.Length - 1
            If i > 0 Then query.CommandText &= ", "
            query.AddParameter(depositi(i))
        Next
        query.CommandText &= ") AND Postazione IN ("
        For i As Integer = 0 To postazioni.Length - 1
            If i > 0 Then query.CommandText &= ", "
            query.AddParameter(postazioni(i))
        Next
        query.CommandText &= ")"
        query.Execute()
        Dim rows(query.Table.Rows.Count - 1) As DataRow
        query.Table.Rows.CopyTo(rows, 0)
        Return rows
    End Function

End Class
