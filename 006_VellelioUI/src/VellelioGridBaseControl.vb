' A grid-like control that shows one header row control in pnlIntestazione and a stack of data row
' controls in pnlRighe, keeping the rows in _righeVettore so that each row's array index,
' FdPosizioneAttuale and TabIndex are the same number. Calls must follow an order.
' FdAggiungiIntestazione comes first: it loads the button images and resets the array to empty.
' FdInserisciRigaIniziale is then called repeatedly, followed by FdFineInserimentoRigheIniziali,
' and only after that do FdInserisciRiga and FdRimuoviRiga accept changes. FdCreaRiga places,
' sizes and wires every new row, while insertion and removal shift the later rows and rewrite
' their location and position. ProcessCmdKey finds the focused cell, moves focus between rows and
' cells with the arrow keys, and appends a row on Down, Tab or Ctrl+Add.
Partial Public Class VellelioGridBaseControl
    Inherits System.Windows.Forms.UserControl

#Region " Dichiarazioni "
    ''' <summary>
    ''' FdRigaCreated fires at the end of FdCreaRiga, once the row is placed, wired and focused.
    ''' FdRigaDisposing fires before the row leaves the panel and is disposed, so handlers still see
    ''' a live row.
    ''' </summary>
    Public Event FdRigaCreated(ByVal sender As VellelioGridBaseRowControl, ByVal e As System.EventArgs)
    Public Event FdRigaDisposing(ByVal sender As VellelioGridBaseRowControl, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Read by ProcessCmdKey: Down on the last row, or Tab on the last tab stop of the last row,
    ''' appends a row only while the matching flag is True.
    ''' </summary>
    Private _inserisciRigaConFrecciaInGiu As Boolean = True
    Private _inserisciRigaConTab As Boolean = True
    ''' <summary>
    ''' The header's pnlRiga.Height is the row height used to size and place every data row created
    ''' by FdCreaRiga, so the header must exist before any row is created.
    ''' </summary>
    Private _intestazione As VellelioGridBaseRowControl
    ''' <summary>
    ''' Phase gate. While it is False only FdInserisciRigaIniziale adds rows; once it is True,
    ''' FdInserisciRiga and FdRimuoviRiga work instead. FdAggiungiIntestazione and
    ''' FdRimuoviIntestazione set it back to False.
    ''' </summary>
    Private _inserimentoRigheInizialiFinito As Boolean = False
    ''' <summary>
    ''' Rows in display order: slot i holds the row drawn at Y = i times the row height. The field
    ''' stays Nothing until FdAggiungiIntestazione gives it a zero-length array.
    ''' </summary>
    Private _righeVettore() As VellelioGridBaseRowControl
    ''' <summary>
    ''' Copied into each row as FdCreaRiga builds it, so changing it later does not reach rows that
    ''' already exist.
    ''' </summary>
    Private _cancellazioneDatiOriginaliSilenziosa As Boolean = False
    Private _evidenziaRigaCorrente As Boolean = False
    Private _backcolorRigaCorrente As Color = Color.Salmon
    ''' <summary>
    ''' Taken from the pnlRiga.BackColor of the most recently created row and restored by
    ''' FdDeselezionaRiga.
    ''' </summary>
    Private _backcolorRigaNonSelezionata As Color

    Private _vScrollAllReadyVisible As Boolean = False
    Private _altezzaOriginalePannelloRighe As Integer = 0

    ''' <summary>
    ''' FdAggiungiIntestazione attaches the Ctrl and '+' hint to pnlRighe through this tooltip.
    ''' </summary>
    Public ToolTip As New System.Windows.Forms.ToolTip

    '-------------------------------------------------------------------------------------
    Private Const GWL_STYLE As Integer = (-16)
    ''' <summary>
    ''' These are the Win32 index for the window style word and the WS_VSCROLL style bit (0x200000).
    ''' FdRidimensionaRighe tests this bit to learn whether pnlRighe is currently showing its
    ''' vertical scrollbar.
    ''' </summary>
    Private Const WS_VSCROLL As Integer = 2097152

    ''' <summary>
    ''' ANSI user32 GetWindowLong, used here only to read the style word of pnlRighe.
    ''' </summary>
    Private Declare Function GetWindowLong Lib "user32" Alias "GetWindowLongA" (ByVal hwnd As IntPtr, ByVal nIndex As Integer) As Integer

#End Region

#Region " Proprieta "
    <System.ComponentModel.Browsable(False)> _
    Public Property FdInserisciRigaConFrecciaInGiu() As Boolean
        Set(ByVal Value As Boolean)
            _inserisciRigaConFrecciaInGiu = Value
        End Set
        Get
            Return _inserisciRigaConFrecciaInGiu
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property FdInserisciRigaConTab() As Boolean
        Set(ByVal Value As Boolean)
            _inserisciRigaConTab = Value
        End Set
        Get
            Return _inserisciRigaConTab
        End Get
    End Property

    ''' <summary>
    ''' Assigning the header here bypasses FdAggiungiIntestazione: the image list, the sizing and
    ''' the add to pnlIntestazione are all skipped.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
        Public Property FdIntestazione() As VellelioGridBaseRowControl
        Set(ByVal Value As VellelioGridBaseRowControl)
            _intestazione = Value
        End Set
        Get
            Return _intestazione
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property FdInserimentoRigheInizialiFinito() As Boolean
        Set(ByVal Value As Boolean)
            _inserimentoRigheInizialiFinito = Value
        End Set
        Get
            Return _inserimentoRigheInizialiFinito
        End Get
    End Property

    ''' <summary>
    ''' The setter replaces the array reference as given. FdPosizioneAttuale, TabIndex and Location
    ''' of the rows are not rewritten.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Property FdRigheVettore() As VellelioGridBaseRowControl()
        Set(ByVal Value() As VellelioGridBaseRowControl)
            _righeVettore = Value
        End Set
        Get
            Return _righeVettore
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
        Public Property FdCancellazioneDatiOriginaliSilenziosa() As Boolean
        Set(ByVal Value As Boolean)
            _cancellazioneDatiOriginaliSilenziosa = Value
        End Set
        Get
            Return _cancellazioneDatiOriginaliSilenziosa
        End Get
    End Property

    <System.ComponentModel.DefaultValue(False)> _
    <System.ComponentModel.Browsable(True)> _
        Public Property FdEvidenziaRigaCorrente() As Boolean
        Set(ByVal Value As Boolean)
            _evidenziaRigaCorrente = Value
        End Set
        Get
            Return _evidenziaRigaCorrente
        End Get
    End Property

    Public Property FdBackcolorRigaCorrente() As Color
        Set(ByVal Value As Color)
            _backcolorRigaCorrente = Value
        End Set
        Get
            ' In the designer an empty colour is shown as Salmon so the property grid has a value.
            ' At run time the stored colour is returned unchanged, even when it is empty.
            If DesignMode = True Then
                If _backcolorRigaCorrente.IsEmpty = True Then
                    Return Color.Salmon
                End If
            End If
            Return _backcolorRigaCorrente
        End Get
    End Property
#End Region

#Region " Metodi "
    ''' <summary>
    ''' Precondition: the caller has already grown _righeVettore so the slot exists, and
    ''' _intestazione is set. The button visibilities are read late-bound from rigaObj before the
    ''' cast. Example of placement: position 3, row height 25 and AutoScrollPosition.Y of -40 give Y
    ''' = 3*25 - 40 = 35.
    ''' </summary>
    Private Sub FdCreaRiga(ByVal posizioneRiga As Integer, ByVal rigaObj As Object, ByVal tipoRiga As VellelioGridBaseRowControl.FdTipoRigaEnum)
        Dim RigaVisibilitaPulsanteInserimento As Boolean = rigaObj.btnInserisciPCB.Visible
        Dim RigaVisibilitaPulsanteCancellazione As Boolean = rigaObj.btnCancellaPCB.Visible

        ' DirectCast requires rigaObj to be an VellelioGridBaseRowControl and throws otherwise.
        _righeVettore(posizioneRiga) = DirectCast(rigaObj, VellelioGridBaseRowControl)
        pnlRighe.Controls.Add(_righeVettore(posizioneRiga))
        ' Data rows show only their pnlRiga part, while the header shows only its pnlIntestazione
        ' part.
        _righeVettore(posizioneRiga).pnlIntestazione.Visible = False

        ' When the display rectangle is as tall as the panel, the content does not overflow and no
        ' scrollbar is shown, so the row takes the full width. Otherwise the row is narrowed by
        ' the system scrollbar width.
        If Me.pnlRighe.DisplayRectangle.Height = Me.pnlRighe.Size.Height Then
            _righeVettore(posizioneRiga).Size = New Size(Me.Width, _intestazione.pnlRiga.Height)
        Else
            _righeVettore(posizioneRiga).Size = New Size(Me.Width - System.Windows.Forms.SystemInformation.VerticalScrollBarWidth, _intestazione.pnlRiga.Height)
        End If

        ' AutoScrollPosition.Y is zero or negative once the panel is scrolled, so adding it turns
        ' the logical slot offset into the current client coordinate.
        _righeVettore(posizioneRiga).Location = New Point(0, posizioneRiga * _intestazione.pnlRiga.Height + pnlRighe.AutoScrollPosition.Y)
        ' Every row made here, whether initial or new, gets -1 for FdPosizioneOriginale.
        _righeVettore(posizioneRiga).FdPosizioneOriginale = -1
        _righeVettore(posizioneRiga).FdPosizioneAttuale = posizioneRiga
        _righeVettore(posizioneRiga).TabIndex = posizioneRiga
        _righeVettore(posizioneRiga).FdTipoRiga = tipoRiga
        _righeVettore(posizioneRiga).FdCancellazioneDatiOriginaliSilenziosa = _cancellazioneDatiOriginaliSilenziosa
        ' The image list and the button handlers are attached only for visible buttons. Indices 0
        ' (Add) and 2 (Cancel) follow the load order in FdAggiungiIntestazione.
        If RigaVisibilitaPulsanteInserimento = True Or RigaVisibilitaPulsanteCancellazione = True Then
            _righeVettore(posizioneRiga).imlButton = imlButton
        End If
        If RigaVisibilitaPulsanteInserimento = True Then
            AddHandler _righeVettore(posizioneRiga).FdInserisciRigaSuccessivaEvent, AddressOf FdInserisciRigaSuccessiva
            _righeVettore(posizioneRiga).btnInserisciPCB.Image = _righeVettore(posizioneRiga).imlButton.Images(0)
        End If
        If RigaVisibilitaPulsanteCancellazione = True Then
            AddHandler _righeVettore(posizioneRiga).FdRimuoviRigaEDatiOriginaliEvent, AddressOf FdRimuoviRigaEDatiOriginali
            _righeVettore(posizioneRiga).btnCancellaPCB.Image = _righeVettore(posizioneRiga).imlButton.Images(2)
        End If
        ' Selection events are always wired, so the highlight colouring in FdSelezionaRigaCorrente
        ' and FdDeselezionaRiga applies to every row.
        AddHandler _righeVettore(posizioneRiga).FdRigaSelezionataEvent, AddressOf FdSelezionaRigaCorrente
        AddHandler _righeVettore(posizioneRiga).FdRigaDeselezionataEvent, AddressOf FdDeselezionaRiga

        ' Only the row built in slot 0 runs the tab-order setup, including a row inserted at
        ' position 0.
        If posizioneRiga = 0 Then
            'Inizializza la tab order della prima riga
            _righeVettore(posizioneRiga).FdDesignerVerbPerformCheckTabOrder(Nothing, Nothing)
        End If

        ' Overwritten by each new row, so deselected rows get the colour of the last row created.
        _backcolorRigaNonSelezionata = DirectCast(rigaObj, VellelioGridBaseRowControl).pnlRiga.BackColor
        ' Focus is moved forward from btnCancellaPCB, counting only tab stops, entering nested
        ' controls and wrapping. FdFocusCampo then focuses the row's field.
        _righeVettore(posizioneRiga).SelectNextControl(_righeVettore(posizioneRiga).btnCancellaPCB, True, True, True, True)
        ' The new row may have made the scrollbar appear, so all rows are re-widened from the real
        ' window style.
        FdRidimensionaRighe(True)
        _righeVettore(posizioneRiga).FdFocusCampo()

        RaiseEvent FdRigaCreated(_righeVettore(posizioneRiga), System.EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Unhooks, removes and disposes one row and leaves its slot as Nothing without compacting the
    ''' array. FdRimuoviRiga then compacts the array, and FdRimuoviTutteLeRighe empties it. An empty
    ''' slot is skipped. The return value is never assigned.
    ''' </summary>
    Public Overridable Function FdDisposeRiga(ByVal posizioneRiga As Integer) As Boolean
        If _righeVettore(posizioneRiga) IsNot Nothing Then
            RaiseEvent FdRigaDisposing(_righeVettore(posizioneRiga), System.EventArgs.Empty)
            pnlRighe.Controls.Remove(_righeVettore(posizioneRiga))
            RemoveHandler _righeVettore(posizioneRiga).FdInserisciRigaSuccessivaEvent, AddressOf FdInserisciRigaSuccessiva
            RemoveHandler _righeVettore(posizioneRiga).FdRimuoviRigaEDatiOriginaliEvent, AddressOf FdRimuoviRigaEDatiOriginali
            RemoveHandler _righeVettore(posizioneRiga).FdRigaSelezionataEvent, AddressOf FdSelezionaRigaCorrente
            RemoveHandler _righeVettore(posizioneRiga).FdRigaDeselezionataEvent, AddressOf FdDeselezionaRiga
            _righeVettore(posizioneRiga).Dispose()
            _righeVettore(posizioneRiga) = Nothing
        End If
    End Function

    ''' <summary>
    ''' Only the header control is removed and disposed. The images already loaded into imlButton
    ''' stay in place.
    ''' </summary>
    Public Overridable Function FdDisposeIntestazione() As Boolean
        If _intestazione Is Nothing = False Then
            pnlIntestazione.Controls.Remove(_intestazione)
            _intestazione.Dispose()
            _intestazione = Nothing
        End If
    End Function

    ''' <summary>
    ''' Returns False, with a warning unless silent, when a header already exists. Otherwise it
    ''' appends four images to imlButton: 0 Add, 1 AddClicked, 2 Cancel and 3 CancelClicked. Adding
    ''' again after FdRimuoviIntestazione appends another four images, and indices 0 and 2 still
    ''' point at the first set.
    ''' </summary>
    Public Overridable Function FdAggiungiIntestazione(ByVal intestazioneObj As Object, ByVal silenzioso As Boolean) As Boolean
        If _intestazione IsNot Nothing Then
            If Not silenzioso Then
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("L'intestazione della VellelioGrid è già presente"), False)
            End If
            Return False
        End If

        ' Recorded only on the first header add, while the value is still zero.
        If _altezzaOriginalePannelloRighe = 0 Then
            _altezzaOriginalePannelloRighe = pnlRighe.Height
        End If

        Dim imgAddIma As Image = Image.FromStream(Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream("Add.png"))
        imlButton.Images.Add(imgAddIma)
        Dim imgAddClickedIma As Image = Image.FromStream(Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream("AddClicked.png"))
        imlButton.Images.Add(imgAddClickedIma)
        Dim imgCancelIma As Image = Image.FromStream(Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream("Cancel.png"))
        imlButton.Images.Add(imgCancelIma)
        Dim imgCancelClickedIma As Image = Image.FromStream(Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream("CancelClicked.png"))
        imlButton.Images.Add(imgCancelClickedIma)

        _intestazione = DirectCast(intestazioneObj, VellelioGridBaseRowControl)
        _intestazione.imlButton = imlButton
        _intestazione.btnInserisciPCB.Image = _intestazione.imlButton.Images(0)
        _intestazione.btnCancellaPCB.Image = _intestazione.imlButton.Images(2)
        _intestazione.pnlRiga.Visible = False
        ' The header is as wide as the control and as tall as its own pnlIntestazione, and the
        ' outer header panel is resized to match.
        _intestazione.Size = New Size(Me.Width, _intestazione.pnlIntestazione.Height)

        _intestazione.Location = New Point(0, 0)
        pnlIntestazione.Height = _intestazione.pnlIntestazione.Height
        pnlIntestazione.Controls.Add(_intestazione)

        _inserimentoRigheInizialiFinito = False

        ' Reached through the property, this produces a zero-length array, so Length-based code
        ' works and the first FdInserisciRigaIniziale lands in slot 0.
        ReDim FdRigheVettore(-1)

        ToolTip.SetToolTip(pnlRighe, "Premere 'CTRL' e '+' per inserire una nuova riga")

        Return True
    End Function

    ''' <summary>
    ''' Appends at the end and returns the new index, or -1 when the header is missing or the
    ''' initial phase is over. Example: with 2 rows, the new row goes into slot 2 and the array
    ''' length becomes 3.
    ''' </summary>
    Public Overridable Function FdInserisciRigaIniziale(ByVal rigaObj As Object, ByVal silenzioso As Boolean) As Integer
        If _intestazione Is Nothing Then
            If Not silenzioso Then
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("L'intestazione della VellelioGrid non è ancora stata inserita"), False)
            End If
            Return -1
        End If

        If _inserimentoRigheInizialiFinito Then
            If Not silenzioso Then
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("La visualizzazione iniziale della VellelioGrid è già stata completata"), False)
            End If
            Return -1
        End If

        Dim posizioneRiga As Integer = _righeVettore.Length
        ReDim Preserve _righeVettore(posizioneRiga)

        FdCreaRiga(posizioneRiga, rigaObj, VellelioGridBaseRowControl.FdTipoRigaEnum.Iniziale)
        Return posizioneRiga
    End Function

    ''' <summary>
    ''' Negative positions fail. A position past the end is clamped to Length, and since the
    ''' argument is ByRef the caller sees the clamped value. Example: with 3 rows, a request for 10
    ''' becomes 3, which is an append. The range checks run before the phase check.
    ''' </summary>
    Public Overridable Function FdInserisciRiga(ByRef posizioneRiga As Integer, ByVal rigaObj As Object, ByVal silenzioso As Boolean) As Boolean
        If posizioneRiga < 0 Then
            If Not silenzioso Then
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Non è possibile inserire la riga nella VellelioGrid"), False)
            End If
            Return False
        End If
        If posizioneRiga > _righeVettore.Length - 1 Then
            posizioneRiga = _righeVettore.Length
        End If
        If _inserimentoRigheInizialiFinito = False Then
            If Not silenzioso Then
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Non è stata completata la visualizzazione iniziale del VellelioGrid"), False)
            End If
            Return False
        End If

        ' The array grows by one, then rows are shifted down one slot from the end, moving
        ' backwards so no row is overwritten before it is copied. Example: inserting at 1 among 4
        ' rows gives length 5, keyIndex runs 4, 3 and 2 taking rows 3, 2 and 1, and FdCreaRiga
        ' then fills slot 1.
        ReDim Preserve _righeVettore(_righeVettore.Length)
        For keyIndex As Integer = _righeVettore.Length - 1 To posizioneRiga + 1 Step -1
            _righeVettore(keyIndex) = _righeVettore(keyIndex - 1)
            _righeVettore(keyIndex).Location = New Point(0, keyIndex * _righeVettore(0).pnlRiga.Height + pnlRighe.AutoScrollPosition.Y)
            _righeVettore(keyIndex).FdPosizioneAttuale = keyIndex
            _righeVettore(keyIndex).TabIndex = _righeVettore(keyIndex).FdPosizioneAttuale
        Next
        FdCreaRiga(posizioneRiga, rigaObj, VellelioGridBaseRowControl.FdTipoRigaEnum.Nuova)
        Return True
    End Function

    ''' <summary>
    ''' Switches to the phase where FdInserisciRiga and FdRimuoviRiga are allowed, and puts focus in
    ''' the first row if there is one.
    ''' </summary>
    Public Overridable Sub FdFineInserimentoRigheIniziali()
        _inserimentoRigheInizialiFinito = True
        If _righeVettore.Length > 0 Then
            Me._righeVettore(0).FdFocusCampo()
        End If
    End Sub

    ''' <summary>
    ''' Example: removing row 1 of 4 disposes slot 1, pulls rows 2 and 3 up into slots 1 and 2, and
    ''' trims the array to length 3. Focus then goes to the row above. Removing row 0 does not move
    ''' focus.
    ''' </summary>
    Public Overridable Function FdRimuoviRiga(ByVal posizioneRiga As Integer, ByVal silenzioso As Boolean) As Boolean
        If posizioneRiga < 0 Or posizioneRiga > _righeVettore.Length - 1 Then
            If Not silenzioso Then
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Nella VellelioGrid non esiste la riga da eliminare"), False)
            End If
            Return False
        End If
        If _inserimentoRigheInizialiFinito = False Then
            If Not silenzioso Then
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Non è stata completata la visualizzazione iniziale del VellelioGrid"), False)
            End If
            Return False
        End If

        FdDisposeRiga(posizioneRiga)

        ' The loop stops at Length-2 because the last slot is now a duplicate of the one before
        ' it, and the ReDim that follows drops that slot.
        For keyIndex As Integer = posizioneRiga To _righeVettore.Length - 2
            _righeVettore(keyIndex) = _righeVettore(keyIndex + 1)
            _righeVettore(keyIndex).Location = New Point(0, keyIndex * _righeVettore(0).pnlRiga.Height + pnlRighe.AutoScrollPosition.Y)
            _righeVettore(keyIndex).FdPosizioneAttuale = keyIndex
            _righeVettore(keyIndex).TabIndex = keyIndex
        Next
        ReDim Preserve _righeVettore(_righeVettore.Length - 2)

        FdRidimensionaRighe(True)

        If posizioneRiga > 0 Then
            _righeVettore(posizioneRiga - 1).FdFocusCampo()
        End If
        Return True
    End Function

    ''' <summary>
    ''' An overridable hook. FdCreaRiga wires it to each row's delete-button event, and the base
    ''' version does nothing.
    ''' </summary>
    Public Overridable Sub FdRimuoviRigaEDatiOriginali(ByVal posizioneRiga As Integer, ByVal silenzioso As Boolean)
        'Eseguire l'override per inserire del codice qui
    End Sub

    ''' <summary>
    ''' Each row raises FdRigaDisposing and is disposed, then the array is reset to empty. The
    ''' method works before a header exists because of the Nothing check, and the phase flag is left
    ''' unchanged.
    ''' </summary>
    Public Overridable Sub FdRimuoviTutteLeRighe(ByVal silenzioso As Boolean)
        If _righeVettore IsNot Nothing Then
            For keyIndex As Integer = 0 To _righeVettore.Length - 1
                FdDisposeRiga(keyIndex)
            Next
        End If
        ReDim Preserve _righeVettore(-1)
    End Sub

    ''' <summary>
    ''' Needs both an existing header and an empty grid. It then disposes the header and returns to
    ''' the initial-rows phase.
    ''' </summary>
    Public Overridable Function FdRimuoviIntestazione(ByVal silenzioso As Boolean) As Boolean
        If _intestazione Is Nothing Then
            If Not silenzioso Then
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("L'intestazione della VellelioGrid non è ancora stata inserita"), False)
            End If
            Return False
        End If
        If _righeVettore.Length <> 0 Then
            If Not silenzioso Then
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("La VellelioGrid non è vuota"), False)
            End If
            Return False
        End If
        FdDisposeIntestazione()
        _inserimentoRigheInizialiFinito = False

        Return True
    End Function

    ''' <summary>
    ''' The keyboard paths pass _righeVettore.Length, so Length+1 arrives at FdInserisciRiga, which
    ''' clamps it to Length and appends. They pass Nothing as rigaObj, which the base implementation
    ''' forwards unchanged. Warnings here are not silenced.
    ''' </summary>
    Public Overridable Sub FdInserisciRigaSuccessiva(ByVal posizioneRiga As Integer, ByVal rigaObj As Object)
        FdInserisciRiga(posizioneRiga + 1, rigaObj, False)
    End Sub

#Region " Keyboard Manaeger "
    ''' <summary>
    ''' Returning True consumes the key. Any key not handled goes to the base implementation.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        '*** Gestione Frecce in giù - in su - destra - sinistra
        '*** Gestione Inserimento nuova riga con tast0 tab su ultimo elemento dell'ultima riga
        '********************************************
        Dim controlloFocalizzato As Boolean = False, keyHandled As Boolean = False
        Dim righePosizioneAttuale As Integer = 0
        Dim rigaTabIndex As Integer = 0
        Dim keyTab As Integer = -1
        Dim keyIndex As Integer = -1
        Dim panelRow As Panel = Nothing
        Dim numeroDiControlliNelPannello As Integer = 0
        Dim tabIndexMassimo As Integer = 0

        '*** Determina la riga focalizzata
        keyTab = -1
        ' Every control in pnlRighe must be an VellelioGridBaseRowControl, or this For Each
        ' cast fails. The scan stops at the row whose pnlRiga child holds focus.
        ' tabIndexMassimo is the highest tab-stop TabIndex among the rows scanned up to and
        ' including that row.
        For Each row As VellelioGridBaseRowControl In pnlRighe.Controls
            If keyTab = -1 Then
                For Each ctrl As Control In row.Controls
                    If keyTab = -1 Then
                        If ctrl.Name.ToUpper = "PNLRIGA" Then
                            For Each child As Control In ctrl.Controls
                                If child.TabStop = True And tabIndexMassimo < child.TabIndex Then tabIndexMassimo = child.TabIndex
                                If child.ContainsFocus Then
                                    controlloFocalizzato = True
                                    panelRow = row.pnlRiga
                                    righePosizioneAttuale = row.FdPosizioneAttuale
                                    keyTab = child.TabIndex
                                    numeroDiControlliNelPannello = panelRow.Controls.Count
                                End If
                            Next
                        End If
                    Else : Exit For
                    End If
                Next
            Else : Exit For
            End If
        Next

        ' Arrow and Tab handling needs a focused cell inside a row's pnlRiga. Ctrl+Add, further
        ' down, works without one.
        If controlloFocalizzato Then

            '**********************************************************
            '*** Freccia in giù
            '**********************************************************
            If keyData = Keys.Down Then
                keyHandled = True
                ' On the last row, Down appends a row if that is allowed. On any other row it
                ' finds the row whose FdPosizioneAttuale is one greater and focuses the child with
                ' the same TabIndex, but only if that child is a tab stop. The key is consumed
                ' either way.
                If righePosizioneAttuale >= _righeVettore.Length - 1 Then
                    If _inserisciRigaConFrecciaInGiu = True Then
                        FdInserisciRigaSuccessiva(_righeVettore.Length, Nothing)
                    End If
                Else
                    'Selezione riga successiva
                    For keyIndex = 0 To _righeVettore.Length - 1
                        If _righeVettore(keyIndex).FdPosizioneAttuale = righePosizioneAttuale + 1 Then
                            For Each ctrl As Control In _righeVettore(keyIndex).Controls
                                If ctrl.Name.ToUpper = "PNLRIGA" Then
                                    For Each child As Control In ctrl.Controls
                                        If child.TabIndex = keyTab Then
                                            If child.TabStop = True Then
                                                child.Focus()
                                                Exit For
                                            End If
                                        End If
                                    Next
                                End If
                            Next
                        End If
                    Next
                End If
            End If

            '**********************************************************
            '*** Freccia in su
            '**********************************************************
            If keyData = Keys.Up Then
                keyHandled = True
                ' The mirror of Down: on the first row nothing moves but the key is still
                ' consumed. There is no insertion upward.
                If righePosizioneAttuale > 0 Then
                    'Selezione riga precedente
                    For keyIndex = 0 To _righeVettore.Length - 1
                        If _righeVettore(keyIndex).FdPosizioneAttuale = righePosizioneAttuale - 1 Then
                            For Each ctrl As Control In _righeVettore(keyIndex).Controls
                                If ctrl.Name.ToUpper = "PNLRIGA" Then
                                    For Each child As Control In ctrl.Controls
                                        If child.TabIndex = keyTab Then
                                            If child.TabStop = True Then
                                                child.Focus()
                                                Exit For
                                            End If
                                        End If
                                    Next
                                End If
                            Next
                        End If
                    Next
                End If
            End If

            '**********************************************************
            '*** Freccia a destra
            '**********************************************************
            If keyData = Keys.Right Then
                keyHandled = True
                ' The target TabIndex is keyTab+1, wrapping to 0 after the last control. Example:
                ' with 5 controls and focus on 4, keyTab becomes -1 and the target is 0. Setting
                ' keyIndex to -1 restarts the scan at 0 with the next TabIndex whenever the target
                ' is not a tab stop or Focus throws. PictureBoxes are skipped, and the method
                ' relies on TabIndex values running from 0 to count-1.
                If keyTab + 1 = numeroDiControlliNelPannello Then keyTab = -1
                For keyIndex = 0 To numeroDiControlliNelPannello - 1
                    If Not TypeOf panelRow.Controls(keyIndex) Is PictureBox Then
                        If panelRow.Controls(keyIndex).TabIndex = keyTab + 1 Then
                            If panelRow.Controls(keyIndex).TabStop = True Then
                                Try : panelRow.Controls(keyIndex).Focus()
                                Catch ex As Exception
                                    keyIndex = -1
                                    If keyTab + 2 = numeroDiControlliNelPannello Then keyTab = -1 Else keyTab += 1
                                End Try
                            Else
                                keyIndex = -1
                                If keyTab + 2 = numeroDiControlliNelPannello Then keyTab = -1 Else keyTab += 1
                            End If
                        End If
                    End If
                Next
            End If

            '**********************************************************
            '*** Freccia a sinistra
            '**********************************************************
            If keyData = Keys.Left Then
                keyHandled = True
                ' The mirror of Right: from TabIndex 0, keyTab becomes the control count, so with
                ' 5 controls the target is 4. After each failed target the scan restarts one index
                ' lower, wrapping at 1.
                If keyTab = 0 Then keyTab = numeroDiControlliNelPannello
                For keyIndex = 0 To numeroDiControlliNelPannello - 1
                    If Not TypeOf panelRow.Controls(keyIndex) Is PictureBox Then
                        If panelRow.Controls(keyIndex).TabIndex = keyTab - 1 Then
                            If panelRow.Controls(keyIndex).TabStop = True Then
                                Try : panelRow.Controls(keyIndex).Focus()
                                Catch ex As Exception
                                    keyIndex = -1
                                    If keyTab = 1 Then keyTab = numeroDiControlliNelPannello Else keyTab -= 1
                                End Try
                            Else
                                keyIndex = -1
                                If keyTab = 1 Then keyTab = numeroDiControlliNelPannello Else keyTab -= 1
                            End If
                        End If
                    End If
                Next
            End If

            '**********************************************************
            '*** Tab
            '**********************************************************
            If keyData = Keys.Tab Then
                ' Tab on the last row's highest tab stop appends a row when that is allowed. In
                ' every other case keyHandled stays False and normal tab navigation runs.
                If righePosizioneAttuale >= _righeVettore.Length - 1 And keyTab = tabIndexMassimo Then
                    If _inserisciRigaConTab = True Then
                        FdInserisciRigaSuccessiva(_righeVettore.Length, Nothing)
                        keyHandled = True
                    End If
                End If
            End If
        End If

        ' Keys.Add is the numeric-keypad plus, so this is Ctrl with keypad '+', the combination
        ' named in the tooltip.
        If keyData = (Keys.Add Or Keys.Control) Then
            FdInserisciRigaSuccessiva(_righeVettore.Length, Nothing)
            keyHandled = True
        End If

        If keyHandled Then Return True

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

#End Region

    ''' <summary>
    ''' Runs only after the array exists. The scrollbar test reads the real WS_VSCROLL bit of the
    ''' pnlRighe window, and every row is then set to the full width, or to the full width minus the
    ''' scrollbar width.
    ''' </summary>
    Private Sub FdRidimensionaRighe(ByVal controllavScrollAllReadyVisible As Boolean)
        'Gestiscce il resize di tutte le righe
        If _righeVettore Is Nothing Then Exit Sub
        Dim oldScollVisible As Boolean = (GetWindowLong(pnlRighe.Handle, GWL_STYLE) And WS_VSCROLL) = WS_VSCROLL
        If Not oldScollVisible Then
            For keyIndex As Integer = 0 To _righeVettore.Length - 1
                Dim row = _righeVettore(keyIndex)
                row.Width = Me.Width
            Next
        Else
            For keyIndex As Integer = 0 To _righeVettore.Length - 1
                Dim row = _righeVettore(keyIndex)
                row.Width = Me.Width - System.Windows.Forms.SystemInformation.VerticalScrollBarWidth
            Next
        End If
    End Sub

    ''' <summary>
    ''' The header always takes the full control width and is never narrowed for the scrollbar.
    ''' </summary>
    Private Sub FdRidimensionaIntestazione()
        If _intestazione Is Nothing = False Then
            _intestazione.Width = Me.Width
        End If
    End Sub

    Private Sub VellelioGridBaseControl_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
    End Sub

    ''' <summary>
    ''' Re-fits the rows and then the header to the new width.
    ''' </summary>
    Private Sub VellelioGridBaseControl_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        FdRidimensionaRighe(False)
        FdRidimensionaIntestazione()
    End Sub

    ''' <summary>
    ''' Handles FdRigaSelezionataEvent and paints the row only when highlighting is enabled.
    ''' </summary>
    Public Sub FdSelezionaRigaCorrente(ByVal controllo As VellelioGridBaseRowControl)
        If _evidenziaRigaCorrente Then
            controllo.pnlRiga.BackColor = _backcolorRigaCorrente
        End If
    End Sub

    ''' <summary>
    ''' Handles FdRigaDeselezionataEvent and restores the colour captured in FdCreaRiga, but only
    ''' when highlighting is enabled.
    ''' </summary>
    Public Sub FdDeselezionaRiga(ByVal controllo As VellelioGridBaseRowControl)
        If _evidenziaRigaCorrente Then
            controllo.pnlRiga.BackColor = _backcolorRigaNonSelezionata
        End If
    End Sub
#End Region

End Class
