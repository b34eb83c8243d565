' Fills an owner-drawn combo box with the installed printers and selects one by name. FdInitialize
' reads the installed printer names and splits each into a printer name and an optional computer
' name. It sorts them and stores one row per printer in dtbPrinters, adding each row's description
' to Items in the same order, so a list index and a row index always match. OnDrawItem uses that
' shared index to pick a local or network icon, and FdPrinterSelection searches the same rows'
' descriptions. When the wanted printer is missing and a parameter is configured, the user can
' pick a replacement through ImpostaStampanteAParametroForm.
Imports Vellelio.DiploscriptBase
Imports Vellelio
Imports Vellelio.LUMsg

<System.ComponentModel.ToolboxItem(False)> Partial Friend Class ComboBoxPrinters

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private _isLoaded As Boolean = False

    ''' <summary>
    ''' Together with the parametro below, this must be non-empty for FdPrinterSelection to offer
    ''' resetting a missing printer; if either is empty it only shows a warning.
    ''' </summary>
    Private _printerToSetDefaultCategoria As String = ""
    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Browsable(False), System.ComponentModel.Description("Imposto la categoria del parametro della stampante predefinita da inserire, se non presente, nella tabella dei parametri")> _
    Public Property FdPrinterToSetDefaultCategoria() As String
        Get
            Return _printerToSetDefaultCategoria
        End Get
        Set(ByVal Value As String)
            _printerToSetDefaultCategoria = Value
        End Set
    End Property

    Private _printerToSetDefaultParametro As String = ""
    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Browsable(False), System.ComponentModel.Description("Imposto il nome del parametro della stampante predefinita da inserire, se non presente, nella tabella dei parametri")> _
    Public Property FdPrinterToSetDefaultParametro() As String
        Get
            Return _printerToSetDefaultParametro
        End Get
        Set(ByVal Value As String)
            _printerToSetDefaultParametro = Value
        End Set
    End Property

    ''' <summary>
    ''' This value and the deposito, database and table name below are only copied unchanged onto
    ''' ImpostaStampanteAParametroForm when the reset dialog is opened.
    ''' </summary>
    Private _printerToSetDefaultPostazione As String = ""
    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Browsable(False), System.ComponentModel.Description("Opzionale - Imposto la postazione (valore di default = l'utente corrente) del parametro della stampante predefinita da inserire, se non presente, nella tabella dei parametri")> _
    Public Property FdPrinterToSetDefaultPostazione() As String
        Get
            Return _printerToSetDefaultPostazione
        End Get
        Set(ByVal Value As String)
            _printerToSetDefaultPostazione = Value
        End Set
    End Property

    Private _printerToSetDefaultDeposito As Integer = -1
    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Browsable(False), System.ComponentModel.Description("Opzionale - Imposto il deposito (valore di default = '-1' - Tutti i Depositi) del parametro della stampante predefinita da inserire, se non presente, nella tabella dei parametri")> _
    Public Property FdPrinterToSetDefaultDeposito() As Integer
        Get
            Return _printerToSetDefaultDeposito
        End Get
        Set(ByVal Value As Integer)
            _printerToSetDefaultDeposito = Value
        End Set
    End Property

    Private _printerToSetDefaultDatabase As Data.FdDatabase = Nothing
    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Browsable(False), System.ComponentModel.Description("Opzionale - Imposto il database (valore di default = il database di tipo VellelioCommerce) sul quale inserire il parametro della stampante predefinita da inserire, se non presente, nella tabella dei parametri")> _
    Public Property FdPrinterToSetDefaultDatabase() As Data.FdDatabase
        Get
            Return _printerToSetDefaultDatabase
        End Get
        Set(ByVal Value As Data.FdDatabase)
            _printerToSetDefaultDatabase = Value
        End Set
    End Property

    Private _printerToSetDefaultTableParametriName As String = ""
    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Browsable(False), System.ComponentModel.Description("Opzionale - Imposto il nome della tabella (valore di default = 'Parametri') sulla quale inserire il parametro della stampante predefinita da inserire, se non presente, nella tabella dei parametri")> _
    Public Property FdPrinterToSetDefaultTableParametriName() As String
        Get
            Return _printerToSetDefaultTableParametriName
        End Get
        Set(ByVal Value As String)
            _printerToSetDefaultTableParametriName = Value
        End Set
    End Property

    Friend Sub FdInitialize(Optional ByVal setDefaultPrinter As Boolean = True)

        ' The array gets one slot per installed printer and is filled in enumeration order by the
        ' loop below; with no printers installed it is zero-length and the combo stays empty.
        Dim vi_int_CapacitaArray As Integer = Drawing.Printing.PrinterSettings.InstalledPrinters.Count
        Dim vl_str_ElencoStampanti(vi_int_CapacitaArray - 1) As String
        ' These ten characters are separator candidates. The first one that appears in no
        ' installed printer name joins printer and computer names, so splitting on it later always
        ' yields exactly two pieces.
        Dim vl_str_CaratteriPossibili As String = "£ $ % & ^ ? * § ° ç"
        Dim varr_str_Caratteri() As String = vl_str_CaratteriPossibili.Split(" "c)
        Dim vi_int_IndiceCarattere As Integer = -1
        ' Continue While moves to the next candidate as soon as any printer name contains the
        ' current one, and Exit While is reached only when no name does. For example, if one name
        ' contains "£", the loop goes on to try "$".
        While True
            vi_int_IndiceCarattere += 1
            If vi_int_IndiceCarattere > (varr_str_Caratteri.Length - 1) Then
                ' This message is shown once every candidate has been found in at least one
                ' printer name.
                MsgBox_Fatto.Stop(Nothing, Traduci("'VellelioSpool' non è in grado di trovare un carattere speciale per enumerare le stampanti"), True)
            End If
            For Each vl_str_Stampante As String In Drawing.Printing.PrinterSettings.InstalledPrinters
                If vl_str_Stampante.IndexOf(varr_str_Caratteri(vi_int_IndiceCarattere)) <> -1 Then
                    Continue While
                End If
            Next
            Exit While
        End While
        Dim vl_str_CarattereScelto As String = varr_str_Caratteri(vi_int_IndiceCarattere)
        Dim vi_int_Indice As Integer = 0
        For Each varIt_str_PrinterName As String In Drawing.Printing.PrinterSettings.InstalledPrinters
            Dim vl_str_PrinterNameOriginal As String = varIt_str_PrinterName
            Dim vl_str_PrinterNamePrepending As String = ""
            ' Names without a triple backslash are split on backslashes. For "\\SRV01\Laser", the
            ' last piece "Laser" is the printer and the second-to-last piece "SRV01" is the
            ' computer. A local name such as "PDF" gives a single piece and an empty computer
            ' part.
            If vl_str_PrinterNameOriginal.IndexOf("\\\") = -1 Then
                Dim arr_vl_str_PrinterNamePieces As String()
                arr_vl_str_PrinterNamePieces = varIt_str_PrinterName.Split("\"c)
                If arr_vl_str_PrinterNamePieces.Length <> 1 Then
                    vl_str_PrinterNameOriginal = arr_vl_str_PrinterNamePieces(arr_vl_str_PrinterNamePieces.Length - 1)
                    vl_str_PrinterNamePrepending = arr_vl_str_PrinterNamePieces(arr_vl_str_PrinterNamePieces.Length - 2)
                End If
                ' The printer name goes first so that the sort orders entries by printer name.
                ' With "£" chosen, "\\SRV01\Laser" is stored as "Laser£SRV01".
                vl_str_ElencoStampanti(vi_int_Indice) = vl_str_PrinterNameOriginal & vl_str_CarattereScelto & vl_str_PrinterNamePrepending
            Else
                ' In this branch the computer part is the text from index 2 up to the triple
                ' backslash. The printer part is everything after the first of the three
                ' backslashes.
                Dim arr_vl_str_RiferimentoIP(1) As String
                Dim vl_int_PosizioneTreBackSlash As Integer = vl_str_PrinterNameOriginal.IndexOf("\\\")
                arr_vl_str_RiferimentoIP(0) = vl_str_PrinterNameOriginal.Substring(2, vl_int_PosizioneTreBackSlash - 2)
                arr_vl_str_RiferimentoIP(1) = vl_str_PrinterNameOriginal.Substring(vl_int_PosizioneTreBackSlash + 1)
                vl_str_PrinterNameOriginal = arr_vl_str_RiferimentoIP(1)
                vl_str_PrinterNamePrepending = arr_vl_str_RiferimentoIP(0)
                vl_str_ElencoStampanti(vi_int_Indice) = vl_str_PrinterNameOriginal & vl_str_CarattereScelto & vl_str_PrinterNamePrepending
            End If
            vi_int_Indice += 1
        Next
        ' Sorting is case-insensitive, and both row order and Items order follow this sorted
        ' array.
        System.Array.Sort(vl_str_ElencoStampanti, New CaseInsensitiveComparer)
        Me.dtbPrinters.Clear()
        Me.Items.Clear()
        For varIt_int_Indice As Integer = 0 To vl_str_ElencoStampanti.Length - 1
            Dim vl_str_PrinterNamePieces(1) As String
            ' Because the separator occurs in no printer name, this split gives exactly two
            ' pieces, and an empty second piece marks a local printer.
            vl_str_PrinterNamePieces = vl_str_ElencoStampanti(varIt_int_Indice).Split(CChar(vl_str_CarattereScelto))
            Dim varl_row_Row As DataRow = Me.dtbPrinters.NewRow
            ' A local printer uses its bare name for PrinterName, Description and Name, and
            ' ComputerName is left unset.
            If vl_str_PrinterNamePieces(1) = "" Then
                varl_row_Row.Item(Me.dclLocal.ColumnName) = True
                varl_row_Row.Item(Me.dclPrinterName.ColumnName) = vl_str_PrinterNamePieces(0)
                varl_row_Row.Item(Me.dclDescription.ColumnName) = vl_str_PrinterNamePieces(0)
                varl_row_Row.Item(Me.dclName.ColumnName) = vl_str_PrinterNamePieces(0)
            Else
                varl_row_Row.Item(Me.dclLocal.ColumnName) = False
                varl_row_Row.Item(Me.dclPrinterName.ColumnName) = vl_str_PrinterNamePieces(0)
                varl_row_Row.Item(Me.dclComputerName.ColumnName) = vl_str_PrinterNamePieces(1)
                ' A network printer is described as "Laser su SRV01", the format
                ' FdPrinterSelection compares against. Its Name rebuilds the path "\\SRV01\Laser".
                varl_row_Row.Item(Me.dclDescription.ColumnName) = vl_str_PrinterNamePieces(0) & " su " & vl_str_PrinterNamePieces(1)
                varl_row_Row.Item(Me.dclName.ColumnName) = "\\" & vl_str_PrinterNamePieces(1) & "\" & vl_str_PrinterNamePieces(0)
            End If
            Me.dtbPrinters.Rows.Add(varl_row_Row)
        Next
        ' Items are taken from the descriptions in row order, so Items index i always refers to
        ' row i.
        For vi_int_Contatore As Integer = 0 To Me.dtbPrinters.Rows.Count - 1
            Me.Items.Add(Me.dtbPrinters.Rows(vi_int_Contatore).Item(Me.dclDescription.ColumnName))
        Next
        If setDefaultPrinter Then
            Dim printerDefault As String = FunzioniSharedClass.GetPrinterDefault(True)
            ' The default printer is rewritten into description format, so "\\SRV01\Laser" becomes
            ' "Laser su SRV01". A local name without backslashes passes unchanged, and the result
            ' is then selected by exact match.
            Dim arr_fileNamePieces As String() = printerDefault.Split("\"c)
            If arr_fileNamePieces.Length <> 1 Then
                printerDefault = arr_fileNamePieces(arr_fileNamePieces.Length - 1)
                printerDefault &= " su "
                printerDefault &= arr_fileNamePieces(arr_fileNamePieces.Length - 2)
            End If
            FdPrinterSelection(printerDefault, SpoolPrintControl.TipoNomeStampanteEnum.UgualeA)
        End If
    End Sub

    Protected Overrides Sub OnDrawItem(ByVal e As System.Windows.Forms.DrawItemEventArgs)
        ' The brush is disposed at the end of the method after drawing.
        Dim itemBrush As New SolidBrush(e.ForeColor)
        e.DrawBackground()
        If e.Index >= 0 Then
            Dim strStatusReportForeColor As String = Items.Item(e.Index).ToString
            ' The text is shifted right by the image width to leave room for the icon, which is
            ' drawn at the item's left edge.
            e.Graphics.DrawString(strStatusReportForeColor, Font, itemBrush, e.Bounds.X + Me.imlMain.ImageSize.Width, e.Bounds.Y)
            ' The row at the same index as the item decides the icon: image 0 for a local printer,
            ' image 1 for a network one.
            If CType(Me.dtbPrinters.Rows(e.Index).Item(Me.dclLocal), Boolean) Then
                Me.imlMain.Draw(e.Graphics, e.Bounds.X, e.Bounds.Y, 0)
            Else
                Me.imlMain.Draw(e.Graphics, e.Bounds.X, e.Bounds.Y, 1)
            End If
        Else
            ' An index of -1 means no item is being drawn; the placeholder text appears only when
            ' the list has no printers at all.
            If Items.Count = 0 Then
                e.Graphics.DrawString("(Nessuna stampante installata)", Font, itemBrush, e.Bounds.X + Me.imlMain.ImageSize.Width, e.Bounds.Y)
            End If
        End If
        e.DrawFocusRectangle()
        itemBrush.Dispose()
        itemBrush = Nothing
    End Sub

    ''' <summary>
    ''' This selects the first row whose description matches value in the given mode. It returns
    ''' True only when the reset dialog supplied a new printer, so a direct match returns False.
    ''' When nothing matches, it warns the user or offers the reset dialog.
    ''' </summary>
    Friend Function FdPrinterSelection(ByVal value As String, ByVal tipo As SpoolPrintControl.TipoNomeStampanteEnum) As Boolean
        Dim ret As Boolean = False
        ' A path such as "\\SRV01\Laser" is turned into "Laser su SRV01" to match the
        ' descriptions. If stripping the leading backslashes leaves a number of parts other than
        ' two, only those backslashes are removed.
        If value.StartsWith("\\") Then
            value = value.Substring(2)
            Dim nameSplit As String() = value.Split("\"c)
            If nameSplit.Length = 2 Then
                value = nameSplit(1) & " su " & nameSplit(0)
            End If
        End If
        Dim found As Boolean = False
        Dim printerData As DataRow
        Dim printerName As String
        For i As Integer = 0 To dtbPrinters.Rows.Count - 1
            ' Both sides are upper-cased, so every mode compares case-insensitively. The loop
            ' stops at the first matching row, so with Contiene or IniziaCon the earliest row in
            ' sorted order wins.
            printerName = dtbPrinters.Rows(i).Item(dclDescription.ColumnName).ToString.ToUpper()
            printerData = dtbPrinters.Rows(i)
            If tipo = SpoolPrintControl.TipoNomeStampanteEnum.UgualeA Then
                If printerName = value.ToUpper() Then
                    found = True
                End If
            ElseIf tipo = SpoolPrintControl.TipoNomeStampanteEnum.IniziaCon Then
                If printerName.StartsWith(value.ToUpper()) Then
                    found = True
                End If
            ElseIf tipo = SpoolPrintControl.TipoNomeStampanteEnum.FinisceCon Then
                If printerName.EndsWith(value.ToUpper()) Then
                    found = True
                End If
            ElseIf tipo = SpoolPrintControl.TipoNomeStampanteEnum.Contiene Then
                If printerName.IndexOf(value.ToUpper()) <> -1 Then
                    found = True
                End If
            End If
            If found Then
                ' Resetting to -1 first makes setting i a real change even when row i was already
                ' selected.
                SelectedIndex = -1
                SelectedIndex = i
                Exit For
            End If
        Next
        ' The message names the value as searched, which for a path is already in its rewritten
        ' "name su computer" form.
        If Not found Then
            Dim vl_str_Messaggio As String
            vl_str_Messaggio = Traduci("La stampante predefinita per questa applicazione") & _
            CrLfDoppio() & _
            TraApici(value, "'", "'", True) & _
            CrLfDoppio() & _
            Traduci("non compare tra le stampanti installate.")
            Dim vl_str_Titolo As String = Traduci("Impostazione stampante di default.")
            ' The reset dialog is offered only when both the categoria and parametro settings are
            ' non-empty.
            If Not _printerToSetDefaultCategoria = "" And Not _printerToSetDefaultParametro = "" Then
                If MsgBox_Fatto.Question(Nothing, vl_str_Messaggio & CrLfDoppio() & Traduci("Vuoi reimpostare la stampante predefinita per questa postazione?"), vl_str_Titolo) = DialogResult.Yes Then
                    Dim impostaStampanteForm As New ImpostaStampanteAParametroForm
                    impostaStampanteForm.FdPrinterToSetDefaultCategoria = _printerToSetDefaultCategoria
                    impostaStampanteForm.FdPrinterToSetDefaultParametro = _printerToSetDefaultParametro
                    impostaStampanteForm.FdPrinterToSetDefaultPostazione = _printerToSetDefaultPostazione
                    impostaStampanteForm.FdPrinterToSetDefaultDeposito = _printerToSetDefaultDeposito
                    impostaStampanteForm.FdPrinterToSetDefaultDatabase = _printerToSetDefaultDatabase
                    impostaStampanteForm.FdPrinterToSetDefaultTableParametriName = _printerToSetDefaultTableParametriName
                    impostaStampanteForm.ShowDialog()
                    If Not impostaStampanteForm.fdPrinterSetted = "" Then
                        ' The recursive call selects the printer the user chose, using the same
                        ' mode. If that printer is not in the list either, the same not-found
                        ' handling runs again.
                        FdPrinterSelection(impostaStampanteForm.fdPrinterSetted, tipo)
                        ret = True
                    End If
                    impostaStampanteForm.Dispose()
                    impostaStampanteForm = Nothing
                End If
            Else
                ' Without a configured parameter the user only gets a warning, and the current
                ' selection is left unchanged.
                MsgBox_Fatto.Warning(Nothing, vl_str_Messaggio, vl_str_Titolo, False)
            End If
        End If
        Return ret
    End Function
End Class
