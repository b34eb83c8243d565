' Base window for the program's forms that adds a status bar, keyboard shortcuts, a progress bar,
' help lookup, and saving and restoring of each form's field values. OnLoad records the
' untranslated title and panel tooltips, fills the panels from the global Env settings and
' subscribes to language and work-date changes, which re-run FdSetStatusBarPanelsEnvInfo; OnClosed
' unsubscribes again. Field values go out through SetFormFieldsBeforeWriteToXML, which walks the
' control tree into an FdSaveFormData and passes it to SaveToDatabase. They come back through
' FdSetFormFieldsAfterLoadFromXML, which walks the tree again and matches entries by control name,
' parent name and type name. A form name kept in Common.Base ties the first extension form opened
' to its owner, so that closing it can signal and hide that owner.
Imports Vellelio.MDIEnv
Imports Vellelio.Util
Imports Vellelio.Configuration
Imports System.Runtime.InteropServices

Public Class FdExtensionBaseForm
    Inherits FdForm

#Region "Dichiarazioni L/R"
    ''' <summary>
    ''' Instruction text shown, translated, when the message panel is clicked; with the empty
    ''' default the click does nothing.
    ''' </summary>
    Public FdIstruzioni As String = ""
    ''' <summary>
    ''' When True, Escape on an MDI child is not sent to the MDI container and goes to the base key
    ''' processing instead.
    ''' </summary>
    Public FdEscapeCloseMDIChildDisabled As Boolean = False

    ''Gestione traduzioni
    Dim traduced As Boolean = False
    ''' <summary>
    ''' The untranslated title and panel tooltips are captured once in OnLoad, so each later
    ''' retranslation starts from the source text and never from a string that is already
    ''' translated.
    ''' </summary>
    Dim originalText As String
    Dim originalStpMainMessage As String
    Dim originalStpMainCustom As String
    Dim originalStpMainEnterprise As String
    Dim originalStpMainServer As String
    Dim originalStpMainUser As String
    Dim originalStpMainEnvironment As String
    Dim originalStpMainWorkdate As String
    Dim originalStpMainHelp As String
    Dim originalStpMainSaveData As String
    Dim originalStpMainLanguage As String
    Dim originalStpMainCapsLock As String
    Dim originalStpMainNumLock As String

    ''' <summary>
    ''' Saved-data record for this form. It is set when a read finds stored data, or created on the
    ''' first save, delete or copy, and then reused with its FormName refreshed.
    ''' </summary>
    Private _formDataStructure As FdSaveFormData
    Private Shared _iconSaveDataRed As Icon

    ''' <summary>
    ''' Raised through FdCloseOwnerWhenAutomaticButtonAction, which a disposed child form calls on
    ''' the form it recorded as its owner.
    ''' </summary>
    Public Event FdCloseOwnerWhenAutomaticButtonActionEvent()
    ''' <summary>
    ''' Owner captured in OnClosed when its type derives from this class; the Disposed handler later
    ''' uses it to raise the owner's close event.
    ''' </summary>
    Private WithEvents _owner As FdExtensionBaseForm

    ''Gestione eventi MainMenuBar
    Public Shadows Event FdStatusBarCustomPanelClik()

    ''Gestione cambio data di lavoro
    Dim _workdateAllowChange As Boolean = Vellelio.Configuration.Env.WorkdateAllowChange
    ''' <summary>
    ''' Both change permissions start from the Env configuration when the form is built, and
    ''' FdWorkdateAllowChange and FdLanguageAllowChange can override them for each form.
    ''' </summary>
    Dim _languageAllowChange As Boolean = Vellelio.Configuration.Env.LanguageAllowChange

    ''Gestione connessione db Vellelio
    Private _connectionStringToDBMain As String

    ''Gestione salvataggio dati videata
    Private _dataSavingMode As DataSavingMode = DataSavingMode.None
    ''' <summary>
    ''' Optional suffix for the storage key: a non-empty value turns a type name X into X_value, so
    ''' one form type can keep separate saved sets.
    ''' </summary>
    Private _dataSavingModeContext As String = ""
    ''' <summary>
    ''' When non-empty, this is used as the saved record's form name in place of Me.Name.
    ''' </summary>
    Private _formDummyNameForVideoSavingData As String = ""
    ''' <summary>
    ''' Becomes True at runtime once OnLoad has run the restore step, whether or not stored data was
    ''' found.
    ''' </summary>
    Private _setFormFieldsAfterLoadFromXMLEseguita As Boolean = False

    ''Testi dei pannelli di blocco maiuscole e numeri
    Private Const FdStatusBarCapsLockOnText As String = "CAPS"
    Private Const FdStatusBarNumLockOnText As String = "NUM"

#End Region

#Region "Inizializzazione"
    ''' <summary>
    ''' Enumerativo contenente le varie opzioni nella gestione del salvataggio dei dati videata
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum DataSavingMode
        ''' <summary>
        ''' Values are saved when the form closes, without the popup flag.
        ''' </summary>
        AutomaticWithoutPopup
        ''' <summary>
        ''' Values are saved only from the save-data panel; this is the one mode in which
        ''' FdSetStatusBarPanelsEnvInfo leaves that panel visible.
        ''' </summary>
        Manual
        ''' <summary>
        ''' Default: nothing is read on load and nothing is saved.
        ''' </summary>
        None
        ''' <summary>
        ''' Values are saved when the form closes, with the popup flag set.
        ''' </summary>
        AutomaticWithPopup
    End Enum
    ''' <summary>
    ''' The designer controls must exist before Initialize touches the status bar, which is why
    ''' InitializeComponent comes first.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Initialize()
    End Sub

    Private Sub Initialize()

        ' The property setter ignores a value equal to the current one, so a configured True
        ' leaves the status bar with the visibility the designer gave it.
        FdShowStatusBar = Vellelio.Configuration.Env.StatusBarVisible

    End Sub

#End Region

