Imports SelveLia.DB
Imports Vellelio.Data
Imports Vellelio.Data.Enums
Imports Vellelio.UI
Imports Vellelio.UI.FdSearchControl

''' <summary>
''' Form for running saved SQL command templates. The user picks a command row in cntSearch, fills
''' one generated field per ##key#type#hint## block in its Comando text, and confirms. Each block is
''' then replaced by the entered value, and the finished text is passed to
''' VisualizzaQueryComandiSQLForm together with the database and dataset this form received.
''' </summary>
Public Class EsecuzioneComandiSQLForm
#Region " Variabili Private e SharedConst "
    ''' <summary>
    ''' Context string used as the key for the search control's saved settings, both when reading
    ''' them at load and when writing them at close or confirm.
    ''' </summary>
    Private _contesto As String = "Esecuzione comandi SQL"
#End Region
    ''' <summary>
    ''' A parameter block has the shape ##key#type#hint##. This pair marks its start and end, and
    ''' the single # below separates the three inner parts.
    ''' </summary>
    Private Const StringaDelimitatrice As String = "##"
    Private Const StringaIntermedia As String = "#"

#Region " Costanti per strutture "
    ''' <summary>
    ''' Upper limit for the filter panel's height, so a long parameter list cannot push the rest of
    ''' the form away.
    ''' </summary>
    Private Const MaxPnlFiltriHeight As Integer = 250
#End Region

    ''' <summary>
    ''' Database and dataset are injected through the properties below and passed unchanged to
    ''' cntSearch at load and to the result form on confirm.
    ''' </summary>
    Private _database As FdDatabase
    Private _dataset As DataSet

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

