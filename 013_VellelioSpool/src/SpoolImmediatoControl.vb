' Lays out a header and a row of Print, Visualize and Save buttons, and reports every button press
' through the single FdClick event, carrying the action and, for Save, the save type. Setters that
' show or hide parts, and font changes, call SetBoundsCore once the window handle exists.
' SetBoundsCore sizes the buttons from their measured text, then rebuilds the Save button's list
' of save types from the GestioneSpoolImmediato descriptions, skipping those turned off by the
' FdOverrideDisable flags. SetTipoSalvaSuFileVisualized then preselects the preferred type. The
' shared UltimoTipoSalvaSuFile is written both on preselection and on each Save click.
Imports System.ComponentModel
Imports Vellelio.Configuration
Imports Vellelio.UI.Enums
Imports Vellelio.Framework
Imports DB.SelveLia
Imports Vellelio.UI

''' <summary>
''' DefaultEvent makes FdClick the event the Windows Forms designer wires on double-click, since
''' every button press arrives through it.
''' </summary>
<DefaultEvent("FdClick")> _
Public Class SpoolImmediatoControl
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' The six override flags are read only when SetBoundsCore rebuilds the Save list. Setting one
    ''' does not relayout, so it takes effect at the next size, font or visibility change that runs
    ''' SetBoundsCore with the handle created. The plain SalvaSuFile entry has no flag.
    ''' </summary>
    Private _overrideDisableInvioMailAllegato As Boolean = False
    Private _overrideDisableInvioMail As Boolean = False
    Private _overrideDisableInvioFax As Boolean = False
    Private _overrideDisableArchiviaSuSharepoint As Boolean = False
    Private _overrideDisableExportDatiGrezzi As Boolean = False
    Private _overrideDisableStampaInDifferita As Boolean = False
    ''' <summary>
    ''' Preferred save type to preselect in the Save list; it is applied only if an entry with its
    ''' description is present in FdActionItems.
    ''' </summary>
    Private _tipoSalvaSuFileVisualized As GestioneSpoolImmediato.TipoSalvaSuFileEnum = GestioneSpoolImmediato.TipoSalvaSuFileEnum.Sharepoint

    <DefaultValue(False), Category("Vellelio"), Description("Permette di disabilitare 'SalvaSuFile'-'InvioMailAllegato'")> _
    Public Property FdOverrideDisableInvioMailAllegato() As Boolean
        Get
            Return _overrideDisableInvioMailAllegato
        End Get
        Set(ByVal Value As Boolean)
            _overrideDisableInvioMailAllegato = Value
        End Set
    End Property

    <DefaultValue(False), Category("Vellelio"), Description("Permette di disabilitare 'SalvaSuFile'-'InvioMail'")> _
    Public Property FdOverrideDisableInvioMail() As Boolean
        Get
            Return _overrideDisableInvioMail
        End Get
        Set(ByVal Value As Boolean)
            _overrideDisableInvioMail = Value
        End Set
    End Property

    <DefaultValue(False), Category("Vellelio"), Description("Permette di disabilitare 'SalvaSuFile'-'InvioFax'")> _
    Public Property FdOverrideDisableInvioFax() As Boolean
        Get
            Return _overrideDisableInvioFax
        End Get
        Set(ByVal Value As Boolean)
            _overrideDisableInvioFax = Value
        End Set
    End Property

    <DefaultValue(False), Category("Vellelio"), Description("Permette di disabilitare 'SalvaSuFile'-'ArchiviaSuSharepoint'")> _
    Public Property FdOverrideDisableArchiviaSuSharepoint() As Boolean
        Get
            Return _overrideDisableArchiviaSuSharepoint
        End Get
        Set(ByVal Value As Boolean)
            _overrideDisableArchiviaSuSharepoint = Value
        End Set
    End Property

    <DefaultValue(False), Category("Vellelio"), Description("Permette di disabilitare 'SalvaSuFile'-'ExportDatiGrezzi'")> _
    Public Property FdOverrideDisableExportDatiGrezzi() As Boolean
        Get
            Return _overrideDisableExportDatiGrezzi
        End Get
        Set(ByVal Value As Boolean)
            _overrideDisableExportDatiGrezzi = Value
        End Set
    End Property

    <DefaultValue(False), Category("Vellelio"), Description("Permette di disabilitare 'SalvaSuFile'-'StampaInDifferita'")> _
    Public Property FdOverrideDisableStampaInDifferita() As Boolean
        Get
            Return _overrideDisableStampaInDifferita
        End Get
        Set(ByVal Value As Boolean)
            _overrideDisableStampaInDifferita = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the label text, which is the result of Traduci and not necessarily the
    ''' value that was set. Changing the text does not relayout, so the header height is remeasured
    ''' only at the next SetBoundsCore.
    ''' </summary>
    <Category("Vellelio"), Description("Permette di impostare l'intestazione del controllo")> _
    Public Property FdDescription() As String
        Get
            Return lblHeader.Text
        End Get
        Set(ByVal Value As String)
            lblHeader.Text = Traduci(Value)
        End Set
    End Property

    <Category("Vellelio"), Description("Permette di impostare il bordo del controllo")> _
    Public Property FdBorderStyle() As BorderStyle
        Get
            Return pnlMain.BorderStyle
        End Get
        Set(ByVal Value As BorderStyle)
            pnlMain.BorderStyle = Value
        End Set
    End Property

    <Category("Vellelio"), Description("Permette di visualizzare/nascondere l'intestazione del controllo"), DefaultValue(True)> _
    Public Property FdVisualizeHeader() As Boolean
        Get
            Return lblHeader.Visible
        End Get
        Set(ByVal Value As Boolean)
            lblHeader.Visible = Value
            ' Before the handle exists, relayout is skipped; the first SetBoundsCore call then
            ' only records padding, and the full layout comes at a later call.
            If Me.IsHandleCreated Then
                Me.SetBoundsCore(Me.Left, Me.Top, Me.Width, Me.Height, BoundsSpecified.Size)
            End If
        End Set
    End Property

    <Category("Vellelio"), Description("Permette di visualizzare/nascondere il bottone 'Stampa'"), DefaultValue(True)> _
    Public Property FdAllowPrint() As Boolean
        Get
            Return btnPrint.Visible
        End Get
        Set(ByVal Value As Boolean)
            ' While the buttons are shown, the change is applied only if Visualize or Save is
            ' visible; otherwise the value is ignored. While the control is hidden it is applied.
            If btnVisualize.Visible OrElse btnSaveFile.Visible OrElse Not pnlButtons.Visible Then
                btnPrint.Visible = Value
                If Me.IsHandleCreated Then
                    Me.SetBoundsCore(Me.Left, Me.Top, Me.Width, Me.Height, BoundsSpecified.Size)
                End If
            End If
        End Set
    End Property

    <Category("Vellelio"), Description("Permette di visualizzare/nascondere il bottone 'Visualizza'"), DefaultValue(True)> _
    Public Property FdAllowVisualize() As Boolean
        Get
            Return btnVisualize.Visible
        End Get
        Set(ByVal Value As Boolean)
            btnVisualize.Visible = Value
            If Me.IsHandleCreated Then
                Me.SetBoundsCore(Me.Left, Me.Top, Me.Width, Me.Height, BoundsSpecified.Size)
            End If
        End Set
    End Property

    <Category("Vellelio"), Description("Permette di visualizzare/nascondere il bottone 'Salva'"), DefaultValue(True)> _
    Public Property FdAllowSaveFile() As Boolean
        Get
            Return btnSaveFile.Visible
        End Get
        Set(ByVal Value As Boolean)
            btnSaveFile.Visible = Value
            If Me.IsHandleCreated Then
                Me.SetBoundsCore(Me.Left, Me.Top, Me.Width, Me.Height, BoundsSpecified.Size)
            End If
        End Set
    End Property

    <Category("Vellelio"), Description("Permette di abilitare/disabilitare il bottone 'Stampa'"), DefaultValue(True)> _
    Public Property FdEnablePrint() As Boolean
        Get
            Return btnPrint.Enabled
        End Get
        Set(ByVal Value As Boolean)
            btnPrint.Enabled = Value
        End Set
    End Property

    <Category("Vellelio"), Description("Permette di abilitare/disabilitare il bottone 'Visualizza'"), DefaultValue(True)> _
    Public Property FdEnableVisualize() As Boolean
        Get
            Return btnVisualize.Enabled
        End Get
        Set(ByVal Value As Boolean)
            btnVisualize.Enabled = Value
        End Set
    End Property

    <Category("Vellelio"), Description("Permette di abilitare/disabilitare il bottone 'Salva'"), DefaultValue(True)> _
    Public Property FdEnableSaveFile() As Boolean
        Get
            Return btnSaveFile.Enabled
        End Get
        Set(ByVal Value As Boolean)
            btnSaveFile.Enabled = Value
        End Set
    End Property

    <Category("Vellelio"), Description("Permette di impostare la descrizione del bottone 'Stampa'"), DefaultValue(True)> _
    Public Property FdPrintDescription() As String
        Get
            Return btnPrint.Text
        End Get
        Set(ByVal Value As String)
            ' As with the header, the new caption is measured only at the next SetBoundsCore, so
            ' button widths are not recomputed here.
            btnPrint.Text = Traduci(Value)
        End Set
    End Property

    <Category("Vellelio"), Description("Permette di impostare la descrizione del bottone 'Visualizza'"), DefaultValue(True)> _
    Public Property FdVisualizeDescription() As String
        Get
            Return btnVisualize.Text
        End Get
        Set(ByVal Value As String)
            btnVisualize.Text = Traduci(Value)
        End Set
    End Property

    <Category("Vellelio"), Description("Permette di impostare la descrizione del bottone 'Salva'"), DefaultValue(True)> _
    Public Property FdSaveFileDescription() As String
        Get
            Return btnSaveFile.Text
        End Get
        Set(ByVal Value As String)
            btnSaveFile.Text = Traduci(Value)
        End Set
    End Property

    <Category("Vellelio"), Description("Permette di impostare la descrizione del bottone 'Salva'"), DefaultValue(True)> _
    Public Property FdTipoSalvaSuFileVisualized() As GestioneSpoolImmediato.TipoSalvaSuFileEnum
        Get
            Return _tipoSalvaSuFileVisualized
        End Get
        Set(ByVal value As GestioneSpoolImmediato.TipoSalvaSuFileEnum)
            ' The field is stored first because SetTipoSalvaSuFileVisualized reads it. If the Save
            ' list has not been built yet, that call exits and the preference is applied when
            ' SetBoundsCore builds the list.
            _tipoSalvaSuFileVisualized = value
            SetTipoSalvaSuFileVisualized()
        End Set
    End Property

    ''' <summary>
    ''' Focuses the button for the requested action only when it is both visible and enabled;
    ''' otherwise, and for NessunaAzione, focus stays where it is. The Allow properties read
    ''' Visible, which in Windows Forms is False while any parent is hidden, so before the form is
    ''' shown this has no effect.
    ''' </summary>
    Public Sub FdSetFocusedAction(ByVal action As GestioneSpoolImmediato.AzioneImmediataEnum)
        If action = GestioneSpoolImmediato.AzioneImmediataEnum.NessunaAzione Then Exit Sub
        If action = GestioneSpoolImmediato.AzioneImmediataEnum.Stampa AndAlso FdAllowPrint = True AndAlso FdEnablePrint = True Then btnPrint.Focus() : Exit Sub
        If action = GestioneSpoolImmediato.AzioneImmediataEnum.Visualizza AndAlso FdAllowVisualize = True AndAlso FdEnableVisualize = True Then btnVisualize.Focus() : Exit Sub
        If action = GestioneSpoolImmediato.AzioneImmediataEnum.SalvaSuFile AndAlso FdAllowSaveFile = True AndAlso FdEnableSaveFile = True Then btnSaveFile.Focus() : Exit Sub
    End Sub

    ''' <summary>
    ''' NessunaAzione clears the form's AcceptButton. Any other action installs its button only when
    ''' it is visible and enabled; if not, the form's previous AcceptButton is left as it was.
    ''' </summary>
    Public Sub FdSetDefaultActionOnParentForm(ByVal parent As Form, ByVal action As GestioneSpoolImmediato.AzioneImmediataEnum)
        If action = GestioneSpoolImmediato.AzioneImmediataEnum.NessunaAzione Then parent.AcceptButton = Nothing : Exit Sub
        If action = GestioneSpoolImmediato.AzioneImmediataEnum.Stampa AndAlso FdAllowPrint = True AndAlso FdEnablePrint = True Then parent.AcceptButton = btnPrint : Exit Sub
        If action = GestioneSpoolImmediato.AzioneImmediataEnum.Visualizza AndAlso FdAllowVisualize = True AndAlso FdEnableVisualize = True Then parent.AcceptButton = btnVisualize : Exit Sub
        If action = GestioneSpoolImmediato.AzioneImmediataEnum.SalvaSuFile AndAlso FdAllowSaveFile = True AndAlso FdEnableSaveFile = True Then parent.AcceptButton = btnSaveFile : Exit Sub
    End Sub

    ''' <summary>
    ''' Scans the Save list for the entry whose text equals the description of
    ''' _tipoSalvaSuFileVisualized, then makes it the default and current entry and records the type
    ''' in the shared UltimoTipoSalvaSuFile. Continue For stops the checks for an entry at the first
    ''' description it equals. If no entry matches, for example because that type was disabled by an
    ''' override flag, nothing changes. Example: list {SalvaSuFile, InvioMail, ArchiviaSuSharepoint}
    ''' with Sharepoint preferred selects index 2.
    ''' </summary>
    Private Sub SetTipoSalvaSuFileVisualized()
        ' The list is Nothing until SetBoundsCore has built it at least once, so a preference set
        ' earlier is only stored.
        If btnSaveFile.FdActionItems Is Nothing Then Exit Sub
        For i As Integer = 0 To btnSaveFile.FdActionItems.Length - 1
            Dim actionItems As String = btnSaveFile.FdActionItems(i)
            If actionItems = GestioneSpoolImmediato.FdDescrizioneArchiviaSuSharepoint Then
                If _tipoSalvaSuFileVisualized = GestioneSpoolImmediato.TipoSalvaSuFileEnum.Sharepoint Then
                    btnSaveFile.FdDefaultActionIndex = i
                    GestioneSpoolImmediato.UltimoTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.Sharepoint
                    btnSaveFile.FdCurrentActionName = GestioneSpoolImmediato.FdDescrizioneArchiviaSuSharepoint
                End If
                Continue For
            End If
            If actionItems = GestioneSpoolImmediato.FdDescrizioneExportDatiGrezzi Then
                If _tipoSalvaSuFileVisualized = GestioneSpoolImmediato.TipoSalvaSuFileEnum.EsportaDatiGrezzi Then
                    btnSaveFile.FdDefaultActionIndex = i
                    GestioneSpoolImmediato.UltimoTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.EsportaDatiGrezzi
                    btnSaveFile.FdCurrentActionName = GestioneSpoolImmediato.FdDescrizioneExportDatiGrezzi
                End If
                Continue For
            End If
            If actionItems = GestioneSpoolImmediato.FdDescrizioneInvioFax Then
                If _tipoSalvaSuFileVisualized = GestioneSpoolImmediato.TipoSalvaSuFileEnum.InvioFax Then
                    btnSaveFile.FdDefaultActionIndex = i
                    GestioneSpoolImmediato.UltimoTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.InvioFax
                    btnSaveFile.FdCurrentActionName = GestioneSpoolImmediato.FdDescrizioneInvioFax
                End If
                Continue For
            End If
            If actionItems = GestioneSpoolImmediato.FdDescrizioneInvioMail Then
                If _tipoSalvaSuFileVisualized = GestioneSpoolImmediato.TipoSalvaSuFileEnum.InvioMail Then
                    btnSaveFile.FdDefaultActionIndex = i
                    GestioneSpoolImmediato.UltimoTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.InvioMail
                    btnSaveFile.FdCurrentActionName = GestioneSpoolImmediato.FdDescrizioneInvioMail
                End If
                Continue For
            End If
            If actionItems = GestioneSpoolImmediato.FdDescrizioneInvioMailAllegato Then
                If _tipoSalvaSuFileVisualized = GestioneSpoolImmediato.TipoSalvaSuFileEnum.InvioMailAllegato Then
                    btnSaveFile.FdDefaultActionIndex = i
                    GestioneSpoolImmediato.UltimoTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.InvioMailAllegato
                    btnSaveFile.FdCurrentActionName = GestioneSpoolImmediato.FdDescrizioneInvioMailAllegato
                End If
                Continue For
            End If
            If actionItems = GestioneSpoolImmediato.FdDescrizioneSalvaSuFile Then
                If _tipoSalvaSuFileVisualized = GestioneSpoolImmediato.TipoSalvaSuFileEnum.SalvaSuFile Then
                    btnSaveFile.FdDefaultActionIndex = i
                    GestioneSpoolImmediato.UltimoTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.SalvaSuFile
                    btnSaveFile.FdCurrentActionName = GestioneSpoolImmediato.FdDescrizioneSalvaSuFile
                End If
                Continue For
            End If
            If actionItems = GestioneSpoolImmediato.FdDescrizioneStampaInDifferita Then
                If _tipoSalvaSuFileVisualized = GestioneSpoolImmediato.TipoSalvaSuFileEnum.StampaDifferita Then
                    btnSaveFile.FdDefaultActionIndex = i
                    GestioneSpoolImmediato.UltimoTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.StampaDifferita
                    btnSaveFile.FdCurrentActionName = GestioneSpoolImmediato.FdDescrizioneStampaInDifferita
                End If
                Continue For
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Pushes the new font to the panel, each button and the header, then relayouts so button sizes
    ''' follow the new text measurements. Before the handle exists this is skipped, and
    ''' SetBoundsCore does the layout later.
    ''' </summary>
    Protected Overrides Sub OnFontChanged(ByVal e As System.EventArgs)
        MyBase.OnFontChanged(e)
        If Me.IsHandleCreated = True Then
            pnlMain.Font = Me.Font
            For Each c As Control In pnlButtons.Controls
                c.Font = Me.Font
            Next c
            lblHeader.Font = Me.Font

            Me.SetBoundsCore(Me.Left, Me.Top, Me.Width, Me.Height, BoundsSpecified.Size)
        End If
    End Sub

#Region " Qualsiasi bottone cliccato "
    ''' <summary>
    ''' One event serves all three buttons; handlers tell them apart by the AzioneImmediataEnum and
    ''' TipoSalvaSuFileEnum carried in SpoolImmediatoEventArgs.
    ''' </summary>
    Public Event FdClick As FdClickEventHandler
    Public Delegate Sub FdClickEventHandler(ByVal sender As Object, ByVal e As SpoolImmediatoEventArgs)

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Print and Visualize pass Nessuno as the save type and leave UltimoTipoSalvaSuFile
        ' untouched.
        RaiseEvent FdClick(Me, New SpoolImmediatoEventArgs(GestioneSpoolImmediato.AzioneImmediataEnum.Stampa, GestioneSpoolImmediato.TipoSalvaSuFileEnum.Nessuno))
    End Sub

    Private Sub btnVisualize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVisualize.Click
        RaiseEvent FdClick(Me, New SpoolImmediatoEventArgs(GestioneSpoolImmediato.AzioneImmediataEnum.Visualizza, GestioneSpoolImmediato.TipoSalvaSuFileEnum.Nessuno))
    End Sub

    ''' <summary>
    ''' Maps the Save button's current entry text back to its TipoSalvaSuFileEnum, stores it in the
    ''' shared UltimoTipoSalvaSuFile and raises FdClick with it. The ElseIf chain takes the first
    ''' description equal to the text; a text matching none of them yields Nessuno.
    ''' </summary>
    Private Sub btnSaveFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveFile.Click
        If btnSaveFile.FdCurrentActionName = GestioneSpoolImmediato.FdDescrizioneInvioFax Then
            GestioneSpoolImmediato.UltimoTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.InvioFax

        ElseIf btnSaveFile.FdCurrentActionName = GestioneSpoolImmediato.FdDescrizioneInvioMailAllegato Then
            GestioneSpoolImmediato.UltimoTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.InvioMailAllegato

        ElseIf btnSaveFile.FdCurrentActionName = GestioneSpoolImmediato.FdDescrizioneInvioMail Then
            GestioneSpoolImmediato.UltimoTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.InvioMail

        ElseIf btnSaveFile.FdCurrentActionName = GestioneSpoolImmediato.FdDescrizioneSalvaSuFile Then
            GestioneSpoolImmediato.UltimoTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.SalvaSuFile

        ElseIf btnSaveFile.FdCurrentActionName = GestioneSpoolImmediato.FdDescrizioneArchiviaSuSharepoint Then
            GestioneSpoolImmediato.UltimoTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.Sharepoint

        ElseIf btnSaveFile.FdCurrentActionName = GestioneSpoolImmediato.FdDescrizioneExportDatiGrezzi Then
            GestioneSpoolImmediato.UltimoTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.EsportaDatiGrezzi

        ElseIf btnSaveFile.FdCurrentActionName = GestioneSpoolImmediato.FdDescrizioneStampaInDifferita Then
            GestioneSpoolImmediato.UltimoTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.StampaDifferita

        Else
            GestioneSpoolImmediato.UltimoTipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.Nessuno
        End If
        ' The event args take the shared value just written, so a handler sees the same type in
        ' the args and in UltimoTipoSalvaSuFile.
        RaiseEvent FdClick(Me, New SpoolImmediatoEventArgs(GestioneSpoolImmediato.AzioneImmediataEnum.SalvaSuFile, GestioneSpoolImmediato.UltimoTipoSalvaSuFile))
    End Sub