#Region "Gestione Traduzione e allineamento dopo la ReTraduci"
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

        ' The flag limits the capture to the first load, so the originals are never overwritten by
        ' translated text.
        If Not traduced Then
            originalText = Me.Text
            originalStpMainMessage = stpMainMessage.ToolTipText
            originalStpMainCustom = stpMainCustom.ToolTipText
            originalStpMainEnterprise = stpMainEnterprise.ToolTipText
            originalStpMainServer = stpMainServer.ToolTipText
            originalStpMainUser = stpMainUser.ToolTipText
            originalStpMainEnvironment = stpMainEnvironment.ToolTipText
            originalStpMainWorkdate = stpMainWorkdate.ToolTipText
            originalStpMainHelp = stpMainHelp.ToolTipText
            originalStpMainSaveData = stpMainSaveData.ToolTipText
            originalStpMainLanguage = stpMainLanguage.ToolTipText
            originalStpMainCapsLock = stpMainCapsLock.ToolTipText
            originalStpMainNumLock = stpMainNumLock.ToolTipText
            traduced = True
        End If
        MyBase.OnLoad(e)
        ' Clears the shared flag that the Disposed handler and OnClosed set when the recorded form
        ' goes away, so each load starts with it False.
        Common.Base.FdFormClosedForAutomaticButtonActionComponent = False
        ' Only the first extension form loaded while the shared name is empty gets recorded; later
        ' forms leave it alone, and nothing in this class clears it.
        If Common.Base.FdFormClosedForAutomaticButtonActionComponent_UltimaExtensionFormAperta_Name = "" Then Common.Base.FdFormClosedForAutomaticButtonActionComponent_UltimaExtensionFormAperta_Name = Name
        If Not Me.DesignMode Then
            FdSetEnvInfo()
            ' Seeds the lock panels from the real key state. After this, ProcessCmdKey only
            ' toggles them, so this is the one point where they are synchronised.
            If FdKeyboard.IsPressed(Keys.CapsLock) Then
                stpMainCapsLock.Text = FdStatusBarCapsLockOnText
            End If
            If FdKeyboard.IsPressed(Keys.NumLock) Then
                stpMainNumLock.Text = FdStatusBarNumLockOnText
            End If
        Else
            ' In the designer the logo box gets a border and a background so it can be seen and
            ' placed.
            pcbLogo.BorderStyle = BorderStyle.FixedSingle
            pcbLogo.BackColor = SystemColors.InactiveBorder
        End If
        ' These events are reached through type names, so their handler lists outlive this form.
        ' They are attached on every load, including at design time, and detached in OnClosed;
        ' without the detach the closed form would stay referenced and keep being refreshed.
        AddHandler FdLanguageForm.LanguageChanged, AddressOf ReTranslate
        AddHandler Env.WorkdateChanged, AddressOf WorkdateChanged

        If Not Me.DesignMode Then 'Imposta i campi a video (SE IMPOSTATO) dopo aver fatto la load, altrimenti il salvataggio non li mette dentro!
            FdSetFormFieldsAfterLoadFromXML()
            _setFormFieldsAfterLoadFromXMLEseguita = True
            ' Searches registered through
            ' FdAggiungiAlVettoreDiSearchSuiQualiEseguireIlCercaDopoAverFattoLaLoadDellXML run
            ' only now, after the restored values are in their fields. Each search gets its own
            ' FdSingleRecordAutoModified as the first argument and False as the second.
            If _vettoreDiSearchSuiQualiEseguireIlCercaDopoAverFattoLaLoadDellXML.Length > 0 Then
                For i As Integer = 0 To _vettoreDiSearchSuiQualiEseguireIlCercaDopoAverFattoLaLoadDellXML.Length - 1
                    _vettoreDiSearchSuiQualiEseguireIlCercaDopoAverFattoLaLoadDellXML(i).FdPerformSearch(_vettoreDiSearchSuiQualiEseguireIlCercaDopoAverFattoLaLoadDellXML(i).FdSingleRecordAutoModified, False)
                Next
            End If
        End If

    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As System.EventArgs)
        MyBase.OnTextChanged(e)
        ' The designer sets FormBorderStyle before Text: Mono then sizes a form without control box as
        ' one without title (no text yet), and takes the title bar the text brings from its client area
        ' when the window is made. The designed client size is set again, now with the title bar.
        If Not IsHandleCreated AndAlso Not ControlBox Then ClientSize = ClientSize
    End Sub

    ''' <summary>
    ''' When disposal follows OnClosed, _owner holds the owner captured there; otherwise it is
    ''' Nothing and no owner is told. An exception from the owner call is swallowed so disposal goes
    ''' on.
    ''' </summary>
    Private Sub FdExtensionBaseForm_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        ' The shared flag is set here as well as in OnClosed, whichever runs, when the form going
        ' away is the recorded one.
        If Name = Common.Base.FdFormClosedForAutomaticButtonActionComponent_UltimaExtensionFormAperta_Name Then Common.Base.FdFormClosedForAutomaticButtonActionComponent = True
        Try
            If Not _owner Is Nothing Then _owner.FdCloseOwnerWhenAutomaticButtonAction()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' A child's Disposed handler calls this on its owner; the handlers of the event decide what
    ''' the owner then does.
    ''' </summary>
    Public Sub FdCloseOwnerWhenAutomaticButtonAction()
        RaiseEvent FdCloseOwnerWhenAutomaticButtonActionEvent()
    End Sub

    Protected Overrides Sub OnClosed(ByVal e As System.EventArgs)
        MyBase.OnClosed(e)
        RemoveHandler FdLanguageForm.LanguageChanged, AddressOf ReTranslate
        RemoveHandler Env.WorkdateChanged, AddressOf WorkdateChanged
        ' _owner keeps its previous value when Owner is Nothing. IsSubclassOf is strict, so an
        ' owner whose type is exactly FdExtensionBaseForm is stored as Nothing.
        If Not Owner Is Nothing Then
            If Owner.GetType.IsSubclassOf(GetType(FdExtensionBaseForm)) Then
                _owner = CType(Owner, FdExtensionBaseForm)
            Else
                _owner = Nothing
            End If
        End If
        If Name = Common.Base.FdFormClosedForAutomaticButtonActionComponent_UltimaExtensionFormAperta_Name Then Common.Base.FdFormClosedForAutomaticButtonActionComponent = True 'Modifica 20.03.2012 (Era da itnrodurre la primo riga)
    End Sub

    ''' <summary>
    ''' Saving runs after the base closing handlers. Inside SetFormFieldsBeforeWriteToXML the mode
    ''' overrides the popup flag passed here, and the Manual and None modes save nothing on close.
    ''' </summary>
    Protected Overrides Sub OnClosing(ByVal e As System.ComponentModel.CancelEventArgs)
        MyBase.OnClosing(e)
        If Not Me.DesignMode Then
            If _dataSavingMode = DataSavingMode.AutomaticWithoutPopup Then
                SetFormFieldsBeforeWriteToXML(False)
            ElseIf _dataSavingMode = DataSavingMode.AutomaticWithPopup Then
                SetFormFieldsBeforeWriteToXML(True)
            End If
        End If
    End Sub

#End Region

#Region "Consentire lo use dei tasti rapidi (F11, F12,CaspLock, ecc...)"
    ''' <summary>
    ''' Returning True marks the key as handled, so neither the focused control nor the base
    ''' processing sees it.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Each press flips the panel text; the starting state was read from the keyboard in
        ' OnLoad.
        If keyData = Keys.CapsLock Then
            FdSetStatusBarCapsLockState()
            Return True
        ElseIf keyData = Keys.NumLock Then
            FdSetStatusBarNumLockState()
            Return True
        ElseIf keyData = Keys.F11 Then
            FdIndagineClick()
            Return True
        ElseIf keyData = Keys.F12 Then
            ' F12 is consumed even when no help is available. The zero-width test matches
            ' FdSetStatusBarPanelsEnvInfo, which zeroes the help panel when no help file name is
            ' set.
            If stpMainHelp.Width <> 0 Then FdShowHelp()
            Return True
        ElseIf keyData = Keys.Escape Then
            ' And on two Booleans gives a Boolean; converting True to Integer yields -1, which If
            ' treats as true, so the branch runs for an MDI child whose Escape redirect is not
            ' disabled.
            If CType((Me.IsMdiChild And Not FdEscapeCloseMDIChildDisabled), Integer) Then
                ' The MDI parent must be an FdMDIContainerForm or the cast throws. In every other
                ' case Escape falls through to the base.
                CType(MyBase.MdiParent, FdMDIContainerForm).FdPerformClick(0)
                Return True
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

#End Region

