' Turns tab-separated text from the clipboard into a DataTable and shows it in the search control
' cntSearch. The button handler collects optional row filters from three text boxes, then calls
' Copia. Copia splits the text into rows and cells, names the columns and drops the filtered rows.
' It then puts the table into the shared dataset ds and points cntSearch at it. Its success flag
' is kept in ritorno.
Imports Vellelio.UI

Public Class ClipboardAsTableInSearchControlForm
    Inherits FdExtensionBaseForm

    ''' <summary>
    ''' Reused across presses: Copia empties its tables rather than creating a new dataset, so it
    ''' always holds only the latest table.
    ''' </summary>
    Public ds As DataSet
    ''' <summary>
    ''' Result of the last Copia call, False after any warning or caught exception.
    ''' </summary>
    Public ritorno As Boolean
    Private colonneVettore() As String

    Public Sub New()
    
        ' Chiamata richiesta da Progettazione Windows Form. 
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent() 
    End Sub

    Private Sub btnClipBoardInTabella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClipBoardInTabella.Click
        ' Resets the filter list to an empty array so filters from an earlier press do not carry
        ' over.
        ReDim colonneVettore(-1)
        If txtColonna1.Text <> "" Then
            ' Grows the array by one slot; for example, filling only boxes 1 and 3 gives a
            ' two-element array.
            ReDim Preserve colonneVettore(colonneVettore.Length)
            colonneVettore(colonneVettore.Length - 1) = txtColonna1.Text
        End If
        If txtColonna2.Text <> "" Then
            ReDim Preserve colonneVettore(colonneVettore.Length)
            colonneVettore(colonneVettore.Length - 1) = txtColonna2.Text
        End If
        If txtColonna3.Text <> "" Then
            ReDim Preserve colonneVettore(colonneVettore.Length)
            colonneVettore(colonneVettore.Length - 1) = txtColonna3.Text
        End If
        ritorno = Copia()
    End Sub

    Private Function Copia() As Boolean
        If ds Is Nothing Then
            ds = New DataSet
        Else
            ds.Tables.Clear()
        End If

        ' Prefix put in front of every message Copia shows, so the user sees where it came from.
        Dim Funzione As String = "Funzione 'ClipboardAsTableInDatagridClass.Copia' " & CrLfDoppio()

        Try


            Dim primariga As Integer = 0
            ' With headers on, the first line is left out of the data rows and is used later for
            ' column names.
            If chkIntestazioni.Checked Then
                primariga = 1
            End If

            Dim ClipboardObject As System.Windows.Forms.IDataObject = System.Windows.Forms.Clipboard.GetDataObject
            '~ Controllo tutti i caratteri jolly che possono essere utilizzati e prendo quello idoneo
            Dim testoClipboard As String = CStr(ClipboardObject.GetData(System.Windows.Forms.DataFormats.StringFormat, True))
            ' Tries the ten candidate characters in order and keeps the first one that does not
            ' occur in the text. Every CrLf then becomes that single character, so Split can cut
            ' the text into lines.
            Dim cjolly As String = ChrW(176) & "§ç€@#àè^|"
            Dim cjollyT As String = ""
            For xx As Integer = 0 To 9
                cjollyT = CStr(cjolly.Substring(xx, 1))
                If testoClipboard.IndexOf(cjollyT) = -1 Then Exit For
                If xx = 9 Then MsgBox_Fatto.Stop(Me, Funzione & CrLf() & Traduci("Esauriti i caratteri jolly nella ricerca (sono tutti utilizzati") & TraApici(cjolly, "'", "'", True), True)
            Next
            testoClipboard = testoClipboard.Replace(CrLf(), cjollyT)

            Dim righe As String() = testoClipboard.Split(New Char() {CChar(cjollyT)})
            Dim re As DataTable = Nothing
            Dim lettere As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ" 'Stringa contenente le lettere dell'alfabeto
            For rr As Integer = primariga To righe.Length - 1
                ' Empty lines, such as the one after a trailing newline, are skipped.
                If righe(rr) <> "" Then
                    Dim colonne As String() = righe(rr).Split(New Char() {ChrW(9)})

                    Dim rw As DataRow

                    If colonne.Length > 26 Then
                        MsgBox_Fatto.Stop(Me, Funzione & CrLfDoppio() & Traduci("Superato il numero massimo di colonne gestite (26)"), True)
                    End If
                    ' The column count is set by the first non-empty line, and columns are named
                    ' A, B, C… by position. A later line with more cells raises an exception,
                    ' which the Catch reports as a warning.
                    If re Is Nothing Then
                        re = New DataTable
                        For iidx As Integer = 0 To colonne.Length - 1
                            re.Columns.Add(lettere.Substring(iidx, 1), Type.GetType("System.String"))
                        Next
                    End If
                    rw = re.NewRow
                    For idx As Integer = 0 To colonne.Length - 1
                        rw(idx) = colonne(idx)
                    Next
                    re.Rows.Add(rw)

                End If
            Next

            If chkIntestazioni.Checked Then
                If righe.Length < 2 Then
                    MsgBox_Fatto.Warning(Me, Funzione & CrLfDoppio() & Traduci("Le righe non sono sufficenti"), False)
                    Return False
                End If
                Dim ColonneDaPrimaRiga As String() = righe(0).Split(New Char() {ChrW(9)})
                For tt As Integer = 0 To ColonneDaPrimaRiga.Length - 1
                    re.Columns(tt).ColumnName = ColonneDaPrimaRiga(tt)
                Next
            End If

            If Not colonneVettore Is Nothing Then
                If colonneVettore.Length >= 0 Then
                    For cc As Integer = 0 To colonneVettore.Length - 1
                        ' Each filter has the form column#value1#value2. For example, B#x#y
                        ' removes every row whose column B reads x or y.
                        Dim colonnaeValori As String() = colonneVettore(cc).Split(New Char() {"#"c})
                        Dim colonna As String = colonnaeValori(0)
                        Dim esiste As Boolean = True
                        For cbb As Integer = 0 To re.Columns.Count - 1
                            ' The flag is inverted: False means the named column was found.
                            If re.Columns(cbb).ColumnName = colonna Then esiste = False : Exit For
                        Next
                        If esiste = False Then
                            ' These rows are still in the Added state, so Delete takes them out of
                            ' the collection at once. Walking from the end keeps the remaining
                            ' indexes valid.
                            For rx As Integer = re.Rows.Count - 1 To 0 Step -1
                                For ax As Integer = 1 To colonnaeValori.Length - 1
                                    If re.Rows(rx).Item(colonnaeValori(0)).ToString = colonnaeValori(ax) Then
                                        re.Rows(rx).Delete() : Exit For
                                    End If
                                Next
                            Next
                            re.AcceptChanges()
                        End If
                    Next
                End If
            End If

            re.TableName = txtNomeTabella.Text

            ds.Tables.Add(re)

            ' The control is hidden while it is reset and given the new dataset and table, then
            ' shown and searched.
            cntSearch.Visible = False
            cntSearch.FdResetToNothing()
            cntSearch.FdDatabase = Nothing
            cntSearch.FdShowAllColumnsAtFirstVisualizationAdaptedInWidth = True
            cntSearch.FdDataset = ds
            cntSearch.FdTableName = re.TableName
            cntSearch.Visible = True
            cntSearch.FdPerformSearch(False, False)
        Catch ex As Exception
            ' Any exception in parsing, filtering or binding ends up here.
            MsgBox_Fatto.Warning(Me, Funzione & CrLfDoppio() & Traduci("Errore nel contenuto del clipboard"), False)
            Return False
        End Try

        Return True
    End Function

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        FdClose(True)
    End Sub
End Class