#Region " Variabili Public "
    ''' <summary>
    ''' Browsable(False) hides the property from the designer's property grid, so it can only be set
    ''' from code before the form is shown.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Property AdDatabase() As Vellelio.Data.FdDatabase
        Get
            Return _database
        End Get
        Set(ByVal value As Vellelio.Data.FdDatabase)
            _database = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property AdDataset() As DataSet
        Get
            Return _dataset
        End Get
        Set(ByVal value As DataSet)
            _dataset = value
        End Set
    End Property
#End Region

#Region " EventHandlers "
    ''' <summary>
    ''' Starts with the parameter panel hidden and the bottom buttons disabled, so the only thing
    ''' the user can do first is pick a command from the list.
    ''' </summary>
    Private Sub EsecuzioneComandiSQLForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pnlFiltri.Enabled = False
        pnlFiltri.Visible = False
        pnlBottom.Enabled = False
        cntSearch.FdDatabase = _database
        cntSearch.FdDataset = _dataset
        cntSearch.FdTableName = FdVellelioComandiSQLSchema.GetTableName
        ' Forces an immediate search on load, so the command list is filled without user input.
        cntSearch.FdForcePerformSearchOnLoad = True
        cntSearch.FdShowAllColumnsAtFirstVisualizationAdaptedInWidthAndHeader = True
        ' Restores the search control's layout saved under this table name and context. The
        ' Closing handler writes it back.
        cntSearch.FdConfiguration = Common.Base.ReadFromDocumentsAndSettings(cntSearch.FdTableName, _contesto, "", Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)
        cntSearch.Visible = True
    End Sub

    Private Sub EsecuzioneComandiSQLForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Common.Base.WriteToDocumentsAndSettings(cntSearch, cntSearch.FdTableName, _contesto, "", False, False)
    End Sub

    Private Sub cntSearch_FdCancelRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdCancelRequested
        Me.Close()
    End Sub

    Private Sub cntSearch_FdRowClick(ByVal sender As Object, ByVal e As FdRowClickEventArgs) Handles cntSearch.FdRowClick
        ' DisegnaComponenti parses the selected row's command and builds its fields. On success
        ' the list is locked until the user cancels; on failure (bad template, unknown type or bad
        ' hint) everything is reset and the row is unselected.
        If DisegnaComponenti() Then
            cntSearch.Enabled = False
            pnlFiltri.Enabled = True
            pnlFiltri.Visible = True
            pnlBottom.Enabled = True
            ' Escape no longer triggers the list's cancel, and so cannot close the form, while
            ' parameters are being edited. btnAnnulla turns it back on.
            cntSearch.FdEnableCancelButtonOnEscape = False
        Else
            CancellaComponenti()
            pnlFiltri.Enabled = False
            pnlFiltri.Visible = False
            pnlBottom.Enabled = False
            cntSearch.Enabled = True
            cntSearch.FdUnselectAll()
            cntSearch.lsvSearchResults.Focus()
        End If
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        CancellaComponenti()
        pnlFiltri.Enabled = False
        pnlFiltri.Visible = False
        pnlBottom.Enabled = False
        cntSearch.Enabled = True
        cntSearch.FdUnselectAll()
        cntSearch.FdEnableCancelButtonOnEscape = True
        cntSearch.lsvSearchResults.Focus()
        ' Resetting DialogResult to None keeps a modally shown form from closing because of this
        ' click.
        Me.DialogResult = Windows.Forms.DialogResult.None
    End Sub

    Private Sub btnConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConferma.Click
        ' An empty result means PreparaComandoSQL already warned about an invalid date and moved
        ' focus to it, so nothing is opened.
        Dim comandoSQL As String = PreparaComandoSQL()
        If comandoSQL = "" Then Exit Sub
        Dim frmVisualizzaQueryComandiSQL As New VisualizzaQueryComandiSQLForm
        frmVisualizzaQueryComandiSQL.AdSQLCommand = comandoSQL
        ' Reads Nome and Categoria from the first selected row. This is reachable only while a row
        ' is selected, because the bottom buttons are enabled only after a successful row click.
        frmVisualizzaQueryComandiSQL.AdTableName = cntSearch.FdGetSelectedRowAt(cntSearch.FdSelectedRowsIndex(0)).Item("Nome").ToString
        frmVisualizzaQueryComandiSQL.AdContext = "ComandiSQL " & cntSearch.FdGetSelectedRowAt(cntSearch.FdSelectedRowsIndex(0)).Item("Categoria").ToString
        Common.Base.WriteToDocumentsAndSettings(Me.cntSearch, "", Me._contesto, "", True, False)
        frmVisualizzaQueryComandiSQL.AdDatabase = _database
        frmVisualizzaQueryComandiSQL.AdDataset = _dataset
        ' ShowDialog does not dispose the form when it closes, so it is disposed explicitly once
        ' the dialog returns.
        frmVisualizzaQueryComandiSQL.ShowDialog(Me)
        frmVisualizzaQueryComandiSQL.Dispose()
        frmVisualizzaQueryComandiSQL = Nothing
    End Sub

    Private Sub pnlBottom_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlBottom.EnabledChanged
        ' Mirrors the panel's Enabled state onto each child button.
        For i As Integer = pnlBottom.Controls.Count - 1 To 0 Step -1
            pnlBottom.Controls.Item(i).Enabled = pnlBottom.Enabled
        Next
    End Sub

    Private Sub pnlFiltri_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlFiltri.VisibleChanged
        ' The separator and the red line are shown only together with the parameter panel.
        splSeparator.Visible = pnlFiltri.Visible
        lblRigaRossa.Visible = pnlFiltri.Visible
    End Sub
#End Region

#Region " Variabili private "
    ''' <summary>
    ''' One parsed parameter block. originale is the whole block text including the delimiters and
    ''' is used as the search text when substituting; chiave is the field caption; tipo selects the
    ''' input control; suggerimento is the optional default value.
    ''' </summary>
    Private Structure ParametroStruct
        Dim originale As String
        Dim chiave As String
        Dim tipo As String
        Dim suggerimento As String
    End Structure

#End Region