#Region "Gestione Barra di stato-Eventi"
    ''' <summary>
    ''' stpMainProgressBar is drawn by this handler: on each paint of that panel the native bar is
    ''' moved over the panel's bounds.
    ''' </summary>
    Private Sub stbMain_DrawItem(ByVal sender As Object, ByVal sbdevent As System.Windows.Forms.StatusBarDrawItemEventArgs) Handles stbMain.DrawItem

        If sbdevent.Panel Is stpMainProgressBar Then
            FdDrawProgressBar(sbdevent.Bounds)
        End If

    End Sub

    ''' <summary>
    ''' Each panel opens its own dialog or action; clicks on panels not listed here do nothing.
    ''' </summary>
    Private Sub stbMain_PanelClick(ByVal sender As Object, ByVal e As System.Windows.Forms.StatusBarPanelClickEventArgs) Handles stbMain.PanelClick
        If e.StatusBarPanel Is stpMainWorkdate Then
            Dim FormWorkdate As New FdWorkdateForm
            ' The dialog is seeded with the current mode and date; the output field gets a long
            ' form made of the weekday, a two-digit day, the month name and the year.
            FormWorkdate.chkWorkdateAutomatica.Checked = Not Vellelio.Configuration.Env.WorkdateManual
            FormWorkdate.dtpWorkdateIn.FdValue = Vellelio.Configuration.Env.Workdate
            FormWorkdate.dtpWorkdateOut.Text = Vellelio.Configuration.Env.Workdate.ToString("dddd dd MMMM yyyy")
            If Not Me._workdateAllowChange Then
                MsgBox_Fatto.AutoSize = True
                MsgBox_Fatto.Information(Me, Shortcut.Traduci("In questa finestra non è ammesso il cambio della data di lavoro.") & Shortcut.CrLfDoppio & Shortcut.Traduci("Gli specifici campi per il cambio della data saranno disabilitati"))
                FormWorkdate.SolaLettura = True
            End If
            Dim result As DialogResult = FormWorkdate.ShowDialog(Me)
            If result = DialogResult.OK Then
                ' An automatic work date always means today, whatever the picker shows.
                If FormWorkdate.chkWorkdateAutomatica.Checked Then FormWorkdate.dtpWorkdateIn.FdValue = Today
                Try
                    ' The panel text is updated only after WorkdateChange succeeds.
                    Env.WorkdateChange(FormWorkdate.dtpWorkdateIn.FdValue, FormWorkdate.chkWorkdateAutomatica.Checked, Me)
                    stpMainWorkdate.Text = FormWorkdate.dtpWorkdateIn.FdValue.ToShortDateString
                Catch ex As Exception
                    MsgBox_Fatto.Information(Me, ex.Message)
                End Try
            ElseIf result = DialogResult.Yes Then
                Threading.Thread.Sleep(200) 'Rallenta la cattura dello schermo per ottenere più tempo per poter ridisegnare il form (Non so perchè non ho il bitmap del form che mi copre lo schermo)
                Me.Refresh()
                ' The capture runs after the refresh so the screen shows the redrawn form. The
                ' capture form gets a clone, and both bitmaps are disposed once its modal dialog
                ' returns.
                Dim screenImage As Bitmap = DesktopImage()
                Dim FormCatturaSchermo As New CatturaPorzioneDiSchermoFullImageForm
                FormCatturaSchermo.pcbImmagine.Image = CType(screenImage.Clone, Image)
                FormCatturaSchermo.Multiselect = FormWorkdate.chkMultiSelect.Checked
                FormCatturaSchermo.ShowDialog()
                FormCatturaSchermo.Dispose()
                screenImage.Dispose()
            End If
            FormWorkdate.Dispose()
            FormWorkdate = Nothing
        ElseIf e.StatusBarPanel Is stpMainHelp Then
            FdShowHelp()
        ElseIf e.StatusBarPanel Is stpMainLanguage Then
            ' The panel text is read back from Env after the dialog closes, whatever the user
            ' chose in it.
            If Me._languageAllowChange Then
                Dim FormLanguage As New FdLanguageForm
                FormLanguage.ShowDialog(Me)
                stpMainLanguage.Text = Vellelio.Configuration.Env.LanguageUsed
                FormLanguage.Dispose()
                FormLanguage = Nothing
            Else
                MsgBox_Fatto.Information(Me, (Shortcut.Traduci("In questa finestra non è ammesso il cambio della lingua.")))
            End If
        ElseIf e.StatusBarPanel Is stpMainMessage Then
            If Not FdIstruzioni = "" Then
                MsgBox_Fatto.AutoSize = True
                MsgBox_Fatto.Information(Me, Shortcut.Traduci(FdIstruzioni), Shortcut.Traduci("Istruzioni per questa finestra."))
            End If
        ElseIf e.StatusBarPanel Is stpMainSaveData Then
            Dim FormSaveSettings As New FdSaveVideoSettingsForm
            ' With getUsers True the call only prepares the record and returns the user list; it
            ' neither clears nor saves the collected fields.
            FormSaveSettings.Utenti = SetFormFieldsBeforeWriteToXML(True, True) 'Metodo che ritorna la lista degli utenti
            FormSaveSettings.ShowDialog(Me)
            ' The answer saves with or without the popup, deletes the stored record, or copies the
            ' record of the user picked in the combo; any other answer does nothing.
            Select Case FormSaveSettings.Risposta
                Case FdSaveVideoSettingsForm.RispostaEnum.ConPopUp
                    SetFormFieldsBeforeWriteToXML(True)
                Case FdSaveVideoSettingsForm.RispostaEnum.SenzaPopUp
                    SetFormFieldsBeforeWriteToXML(False)
                Case FdSaveVideoSettingsForm.RispostaEnum.Cancella
                    SetFormFieldsDeleteFromXML()
                Case FdSaveVideoSettingsForm.RispostaEnum.Copia
                    SetFormFieldsCopyXMLFromUser(FormSaveSettings.cmbUtenti.Text)
            End Select
            FormSaveSettings.Dispose()
        ElseIf e.StatusBarPanel Is stpMainCustom Then
            RaiseEvent FdStatusBarCustomPanelClik()
        End If
    End Sub
#End Region

#Region "Gestione Barra di stato-Metodi privati e Protected"
    ''' <summary>
    ''' F11 handler. It finds the focused control, then the control one tab stop before it under a
    ''' parent with the same Name, and clicks that control only when its type has exactly
    ''' FdButtonExt's full name and its button type is Indagine. Example: a focused text box with
    ''' TabIndex 5 in a panel named pnlA leads to the control with TabIndex 4 whose parent is named
    ''' pnlA. Any failure, such as no control at that index, is swallowed.
    ''' </summary>
    Private Sub FdIndagineClick()
        Dim ctrl As Control
        ctrl = FdGetControlWithFocus(Me)
        If Not ctrl Is Nothing Then
            Try
                'Ottengo il controllo dopo il focus (cioè il precedente)
                ctrl = FdGetControlBeforeFocus(Me, ctrl.Parent.Name, ctrl.TabIndex - 1)
                If ctrl.GetType.ToString = GetType(FdButtonExt).ToString Then
                    'Attivazione bottone INDAGINE
                    If CType(ctrl, FdButtonExt).FdButtonType = Enums.ButtonType.Indagine Then CType(ctrl, FdButtonExt).PerformClick()
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Depth first: a child's focused descendant is returned before the child itself is tested, so
    ''' the deepest focused control wins; the result is Nothing when no control has focus.
    ''' </summary>
    Private Function FdGetControlWithFocus(ByVal controlMain As Control) As Control
        For Each ctrl As Control In controlMain.Controls
            If ctrl.Controls.Count > 0 Then
                Dim ctrlQuery As Control = FdGetControlWithFocus(ctrl)
                If Not ctrlQuery Is Nothing Then Return ctrlQuery
            End If
            If ctrl.Focused Then Return ctrl
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Uses the same walk as FdGetControlWithFocus and returns the first control in that order
    ''' whose TabIndex and parent Name both match, or Nothing.
    ''' </summary>
    Private Function FdGetControlBeforeFocus(ByVal controlMain As Control, ByVal parentName As String, ByVal tabIndex As Integer) As Control
        For Each ctrl As Control In controlMain.Controls
            If ctrl.Controls.Count > 0 Then
                Dim ctrlQuery As Control = FdGetControlBeforeFocus(ctrl, parentName, tabIndex)
                If Not ctrlQuery Is Nothing Then Return ctrlQuery
            End If
            If ctrl.TabIndex = tabIndex And ctrl.Parent.Name = parentName Then Return ctrl
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Builds the list of candidate help files: each file in the current directory that matches the
    ''' application-name pattern, plus the configured help file if it exists. Example: an
    ''' application named Vellelio310.Ordini.exe gives the pattern *Ordini_Guida*.*.
    ''' </summary>
    Private Sub FdShowHelp()
        Dim listOfHelpFile As String() = System.IO.Directory.GetFiles(System.IO.Directory.GetCurrentDirectory(), System.IO.Path.GetFileNameWithoutExtension(Env.ApplicazioneNome).Replace("Vellelio310.", "*") & "_Guida*.*")
        Dim startPath As String = _fdHelpFileName
        ' The fallback rewrites only the file-name part and is stored back in _fdHelpFileName, so
        ' later calls start from the rewritten name.
        If Not System.IO.File.Exists(startPath) Then 'Se non trova Vellelio310.CHM lo cerco con il vecchio Vellelio.CHM
            _fdHelpFileName = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(startPath), System.IO.Path.GetFileName(startPath).Replace("Vellelio310.", "Vellelio."))
            startPath = _fdHelpFileName
        End If
        If System.IO.File.Exists(startPath) Then
            'Se è selezionato un file oltre a quelli generici già trovati si aggiunge alla mia struttura per visualizzarlo
            ReDim Preserve listOfHelpFile(listOfHelpFile.Length)
            listOfHelpFile(listOfHelpFile.Length - 1) = startPath
        End If
        ' One candidate opens directly; several open a chooser seeded with the configured file and
        ' page; none shows a message naming the expected file and folder.
        If listOfHelpFile.Length = 1 Then
            Common.Base.FdHelpShowFile(Me, listOfHelpFile(0))
        ElseIf listOfHelpFile.Length > 1 Then
            Dim HelpSelectFormExt As New FdHelpSelectForm
            HelpSelectFormExt.FdHelpFileList = listOfHelpFile
            HelpSelectFormExt.FdHelpFileName = startPath
            HelpSelectFormExt.FdHelpPageName = _FdHelpPageName
            HelpSelectFormExt.ShowDialog(Me)
            HelpSelectFormExt.Dispose()
            HelpSelectFormExt = Nothing
        Else
            MsgBox_Fatto.AutoSize = True
            MsgBox_Fatto.Information(Me, Shortcut.Traduci("Il file della guida in linea") & Shortcut.CrLfDoppio & System.IO.Path.GetFileName(_fdHelpFileName) & Shortcut.CrLfDoppio & Shortcut.Traduci("non è presente nella cartella") & Shortcut.CrLfDoppio & System.IO.Path.GetDirectoryName(_fdHelpFileName))
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the status bar panels and the title from Env; it runs on load, on a language
    ''' change and on a work-date change. It only ever shrinks panels to zero width and never gives
    ''' a width back, so a panel hidden here stays hidden on later calls.
    ''' </summary>
    Protected Sub FdSetStatusBarPanelsEnvInfo()
        ' Text is written only while the panel is still in stbMain.Panels.
        If stbMain.Panels.IndexOf(stpMainEnterprise) <> -1 Then
            stpMainEnterprise.Text = String.Empty
            stpMainEnterprise.Text = Env.EnterpriseName
            If stpMainEnterprise.Text = "" Then stpMainEnterprise.Text = "Non configurato"
        End If
        If stbMain.Panels.IndexOf(stpMainServer) <> -1 Then
            stpMainServer.Text = String.Empty
            If Vellelio.Configuration.Env.User.Settings Is Nothing Then
                stpMainServer.Text = "Non configurato"
            Else
                stpMainServer.Text = Vellelio.Configuration.Env.User.Settings.ServerName
            End If
        End If
        If stbMain.Panels.IndexOf(stpMainUser) <> -1 Then
            stpMainUser.Text = String.Empty
            stpMainUser.Text = Vellelio.Configuration.Env.User.Name
            ' Two markers: (§) when the user has an alias and (§§) for a shadow user, the second
            ' replacing the first. Errors here, such as missing Settings, leave the plain name.
            Try
                If Vellelio.Configuration.Env.User.Settings.AliasUser <> "" Then
                    stpMainUser.Text = Vellelio.Configuration.Env.User.Name & " (§)"
                End If
                If Vellelio.Configuration.Env.User.ShadowUser Then
                    stpMainUser.Text = Vellelio.Configuration.Env.User.Name & " (§§)"
                End If
            Catch ex As Exception
            End Try
        End If
        If Vellelio.Configuration.Env.ExecutionEnvironmentShow Then

            If stbMain.Panels.IndexOf(stpMainEnvironment) <> -1 Then stpMainEnvironment.Text = Vellelio.Configuration.Env.User.CurrentExecutionEnvironment.Name
        Else
            stpMainEnvironment.MinWidth = 0
            stpMainEnvironment.AutoSize = StatusBarPanelAutoSize.None
            stpMainEnvironment.Width = 0
        End If
        stpMainWorkdate.Text = Vellelio.Configuration.Env.Workdate.ToShortDateString
        ' The minimum DateTime prints as 01/01/0001 under a day/month/year or month/day/year short
        ' pattern; that text, or WorkdateShow set to False, hides the panel.
        If Not Vellelio.Configuration.Env.WorkdateShow OrElse stpMainWorkdate.Text.ToString = "01/01/0001" Then
            stpMainWorkdate.MinWidth = 0
            stpMainWorkdate.AutoSize = StatusBarPanelAutoSize.None
            stpMainWorkdate.Width = 0
        End If
        stpMainLanguage.Text = Vellelio.Configuration.Env.LanguageUsed
        If Not Vellelio.Configuration.Env.LanguageShow Then
            stpMainLanguage.MinWidth = 0
            stpMainLanguage.AutoSize = StatusBarPanelAutoSize.None
            stpMainLanguage.Width = 0
        End If
        If _fdHelpFileName = "" Then
            stpMainHelp.MinWidth = 0
            stpMainHelp.AutoSize = StatusBarPanelAutoSize.None
            stpMainHelp.Width = 0
        End If
        If _dataSavingMode <> DataSavingMode.Manual Then
            stpMainSaveData.MinWidth = 0
            stpMainSaveData.AutoSize = StatusBarPanelAutoSize.None
            stpMainSaveData.Width = 0
        End If
        ' The title is retranslated from the captured original; this assignment also runs
        ' OnTextChanged.
        Me.Text = Shortcut.Traduci(originalText)
        Try
            If Vellelio.Configuration.Env.ConfigurationEnvironmentShowInTaskBar Then
                Dim strExecutionEnvironmentText As String = Vellelio.Configuration.Env.User.CurrentExecutionEnvironment.Description
                Dim envTextLen As Integer = Vellelio.Configuration.Env.ConfigurationEnvironmentShowInTaskBarLength
                ' A length below 1 means no practical limit. Example: the description Produzione
                ' with length 4 gives Prod, so the title becomes Prod- followed by the translated
                ' title.
                If envTextLen < 1 Then envTextLen = 999
                If strExecutionEnvironmentText.Length > envTextLen Then strExecutionEnvironmentText = strExecutionEnvironmentText.Substring(0, envTextLen)
                Me.Text = strExecutionEnvironmentText & "-" & Me.Text
            End If
        Catch ex As Exception

        End Try
        stpMainMessage.ToolTipText = Shortcut.Traduci(originalStpMainMessage)
        stpMainCustom.ToolTipText = Shortcut.Traduci(originalStpMainCustom)
        stpMainEnterprise.ToolTipText = Shortcut.Traduci(originalStpMainEnterprise)
        stpMainServer.ToolTipText = Shortcut.Traduci(originalStpMainServer)
        stpMainUser.ToolTipText = Shortcut.Traduci(originalStpMainUser)
        stpMainEnvironment.ToolTipText = Shortcut.Traduci(originalStpMainEnvironment)
        stpMainWorkdate.ToolTipText = Shortcut.Traduci(originalStpMainWorkdate)
        stpMainHelp.ToolTipText = Shortcut.Traduci(originalStpMainHelp)
        stpMainSaveData.ToolTipText = Shortcut.Traduci(originalStpMainSaveData)
        stpMainLanguage.ToolTipText = Shortcut.Traduci(originalStpMainLanguage)
        stpMainCapsLock.ToolTipText = Shortcut.Traduci(originalStpMainCapsLock)
        stpMainNumLock.ToolTipText = Shortcut.Traduci(originalStpMainNumLock)
    End Sub

    ''' <summary>
    ''' Hides a panel by width: AutoSize None, MinWidth 0 and Width 0. If the hidden panel is the
    ''' first or the second one, the other of those two springs to take the space.
    ''' </summary>
    Protected Sub FdHideStatusBarPanel(ByVal panel As StatusBarPanel)
        panel.AutoSize = StatusBarPanelAutoSize.None
        panel.MinWidth = 0
        panel.Width = 0
        If stbMain.Panels.IndexOf(panel) = 1 Then
            stbMain.Panels(0).AutoSize = StatusBarPanelAutoSize.Spring
        ElseIf stbMain.Panels.IndexOf(panel) = 0 Then
            stbMain.Panels(1).AutoSize = StatusBarPanelAutoSize.Spring
        End If
    End Sub

    ''' <summary>
    ''' Changes only AutoSize; the MinWidth and Width zeroed by FdHideStatusBarPanel are not set
    ''' back here. A second panel always springs and makes the first fit its contents; a first panel
    ''' springs only when the second does not; every other panel fits its contents.
    ''' </summary>
    Protected Sub FdShowStatusBarPanel(ByVal panel As StatusBarPanel)
        If stbMain.Panels.IndexOf(panel) = 1 Then
            stbMain.Panels(0).AutoSize = StatusBarPanelAutoSize.Contents
            panel.AutoSize = StatusBarPanelAutoSize.Spring
        ElseIf stbMain.Panels.IndexOf(panel) = 0 Then
            If stbMain.Panels(1).AutoSize = StatusBarPanelAutoSize.Spring Then
                panel.AutoSize = StatusBarPanelAutoSize.Contents
            Else
                panel.AutoSize = StatusBarPanelAutoSize.Spring
            End If
        Else
            panel.AutoSize = StatusBarPanelAutoSize.Contents
        End If
    End Sub

    ''' <summary>
    ''' Visibility is a width test, matching the way panels are hidden in this class; the FdShow
    ''' panel property getters rely on it.
    ''' </summary>
    Protected Function FdIsStatusBarPanelVisible(ByVal panel As StatusBarPanel) As Boolean
        Return panel.Width > 0
    End Function

    ''' <summary>
    ''' Toggles by text, not by the real key state, so the panel stays in step only while every
    ''' press goes through ProcessCmdKey.
    ''' </summary>
    Protected Sub FdSetStatusBarCapsLockState()
        If stpMainCapsLock.Text = String.Empty Then
            stpMainCapsLock.Text = FdStatusBarCapsLockOnText
        Else
            stpMainCapsLock.Text = String.Empty
        End If
    End Sub

    Protected Sub FdSetStatusBarNumLockState()
        If stpMainNumLock.Text = "" Then
            stpMainNumLock.Text = FdStatusBarNumLockOnText
        Else
            stpMainNumLock.Text = ""
        End If
    End Sub

    Protected Sub FdMoveStatusBarPanel(ByVal panel As StatusBarPanel, ByVal index As Integer)
        FdStatusBar.MoveStatusBarPanel(stbMain, panel, index)
    End Sub

    Protected Sub FdSetEnvInfo()
        'Imposta le impostazioni relative a Env eseguendo nuovamente tutto il codice in FarmeWorkBase
        FdSetStatusBarPanelsEnvInfo()
    End Sub

#End Region

#Region "Gestione Progress Bar Nativa"
    ''' <summary>
    ''' Native bar laid over stpMainProgressBar; it is in stbMain.Controls only between
    ''' FdShowProgressBar and FdHideProgressBar.
    ''' </summary>
    Dim prbMain As New ProgressBar

    ''' <summary>
    ''' The bar stays hidden until a paint of the panel has given it its bounds.
    ''' </summary>
    Private Sub FdDrawProgressBar(ByVal bounds As Rectangle)
        prbMain.Top = bounds.Top
        prbMain.Left = bounds.Left
        prbMain.Height = bounds.Height
        prbMain.Width = bounds.Width
        If Not prbMain.Visible Then prbMain.Show()
    End Sub

    ''' <summary>
    ''' These overloads default the minimum to 0 and the step to 1.
    ''' </summary>
    Protected Sub FdShowProgressBar(ByVal maximum As Integer)
        FdShowProgressBar(0, maximum, 1)
    End Sub

    Protected Sub FdShowProgressBar(ByVal maximum As Integer, ByVal [step] As Integer)
        FdShowProgressBar(0, maximum, [step])
    End Sub

    Protected Sub FdShowProgressBar(ByVal minimum As Integer, ByVal maximum As Integer, ByVal [step] As Integer)
        ' The bar is hidden before it is added so that it appears only once FdDrawProgressBar has
        ' placed it. The fixed panel width and the refresh repaint the status bar so that DrawItem
        ' can place it.
        prbMain.Hide()
        stbMain.Controls.Add(prbMain)
        prbMain.Minimum = minimum
        prbMain.Maximum = maximum
        prbMain.Step = [step]
        prbMain.Value = 0
        ' The cached value is reset together with the bar, so the threshold in FdProgressBarValue
        ' counts from zero.
        _FdProgressBarValue = 0
        stpMainProgressBar.Width = 117
        stbMain.Refresh()
    End Sub

    Protected Sub FdHideProgressBar()
        ' Removing the control rather than hiding it means the next FdShowProgressBar adds it
        ' again.
        stbMain.Controls.Remove(prbMain)
        stpMainProgressBar.Width = 0
        stbMain.Refresh()
    End Sub

    Private _FdProgressBarValue As Integer
    <System.ComponentModel.Browsable(True)> _
    Protected Property FdProgressBarValue() As Integer
        Get
            Return _FdProgressBarValue
        End Get
        Set(ByVal Value As Integer)
            ' The cached value always takes the new number, but the bar moves only when the change
            ' is at least 1% of the range. Example: range 0 to 500 with the bar at 0: setting 3
            ' gives 0.6 and the bar stays; setting 5 gives 1.0 and the bar jumps to 5. The getter
            ' returns the cached value, not the bar's value.
            _FdProgressBarValue = Value
            Dim conta As Double = (_FdProgressBarValue - prbMain.Value) * 100
            conta /= (prbMain.Maximum - prbMain.Minimum)
            If Math.Abs(conta) >= 1 Then prbMain.Value = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    Protected ReadOnly Property FdProgressBarMaximum() As Integer
        Get
            Return prbMain.Maximum
        End Get
    End Property

    <System.ComponentModel.Browsable(True)> _
    Protected ReadOnly Property FdProgressBarMinimum() As Integer
        Get
            Return prbMain.Minimum
        End Get
    End Property

    <System.ComponentModel.Browsable(True)> _
    Protected ReadOnly Property FdProgressBarStep() As Integer
        Get
            Return prbMain.Step
        End Get
    End Property

    ''' <summary>
    ''' Steps go through the property, so small steps add up in the cache until they cross the 1%
    ''' threshold.
    ''' </summary>
    Protected Sub FdPerformStepProgressBar()
        FdProgressBarValue = FdProgressBarValue + prbMain.Step
    End Sub

#End Region

#Region "Gestione logo"
    Private _FdLogoVisible As Boolean = True
    <System.ComponentModel.Description("Abilitazione visualizzazione logo."), System.ComponentModel.DefaultValue(True), System.ComponentModel.Category("Vellelio")> _
     Public Property FdShowLogo() As Boolean
        Get
            Return _FdLogoVisible
        End Get
        Set(ByVal Value As Boolean)
            ' Only the logo box's visibility follows this setting.
            _FdLogoVisible = Value
            pcbLogo.Visible = Value
        End Set
    End Property

#End Region

#Region "Gestione Workdate"
    <System.ComponentModel.Description("Abilita il cambio della data di lavoro"), System.ComponentModel.Category("VellelioWorkdate")> _
    Public Property FdWorkdateAllowChange() As Boolean
        Get
            ' Read when the work-date panel is clicked: False shows a notice and opens the dialog
            ' read-only.
            Return _workdateAllowChange
        End Get
        Set(ByVal Value As Boolean)
            _workdateAllowChange = Value
        End Set
    End Property
#End Region

#Region "Gestione Language"
    <System.ComponentModel.Category("VellelioTranslate"), System.ComponentModel.Description("Abilita il cambio della lingua")> _
    Public Property FdLanguageAllowChange() As Boolean
        Get
            ' False makes a click on the language panel show a notice instead of the language
            ' dialog.
            Return _languageAllowChange
        End Get
        Set(ByVal Value As Boolean)
            _languageAllowChange = Value
        End Set
    End Property
#End Region

#Region "Gestione ReTraduci"
    ''' <summary>
    ''' Handler for FdLanguageForm.LanguageChanged, attached in OnLoad and detached in OnClosed.
    ''' </summary>
    Private Sub ReTranslate(ByVal sender As Object, ByVal e As System.EventArgs)
        FdSetStatusBarPanelsEnvInfo()
    End Sub
