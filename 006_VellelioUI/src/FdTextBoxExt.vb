' Extends a text box with three features: an extended editor dialog, a rich-text display mode, and
' an autocomplete drop-down list. The editor dialog opens on a middle-button press or a double
' click. In rich-text mode the RTF is kept aside and the box shows a prefixed plain-text version.
' Key handling sets flags in OnKeyDown that OnKeyUp turns into select, show or close calls on the
' list. FdShowDropDown asks the host for rows through FdDropDownListFill, creates and positions an
' FdDropDownTextBoxForm, and loads a column configuration that FdCancelDropDown later writes back.
' Clicks, focus loss, and parent-form closing, moving, resizing or deactivation all close the
' list, each through FdCancelDropDown.
#Region "Imports"

Imports System.ComponentModel
Imports Vellelio.UI.Common
Imports Vellelio.ComponentModel

#End Region

''' <summary>
''' State falls into two groups: the rich-text pair (_textIsRichtext, _textRichText), which drives
''' editing, colouring and key blocking, and the drop-down group, which lives from FdShowDropDown to
''' FdCancelDropDown.
''' </summary>
Public Class FdTextBoxExt
    Inherits FdTextBoxBase

#Region "Nested classes"

#End Region

#Region "Constructors"

    Public Sub New()
        MyBase.New()
    End Sub

#End Region

#Region "Fields"

    ''' <summary>
    ''' Set by OnKeyDown and read by OnKeyUp to decide whether the list is refreshed; only plain
    ''' keys without Shift, Alt or Control and outside the navigation set turn it on.
    ''' </summary>
    Private _dropDownOpen As Boolean = False
    ''' <summary>
    ''' Reset on every key down; set only for Tab, Escape and Enter, and OnKeyUp checks it before
    ''' _dropDownOpen, so closing wins.
    ''' </summary>
    Private _dropDownClose As Boolean = False
    ''' <summary>
    ''' Re-entry guard: closing and disposing the drop-down window can raise Deactivate and Leave
    ''' handlers that call FdCancelDropDown again while it is still running.
    ''' </summary>
    Private _fdCancelDropDownInCorso As Boolean = False
    ''' <summary>
    ''' Re-entry guard for FdShowDropDown, since the fill event handler and the focus changes made
    ''' during show can lead back into it.
    ''' </summary>
    Private _fdShowDropDownInCorso As Boolean = False
    ''' <summary>
    ''' Passed to the editor dialog as its plain-text background colour.
    ''' </summary>
    Private _backColorText As Color = Color.LemonChiffon
    ''' <summary>
    ''' Background applied to the box itself on leave and on text change while rich-text mode is on,
    ''' and passed to the editor dialog.
    ''' </summary>
    Private _backColorTextRich As Color = Color.PaleTurquoise
    Private _textIsRichtext As Boolean = False
    ''' <summary>
    ''' Raw RTF; a non-empty value makes ProcessDialogKey block dialog keys, regardless of
    ''' _textIsRichtext.
    ''' </summary>
    Private _textRichText As String = ""
    Private _disableRestoreSavedData As Boolean = False
    Private _nomeTabellaDescrizioniUtilizzoDatabase As String = ""
    Private _descrizione As String = ""
    ''' <summary>
    ''' Empty means no character restriction in OnValidating.
    ''' </summary>
    Private _caratteriAccettatiElenco As String = ""
    Private _disableClasseTooltip As Boolean = False
    Private _disableMouseRightExtension As Boolean = False
    Private _disableDoubleClickExtension As Boolean = False
    Private _dropDownVisible As Boolean = False
    Private _dropDownListEnabled As Boolean = False
    Private _dropDownPanelWidth As Integer = 250
    Private _dropDownPanelMinimumChar As Integer = 3
    Private _dropDownPanelHeight As Integer = 250
    Private _dropDownPanelRowsMax As Integer = -1
    Private _dropDownPanelToolTipEnabled As Boolean = True
    Private _maxLengthManualSet As Boolean = False
    Private _descrizioniRichtextRicercaAbilitata As Boolean = False
    Private _descrizioniRicercaAbilitata As Boolean = True
    ''' <summary>
    ''' Created lazily on the first mouse enter and disposed in Dispose.
    ''' </summary>
    Private _tooltip As ToolTip = Nothing
    ''' <summary>
    ''' WithEvents so the Activated, Deactivate and selection handlers below are bound; a new
    ''' instance is built each time the list opens from hidden.
    ''' </summary>
    Private WithEvents _dropDownWindow As FdDropDownTextBoxForm
    ''' <summary>
    ''' Cached on the first show; for an MDI child it holds the MDI parent instead. Its Closing,
    ''' Click, SizeChanged and LocationChanged events close the list, because the list sits at fixed
    ''' screen coordinates and would not follow the form.
    ''' </summary>
    Private WithEvents _parentFrm As Form
    Private _panelH As Integer
    Private _panelW As Integer
    ''' <summary>
    ''' False while FdShowDropDown is building or refilling the list, so close requests raised by
    ''' the focus changes it causes are ignored until the list is ready.
    ''' </summary>
    Private _dropDownCanClose As Boolean = True
    ''' <summary>
    ''' Passed to GetSafePointOfDisplay together with _betterIntersection; the intersection's Height
    ''' and Width then become the window's RealHeight and RealWidth.
    ''' </summary>
    Private _betterDirection As DropDownAlign
    Private _betterIntersection As New Rectangle
    ''' <summary>
    ''' Configuration, table name and context are captured when the list opens; FdCancelDropDown
    ''' writes the configuration back under the same table and context, then clears all three.
    ''' </summary>
    Private _dropDownConfig As FdSearchConfiguration
    Private _dropDownTableName As String
    Private _dropDownContext As String

#End Region

#Region "Events"

    ''' <summary>
    ''' The handler fills e.Data and e.Context; setting the ByRef flag to True asks that the list be
    ''' closed instead of shown.
    ''' </summary>
    Public Event FdDropDownListFill(ByVal sender As Object, ByVal e As FdTexBoxExtDropDownFillEventArgs, ByRef unaSolaRigaChiudeIlDropDownList As Boolean)
    ''' <summary>
    ''' Re-raised from the drop-down window's selection before the list is closed, so handlers run
    ''' while the window still exists.
    ''' </summary>
    Public Event FdDropDownListSelection(ByVal sender As Object, ByVal e As FdTexBoxExtDropDownSelectionEventArgs)
    ''' <summary>
    ''' Raised at the end of OnKeyDown, after the drop-down flags and the modified tracking have
    ''' been updated.
    ''' </summary>
    Public Event FdKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)


#End Region

#Region "New Properties"
    ''' <summary>
    ''' A plain flag; setting it changes neither the text nor the colour. FdTextRichText and the
    ''' editor dialog read it.
    ''' </summary>
    <Category("Vellelio")> _
    <Browsable(True)> _
    <DefaultValue(False)> _
    Public Property FdTextIsRichtext() As Boolean
        Get
            Return _textIsRichtext
        End Get
        Set(ByVal value As Boolean)
            _textIsRichtext = value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores the RTF and displays its plain text behind a Traduci-derived prefix. If
    ''' the flag is off outside design mode, a warning is shown but the value is still stored.
    ''' </summary>
    <Category("Vellelio")> _
    <DefaultValue("")> _
    <Browsable(False)> _
    Public Property FdTextRichText() As String
        Get
            Return _textRichText
        End Get
        Set(ByVal value As String)
            If Not DesignMode Then
                If Not _textIsRichtext Then
                    MsgBox_Fatto.Stop(Nothing, Traduci("Componente 'FdTextBoxExt'") & " - " & Me.Name & _
                    CrLf() & Traduci("Si tenta di settare il valore 'FdTextRichText' ma la proprietà 'FdTextIsRichtext' è a FALSO"), True)
                End If
            End If
            _textRichText = value
            ' A temporary RichTextBox parses the RTF so its Text gives the plain content; for RTF
            ' reading "Ciao" the box shows "(" plus the prefix text plus ") Ciao".
            Dim rtf As New RichTextBox
            rtf.Rtf = value
            Dim testo As String = "(" & Traduci("Testo formattato") & ") " & rtf.Text
            MyBase.Text = testo
            rtf.Dispose()
            rtf = Nothing
        End Set
    End Property

    <FdCategoryAttribute()> _
    <DefaultValue(False)> _
    <Description("Disabilitazione ripristino dati salvati dall'utente")> _
    Public Property FdDisableRestoreSavedData() As Boolean
        Get
            Return _disableRestoreSavedData
        End Get
        Set(ByVal value As Boolean)
            _disableRestoreSavedData = value
        End Set
    End Property

    ''' <summary>
    ''' The same table name feeds both the plain and the rich-text import settings of the editor
    ''' dialog.
    ''' </summary>
    <Category("Vellelio")> _
    <DefaultValue("")> _
    <Description("Nome della tabella descrizioni")> _
    Public Property FdNomeTabellaDescrizioniUtilizzoDatabase() As String
        Get
            Return _nomeTabellaDescrizioniUtilizzoDatabase
        End Get
        Set(ByVal value As String)
            _nomeTabellaDescrizioniUtilizzoDatabase = value
        End Set
    End Property

    ''' <summary>
    ''' When non-empty, this text goes into the editor dialog title; when empty, OnMouseDown looks
    ''' for a neighbouring label instead.
    ''' </summary>
    <Category("Vellelio")> _
    <DefaultValue("")> _
    <Description("Descrizione TextBox")> _
    Public Property FdDescrizione() As String
        Get
            Return _descrizione
        End Get
        Set(ByVal value As String)
            _descrizione = value
        End Set
    End Property

    ''' <summary>
    ''' Each character of the text must appear in this string, otherwise OnValidating cancels.
    ''' </summary>
    <Category("Vellelio")> _
    <DefaultValue("")> _
    <Description("Elenco dei caratteri accettati")> _
    Public Property FdCaratteriAccettatiElenco() As String
        Get
            Return _caratteriAccettatiElenco
        End Get
        Set(ByVal value As String)
            _caratteriAccettatiElenco = value
        End Set
    End Property

    ''' <summary>
    ''' When True, OnMouseEnter never creates the hint tooltip.
    ''' </summary>
    <Category("Vellelio")> _
    <DefaultValue(False)> _
    <Description("Disabilitazione Tooltip di classe")> _
    Public Property FdDisableClasseTooltip() As Boolean
        Get
            Return _disableClasseTooltip
        End Get
        Set(ByVal value As Boolean)
            _disableClasseTooltip = value
        End Set
    End Property


    ''' <summary>
    ''' Checked in OnMouseDown for the middle button. Since the double-click path also goes through
    ''' OnMouseDown, setting this to True blocks the editor for both gestures.
    ''' </summary>
    <Category("Vellelio")> _
    <DefaultValue(False)> _
    <Description("Disabilitazione estensione su mouse destro")> _
   Public Property FdDisableMouseRightExtension() As Boolean
        Get
            Return _disableMouseRightExtension
        End Get
        Set(ByVal value As Boolean)
            _disableMouseRightExtension = value
        End Set
    End Property

    ''' <summary>
    ''' Checked only in the double-click handler; the middle button still opens the editor.
    ''' </summary>
    <Category("Vellelio")> _
    <DefaultValue(False)> _
    <Description("Disabilitazione estensione su doppio click")> _
    Public Property FdDisableDoubleClickExtension() As Boolean
        Get
            Return _disableDoubleClickExtension
        End Get
        Set(ByVal value As Boolean)
            _disableDoubleClickExtension = value
        End Set
    End Property

    ''' <summary>
    ''' Doubles each single quote for use inside a T-SQL string literal, so O'Neil becomes O''Neil.
    ''' </summary>
    <Browsable(False)> _
    Public ReadOnly Property FdTextT_SqlFormatted() As String
        Get
            Return MyBase.Text.Replace("'", "''")
        End Get
    End Property

    ''' <summary>
    ''' True from the moment FdShowDropDown shows a new window until FdCancelDropDown closes it.
    ''' </summary>
    <Browsable(False)> _
    Public ReadOnly Property FdDropDownVisible() As Boolean
        Get
            Return _dropDownVisible
        End Get
    End Property

    ''' <summary>
    ''' Read by the owner of the box (003's article entry control): validate the text again also
    ''' when it is unchanged (a barcode read twice).
    ''' </summary>
    <Category("Vellelio")> _
    <DefaultValue(False)> _
    Public Property FdValidationUnmodified() As Boolean

    ''' <summary>
    ''' Gates FdShowDropDown and the deactivation timer in FdChiudiDropDownWindow.
    ''' </summary>
    <Category("Vellelio")> _
    <DefaultValue(False)> _
    <Description("Abilita la visualizzazione dell'elenco a discesa")> _
    Public Property FdDropDownListEnabled() As Boolean
        Get
            Return _dropDownListEnabled
        End Get
        Set(ByVal Value As Boolean)
            _dropDownListEnabled = Value
        End Set
    End Property

    <Category("Vellelio")> _
    <DefaultValue(250)> _
    <Description("Definisce la larghezza suggerita del pannello dropDown, in assenza di modifiche da parte dell'utente")> _
    Public Property FdDropDownPanelWidth() As Integer
        Get
            Return _dropDownPanelWidth
        End Get
        Set(ByVal Value As Integer)
            _dropDownPanelWidth = Value
        End Set
    End Property

    <Category("Vellelio")> _
    <DefaultValue(3)> _
    <Description("La ricerca inizia dopo che la lunghezza del testo è almeno ... caratteri")> _
    Public Property FdDropDownPanelMinimumChar() As Integer
        Get
            Return _dropDownPanelMinimumChar
        End Get
        Set(ByVal Value As Integer)
            _dropDownPanelMinimumChar = Value
        End Set
    End Property

    <Category("Vellelio")> _
    <DefaultValue(250)> _
    <Description("Definisce l'altezza del pannello dropDown")> _
    Public Property FdDropDownPanelHeight() As Integer
        Get
            Return _dropDownPanelHeight
        End Get
        Set(ByVal Value As Integer)
            _dropDownPanelHeight = Value
        End Set
    End Property

    <Category("Vellelio")> _
    <DefaultValue(-1)> _
    <Description("Massimo numero di righe selezionate dal database")> _
    Public Property FdDropDownPanelRowsMax() As Integer
        Get
            Return _dropDownPanelRowsMax
        End Get
        Set(ByVal Value As Integer)
            _dropDownPanelRowsMax = Value
        End Set
    End Property

    ''' <summary>
    ''' Copied, negated, into the window's ToolTipDisabilitato only when a new window is created.
    ''' </summary>
    <Category("Vellelio")> _
     <Browsable(True)> _
     <DefaultValue(True)> _
     <Description("Abilita/disabilita tooltip sul listview")> _
     Public Property FdDropDownPanelToolTipEnabled() As Boolean
        Get
            Return _dropDownPanelToolTipEnabled
        End Get
        Set(ByVal Value As Boolean)
            _dropDownPanelToolTipEnabled = Value
        End Set
    End Property

    <Category("Vellelio")> _
    <Browsable(True)> _
    <DefaultValue(False)> _
    Public Property FdMaxLengthManualSet() As Boolean
        Get
            Return _maxLengthManualSet
        End Get
        Set(ByVal Value As Boolean)
            _maxLengthManualSet = Value
        End Set
    End Property

    ''' <summary>
    ''' Enables the editor's rich-text import button, but only when the box is not read-only.
    ''' </summary>
    <Category("Vellelio")> _
    <Browsable(True)> _
    <DefaultValue(False)> _
    Public Property FdDescrizioniRichtextRicercaAbilitata() As Boolean
        Get
            Return _descrizioniRichtextRicercaAbilitata
        End Get
        Set(ByVal Value As Boolean)
            _descrizioniRichtextRicercaAbilitata = Value
        End Set
    End Property

    ''' <summary>
    ''' Enables the editor's plain import button, but only when the box is not read-only.
    ''' </summary>
    <Category("Vellelio")> _
    <Browsable(True)> _
    <DefaultValue(True)> _
    Public Property FdDescrizioniRicercaAbilitata() As Boolean
        Get
            Return _descrizioniRicercaAbilitata
        End Get
        Set(ByVal Value As Boolean)
            _descrizioniRicercaAbilitata = Value
        End Set
    End Property

#End Region

#Region "Overridable Functions"


    ''' <summary>
    ''' Applies the user's active background colour only once the configuration environment is
    ''' initialized, and before base creation logic runs.
    ''' </summary>
    Protected Overrides Sub OnCreateControl()
        If Configuration.Env.IsInitialized Then
            FdActiveBackColor = Configuration.Env.User.Settings.ObjectActiveBackColor
        End If
        MyBase.OnCreateControl()
    End Sub

    ''' <summary>
    ''' Two independent checks, each of which cancels and beeps. The base handler runs last, so
    ''' Validating subscribers already see e.Cancel. The length check matters because MaxLength
    ''' limits only typing, not text assigned by code.
    ''' </summary>
    Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
        If Me.Text.Length > Me.MaxLength Then
            e.Cancel = True
            Beep()
        End If
        ' An empty text passes, since the loop never runs. With list "0123456789" and text "12a",
        ' "a" at index 2 is not found, so the warning appears and validation is cancelled.
        If _caratteriAccettatiElenco <> "" Then
            Dim errore As Boolean = False
            For i As Integer = 0 To Me.Text.Length - 1
                If _caratteriAccettatiElenco.IndexOf(Me.Text.Substring(i, 1)) = -1 Then
                    errore = True
                    Exit For
                End If
            Next
            If errore Then
                Dim st As String = ""
                st = Traduci("Su questo campo è impostato un elenco di caratteri validi:") & CrLf() & _
                     _caratteriAccettatiElenco & CrLfDoppio() & Traduci("Controllare ed eliminare i caratteri non in elenco")
                MsgBox_Fatto.Warning(Nothing, st, False)

                e.Cancel = True
                Beep()
            End If
        End If
        MyBase.OnValidating(e)
    End Sub

    ''' <summary>
    ''' Beeps after base handling on any key press once the length equals MaxLength, including
    ''' presses that add no character.
    ''' </summary>
    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        MyBase.OnKeyPress(e)
        If Me.TextLength = Me.MaxLength Then
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Classification: modifier combinations never open the list; Tab, Escape and Enter close it;
    ''' Left, Right and Up leave it alone; every other key, Down included, marks it for opening.
    ''' OnKeyUp handles Down before the flags.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        'OnKeyDown si verifica prima di OnTextChanged, perciò salvo la variabile modified
        Dim modified As Boolean = FdModified
        MyBase.OnKeyDown(e)
        _dropDownClose = False
        If e.Shift OrElse e.Alt OrElse e.Control Then
            _dropDownOpen = False
        ElseIf e.KeyCode = Keys.Tab OrElse e.KeyCode = Keys.Escape OrElse e.KeyCode = Keys.Enter Then
            _dropDownClose = True
        ElseIf e.KeyCode = Keys.Left OrElse e.KeyCode = Keys.Right OrElse e.KeyCode = Keys.Up Then
            _dropDownOpen = False
        Else
            _dropDownOpen = True
        End If
        ' The modified state is updated only on the first change and never for a read-only box.
        If Not modified AndAlso Not Me.ReadOnly Then
            TextBoxCheckAndUpdateFdModified(Me, e)
        End If
        RaiseEvent FdKeyDown(Me, e)
    End Sub

    ''' <summary>
    ''' Order matters: Down moves focus into the list, a close request beats an open request, and
    ''' only then is the list refreshed with the new text.
    ''' </summary>
    Protected Overrides Sub OnKeyUp(ByVal e As System.Windows.Forms.KeyEventArgs)
        MyBase.OnKeyUp(e)
        If e.KeyCode = Keys.Down Then
            Me.FdSelectDropDown()
        ElseIf _dropDownClose Then
            Me.FdCancelDropDown()
        ElseIf _dropDownOpen Then
            Me.FdShowDropDown()
        End If
    End Sub

    ''' <summary>
    ''' Double click synthesizes a middle-button MouseEventArgs so both gestures share the editor
    ''' path in OnMouseDown.
    ''' </summary>
    Private Sub FdTextBoxExt_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        If _disableDoubleClickExtension Then
            Exit Sub
        End If
        Dim mevent As New MouseEventArgs(MouseButtons.Middle, 0, 0, 0, 0)
        OnMouseDown(mevent)
    End Sub

    ''' <summary>
    ''' Builds an FdMultilineEditorForm from the current content, a title and the read-only state,
    ''' shows it modally, and writes the result back only when OK is returned and the text differs.
    ''' </summary>
    Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
        'Reaction to MouseDown...
        If e.Button = MouseButtons.Middle Then
            If Not _disableMouseRightExtension Then
                Dim note As New FdMultilineEditorForm()
                Try 'perchè il tipo di toplevelcontrol potrebbe non essere un form
                    ' When the top-level control is not a Form, the conversion or the property
                    ' access throws and the dialog keeps its default TopMost.
                    Dim pfrm As Form = Me.TopLevelControl
                    note.TopMost = pfrm.TopMost
                Catch ex As Exception

                End Try
                note.FdMaxLength = MyBase.MaxLength
                If _textIsRichtext Then
                    note.FdTextIsRichtext = True
                    note.txtNoteRich.Rtf = _textRichText
                Else
                    note.FdTextIsRichtext = False
                    note.txtNote.Text = MyBase.Text
                End If
                ' Title rule: a control in the same parent whose TabIndex is exactly one lower and
                ' whose type is exactly FdLabelExt contributes its text. For a box with TabIndex 5
                ' named txtNote and a label "Note" at TabIndex 4, the title becomes "<title> -
                ' Note - (txtNote)".
                If _descrizione = "" Then
                    'cerco di attribuire al titolo della maschera una label che stia a "sinistra" della Textbox
                    Try
                        For Each ctl As Control In Me.Parent.Controls
                            If ctl.TabIndex = Me.TabIndex - 1 Then
                                If ctl.GetType Is GetType(FdLabelExt) Then
                                    note.Text = note.Text & " - " & ctl.Text
                                End If
                            End If
                        Next
                    Catch ex As Exception
                        'non inserisco il testo della label
                    End Try
                    note.Text = note.Text & " - (" & MyBase.Name & ")"
                Else
                    'se esiste la proprietà 'descrizione' la attribuisco al titolo della maschera
                    note.Text = note.Text & " - " & _descrizione
                End If


                note.FdImportaDescrizioneUtilizzoDatabaseText = _nomeTabellaDescrizioniUtilizzoDatabase
                note.FdImportaDescrizioneUtilizzoDatabaseRichtext = _nomeTabellaDescrizioniUtilizzoDatabase
                'verifico se la texbox è in readonly
                note.txtNote.ReadOnly = MyBase.ReadOnly
                ' In read-only mode the clear, clipboard, import and confirm buttons are all
                ' disabled.
                note.btnClear.Enabled = Not MyBase.ReadOnly
                note.btnAggiungiClipboard.Enabled = Not MyBase.ReadOnly
                note.btnIncollaClipBoard.Enabled = Not MyBase.ReadOnly
                If MyBase.ReadOnly Then
                    note.btnImportaDescrizione.Enabled = False
                    note.btnImportaDescrizioneRichText.Enabled = False
                Else
                    note.btnImportaDescrizione.Enabled = _descrizioniRicercaAbilitata
                    note.btnImportaDescrizioneRichText.Enabled = _descrizioniRichtextRicercaAbilitata
                End If

                note.btnConferma.Enabled = Not MyBase.ReadOnly
                'se il testo è richtext disabilito i pulsanti clipboard e font
                If _textIsRichtext Then
                    note.txtNoteRich.ReadOnly = True
                    note.btnFont.Enabled = False
                    note.btnAggiungiClipboard.Enabled = False
                    note.btnIncollaClipBoard.Enabled = False
                    note.txtNote.Visible = False
                    note.txtNoteRich.Dock = DockStyle.Fill
                    note.txtNote.Dock = DockStyle.None

                Else
                    note.txtNoteRich.Visible = False
                    note.txtNote.Dock = DockStyle.Fill
                    note.txtNoteRich.Dock = DockStyle.None

                End If
                note.FdBackColorTextRich = _backColorTextRich
                note.FdBackColorText = _backColorText
                If note.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The dialog's own rich flag chooses the branch, so the editor can switch the
                    ' box between modes.
                    If note.FdTextIsRichtext Then
                        Dim testoRich As String = "(" & Traduci("Testo formattato") & ") " & note.txtNoteRich.Text
                        ' Change detection uses the displayed, prefixed plain text only; a result
                        ' whose plain text equals the current display leaves the stored RTF
                        ' unchanged.
                        If String.Compare(MyBase.Text, testoRich, False) <> 0 Then
                            _textRichText = note.txtNoteRich.Rtf
                            _textIsRichtext = True
                            MyBase.Text = testoRich
                            MyBase.Modified = True
                            FdModified = True
                        End If
                    Else
                        ' Case-sensitive comparison. Accepting plain text also clears the stored
                        ' RTF and leaves rich-text mode, which re-enables dialog keys.
                        If String.Compare(MyBase.Text, note.txtNote.Text, False) <> 0 Then
                            _textRichText = ""
                            _textIsRichtext = False
                            MyBase.Text = note.txtNote.Text
                            MyBase.Modified = True
                            FdModified = True
                        End If
                    End If

                End If
                ' A form shown with ShowDialog is not disposed when it closes, so it is released
                ' here.
                note.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Paste and cut via the context menu or Ctrl+V and Ctrl+X bypass the key path that opens the
    ''' list, since Control keeps _dropDownOpen off. After base processing has changed the text,
    ''' they mark the box modified and refresh the list here.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        MyBase.WndProc(m)
        If m.Msg = &H302 Then 'WM_PASTE
            MyBase.Modified = True
            FdModified = True
            FdShowDropDown()
        ElseIf m.Msg = &H300 Then 'WM_CUT
            MyBase.Modified = True
            FdModified = True
            FdShowDropDown()
        End If
    End Sub

    ''' <summary>
    ''' While RTF is stored outside design mode, any key routed through dialog-key processing (such
    ''' as Tab, arrows, Enter or Escape) shows a warning. Returning True marks the key handled, so
    ''' base navigation does not happen.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If _textRichText <> "" Then
            If Not DesignMode Then
                Dim st As String = ""
                st = Traduci("Impossibile modificare un testo formattato.") & CrLf() & _
                     Traduci("Per riabilitare la modifica del campo, eseguire un doppio click") & CrLf() & _
                     Traduci("e importare una nuova descrizione che non sia di tipo 'RichText'")
                MsgBox_Fatto.Warning(Nothing, st, False)
                Return True
            End If
        End If
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    ''' <summary>
    ''' Runs after the base handler so the rich-text colour is the one left in place when focus
    ''' leaves.
    ''' </summary>
    Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
        MyBase.OnLeave(e)
        If _textIsRichtext Then
            MyBase.BackColor = _backColorTextRich
        End If
    End Sub

    ''' <summary>
    ''' Reapplies the rich-text colour on every text change, including the one made by the
    ''' FdTextRichText setter.
    ''' </summary>
    Private Sub FdTextBoxExt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
        If _textIsRichtext Then
            MyBase.BackColor = _backColorTextRich
        End If
    End Sub

    ''' <summary>
    ''' Clicking inside the box closes any open list; typing reopens it through OnKeyUp.
    ''' </summary>
    Private Sub FdTextBoxExt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        FdCancelDropDown()
    End Sub

    ''' <summary>
    ''' A hidden box must not leave its list floating on screen.
    ''' </summary>
    Private Sub FdTextBoxExt_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        FdCancelDropDown()
    End Sub

    Private Sub FdTextBoxExt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        FdCancelDropDown()
    End Sub

    ''' <summary>
    ''' Releases the lazily created tooltip and timer. Assigning Nothing to the WithEvents parent
    ''' form also detaches its handlers.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not DesignMode Then
            If Not _tooltip Is Nothing Then
                _tooltip.Dispose()
                _tooltip = Nothing
            End If
            If Not _timerChiudiDropDownWindow Is Nothing Then
                _timerChiudiDropDownWindow.Dispose()
                _timerChiudiDropDownWindow = Nothing
            End If
            _parentFrm = Nothing

        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' The tooltip is built once, on the first mouse enter, with a 150 ms delay; later enters reuse
    ''' it.
    ''' </summary>
    Protected Overrides Sub OnMouseEnter(ByVal e As System.EventArgs)

        If Not DesignMode AndAlso Not _disableClasseTooltip Then
            If _tooltip Is Nothing Then
                _tooltip = New ToolTip
                _tooltip.SetToolTip(Me, Traduci("Tasto centrale o doppio click per accedere all'editor esteso"))
                _tooltip.InitialDelay = 150
            End If
        End If
        MyBase.OnMouseEnter(e)
    End Sub