#Region " Procedure private "
    Private Sub CancellaComponenti()
        ' Removes from the last index down, so each RemoveAt leaves the indices still to visit
        ' unchanged.
        For q As Integer = Me.pnlFiltri.Controls.Count - 1 To 0 Step -1
            Me.pnlFiltri.Controls.RemoveAt(q)
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the parameter panel from the selected command and returns False after showing a
    ''' warning when the template cannot be used. Non-Boolean parameters get a label and an input
    ''' stacked top to bottom; Boolean ones become checkboxes placed after all of them.
    ''' </summary>
    Private Function DisegnaComponenti() As Boolean
        Dim _DefaultTopLocation As Integer = 8
        Dim _DefaultLeftLocation As Integer = 14
        Dim newControl As Control = Nothing
        Dim newLabel As Label = Nothing

        'Pulisci label e controlli precedenti
        CancellaComponenti()

        ' An array declared with upper bound -1 has length 0, so a command with no blocks skips
        ' every loop below.
        Dim parametri(-1) As ParametroStruct

        If CreaVettoreBlocchiDiSostituzione(parametri) = False Then
            Return False
        End If

        'aggiungi le label
        Dim myGraphic As Graphics
        myGraphic = Me.CreateGraphics()
        'Setta misura iniziale label con punti relativi al font
        Dim ElSeparatorWidth As Int32
        ' First pass: finds the widest caption among non-Boolean parameters, plus 10 pixels of
        ' padding. All labels share this width so the inputs line up in one column. Example: a
        ' widest caption measuring 90.4 gives 100.4, stored as 100, so inputs start at 14 + 100 +
        ' 10 = 124.
        For i% = 0 To parametri.Length - 1
            ' Types are matched case-insensitively against the enum member names, so "integer" and
            ' "Integer" both select the integer box.
            If parametri(i).tipo.ToLower <> Parameters.ParameterTypes.Boolean.ToString.ToLower Then
                Dim dimensioni As SizeF = myGraphic.MeasureString(parametri(i).chiave, Me.Font)
                Dim DimensioneCorrente As Single = CType(dimensioni.Width + 10, Single)
                If ElSeparatorWidth < DimensioneCorrente Then
                    ElSeparatorWidth = CInt(DimensioneCorrente)
                End If
            End If
        Next
        ' The Graphics object was created only to measure text and is released right after.
        myGraphic.Dispose()
        myGraphic = Nothing

        For i% = 0 To parametri.Length - 1

            If parametri(i).tipo.ToLower <> Parameters.ParameterTypes.Boolean.ToString.ToLower Then
                newLabel = New FdLabelExt
                newLabel.Text = parametri(i).chiave
                newLabel.Width = ElSeparatorWidth
                newLabel.TextAlign = ContentAlignment.MiddleLeft
                Me.pnlFiltri.Controls.Add(newLabel)
                newLabel.Top = _DefaultTopLocation
                newLabel.Left = _DefaultLeftLocation
            End If

            'aggiungi i controlli
            If parametri(i).tipo.ToLower = Parameters.ParameterTypes.DateTime.ToString.ToLower Then
                newControl = New FdDateBoxExt
                newControl.Tag = parametri(i)
                Me.pnlFiltri.Controls.Add(newControl)
                newControl.Top = _DefaultTopLocation
                newControl.Left = _DefaultLeftLocation + newLabel.Width + 10
                ' Each row moves the next one down by the control's height plus 4 pixels.
                _DefaultTopLocation = _DefaultTopLocation + (newControl.Height + 4)
            ElseIf parametri(i).tipo.ToLower = Parameters.ParameterTypes.Decimal.ToString.ToLower Then
                newControl = New FdDecimalBoxExt
                CType(newControl, FdDecimalBoxExt).FdMaxLengthManualSet = False
                ' Precision 18 and scale 9 set how many digits the decimal box accepts overall and
                ' after the separator.
                CType(newControl, FdDecimalBoxExt).FdPrecision = 18
                CType(newControl, FdDecimalBoxExt).FdScale = 9
                CType(newControl, FdDecimalBoxExt).TextAlign = HorizontalAlignment.Right
                newControl.Tag = parametri(i)
                Me.pnlFiltri.Controls.Add(newControl)
                newControl.Top = _DefaultTopLocation
                newControl.Left = _DefaultLeftLocation + newLabel.Width + 10
                _DefaultTopLocation = _DefaultTopLocation + (newControl.Height + 4)
            ElseIf parametri(i).tipo.ToLower = Parameters.ParameterTypes.Integer.ToString.ToLower Then
                newControl = New FdIntegerBoxExt
                CType(newControl, FdIntegerBoxExt).FdMaxLengthManualSet = False
                CType(newControl, FdIntegerBoxExt).TextAlign = HorizontalAlignment.Right
                CType(newControl, FdIntegerBoxExt).Text = parametri(i).suggerimento
                newControl.Tag = parametri(i)
                Me.pnlFiltri.Controls.Add(newControl)
                newControl.Top = _DefaultTopLocation
                newControl.Left = _DefaultLeftLocation + newLabel.Width + 10
                _DefaultTopLocation = _DefaultTopLocation + (newControl.Height + 4)
            ElseIf parametri(i).tipo.ToLower = Parameters.ParameterTypes.String.ToString.ToLower Then
                newControl = New FdTextBoxExt
                CType(newControl, FdTextBoxExt).FdMaxLengthManualSet = False
                CType(newControl, FdTextBoxExt).FdDescrizioniRichtextRicercaAbilitata = False
                CType(newControl, FdTextBoxExt).Text = parametri(i).suggerimento
                newControl.Tag = parametri(i)
                Me.pnlFiltri.Controls.Add(newControl)
                newControl.Top = _DefaultTopLocation
                newControl.Width = 400
                newControl.Left = _DefaultLeftLocation + newLabel.Width + 10
                _DefaultTopLocation = _DefaultTopLocation + (newControl.Height + 4)
            ElseIf parametri(i).tipo.ToLower = Parameters.ParameterTypes.Boolean.ToString.ToLower Then
            Else
                ' Any type other than DateTime, Decimal, Integer, String or Boolean stops the
                ' whole build, so none of that command's fields are usable.
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Nella query è stato utilizzato il tipo") & Shortcut.TraApici(parametri(i).tipo, "'", "'", True) & Shortcut.Traduci("che non è tra quelli previsti per questo programma"), False)
                Return False
            End If

            'valorizza eventuali valori di default
            If parametri(i).suggerimento <> "" Then
                If parametri(i).tipo.ToLower <> Parameters.ParameterTypes.Boolean.ToString.ToLower Then
                    Try
                        newControl.Text = parametri(i).suggerimento
                        ' A date hint is validated right away, so an unparsable default surfaces
                        ' here as an exception instead of at confirm time.
                        If TypeOf newControl Is FdDateBoxExt Then CType(newControl, FdDateBoxExt).FdPerformValidating()
                    Catch ex As Exception
                        MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Si è verificato il seguente errore durante il suggerimento del valore") & Shortcut.TraApici(parametri(i).suggerimento, "'", "'", True) & Shortcut.Traduci("nel campo") & Shortcut.TraApici(parametri(i).chiave, "'", "'", True) & ":" & Shortcut.CrLfDoppio() & ex.Message, False)
                        Return False
                    End Try
                End If
            End If
        Next

        ' Records whether any label or input exists before the checkboxes are added. The
        ' checkboxes are only indented into the input column when there is such a column to line
        ' up with.
        Dim HasControls As Boolean = False
        If Not Me.pnlFiltri.Controls.Count <= 0 Then
            HasControls = True
        End If

        'aggiungi i checkbox
        For i% = 0 To parametri.Length - 1
            If parametri(i).tipo.ToLower = Parameters.ParameterTypes.Boolean.ToString.ToLower Then
                newControl = New FdCheckBoxExt
                newControl.Text = parametri(i).chiave
                CType(newControl, FdCheckBoxExt).Checked = False
                CType(newControl, FdCheckBoxExt).Width = 400
                CType(newControl, FdCheckBoxExt).CheckAlign = ContentAlignment.MiddleLeft
                CType(newControl, FdCheckBoxExt).ThreeState = False
                newControl.Tag = parametri(i)
                Me.pnlFiltri.Controls.Add(newControl)
                newControl.Top = _DefaultTopLocation
                newControl.Left = _DefaultLeftLocation
                If HasControls = True Then newControl.Left += (ElSeparatorWidth + 10)
                _DefaultTopLocation = _DefaultTopLocation + (newControl.Height + 4)
                If parametri(i).suggerimento <> "" Then
                    Try
                        ' CBool accepts text such as True or False, and numeric text (non-zero is
                        ' True). Anything else throws and aborts the build with a warning.
                        CType(newControl, FdCheckBoxExt).Checked = CBool(parametri(i).suggerimento)
                    Catch ex As Exception
                        MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Si è verificato il seguente errore durante il suggerimento del valore") & Shortcut.TraApici(parametri(i).suggerimento, "'", "'", True) & Shortcut.Traduci("nel campo") & Shortcut.TraApici(parametri(i).chiave, "'", "'", True) & ":" & Shortcut.CrLfDoppio() & ex.Message, False)
                        Return False
                    End Try
                End If
            End If
        Next

        ' No blocks at all: a centred red message fills the panel instead of fields. It has no
        ' Tag, so PreparaComandoSQL ignores it and returns the command unchanged. Vertical
        ' centring: (250 - 132) \ 2 = 59.
        If pnlFiltri.Controls.Count = 0 Then
            pnlFiltri.Height = MaxPnlFiltriHeight
            newLabel = New FdLabelExt
            newLabel.Text = "Il comando SQL selezionato non contiene alcun campo da impostare"
            newLabel.TextAlign = ContentAlignment.MiddleCenter
            newLabel.Width = 676
            newLabel.Height = 132
            newLabel.Top = (pnlFiltri.Height - newLabel.Height) \ 2
            newLabel.Left = (pnlFiltri.Width - newLabel.Width) \ 2
            newLabel.Font = New Font("Verdana", 24, FontStyle.Bold Or FontStyle.Italic)
            newLabel.ForeColor = Color.Red
            pnlFiltri.Controls.Add(newLabel)
        Else
            ' Fits the panel to its content, up to the maximum. Example: three inputs 20 pixels
            ' high move the top from 8 to 32, 56, 80, giving a height of min(84, 250) = 84.
            pnlFiltri.Height = Math.Min((_DefaultTopLocation + 4), MaxPnlFiltriHeight)
        End If

        Return True
    End Function

    ''' <summary>
    ''' Scans the selected command for ##key#type#hint## blocks and fills vettore, growing it by one
    ''' slot per block found. It returns False after a warning if a block is unterminated or
    ''' malformed, or if two blocks share a key.
    ''' </summary>
    Private Function CreaVettoreBlocchiDiSostituzione(ByRef vettore() As ParametroStruct) As Boolean
        Dim x As Integer = -1
        Dim y As Integer = -1
        Dim z As Integer = -1
        Dim st As Integer = -1
        Dim ln As Integer = -1
        Dim exist As Boolean = False

        ReDim vettore(-1)

        'gestisci riempimento vettore per parametri
        Dim qry As String = cntSearch.FdGetSelectedRowAt(cntSearch.FdSelectedRowsIndex(0)).Item("Comando").ToString
        ' Each pass extracts the first remaining block and then drops the text up to and including
        ' its closing ##. The loop ends when no ## is left. Trace on "a=##K#Integer#5##": x=4 (key
        ' start), y=6 (type start), z=13 (# after type), st=15 (closing ##), giving a block length
        ' of 15-4+4=15.
        Do
            x = qry.IndexOf(StringaDelimitatrice)
            If x = -1 Then Exit Do
            x = x + StringaDelimitatrice.Length
            y = qry.Substring(x).IndexOf(StringaIntermedia)
            If y = -1 Then
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il comando selezionato non è strutturato in maniera corretta:") & Shortcut.CrLf() & Shortcut.Traduci("Blocco da sostituire non valido"), False)
                Return False
            End If
            y = y + x + StringaIntermedia.Length
            ' The search starts one character past the type's start, so the # just found before
            ' the type is never taken as the type's end.
            z = qry.Substring(y + StringaIntermedia.Length).IndexOf(StringaIntermedia)
            If z = -1 Then
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il comando selezionato non è strutturato in maniera corretta:") & Shortcut.CrLf() & Shortcut.Traduci("Blocco da sostituire non valido"), False)
                Return False
            End If
            z = z + y + StringaIntermedia.Length
            st = qry.Substring(z + StringaIntermedia.Length).IndexOf(StringaDelimitatrice)
            If st = -1 Then
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il comando selezionato non è strutturato in maniera corretta:") & Shortcut.CrLf() & Shortcut.Traduci("manca la stringa che delimita la fine di un blocco da sostituire") & Shortcut.TraApici(StringaDelimitatrice, "'", "'", True), False)
                Return False
            End If
            st = st + z + StringaIntermedia.Length
            ' Length of the block from its opening ## to its closing ## inclusive, which is why
            ' both delimiter lengths are added back.
            ln = st - x + StringaDelimitatrice.Length * 2
            ReDim Preserve vettore(vettore.Length)
            vettore(vettore.Length - 1).originale = qry.Substring(x - StringaDelimitatrice.Length, ln)
            vettore(vettore.Length - 1).chiave = qry.Substring(x, y - x - StringaIntermedia.Length)
            vettore(vettore.Length - 1).tipo = qry.Substring(y, z - y)
            vettore(vettore.Length - 1).suggerimento = qry.Substring(z + StringaIntermedia.Length, st - z - StringaIntermedia.Length)
            qry = qry.Substring(st + StringaDelimitatrice.Length)
            'se la chiave del parametro corrente è duplicata ad una chiave successiva allora non fa partire le modifiche
        Loop
        ' Keys are compared case-insensitively across all pairs. A repeated key, even with the
        ' identical block text, rejects the command.
        For i As Integer = 0 To vettore.Length - 1
            For ii As Integer = i + 1 To vettore.Length - 1
                If vettore(i).chiave.ToLower = vettore(ii).chiave.ToLower Then
                    MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il comando selezionato non può essere eseguito poichè esiste più di un blocco da sostituire per il campo") & " " & Shortcut.TraApici(vettore(i).chiave, "'", "'", True), False)
                    Return False
                End If
            Next
        Next
        Return True
    End Function

    ''' <summary>
    ''' Builds the final SQL by starting again from the full Comando text of the selected row and
    ''' replacing each control's block text with its value. Returns an empty string after a warning
    ''' when a date field is invalid.
    ''' </summary>
    Private Function PreparaComandoSQL() As String
        Dim qry As String = cntSearch.FdGetSelectedRowAt(cntSearch.FdSelectedRowsIndex(0)).Item("Comando").ToString

        For i As Integer = 0 To pnlFiltri.Controls.Count - 1
            ' Only generated inputs and checkboxes carry a ParametroStruct in Tag, so labels are
            ' skipped here.
            If pnlFiltri.Controls(i).Tag IsNot Nothing Then
                ' A checked box puts 1 in place of the block, an unchecked one puts 0.
                If TypeOf pnlFiltri.Controls(i) Is CheckBox Then
                    'esegui replace del vettore per la chave corrente
                    If CType(pnlFiltri.Controls(i), CheckBox).Checked = True Then
                        qry = qry.Replace(CType(pnlFiltri.Controls(i).Tag, ParametroStruct).originale, "1")
                    Else
                        qry = qry.Replace(CType(pnlFiltri.Controls(i).Tag, ParametroStruct).originale, "0")
                    End If
                ElseIf TypeOf pnlFiltri.Controls(i) Is FdIntegerBoxExt Then
                    qry = qry.Replace(CType(pnlFiltri.Controls(i).Tag, ParametroStruct).originale, CType(pnlFiltri.Controls(i), FdIntegerBoxExt).FdValue.ToString)
                ElseIf TypeOf pnlFiltri.Controls(i) Is FdDecimalBoxExt Then
                    ' InvariantCulture formats the decimal with a dot as the separator, whatever
                    ' the user's regional settings.
                    qry = qry.Replace(CType(pnlFiltri.Controls(i).Tag, ParametroStruct).originale, Convert.ToString(CType(pnlFiltri.Controls(i), FdDecimalBoxExt).FdValue, System.Globalization.CultureInfo.InvariantCulture))
                ElseIf TypeOf pnlFiltri.Controls(i) Is FdDateBoxExt Then
                    ' A date is substituted exactly as typed, but only if it parses and lies
                    ' within the bounds written on this line.
                    If IsDate(pnlFiltri.Controls(i).Text) AndAlso CDate(pnlFiltri.Controls(i).Text) >= New DateTime(1753, 1, 1) AndAlso CDate(pnlFiltri.Controls(i).Text) <= New DateTime(9999, 12, 31) Then
                        qry = qry.Replace(CType(pnlFiltri.Controls(i).Tag, ParametroStruct).originale, pnlFiltri.Controls(i).Text)
                    Else
                        MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Non è stata inserita una data valida nel campo") & Shortcut.TraApici(CType(pnlFiltri.Controls(i).Tag, ParametroStruct).chiave, "'", "'", True), False)
                        pnlFiltri.Controls(i).Focus()
                        Return ""
                    End If
                Else
                    'esegui replace del vettore per la chave corrente
                    qry = qry.Replace(CType(pnlFiltri.Controls(i).Tag, ParametroStruct).originale, pnlFiltri.Controls(i).Text)
                End If
            End If
        Next

        ' String replacement affects every occurrence of a block's exact text. Any text that is
        ' not a recognised block stays in the result unchanged.
        Return qry
    End Function
#End Region
End Class