#End Region

#Region "Gestione Workdate"
    ''' <summary>
    ''' Handler for Env.WorkdateChanged, attached in OnLoad and detached in OnClosed.
    ''' </summary>
    Private Sub WorkdateChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FdSetStatusBarPanelsEnvInfo()
    End Sub
#End Region

#Region "Gestione del close automatico in caso di applicazione chiusa per codici premi automatici"
    'Modifica 20.03.2012 inserito gestione
    Private Sub FdExtensionBaseForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activation rewrites the work-date panel, picking up a change made while another form was
        ' active.
        stpMainWorkdate.Text = Env.Workdate.ToShortDateString
        Me.Refresh()
        ' When this is the recorded first form, its owner becomes fully transparent and takes this
        ' form's title, so the owner window stays out of sight while this form is up.
        If Common.Base.FdFormClosedForAutomaticButtonActionComponent_UltimaExtensionFormAperta_Name = Me.Name Then
            If Not Owner Is Nothing Then
                Owner.Opacity = 0
                Owner.Text = Me.Text
            End If
        End If
    End Sub
#End Region

#Region "Gestione FdSearchControl e FdSetFormFieldsAfterLoadFromXML (prima di salvare e dopo aver fatto la load altrimenti il salvataggio non li legge)"
    ''' <summary>
    ''' An upper bound of -1 makes an empty array; each registration grows it by one with ReDim
    ''' Preserve, and OnLoad runs the searches in that order.
    ''' </summary>
    Private _vettoreDiSearchSuiQualiEseguireIlCercaDopoAverFattoLaLoadDellXML(-1) As FdSearchControl
    Public Sub FdAggiungiAlVettoreDiSearchSuiQualiEseguireIlCercaDopoAverFattoLaLoadDellXML(ByVal search As FdSearchControl)
        ReDim Preserve _vettoreDiSearchSuiQualiEseguireIlCercaDopoAverFattoLaLoadDellXML(_vettoreDiSearchSuiQualiEseguireIlCercaDopoAverFattoLaLoadDellXML.Length)
        _vettoreDiSearchSuiQualiEseguireIlCercaDopoAverFattoLaLoadDellXML(_vettoreDiSearchSuiQualiEseguireIlCercaDopoAverFattoLaLoadDellXML.Length - 1) = search
    End Sub

    ''' <summary>
    ''' Public entry to the restore; it runs only when a saving mode is set, so FdDataSavingMode
    ''' must be set before OnLoad. When stored data is found it may show a popup, switches the save
    ''' panel to the red icon and a new tooltip, then walks the controls. When nothing is found,
    ''' nothing changes.
    ''' </summary>
    Public Sub FdSetFormFieldsAfterLoadFromXML()
        If _dataSavingMode <> DataSavingMode.None Then
            _formDataStructure = FdSaveFormData.ReadFromDatabase(Me)
            If Not _formDataStructure Is Nothing Then
                If FdSaveFormData.conPopup Then
                    PopupManagementClass.FdVisualizzaPopupBase(Me, "Framework Vellelio", "Applicazione Vellelio (Avviso all'utente)", "Impostazione campi a video", "I campi a video sono stati impostati con quelli precedentemente salvati", 15, 3000, False, False, False, PopupManagementClass.FdColoriPopUpEnum.Verde)
                End If
                ' The icon is read from the manifest resource "savedataRed.ico". It is kept in a
                ' Shared field, so every instance shares one icon loaded once.
                If _iconSaveDataRed Is Nothing Then _iconSaveDataRed = New Icon(Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream("savedataRed.ico"))
                If Not _iconSaveDataRed Is Nothing Then
                    stpMainSaveData.Icon = _iconSaveDataRed
                    stpMainSaveData.ToolTipText = "Impostazioni a video lette da salvataggio, premere qui per salvare di nuovo"
                End If
                SetFormFieldsAfterLoadFromXML(Me.Controls)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Restores each control from the entry with the same control name and parent name, and only
    ''' when the stored type name equals the control's short type name. Children are restored before
    ''' their container.
    ''' </summary>
    Private Sub SetFormFieldsAfterLoadFromXML(ByVal ctrls As Control.ControlCollection)
        Dim controlStructure As FdSaveFormDataControlStructure
        For Each ctrl As Control In ctrls
            ' A control whose type has an FdDisableRestoreSavedData property that reads True is
            ' skipped together with its children. The value is read by reflection, so only the
            ' property name matters.
            If Not ctrl.GetType.GetProperty("FdDisableRestoreSavedData") Is Nothing Then
                If ctrl.GetType.GetProperty("FdDisableRestoreSavedData").GetValue(ctrl, Nothing) Then Continue For
            End If
            ' These are exact type checks, so subclasses of FdSearchControl or StatusBar are still
            ' visited.
            If Not ctrl.GetType Is GetType(FdSearchControl) AndAlso Not ctrl.GetType Is GetType(StatusBar) Then
                If ctrl.Controls.Count > 0 Then SetFormFieldsAfterLoadFromXML(ctrl.Controls)
                controlStructure = _formDataStructure.Controls.FindByName(ctrl.Name, ctrl.Parent.Name)
                If Not controlStructure Is Nothing Then
                    If ctrl.GetType.Name = controlStructure.Type Then
                        If ctrl.GetType Is GetType(CheckBox) OrElse ctrl.GetType.IsSubclassOf(GetType(CheckBox)) Then
                            ' Data holds Checked.ToString from the save, so Boolean.Parse receives
                            ' True or False.
                            CType(ctrl, CheckBox).Checked = Boolean.Parse(controlStructure.Data)
                        ElseIf ctrl.GetType Is GetType(RadioButton) OrElse ctrl.GetType.IsSubclassOf(GetType(RadioButton)) Then
                            CType(ctrl, RadioButton).Checked = Boolean.Parse(controlStructure.Data)
                        ElseIf ctrl.GetType Is GetType(ComboBox) OrElse ctrl.GetType.IsSubclassOf(GetType(ComboBox)) Then
                            Dim cmb As ComboBox = CType(ctrl, ComboBox)
                            Try
                                ' An unbound combo gets its text back and a bound one its selected
                                ' value; errors while setting either are swallowed.
                                If cmb.DataSource Is Nothing Then
                                    cmb.Text = controlStructure.Data
                                Else
                                    cmb.SelectedValue = controlStructure.Data
                                End If
                            Catch ex As Exception
                            End Try
                        ElseIf ctrl.GetType Is GetType(CheckedListBox) OrElse ctrl.GetType.IsSubclassOf(GetType(CheckedListBox)) Then
                            Dim chkLst As CheckedListBox = CType(ctrl, CheckedListBox)
                            ' Data is a comma list of indices, such as 1,3; the listed items are
                            ' checked and all other items keep their current state.
                            If controlStructure.Data <> "" Then
                                For Each item As String In controlStructure.Data.Split(","c)
                                    chkLst.SetItemChecked(CType(item, Integer), True)
                                Next
                            End If
                        ElseIf ctrl.GetType Is GetType(ListBox) OrElse ctrl.GetType.IsSubclassOf(GetType(ListBox)) Then
                            Dim listBox As ListBox = CType(ctrl, ListBox)
                            ' Same index list as for CheckedListBox: the listed items are selected
                            ' and the others are left as they are.
                            If controlStructure.Data <> "" Then
                                For Each item As String In controlStructure.Data.Split(","c)
                                    listBox.SetSelected(CType(item, Integer), True)
                                Next
                            End If
                        ElseIf ctrl.GetType Is GetType(ListView) OrElse ctrl.GetType.IsSubclassOf(GetType(ListView)) Then
                            Dim listView As ListView = CType(ctrl, ListView)
                            If controlStructure.Data <> "" Then
                                ' Items are split on Chr(186) and each item into text and flag on
                                ' Chr(185), the layout the save writes. The first list item with
                                ' the same text takes the flag, compared case-insensitively with
                                ' TRUE; saved items with no matching text are skipped.
                                Dim itemsControl() As String = controlStructure.Data.Split(Chr(186))
                                Dim fields() As String
                                For i As Integer = 0 To itemsControl.Length - 1
                                    fields = itemsControl(i).Split(Chr(185))
                                    For j As Integer = 0 To listView.Items.Count - 1
                                        If fields(0) = listView.Items.Item(j).Text Then
                                            If fields(1).ToUpper = "TRUE" Then
                                                listView.Items.Item(j).Checked = True
                                            Else
                                                listView.Items.Item(j).Checked = False
                                            End If
                                            Exit For
                                        End If
                                    Next
                                Next
                            End If
                        ElseIf ctrl.GetType Is GetType(Button) OrElse ctrl.GetType.IsSubclassOf(GetType(Button)) Then
                        ElseIf ctrl.GetType Is GetType(Label) OrElse ctrl.GetType.IsSubclassOf(GetType(Label)) Then
                        ElseIf ctrl.GetType Is GetType(GroupBox) OrElse ctrl.GetType.IsSubclassOf(GetType(GroupBox)) Then
                        ElseIf ctrl.GetType Is GetType(Form) OrElse ctrl.GetType.IsSubclassOf(GetType(Form)) Then
                        ElseIf ctrl.GetType Is GetType(Menu) OrElse ctrl.GetType.IsSubclassOf(GetType(Menu)) Then
                        ElseIf ctrl.GetType Is GetType(StatusBar) OrElse ctrl.GetType.IsSubclassOf(GetType(StatusBar)) Then
                        ElseIf ctrl.GetType Is GetType(TreeNode) OrElse ctrl.GetType.IsSubclassOf(GetType(TreeNode)) Then
                        ElseIf ctrl.GetType Is GetType(TreeView) OrElse ctrl.GetType.IsSubclassOf(GetType(TreeView)) Then
                        Else
                            ' The types with empty branches above keep their state; every other
                            ' control gets the saved text back.
                            ctrl.Text = controlStructure.Data
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Collects and saves the field values in the three saving modes and returns Nothing; in mode
    ''' None it does nothing. With getUsers True it only prepares the record and returns
    ''' FdSaveFormData.GetUsers for it.
    ''' </summary>
    Private Function SetFormFieldsBeforeWriteToXML(ByVal withPopup As Boolean, Optional ByVal getUsers As Boolean = False) As String()
        If _dataSavingMode = DataSavingMode.AutomaticWithoutPopup OrElse _dataSavingMode = DataSavingMode.AutomaticWithPopup OrElse _dataSavingMode = DataSavingMode.Manual Then
            If _formDataStructure Is Nothing Then
                ' The storage key is the full type name plus the optional context. Example: type
                ' Vellelio.Ordini.FrmOrdini with context Clienti gives
                ' Vellelio.Ordini.FrmOrdini_Clienti. The same naming steps appear in
                ' SetFormFieldsDeleteFromXML and SetFormFieldsCopyXMLFromUser, and the key must
                ' stay identical across save, delete and copy.
                Dim structureName As String = Me.GetType.FullName
                If _dataSavingModeContext <> "" Then structureName &= "_" & _dataSavingModeContext
                _formDataStructure = New FdSaveFormData(Me.Name, structureName, _formDummyNameForVideoSavingData)
            Else
                If _formDummyNameForVideoSavingData = "" Then
                    _formDataStructure.FormName = Me.Name
                Else
                    _formDataStructure.FormName = _formDummyNameForVideoSavingData
                End If
            End If
            If getUsers Then Return FdSaveFormData.GetUsers(_formDataStructure)
            ' Entries are cleared first so the saved set holds only the current controls, not
            ' those read on load.
            _formDataStructure.Controls.Clear()
            SetFormFieldsBeforeWriteToXML(Me.Controls, _formDataStructure)
            ' The automatic modes fix the popup flag; only Manual uses the withPopup argument.
            If Me._dataSavingMode = DataSavingMode.AutomaticWithPopup Then
                FdSaveFormData.SaveToDatabase(_formDataStructure, True)
            ElseIf Me._dataSavingMode = DataSavingMode.AutomaticWithoutPopup Then
                FdSaveFormData.SaveToDatabase(_formDataStructure, False)
            Else
                FdSaveFormData.SaveToDatabase(_formDataStructure, withPopup)
            End If
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Mirrors the restore walk with fewer exclusions: only the exact FdSearchControl type is
    ''' skipped, FdDisableRestoreSavedData is not checked, and labels, buttons and other plain
    ''' controls are stored by Text although the restore leaves them alone. Children are added
    ''' before their container.
    ''' </summary>
    Private Sub SetFormFieldsBeforeWriteToXML(ByVal ctrls As Control.ControlCollection, ByVal data As FdSaveFormData)
        If _formDataStructure Is Nothing Then Exit Sub
        Dim controlStructure As FdSaveFormDataControlStructure = Nothing
        For Each ctrl As Control In ctrls
            controlStructure = Nothing
            If Not ctrl.GetType Is GetType(FdSearchControl) Then
                If ctrl.Controls.Count > 0 Then SetFormFieldsBeforeWriteToXML(ctrl.Controls, data)
                If ctrl.GetType Is GetType(CheckBox) OrElse ctrl.GetType.IsSubclassOf(GetType(CheckBox)) Then
                    With CType(ctrl, CheckBox)
                        controlStructure = New FdSaveFormDataControlStructure(.Name, .GetType.Name, .Parent.Name, .Checked.ToString)
                    End With
                ElseIf ctrl.GetType Is GetType(RadioButton) OrElse ctrl.GetType.IsSubclassOf(GetType(RadioButton)) Then
                    With CType(ctrl, RadioButton)
                        controlStructure = New FdSaveFormDataControlStructure(.Name, .GetType.Name, .Parent.Name, .Checked.ToString)
                    End With
                ElseIf ctrl.GetType Is GetType(ComboBox) OrElse ctrl.GetType.IsSubclassOf(GetType(ComboBox)) Then
                    With CType(ctrl, ComboBox)
                        ' The text is stored when the combo is unbound or has no selected value,
                        ' otherwise SelectedValue as a string, matching the two restore paths.
                        If .DataSource Is Nothing OrElse .SelectedValue Is Nothing Then
                            controlStructure = New FdSaveFormDataControlStructure(ctrl.Name, ctrl.GetType.Name, ctrl.Parent.Name, ctrl.Text)
                        Else
                            controlStructure = New FdSaveFormDataControlStructure(ctrl.Name, ctrl.GetType.Name, ctrl.Parent.Name, .SelectedValue.ToString)
                        End If
                    End With
                    'Concatenazione del campo CheckedListBox
                ElseIf ctrl.GetType Is GetType(CheckedListBox) OrElse ctrl.GetType.IsSubclassOf(GetType(CheckedListBox)) Then
                    With CType(ctrl, CheckedListBox)
                        ' Indices are joined with commas and the trailing comma is cut. Example:
                        ' checked items 1 and 3 build 1,3, and trim to 1,3. With nothing checked
                        ' no entry is added, so a later restore leaves that list untouched.
                        If .CheckedIndices.Count > 0 Then
                            Dim concatList As String = ""
                            For i As Integer = 0 To .CheckedIndices.Count - 1
                                concatList &= .CheckedIndices(i).ToString & ","c
                            Next
                            concatList = concatList.Substring(0, concatList.Length - 1)
                            controlStructure = New FdSaveFormDataControlStructure(ctrl.Name, ctrl.GetType.Name, ctrl.Parent.Name, concatList)
                        End If
                    End With
                    'Concatenazione del campo ListBox
                ElseIf ctrl.GetType Is GetType(ListBox) OrElse ctrl.GetType.IsSubclassOf(GetType(ListBox)) Then
                    With CType(ctrl, ListBox)
                        If .SelectedIndices.Count > 0 Then
                            Dim concatList As String = ""
                            For i As Integer = 0 To .SelectedIndices.Count - 1
                                concatList &= .SelectedIndices(i).ToString & ","c
                            Next
                            concatList = concatList.Substring(0, concatList.Length - 1)
                            controlStructure = New FdSaveFormDataControlStructure(ctrl.Name, ctrl.GetType.Name, ctrl.Parent.Name, concatList)
                        End If
                    End With
                    'Concatenazione del campo ListView
                ElseIf ctrl.GetType Is GetType(ListView) OrElse ctrl.GetType.IsSubclassOf(GetType(ListView)) Then
                    ' The entry is created with the Text first; when items exist, Data is replaced
                    ' by each item's text and checked flag, joined by Chr(185) within an item and
                    ' by Chr(186) between items.
                    controlStructure = New FdSaveFormDataControlStructure(ctrl.Name, ctrl.GetType.Name, ctrl.Parent.Name, ctrl.Text)
                    With CType(ctrl, ListView)
                        If .Items.Count > 0 Then
                            Dim concat As String = ""
                            For i As Integer = 0 To .Items.Count - 1
                                concat &= .Items(i).Text & CType(Chr(185), String) & .Items(i).Checked.ToString
                                If i < .Items.Count - 1 Then concat &= CType(Chr(186), String)
                            Next
                            controlStructure.Data = concat
                        End If
                    End With
                Else
                    ' saveText is always True here, so every other control is stored by its Text.
                    Dim saveText As Boolean = True
                    If saveText Then
                        controlStructure = New FdSaveFormDataControlStructure(ctrl.Name, ctrl.GetType.Name, ctrl.Parent.Name, ctrl.Text)
                    End If
                End If
                If Not controlStructure Is Nothing Then _formDataStructure.Controls.Add(controlStructure)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Prepares the record exactly as the save does, then asks FdSaveFormData to delete, passing
    ''' the form itself.
    ''' </summary>
    Private Sub SetFormFieldsDeleteFromXML()
        If _formDataStructure Is Nothing Then
            Dim structureName As String = Me.GetType.FullName
            If _dataSavingModeContext <> "" Then structureName &= "_" & _dataSavingModeContext
            _formDataStructure = New FdSaveFormData(Me.Name, structureName, _formDummyNameForVideoSavingData)
        Else
            If _formDummyNameForVideoSavingData = "" Then
                _formDataStructure.FormName = Me.Name
            Else
                _formDataStructure.FormName = _formDummyNameForVideoSavingData
            End If
        End If
        FdSaveFormData.DeleteFromDatabase(Me)
    End Sub

    ''' <summary>
    ''' Prepares the record as the save does and passes it, with the chosen user name, to
    ''' FdSaveFormData.CopyFromUser.
    ''' </summary>
    Private Sub SetFormFieldsCopyXMLFromUser(ByVal user As String)
        If _formDataStructure Is Nothing Then
            Dim structureName As String = Me.GetType.FullName
            If _dataSavingModeContext <> "" Then structureName &= "_" & _dataSavingModeContext
            _formDataStructure = New FdSaveFormData(Me.Name, structureName, _formDummyNameForVideoSavingData)
        Else
            If _formDummyNameForVideoSavingData = "" Then
                _formDataStructure.FormName = Me.Name
            Else
                _formDataStructure.FormName = _formDummyNameForVideoSavingData
            End If
        End If
        FdSaveFormData.CopyFromUser(_formDataStructure, user)
    End Sub


    ''' <summary>
    ''' Sequential layout keeps the four Int32 fields in their declared order for native calls.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential)> _
    Private Structure RECT
        Public Left As Int32
        Public Top As Int32
        Public Right As Int32
        Public Bottom As Int32
    End Structure

    ''' <summary>
    ''' Window message and system command codes compared in WndProc.
    ''' </summary>
    Private Const WM_SYSCOMMAND As Integer = &H112
    Private Const SC_CLOSE As Integer = &HF060
    Private Const SC_MAXIMIZE As Integer = &HF030
    Private Const SC_MINIMIZE As Integer = &HF020
    Private Const SC_SIZE As Integer = &HF000
    Private Const SC_RESTORE As Integer = &HF120

    ''' <summary>
    ''' Swallowed messages never reach the base, so the window does not act on them. An MDI child
    ''' ignores the maximize, restore, minimize and close system commands; any other form ignores
    ''' close while FdCloseEnabled is False and tells the user why.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If Me.IsMdiChild Then
            If m.Msg = WM_SYSCOMMAND AndAlso m.WParam.ToInt32 = SC_MAXIMIZE Then
                Return
            ElseIf m.Msg = WM_SYSCOMMAND AndAlso m.WParam.ToInt32 = SC_RESTORE Then
                Return
            ElseIf m.Msg = WM_SYSCOMMAND AndAlso m.WParam.ToInt32 = SC_MINIMIZE Then
                Return
            ElseIf m.Msg = WM_SYSCOMMAND AndAlso m.WParam.ToInt32 = SC_CLOSE Then
                Return
            End If
        Else
            If m.Msg = WM_SYSCOMMAND AndAlso m.WParam.ToInt32 = SC_CLOSE Then
                If Not FdCloseEnabled Then
                    MessageBox.Show(Me, Shortcut.Traduci("Questa finestra può essere chiusa solo con l'apposito bottone"))
                    Return
                End If
            End If
        End If

        MyBase.WndProc(m)
    End Sub

    ''' <summary>
    ''' Copies the screen that contains point (1,1) into a new bitmap of that screen's size, through
    ''' the desktop window's device context. The caller owns the returned bitmap and must dispose
    ''' it.
    ''' </summary>
    Public Function DesktopImage() As Bitmap

        Dim hWndDesktop As Integer
        Dim hDDC As Integer
        Dim r As Rectangle
        Dim iWidth As Integer, iHeight As Integer

        hWndDesktop = GetDesktopWindow
        hDDC = GetDC(hWndDesktop)
        r = Screen.GetBounds(New Point(1, 1))
        iWidth = 0
        iHeight = 0
        iWidth = r.Width
        iHeight = r.Height

        Dim outputBitmap As New Bitmap(iWidth, iHeight)
        Dim captureGraphics As Graphics = Graphics.FromImage(outputBitmap)
        ' The bitmap's HDC is released before its Graphics is disposed, and the desktop DC is
        ' released after the copy. Source and target sizes are equal, so StretchBlt copies pixel
        ' for pixel.
        Dim captureHdc As IntPtr = captureGraphics.GetHdc()

        'Copy the screen using the handle to the normal screen DC and the handle to
        'the bitmap's DC.

        StretchBlt(captureHdc, 0, 0, iWidth, iHeight, hDDC, 0, 0, iWidth, iHeight, SRCCOPY)

        captureGraphics.ReleaseHdc(captureHdc)
        captureGraphics.Dispose()
        ReleaseDC(hWndDesktop, hDDC)

        Return outputBitmap
    End Function
    ''' <summary>
    ''' Raster operation that copies the source pixels unchanged.
    ''' </summary>
    Private Const SRCCOPY As Integer = &HCC0020 ' BitBlt dwRop parameter
    ''' <summary>
    ''' Win32 imports used only by DesktopImage.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32", _
    CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Private Overloads Shared Function GetDesktopWindow() As Integer
    End Function
    <System.Runtime.InteropServices.DllImport("user32", _
    CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Private Overloads Shared Function GetDC(ByVal hwnd As Integer) As Integer
    End Function

    <System.Runtime.InteropServices.DllImport("gdi32", _
    CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Private Overloads Shared Function StretchBlt(ByVal hdc As IntPtr, ByVal x As Int32, ByVal y As Int32, _
    ByVal nWidth As Int32, ByVal nHeight As Int32, ByVal hSrcDC As Int32, _
    ByVal xSrc As Int32, ByVal ySrc As Int32, _
    ByVal nSrcWidth As Int32, ByVal nSrcHeight As Int32, ByVal dwRop As Int32) As Int32
    End Function
    <System.Runtime.InteropServices.DllImport("user32", _
    CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Private Overloads Shared Function ReleaseDC(ByVal hwnd As Int32, ByVal hdc As Int32) As Integer
    End Function
#End Region

#Region "Gestione della connessione al db principale"

    Public Property FdConnectionStringToDBMain() As String
        Get
            Return _connectionStringToDBMain
        End Get
        Set(ByVal Value As String)
            _connectionStringToDBMain = Value
        End Set
    End Property

#End Region

#Region "Gestione Paramentri properties per abilitazione salvataggio dei dati videata"

    ''' <summary>
    ''' Gestisce la modalità di salvataggio dei dati delle videate
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("Abilita la gestione del salvataggio dei dati della videata"), System.ComponentModel.Category("Vellelio")> _
    Public Property FdDataSavingMode() As DataSavingMode
        Get
            Return _dataSavingMode
        End Get
        Set(ByVal Value As DataSavingMode)
            ' Changing the mode after OnLoad neither restores data nor shows the save panel,
            ' because those steps run in OnLoad.
            _dataSavingMode = Value
        End Set
    End Property

    ''' <summary>
    ''' Gestisce il contesto personale per la modalità di salvataggio dei dati delle videate
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("Contesto personalizzato del salvataggio dei dati della videata"), System.ComponentModel.Category("Vellelio")> _
    Public Property FdDataSavingModeContext() As String
        Get
            Return _dataSavingModeContext
        End Get
        Set(ByVal Value As String)
            ' Part of the storage key, so it has to be set before the load and before any save,
            ' delete or copy.
            _dataSavingModeContext = Value
        End Set
    End Property

    Public Property FdFormDummyNameForVideoSavingData() As String
        Get
            Return _formDummyNameForVideoSavingData
        End Get
        Set(ByVal Value As String)
            ' Used as the saved record's FormName in place of Me.Name when non-empty; it is also
            ' passed when a new record is created.
            _formDummyNameForVideoSavingData = Value
        End Set
    End Property

    Public ReadOnly Property FdSetFormFieldsAfterLoadFromXMLEseguita() As Boolean
        Get
            Return _setFormFieldsAfterLoadFromXMLEseguita
        End Get
    End Property

#End Region

#Region "Property StatusBar Visibile"
    Private _FdShowStatusBar As Boolean = True
    <System.ComponentModel.Description("Abilitazione visualizzazione StatusBar."), System.ComponentModel.DefaultValue(True), System.ComponentModel.Category("Vellelio")> _
     Public Property FdShowStatusBar() As Boolean
        Get
            Return _FdShowStatusBar
        End Get
        Set(ByVal Value As Boolean)
            ' An unchanged value returns early, so only a real change touches stbMain.
            If Value = _FdShowStatusBar Then Exit Property
            _FdShowStatusBar = Value
            stbMain.Visible = Value
        End Set
    End Property
#End Region

#Region "Property StatusBar Sezione Enterprise"
    ''' <summary>
    ''' The getter reads the panel width; the setter hides or shows the panel through
    ''' FdHideStatusBarPanel and FdShowStatusBarPanel. The other panel properties below work the
    ''' same way.
    ''' </summary>
    <System.ComponentModel.Description("Abilitazione visualizzazione Enterprise."), System.ComponentModel.DefaultValue(False), System.ComponentModel.Category("Vellelio")> _
     Public Property FdShowEnterprise() As Boolean
        Get
            Return FdIsStatusBarPanelVisible(stpMainEnterprise)
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                FdShowStatusBarPanel(stpMainEnterprise)
            Else
                FdHideStatusBarPanel(stpMainEnterprise)
            End If
        End Set
    End Property
#End Region

#Region "Property StatusBar Sezione ExecutionEnvironment"
    <System.ComponentModel.Description("Abilitazione visualizzazione dell'ambiente di esecuzione in StatusBar."), System.ComponentModel.DefaultValue(True), System.ComponentModel.Category("Vellelio")> _
     Public Property FdShowExecutionEnvironment() As Boolean
        Get
            Return FdIsStatusBarPanelVisible(stpMainEnvironment)
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                FdShowStatusBarPanel(stpMainEnvironment)
            Else
                FdHideStatusBarPanel(stpMainEnvironment)
            End If
        End Set
    End Property
#End Region

#Region "Property StatusBar Sezione User"
    <System.ComponentModel.Description("Abilitazione visualizzazione Utente in StatusBar."), System.ComponentModel.DefaultValue(True), System.ComponentModel.Category("Vellelio")> _
     Public Property FdShowUser() As Boolean
        Get
            Return FdIsStatusBarPanelVisible(stpMainUser)
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                FdShowStatusBarPanel(stpMainUser)
            Else
                FdHideStatusBarPanel(stpMainUser)
            End If
        End Set
    End Property
#End Region

#Region "Property StatusBar Sezione DataBaseServer"
    <System.ComponentModel.Description("Abilitazione visualizzazione Database Server in StatusBar."), System.ComponentModel.DefaultValue(True), System.ComponentModel.Category("Vellelio")> _
     Public Property FdShowDatabaseServer() As Boolean
        Get
            Return FdIsStatusBarPanelVisible(stpMainServer)
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                FdShowStatusBarPanel(stpMainServer)
            Else
                FdHideStatusBarPanel(stpMainServer)
            End If
        End Set
    End Property
#End Region

#Region "Property StatusBar Sezione Pannello Personalizzato Visibile (di default è invisibile)"
    Private _showCustomPanel As Boolean = False
    <System.ComponentModel.Description("Abilitazione visualizzazione pannello personalizzato in StatusBar."), System.ComponentModel.DefaultValue(False), _
     System.ComponentModel.Browsable(True), System.ComponentModel.Category("Vellelio")> _
     Public Property FdShowCustomPanel() As Boolean
        Get
            ' At runtime the value comes from the panel width; in the designer it comes from the
            ' stored field.
            If Not Me.DesignMode Then Return FdIsStatusBarPanelVisible(stpMainCustom) Else Return _showCustomPanel
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                FdShowStatusBarPanel(stpMainCustom)
            Else
                FdHideStatusBarPanel(stpMainCustom)
            End If
            _showCustomPanel = Value
        End Set
    End Property
#End Region

#Region "Property Help In Linea"
    Private _fdHelpFileName As String = ""
    <System.ComponentModel.Description("Nome file della guida in linea."), System.ComponentModel.DefaultValue(""), System.ComponentModel.Category("Vellelio")> _
     Public Property FdHelpFileName() As String
        Get
            Return _fdHelpFileName
        End Get
        Set(ByVal Value As String)
            ' At runtime an empty value is ignored, a missing extension becomes .chm, and a value
            ' without :\ or one starting with \\ is combined with the folder of the executing
            ' assembly. Path.Combine returns a rooted second part unchanged, so a UNC path stays
            ' as given. Example: Guida becomes Guida.chm in the assembly folder. At design time
            ' the value is stored as typed.
            Dim helpFileName As String
            If Not Me.DesignMode Then
                If Not (Value = "") Then
                    If System.IO.Path.GetExtension(Value) = "" Then
                        Value &= ".chm"
                    End If
                    If Value.IndexOf(":\") = -1 Or Value.StartsWith("\\") = True Then
                        helpFileName = Trim(Reflection.Assembly.GetExecutingAssembly.Location)
                        helpFileName = helpFileName.Substring(0, helpFileName.LastIndexOf(IO.Path.DirectorySeparatorChar))
                        _fdHelpFileName = System.IO.Path.Combine(helpFileName, Value)
                    Else
                        _fdHelpFileName = Value
                    End If
                End If
                Exit Property
            End If
            _fdHelpFileName = Value
        End Set
    End Property

    Private _FdHelpPageName As String = ""
    <System.ComponentModel.Description("Pagina su cui posizionare la guida in linea."), System.ComponentModel.Category("Vellelio"), System.ComponentModel.DefaultValue("")> _
     Public Property FdHelpPageName() As String
        Get
            Return _FdHelpPageName
        End Get
        Set(ByVal Value As String)
            ' Page names always end in .htm, so an empty value becomes .htm.
            If Not Value.EndsWith(".htm") Then
                Value &= ".htm"
            End If
            _FdHelpPageName = Value
        End Set
    End Property
#End Region

End Class