#End Region

    Public Sub FdPerformPrint()
        btnPrint.PerformClick()
    End Sub

    Public Sub FdPerformVisualize()
        btnVisualize.PerformClick()
    End Sub

    ''' <summary>
    ''' Reports whatever entry is currently selected on the Save button.
    ''' </summary>
    Public Sub FdPerformSaveFile()
        btnSaveFile.PerformClick()
    End Sub

    ''' <summary>
    ''' Selects the entry for the requested type by setting its description as the current name,
    ''' then clicks, so btnSaveFile_Click maps that name back to the same type. For Nessuno the
    ''' current name is left as it is, and the click reports the previously selected type.
    ''' </summary>
    Public Sub FdPerformSaveFile(ByVal tipoSalvaSuFile As GestioneSpoolImmediato.TipoSalvaSuFileEnum)
        If tipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.InvioFax Then
            btnSaveFile.FdCurrentActionName = GestioneSpoolImmediato.FdDescrizioneInvioFax

        ElseIf tipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.InvioMailAllegato Then
            btnSaveFile.FdCurrentActionName = GestioneSpoolImmediato.FdDescrizioneInvioMailAllegato

        ElseIf tipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.InvioMail Then
            btnSaveFile.FdCurrentActionName = GestioneSpoolImmediato.FdDescrizioneInvioMail

        ElseIf tipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.SalvaSuFile Then
            btnSaveFile.FdCurrentActionName = GestioneSpoolImmediato.FdDescrizioneSalvaSuFile

        ElseIf tipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.Sharepoint Then
            btnSaveFile.FdCurrentActionName = GestioneSpoolImmediato.FdDescrizioneArchiviaSuSharepoint

        ElseIf tipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.EsportaDatiGrezzi Then
            btnSaveFile.FdCurrentActionName = GestioneSpoolImmediato.FdDescrizioneExportDatiGrezzi

        ElseIf tipoSalvaSuFile = GestioneSpoolImmediato.TipoSalvaSuFileEnum.StampaDifferita Then
            btnSaveFile.FdCurrentActionName = GestioneSpoolImmediato.FdDescrizioneStampaInDifferita

        End If
        btnSaveFile.PerformClick()
    End Sub

    ''' <summary>
    ''' Makes the control's height follow its content: button widths and heights come from measured
    ''' text plus padding, the requested width is shared among the visible buttons, and the height
    ''' passed in is replaced by one derived from the header and the buttons. After sizing, it
    ''' rebuilds the Save list.
    ''' </summary>
    Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal specified As System.Windows.Forms.BoundsSpecified)
        ' VB Static locals in an instance method persist between calls for this instance. The two
        ' padding values are set only in the pre-handle branch; if that branch never runs, they
        ' stay 0 and buttons are sized to their bare text height.
        Static heightExtraHead As Integer
        Static heightExtraButtons As Integer
        Static Xposition As Integer

        If Not Me.IsHandleCreated Then
            Dim g As Graphics = Me.CreateGraphics()
            heightExtraHead = CInt(g.MeasureString(lblHeader.Text, lblHeader.Font).Height)
            ' Needs at least one control in pnlButtons; the first one stands for the padding of
            ' every button.
            heightExtraButtons = CInt(g.MeasureString(pnlButtons.Controls(0).Text, pnlButtons.Controls(0).Font).Height)
            g.Dispose()
            g = Nothing
            ' Padding is the designer height minus the text height, e.g. a 20 px label whose text
            ' measures 13 px gives heightExtraHead 7.
            heightExtraHead = lblHeader.Height - heightExtraHead
            heightExtraButtons = pnlButtons.Controls(0).Height - heightExtraButtons
            ' The requested bounds are used unchanged; no button layout or Save list is built on
            ' this call.
            MyBase.SetBoundsCore(x, y, width, height, specified)
            Exit Sub
        End If

        Dim widthButton As Integer = 0
        Dim Heightbutton As Integer = 0
        Dim heightNewButtons As Integer = 0

        ' nButtonsVisible starts at the total and is decremented for each hidden button.
        Dim nButtons As Integer = pnlButtons.Controls.Count
        Dim nButtonsVisible As Integer = nButtons
        Dim g1 As Graphics = Me.CreateGraphics()
        Dim HeaderSize As SizeF = g1.MeasureString(lblHeader.Text, lblHeader.Font)
        ' Finds the widest and tallest visible caption: widthButton becomes the largest text width
        ' plus 6, Heightbutton the largest text height plus the button padding. Example with
        ' widths 40.3 and 55.7: first 40 + 6 = 46, then since 46 - 6 < 55.7 it becomes 56 + 6 =
        ' 62.
        For i As Integer = 0 To nButtons - 1
            If pnlButtons.Controls(i).Visible Then
                Dim ButtonSize As SizeF = g1.MeasureString(pnlButtons.Controls(i).Text, pnlButtons.Controls(i).Font)
                If widthButton - 6 < ButtonSize.Width Then widthButton = CInt(ButtonSize.Width) + 6
                If Heightbutton - heightExtraButtons < ButtonSize.Height Then Heightbutton = CInt(ButtonSize.Height) + heightExtraButtons
            Else
                nButtonsVisible -= 1
            End If
        Next i
        g1.Dispose()
        g1 = Nothing

        ' With every button hidden, the requested bounds are used as they are and the Save list is
        ' not rebuilt.
        If nButtonsVisible = 0 Then
            MyBase.SetBoundsCore(x, y, width, height, specified)
            Exit Sub
        End If

        Dim heightHead As Integer
        ' The header is resized to its measured text height plus the captured padding; a hidden
        ' header adds no height.
        If lblHeader.Visible Then
            lblHeader.SetBounds(lblHeader.Left, lblHeader.Top, lblHeader.Width, CInt(HeaderSize.Height) + heightExtraHead)
            heightHead = lblHeader.Height
        Else
            heightHead = 0
        End If

        ' Gaps are 3 px before the first button and 6 px after each, so three buttons need 21 px.
        Dim buttonDivision As Integer = nButtonsVisible * 6 + 3
        Dim widthNewButton As Integer
        widthNewButton = widthButton * nButtonsVisible + buttonDivision
        ' When the requested width differs from the row's natural width, the space left after the
        ' gaps is split evenly: width 300 with three buttons gives CInt(279 / 3) = 93. When it
        ' matches, each button gets widthButton, which is the same result.
        If width <> widthNewButton Then
            widthNewButton = CInt((width - buttonDivision) / nButtonsVisible)
        Else
            widthNewButton = widthButton
        End If

        ' Visible buttons are placed left to right from x 3, each 6 px after the previous right
        ' edge, keeping each button's Top.
        Dim first As Boolean = True
        For i As Integer = 0 To nButtons - 1
            If pnlButtons.Controls(i).Visible Then
                If first Then
                    Xposition = 3
                    pnlButtons.Controls(i).SetBounds(Xposition, pnlButtons.Controls(i).Top, widthNewButton, Heightbutton)
                    ' The control height comes from the first visible button: header height + its
                    ' bottom + 4, e.g. 20 + (2 + 25) + 4 = 51.
                    heightNewButtons = heightHead + pnlButtons.Controls(i).Bottom + 4
                    first = False
                Else
                    pnlButtons.Controls(i).SetBounds(Xposition, pnlButtons.Controls(i).Top, widthNewButton, Heightbutton)
                End If
                Xposition = pnlButtons.Controls(i).Right + 6
            End If
        Next i

        ' All three slots start equal; the array is used only when all three buttons are shown.
        Dim widthButtons(2) As Integer
        widthButtons(0) = widthNewButton
        widthButtons(1) = widthNewButton
        widthButtons(2) = widthNewButton

        ' With all three shown, the controls at index 0 and 1 shrink to 70% and the third grows to
        ' 160%, so the row keeps about three slots of width: 93 gives 65, 65 and 149. This pass
        ' indexes by position in pnlButtons.Controls, so it depends on that order.
        If FdAllowPrint And FdAllowVisualize And FdAllowSaveFile Then
            widthButtons(0) = CInt(widthNewButton - widthNewButton * 0.3)
            widthButtons(1) = CInt(widthNewButton - widthNewButton * 0.3)
            widthButtons(2) = CInt(widthNewButton + widthNewButton * 0.6)

            For i As Integer = 0 To nButtons - 1
                If pnlButtons.Controls(i).Visible Then
                    If i = 0 Then
                        Xposition = 3
                        pnlButtons.Controls(i).SetBounds(Xposition, pnlButtons.Controls(i).Top, widthButtons(0), Heightbutton)
                        heightNewButtons = heightHead + pnlButtons.Controls(i).Bottom + 4
                    ElseIf i = 1 Then
                        pnlButtons.Controls(i).SetBounds(Xposition, pnlButtons.Controls(i).Top, widthButtons(1), Heightbutton)
                    Else
                        pnlButtons.Controls(i).SetBounds(Xposition, pnlButtons.Controls(i).Top, widthButtons(2), Heightbutton)
                    End If
                    Xposition = pnlButtons.Controls(i).Right + 6
                End If
            Next i

        ElseIf Not FdAllowPrint And FdAllowVisualize And FdAllowSaveFile Then
            Dim saveWidth As Integer
            Dim diffWidth As Integer

            ' Visualize shrinks to 60% of its width, keeping its left edge, while Save grows by
            ' the difference and moves left by it, so Save's right edge does not move. Example:
            ' 141 becomes 85, and Save gains 56 px.
            saveWidth = btnVisualize.Width
            btnVisualize.Width = CInt(btnVisualize.Width * 0.6)
            diffWidth = saveWidth - btnVisualize.Width
            btnSaveFile.Width += diffWidth
            btnSaveFile.Left -= diffWidth

        ElseIf FdAllowPrint And Not FdAllowVisualize And FdAllowSaveFile Then
            Dim saveWidth As Integer
            Dim diffWidth As Integer

            ' The same rebalancing applies when Visualize is hidden, with Print as the narrowed
            ' button.
            saveWidth = btnPrint.Width
            btnPrint.Width = CInt(btnPrint.Width * 0.6)
            diffWidth = saveWidth - btnPrint.Width
            btnSaveFile.Width += diffWidth
            btnSaveFile.Left -= diffWidth

        End If

        ' The requested height is replaced by heightNewButtons; x, y and width are kept.
        MyBase.SetBoundsCore(x, y, width, heightNewButtons, specified)

        ' The Save list is rebuilt on every layout pass while Save is visible, so changes to the
        ' override flags or the descriptions appear here.
        If btnSaveFile.Visible Then
            ' Entries are appended in a fixed order: SalvaSuFile, InvioMailAllegato, InvioMail,
            ' InvioFax, ArchiviaSuSharepoint, ExportDatiGrezzi, StampaInDifferita. Each is added
            ' only when its description is non-empty and, except SalvaSuFile, its override flag is
            ' off.
            btnSaveFile.FdActionItems = New String() {}
            If GestioneSpoolImmediato.FdDescrizioneSalvaSuFile <> "" Then
                ' ReDim Preserve with the old Length as upper bound grows the array by exactly
                ' one, read and written back through the property; the new last slot receives the
                ' description.
                ReDim Preserve btnSaveFile.FdActionItems(btnSaveFile.FdActionItems.Length)
                btnSaveFile.FdActionItems(btnSaveFile.FdActionItems.Length - 1) = GestioneSpoolImmediato.FdDescrizioneSalvaSuFile
            End If

            If (Not _overrideDisableInvioMailAllegato) AndAlso GestioneSpoolImmediato.FdDescrizioneInvioMailAllegato <> "" Then
                ReDim Preserve btnSaveFile.FdActionItems(btnSaveFile.FdActionItems.Length)
                btnSaveFile.FdActionItems(btnSaveFile.FdActionItems.Length - 1) = GestioneSpoolImmediato.FdDescrizioneInvioMailAllegato
            End If

            If (Not _overrideDisableInvioMail) AndAlso GestioneSpoolImmediato.FdDescrizioneInvioMail <> "" Then
                ReDim Preserve btnSaveFile.FdActionItems(btnSaveFile.FdActionItems.Length)
                btnSaveFile.FdActionItems(btnSaveFile.FdActionItems.Length - 1) = GestioneSpoolImmediato.FdDescrizioneInvioMail
            End If

            If (Not _overrideDisableInvioFax) AndAlso GestioneSpoolImmediato.FdDescrizioneInvioFax <> "" Then
                ReDim Preserve btnSaveFile.FdActionItems(btnSaveFile.FdActionItems.Length)
                btnSaveFile.FdActionItems(btnSaveFile.FdActionItems.Length - 1) = GestioneSpoolImmediato.FdDescrizioneInvioFax
            End If

            If (Not _overrideDisableArchiviaSuSharepoint) AndAlso GestioneSpoolImmediato.FdDescrizioneArchiviaSuSharepoint <> "" Then
                ReDim Preserve btnSaveFile.FdActionItems(btnSaveFile.FdActionItems.Length)
                btnSaveFile.FdActionItems(btnSaveFile.FdActionItems.Length - 1) = GestioneSpoolImmediato.FdDescrizioneArchiviaSuSharepoint
            End If

            If (Not _overrideDisableExportDatiGrezzi) AndAlso GestioneSpoolImmediato.FdDescrizioneExportDatiGrezzi <> "" Then
                ReDim Preserve btnSaveFile.FdActionItems(btnSaveFile.FdActionItems.Length)
                btnSaveFile.FdActionItems(btnSaveFile.FdActionItems.Length - 1) = GestioneSpoolImmediato.FdDescrizioneExportDatiGrezzi
            End If

            If (Not _overrideDisableStampaInDifferita) AndAlso GestioneSpoolImmediato.FdDescrizioneStampaInDifferita <> "" Then
                ReDim Preserve btnSaveFile.FdActionItems(btnSaveFile.FdActionItems.Length)
                btnSaveFile.FdActionItems(btnSaveFile.FdActionItems.Length - 1) = GestioneSpoolImmediato.FdDescrizioneStampaInDifferita
            End If

            ' If every entry was filtered out, the list falls back to the single SalvaSuFile
            ' description, so it is never left empty.
            If btnSaveFile.FdActionItems.Length = 0 Then btnSaveFile.FdActionItems = New String() {GestioneSpoolImmediato.FdDescrizioneSalvaSuFile}

            ' Preselection must follow the rebuild because it searches the new FdActionItems, and
            ' it runs before FdInitialize.
            SetTipoSalvaSuFileVisualized()
            btnSaveFile.FdInitialize()
        End If
    End Sub
End Class