#End Region

#Region "DropDown"

    ''' <summary>
    ''' Runs only when the list is visible and has rows. It activates the window and selects the
    ''' first row so that arrow keys continue inside the list.
    ''' </summary>
    Private Sub FdSelectDropDown()
        If Not _dropDownVisible Then
            Exit Sub
        End If
        If _dropDownWindow.lsvMain.Items.Count > 0 Then
            _dropDownWindow.Activate()
            _dropDownWindow.lsvMain.Select()
            _dropDownWindow.lsvMain.Items(0).Selected = True
        End If

    End Sub

    ''' <summary>
    ''' Flow: guard, then ask the host for data. Then either reset the saved configuration, show or
    ''' refill the list, or close it. Focus returns to the box and closing is re-enabled at the end.
    ''' </summary>
    Private Sub FdShowDropDown()
        If _fdShowDropDownInCorso Then
            Exit Sub
        End If
        _fdShowDropDownInCorso = True
        Try
        If _dropDownListEnabled Then
            Dim mArgs As New FdTexBoxExtDropDownFillEventArgs()
            Dim unaSolaRigaChiudeIlDropDownList As Boolean = False
            ' Handlers fill mArgs and may set the ByRef flag; the remaining decisions rest
            ' entirely on what they return.
            RaiseEvent FdDropDownListFill(Me, mArgs, unaSolaRigaChiudeIlDropDownList)
            ' The host asked for closing, such as when one row already settles the choice.
            If unaSolaRigaChiudeIlDropDownList Then
                FdCancelDropDown()
                _fdShowDropDownInCorso = False
                Exit Sub
            End If
            ' A context starting with the delete header means reset: the remainder after the
            ' header names the configuration that is read at user depth and written back with the
            ' overwrite argument True, and the list is closed.
            If mArgs.Context.StartsWith(Extension.DeleteConfigurationHeader) Then
                'l'utente vuole resettare la configurazione default per la tabella
                'il context in questo caso è composto così: DeleteConfigurationHeader & DefaultConfigurationName
                Try
                    Dim cfgContext As String = mArgs.Context.Substring(Extension.DeleteConfigurationHeader.Length)
                    'carico la configurazione di default
                    _dropDownConfig = Base.ReadFromDocumentsAndSettings(mArgs.Data.TableName, cfgContext, "", Base.ProfonditaDiLetturaXMLEnum.Utente, False, False)
                    If _dropDownConfig IsNot Nothing Then
                        'la riscrivo
                        Base.WriteToDocumentsAndSettings(_dropDownConfig, mArgs.Data.TableName, cfgContext, "", True, False)
                    End If
                Catch ex As Exception
                    'errore in rilettura
                End Try
                FdCancelDropDown()
                'forzo la chiusura del drop down
            ElseIf mArgs.Data IsNot Nothing AndAlso (mArgs.Data.Rows.Count <> 0 OrElse mArgs.ShowIfEmpty) Then

                ' Resolved once and reused for later opens.
                If _parentFrm Is Nothing Then
                    'mi salvo il riferimento al form
                    _parentFrm = FindForm()
                    If _parentFrm.IsMdiChild Then
                        _parentFrm = _parentFrm.MdiParent
                    End If
                End If
                'ad apertura di un nuovo drop down disabilito il close 
                _dropDownCanClose = False

                'effettuo la fill del dropDownList, mostrando prima il Form senza far prendere focus
                'per non chiudere il Form parent che ha il controllo
                If Not _dropDownVisible Then 'se è già visibile non serve fare il show. Lo perdo per fare la _dropdown.activate (come in LookupManager)
                    ' A fresh window is built only when none is visible. An already visible list
                    ' just gets new rows, keeping its configuration and position.
                    _dropDownWindow = New FdDropDownTextBoxForm
                    _dropDownWindow.ToolTipDisabilitato = Not _dropDownPanelToolTipEnabled
                    _dropDownWindow.ParentControl = Me
                    _dropDownTableName = mArgs.Data.TableName
                    _dropDownContext = mArgs.Context

                    ' Read at developer depth; when nothing is found, an empty configuration is
                    ' used instead.
                    _dropDownConfig = Base.ReadFromDocumentsAndSettings(_dropDownTableName, _dropDownContext, "", Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, False, False)

                    If _dropDownConfig Is Nothing Then
                        _dropDownConfig = New FdSearchConfiguration()
                    End If

                    ' Pruning comes first, so stale column entries do not count toward the width.
                    FdCheckDropDownConfiguration(mArgs.Data, _dropDownConfig)

                    'calcolo la larghezza utilizzando gli attributi width della configurazione
                    _panelW = FdComputeDropDownWidth(mArgs.Data, _dropDownConfig)
                    If _panelW < _dropDownPanelWidth Then
                        _panelW = _dropDownPanelWidth
                    End If
                    _panelH = _dropDownPanelHeight

                    ' The requested rectangle starts just under the box's bottom-left corner in
                    ' screen coordinates, with DownLeft as the preferred direction.
                    Dim screenPoint As Point = Me.Parent.PointToScreen(New Point(Me.Bounds.Left, Me.Bounds.Bottom))
                    Dim pos As Point = GetSafePointOfDisplay(Me, New Rectangle(screenPoint.X, screenPoint.Y, _panelW, _panelH), 0, 0, DropDownAlign.DownLeft, _betterDirection, _betterIntersection)
                    _dropDownWindow.Location = pos
                    _dropDownWindow.Font = Me.Font
                    _dropDownWindow.RealHeight = _betterIntersection.Height
                    _dropDownWindow.RealWidth = _betterIntersection.Width
                    _dropDownVisible = True
                    _dropDownWindow.Show() 'prima lo faccio vedere, perchè la fill è centrata sul completamento da tab
                    _dropDownWindow.FdFill(mArgs.Data, _dropDownConfig)
                Else
                    _dropDownWindow.FdFillTable(mArgs.Data)
                End If

                ' Showing the list can take activation away, so the parent form and this box
                ' regain focus and the caret goes to the end, letting typing continue.
                _parentFrm.Activate()
                _parentFrm.ActiveControl = Me
                Me.SelectionStart = Me.Text.Length

                ' From here on, clicks, focus loss and parent form events can close the list
                ' again.
                _dropDownCanClose = True
            Else
                FdCancelDropDown()
            End If
            mArgs.Dispose()
            mArgs = Nothing
        End If
        Finally
            ' Runs on every exit path, including the early exits above and exceptions thrown by
            ' fill handlers.
            _fdShowDropDownInCorso = False
        End Try
    End Sub

    ''' <summary>
    ''' Only a visible list that is not in the middle of being shown can close. The column
    ''' configuration, which may have been changed in the list, is saved under the table and context
    ''' captured at open, and the captured state is cleared.
    ''' </summary>
    Friend Sub FdCancelDropDown()
        If _fdCancelDropDownInCorso Then
            Exit Sub
        End If
        _fdCancelDropDownInCorso = True
        If _dropDownVisible AndAlso _dropDownCanClose Then
            _dropDownVisible = False
            _dropDownWindow.Close()
            _dropDownWindow.Dispose()
            _dropDownWindow = Nothing
            Base.WriteToDocumentsAndSettings(_dropDownConfig, _dropDownTableName, _dropDownContext, "", False, False)
            _dropDownConfig = Nothing
            _dropDownTableName = String.Empty
            _dropDownContext = String.Empty
        End If
        _fdCancelDropDownInCorso = False
    End Sub

#Region "Handles"

    ''' <summary>
    ''' Selection is forwarded before closing, so handlers still see the open window.
    ''' </summary>
    Private Sub _dropDownWindow_FdDropDownListSelectionChanged(ByVal sender As Object, ByVal e As FdTexBoxExtDropDownSelectionEventArgs) Handles _dropDownWindow.FdDropDownListSelectionChanged
        RaiseEvent FdDropDownListSelection(Me, e)
        FdCancelDropDown()
    End Sub

#End Region

    ''' <summary>
    ''' Removes configuration entries for columns the current table lacks. It walks backwards so
    ''' RemoveAt never shifts an index not yet visited.
    ''' </summary>
    Private Sub FdCheckDropDownConfiguration(ByVal tableSource As DataTable, ByVal config As FdSearchConfiguration)
        If Not config.ColumnConfigs Is Nothing AndAlso _
            config.ColumnConfigs.Count > 0 Then
            For i As Integer = config.ColumnConfigs.Count - 1 To 0 Step -1
                If Not tableSource.Columns.Contains(config.ColumnConfigs(i).ColumnName) Then
                    config.ColumnConfigs.RemoveAt(i)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Sums the widths of the visible columns after sorting, plus 20: widths 120 and 60 give 200.
    ''' It returns -1 when there are no column configs, which the caller replaces with the minimum
    ''' width.
    ''' </summary>
    Private Function FdComputeDropDownWidth(ByVal table As DataTable, ByVal config As FdSearchConfiguration) As Integer
        Dim width As Integer = 0

        If config.ColumnConfigs.Count > 0 Then
            config.ColumnConfigs.Sort()

            Dim tbl As Vellelio.UI.FdSearchConfiguration.ColumnConfigCollection = config.VisibleColumnConfigs

            For n As Integer = 0 To tbl.Count - 1
                width += tbl(n).Width
            Next

            width += 20
        Else
            width = -1
        End If

        Return width
    End Function

    ''' <summary>
    ''' Parent form closing, clicking, resizing and moving all close the list, since it is placed at
    ''' screen coordinates computed when it was shown.
    ''' </summary>
    Private Sub parentfrm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles _parentFrm.Closing
        FdCancelDropDown()
    End Sub

    Private Sub parentfrm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _parentFrm.Click
        FdCancelDropDown()
    End Sub

    Private Sub _parentFrm_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _parentFrm.SizeChanged
        FdCancelDropDown()
    End Sub

    Private Sub _parentFrm_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _parentFrm.LocationChanged
        FdCancelDropDown()
    End Sub

#End Region

#Region "Utility"

    ''' <summary>
    ''' Created once, on the first deactivation check, and reused afterwards; Dispose releases it.
    ''' </summary>
    Private WithEvents _timerChiudiDropDownWindow As Timer
    ''' <summary>
    ''' The two flags track which of the two windows is active; the timer closes the list only when
    ''' both are False.
    ''' </summary>
    Private _parentFrmActivated As Boolean = False
    Private _dropDownWindowActivated As Boolean = False

    Private Sub _parentFrm_Activate(ByVal sender As Object, ByVal e As System.EventArgs) Handles _parentFrm.Activated
        _parentFrmActivated = True
    End Sub

    Private Sub _dropDownWindow_Activate(ByVal sender As Object, ByVal e As System.EventArgs) Handles _dropDownWindow.Activated
        _dropDownWindowActivated = True
    End Sub

    Private Sub _parentFrm_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles _parentFrm.Deactivate
        _parentFrmActivated = False
        FdChiudiDropDownWindow()
    End Sub

    Private Sub _dropDownWindow_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles _dropDownWindow.Deactivate
        _dropDownWindowActivated = False
        FdChiudiDropDownWindow()
    End Sub

    Private Sub FdChiudiDropDownWindow()
        'questo è un workaround che permette di risolvere il problema del form drop down sempre visibile
        'anche quando la form non è attivata. In effetti può darsi che la finestra dropdown non sia attivata
        'ma facenti parti della stessa singola applicazione, perciò la finestra può rimanere visibile.
        'Qui il problema è stato risolto facendo in modo che, se entrambe le finestre coinvolte (la finestra
        'padre e la finestra figlia cioè quella padre e quella del dropdownlist) sono non attivate, 
        'allora con un timer faccio chiudere entro 100 ms il dropDownList in modo da renderlo invisibile 
        'come dovrebbe essere.

        If FdDropDownListEnabled AndAlso Not (_parentFrmActivated Or _dropDownWindowActivated) Then
            ' A 100 ms delay lets activation move between the parent form and the list, for
            ' example in FdSelectDropDown. The old window deactivates before the new one
            ' activates, so checking at once would close a list that just received focus.
            If _timerChiudiDropDownWindow Is Nothing Then
                _timerChiudiDropDownWindow = New Timer
                _timerChiudiDropDownWindow.Interval = 100
            End If
            _timerChiudiDropDownWindow.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' One-shot: the timer stops itself, then re-checks both flags, since either window may have
    ''' been activated during the delay.
    ''' </summary>
    Private Sub _timerChiudiDropDownWindow_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _timerChiudiDropDownWindow.Tick
        _timerChiudiDropDownWindow.Enabled = False
        If Not (_parentFrmActivated Or _dropDownWindowActivated) Then
            FdCancelDropDown()
        End If

    End Sub

#End Region

End Class
