' Hosts a producer/article search control: it exposes the designer options and data sources
' (database, dataset, table names, filters) and lays out its producer row, barcode panel, second
' combo panel and square button strips from those options. Every layout property routes into
' SetBoundsCore with the current bounds, which recomputes label widths from measured text, panel
' heights, which sections are visible and button positions, ignoring any height it is asked for.
' OnLoad runs AdPerformLoad at run time and always does one layout pass. OnEnter, the click
' handler and the _readOnly, _allowEnterOnRO and _loading fields decide whether focus may land
' inside the control. The info button loads one article row by producer and article and opens the
' info view between two raised events.
Imports System.ComponentModel

Partial Public Class SearchProduttoreArticoloControl
    Inherits UserControl

#Region " Eventi "

#Region "Proprietary events"

#End Region

#End Region

#Region " Variabili e opzioni "

#Region " Options "

#Region " Read only "

    ''' <summary>
    ''' Read-only mode goes beyond the text boxes: the setter also disables every search button and
    ''' the combo, and removes the info, listino and text boxes from the tab order, so keyboard
    ''' users skip past the control.
    ''' </summary>
    <Category("Vellelio"), DefaultValue(False)> _
    Public Property AdReadOnly() As Boolean
        Get
            Return _readOnly
        End Get
        Set(ByVal Value As Boolean)
            _readOnly = Value

            btnInfo.Enabled = Not Value
            btnListino.Enabled = Not Value
            btnSearchArticle.Enabled = Not Value
            btnSearchArticleByCards.Enabled = Not Value
            btnSearchBarCode.Enabled = Not Value
            btnSearchArticleByGroups.Enabled = Not Value
            btnSearchProducer.Enabled = Not Value
            cmbRighelloTGC.Enabled = Not Value
            txtArticle.ReadOnly = Value
            txtBarCode.ReadOnly = Value
            txtProducer.ReadOnly = Value

            btnInfo.TabStop = Not Value
            btnListino.TabStop = Not Value
            txtArticle.TabStop = Not Value
            txtBarCode.TabStop = Not Value
            txtProducer.TabStop = Not Value

            ' Leaving read-only does not turn the drop-down list back on unconditionally; it
            ' restores the value held in _dropDownEnabled, so a drop-down that was off before
            ' stays off.
            If Value Then
                txtArticle.FdDropDownListEnabled = False
            Else
                txtArticle.FdDropDownListEnabled = _dropDownEnabled
            End If

        End Set
    End Property

#End Region

#Region "Ignore Validating"

    <Category("Vellelio"), Browsable(False)> _
    Public WriteOnly Property AdIgnoreValidating() As Boolean
        Set(ByVal value As Boolean)
            _ignoreValidating = value
        End Set
    End Property

    ''' <summary>
    ''' Validation may run only when the control is editable and validation has not been suppressed
    ''' through AdIgnoreValidating; if either flag is set this returns False.
    ''' </summary>
    Private Function AdCanValidate() As Boolean
        Return Not _readOnly AndAlso Not _ignoreValidating
    End Function
#End Region

#Region " UseProducer "
    <Category("Vellelio"), Browsable(True), DefaultValue(True)> _
    Public Property AdUseProducer() As Boolean
        Get
            Return _useProducer
        End Get
        Set(ByVal value As Boolean)
            ' The previous value is kept so the layout pass runs only on a real change; setting
            ' the same value again does no work.
            Dim previousValue As Boolean = _useProducer
            _useProducer = value
            If previousValue <> value Then
                ' Calling SetBoundsCore with the current bounds only re-runs the layout, which
                ' shows or hides the producer row and may collapse the top panel.
                SetBoundsCore(Me.Left, Me.Top, Me.Width, Me.Height, System.Windows.Forms.BoundsSpecified.All)
            End If
        End Set
    End Property
#End Region

#Region " UseBarCode "

#Region " Option "

    <Category("Vellelio"), Browsable(True)> _
    Public Property AdUseBarCode() As Boolean
        Get
            Return _useBarCode
        End Get
        Set(ByVal value As Boolean)
            ' Same change-only relayout as AdUseProducer; the barcode flag decides whether the
            ' barcode panel is shown and how the top row is split.
            Dim previousValue As Boolean = _useBarCode
            _useBarCode = value
            If previousValue <> value Then
                SetBoundsCore(Me.Left, Me.Top, Me.Width, Me.Height, System.Windows.Forms.BoundsSpecified.All)
            End If
        End Set
    End Property

#End Region

#End Region

#Region " UseRighelloTGC "

    <Category("Vellelio"), Browsable(True)> _
    Public Property AdUseRighelloTGC() As Boolean
        Get
            Return _useRighelloTGC
        End Get
        Set(ByVal value As Boolean)
            ' Toggling this flag re-runs the layout, which sizes pnlRighelloTGC and sets its
            ' visibility.
            Dim previousValue As Boolean = _useRighelloTGC
            _useRighelloTGC = value
            If previousValue <> value Then
                SetBoundsCore(Me.Left, Me.Top, Me.Width, Me.Height, System.Windows.Forms.BoundsSpecified.All)
            End If
        End Set
    End Property

#End Region

#Region " Article options "

#Region " Info Button "
    <Category("Vellelio"), Browsable(True)> _
    Public Property AdShowInfoButton() As Boolean
        Get
            Return _showInfoButton
        End Get
        Set(ByVal value As Boolean)
            _showInfoButton = value
            ' At run time no relayout happens here; the new value is picked up on the next
            ' SetBoundsCore call, for example the one OnLoad makes.
            If Me.DesignMode Then
                SetBoundsCore(Me.Left, Me.Top, Me.Width, Me.Height, System.Windows.Forms.BoundsSpecified.All)
            End If
        End Set
    End Property
#End Region

#Region " Listino button "
    <Category("Vellelio"), Browsable(True)> _
    Public Property AdShowListinoButton() As Boolean
        Get
            Return _showListinoButton
        End Get
        Set(ByVal value As Boolean)
            _showListinoButton = value
            If Me.DesignMode Then
                SetBoundsCore(Me.Left, Me.Top, Me.Width, Me.Height, System.Windows.Forms.BoundsSpecified.All)
            End If
        End Set
    End Property
#End Region

#End Region

#Region " Allow modify info "

    ''' <summary>
    ''' If true permette la modifica nei dettagli articolo
    ''' </summary>
    ''' <remarks></remarks>
    <Category("Vellelio"), Browsable(True)> _
    Public Property AdAllowModifyInfo() As Boolean
        Get
            Return _allowModifyInfo
        End Get
        Set(ByVal value As Boolean)
            ' Passed inverted as the read-only argument to VisualizeInfoArticolo, so False opens
            ' the article details without editing.
            _allowModifyInfo = value
        End Set
    End Property

#End Region

#Region " Focus "

#Region " Articolo "

    <Category("Vellelio")> _
    Public Property AdSetFocusOnArticle() As Boolean
        Get
            Return _setFocusOnArticle
        End Get
        Set(ByVal value As Boolean)
            _setFocusOnArticle = value
        End Set
    End Property

#End Region

#Region " BarCode "
    <Category("Vellelio")> _
    Public Property AdSetFocusOnBarCode() As Boolean
        Get
            Return _setFocusOnBarCode
        End Get
        Set(ByVal value As Boolean)
            _setFocusOnBarCode = value
        End Set
    End Property
#End Region

#End Region

#Region " Database "

    <Category("Vellelio"), Browsable(False)> _
    Public WriteOnly Property AdDatabase() As Vellelio.Data.FdDatabase
        Set(ByVal Value As Vellelio.Data.FdDatabase)
            _database = Value
        End Set
    End Property

#End Region

#Region " Dataset "

    <Category("Vellelio"), Browsable(False)> _
    Public WriteOnly Property AdDataset() As DataSet
        Set(ByVal Value As DataSet)
            _dataset = Value
        End Set
    End Property

#End Region

#Region " Table name "

#Region " TableNameProduttore "

    <Browsable(False)> _
    Public WriteOnly Property AdTableNameProducer() As String
        Set(ByVal Value As String)
            _producerTableName = Value
        End Set
    End Property

#End Region

#Region " TableNameArticolo "

    <Browsable(False)> _
    Public WriteOnly Property AdTableNameArticle() As String
        Set(ByVal Value As String)
            _articleTableName = Value
        End Set
    End Property

#End Region

#Region " Search context "
    Public WriteOnly Property AdSearchContext() As String
        Set(ByVal value As String)
            _searchContext = value
        End Set
    End Property
#End Region

#Region " TableNameBarCode "

    <Browsable(False)> _
    Public WriteOnly Property AdTableNameBarCode() As String
        Set(ByVal Value As String)
            _barCodeTableName = Value
        End Set
    End Property

#End Region

#Region " TableNameBarCodeConfezioni "

    <Browsable(False)> _
    Public WriteOnly Property AdTableNameBarCodeConfezioni() As String
        Set(ByVal Value As String)
            _barCodeConfezioniTableName = Value
        End Set
    End Property

#End Region

#Region " TableNameRighelloTGCdettaglio "

    <Browsable(False)> _
    Public WriteOnly Property AdTableNameRighelloTGCDettaglio() As String
        Set(ByVal Value As String)
            _righelloTGCDettaglioTableName = Value
        End Set
    End Property

#End Region

#End Region

#Region " Filter "

#Region " Filtro Produttore "

    ''' <summary>
    ''' The setter stores the value twice, as the working filter and as the initial filter, so both
    ''' start equal after each assignment.
    ''' </summary>
    <Browsable(False)> _
    Public WriteOnly Property AdFilterProducer() As String
        Set(ByVal Value As String)
            _filterProducer = Value
            _initialFilterProducer = Value
        End Set
    End Property

#End Region

#Region " Filtro Articolo "

    <Browsable(False)> _
    Public WriteOnly Property AdFilterArticle() As String
        Set(ByVal Value As String)
            _filterArticle = Value
            _initialFilterArticle = Value
        End Set
    End Property

#End Region

#End Region

#Region " SearchArticleByGroupsForm "

    <Browsable(False)> _
    Public Property AdSearchArticleByGroupsForm() As SearchArticleByGroupsForm
        Get
            Return _SearchArticleByGroupsForm
        End Get
        Set(ByVal Value As SearchArticleByGroupsForm)
            _SearchArticleByGroupsForm = Value
        End Set
    End Property

#End Region

#Region " SearchArticleByCardsManager "

    <Browsable(False)> _
    Public Property AdSearchArticleByCardsManager() As Videate.UI.Execution.Manager
        Get
            Return _searchArticleByCardsManager
        End Get
        Set(ByVal Value As Videate.UI.Execution.Manager)
            _searchArticleByCardsManager = Value
        End Set
    End Property

#End Region

#End Region

#End Region

#Region " Proprietà "

#Region "textboxes"
    <Browsable(False)> _
    Public ReadOnly Property AdTextBoxProducer() As Vellelio.UI.FdTextBoxExt
        Get
            Return txtProducer
        End Get
    End Property

    <Browsable(False)> _
    Public ReadOnly Property AdTextBoxArticle() As Vellelio.UI.FdTextBoxExt
        Get
            Return txtArticle
        End Get
    End Property

    <Browsable(False)> _
    Public ReadOnly Property AdTextBoxBarCode() As Vellelio.UI.FdTextBoxExt
        Get
            Return txtBarCode
        End Get
    End Property

    <Browsable(False)> _
    Public ReadOnly Property AdComboBoxRighelloTGC() As System.Windows.Forms.ComboBox
        Get
            Return cmbRighelloTGC
        End Get

    End Property
#End Region

#Region "Others"

    ''' <summary>
    ''' Label widths in SetBoundsCore come from measured text, which depends on the font, so a
    ''' designer font change triggers a fresh layout.
    ''' </summary>
    Public Overrides Property Font() As System.Drawing.Font
        Get
            Return MyBase.Font
        End Get
        Set(ByVal value As System.Drawing.Font)
            MyBase.Font = value

            If Me.DesignMode Then
                SetBoundsCore(Me.Left, Me.Top, Me.Width, Me.Height, System.Windows.Forms.BoundsSpecified.All)
            End If
        End Set
    End Property

    <Category("Vellelio")> _
    Public Property AdProd_Art_MinLabelWidth() As Integer
        Get
            Return _minLabelWidth
        End Get
        Set(ByVal Value As Integer)
            ' Acts as a lower bound only: SetBoundsCore widens the labels past this when the
            ' article label text needs more room.
            _minLabelWidth = Value

            If Me.DesignMode Then
                SetBoundsCore(Me.Left, Me.Top, Me.Width, Me.Height, System.Windows.Forms.BoundsSpecified.All)
            End If
        End Set
    End Property
#End Region

#Region " Barcode "
    ''' <summary>
    ''' Reads and writes the barcode box's TabStop directly, so setting AdReadOnly to True
    ''' afterwards still clears it.
    ''' </summary>
    <Category("Vellelio")> _
    Public Property AdTabStopBarcode() As Boolean
        Get
            Return txtBarCode.TabStop
        End Get
        Set(ByVal value As Boolean)
            txtBarCode.TabStop = value
        End Set
    End Property

#End Region

#Region " RighelloTGC"
    <Category("Vellelio")> _
    Public Property AdTabStopRighelloTGC() As Boolean
        Get
            Return cmbRighelloTGC.TabStop
        End Get
        Set(ByVal value As Boolean)
            cmbRighelloTGC.TabStop = value

        End Set
    End Property
#End Region

#Region " ArticleDropDown "

    <Category("Vellelio")> _
    Public Property AdTextBoxArticleDropDownEnabled() As Boolean
        Get
            Return txtArticle.FdDropDownListEnabled
        End Get
        Set(ByVal value As Boolean)
            txtArticle.FdDropDownListEnabled = value
        End Set
    End Property

#End Region

#Region "Labels"
    <Category("Vellelio")> _
    Public Property AdTextBoxArticleDescription() As String
        Get
            Return lblArticle.Text
        End Get
        Set(ByVal value As String)
            lblArticle.Text = value
        End Set
    End Property

    <Category("Vellelio")> _
    Public Property AdTextBoxProducerDescription() As String
        Get
            Return lblProducer.Text
        End Get
        Set(ByVal value As String)
            lblProducer.Text = value
        End Set
    End Property

#End Region

#Region " Confezioni "

    <Browsable(False)> _
    Public ReadOnly Property AdIsConfezione() As Boolean
        Get
            Return _isConfezione
        End Get
    End Property

    <Browsable(False)> _
    Public ReadOnly Property AdConfezionePezzi() As Decimal
        Get
            Return _pezziConfezione
        End Get
    End Property

    <Browsable(False)> _
    Public ReadOnly Property AdConfezioneDescrizione() As String
        Get
            Return _descrizioneConfezione
        End Get
    End Property

    <Browsable(False)> _
    Public ReadOnly Property AdConfezioneProduttorePadre() As String
        Get
            Return _produttorePadreConfezione
        End Get
    End Property

    <Browsable(False)> _
    Public ReadOnly Property AdConfezioneArticoloPadre() As String
        Get
            Return _articoloPadreConfezione
        End Get
    End Property

#End Region

#Region " ArticoloMultiplo "
    Public ReadOnly Property AdArticleMultipleSelectedIndex() As Integer
        Get
            Return _articleMultipleSelectedIndex
        End Get
    End Property
#End Region

#End Region

#Region " Metodi "
    ''' <summary>
    ''' Data loading through AdPerformLoad is skipped in the designer, but the layout pass below
    ''' always runs so the design surface shows the real arrangement.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)

        If Not Me.DesignMode Then
            Me.AdPerformLoad()
        End If

        Me.SetBoundsCore(Me.Left, Me.Top, Me.Width, Me.Height, System.Windows.Forms.BoundsSpecified.All)
    End Sub

    Protected Overrides Sub OnEnter(ByVal e As EventArgs)
        MyBase.OnEnter(e)

        If Not Me.DesignMode Then

            ' In read-only mode, entering by keyboard is redirected to the next focusable control;
            ' a prior click on an inner control sets _allowEnterOnRO and lets one entry through.
            If _readOnly Then
                If Not (_allowEnterOnRO) Then
                    Dim nextControl As Control
                    nextControl = Me
                    ' Walks the parent form's tab order from this control, skipping controls with
                    ' no tab stop or that cannot take focus, and stops at the first usable one or
                    ' when the walk comes back to this control.
                    Do
                        nextControl = Me.ParentForm.GetNextControl(nextControl, True)
                    Loop While ((Not nextControl.TabStop OrElse Not nextControl.CanFocus) AndAlso Not nextControl Is Me)
                    nextControl.Focus()
                    Me.ParentForm.ActiveControl = nextControl
                End If
                ' The permission from a click is consumed by a single entry, so the next keyboard
                ' entry is redirected again.
                _allowEnterOnRO = False
            Else
                ' Only the first entry while the control is still loading starts
                ' tmrInitializeFocus; _loading is cleared below on every entry, so later entries
                ' never restart the timer.
                If _loading Then
                    tmrInitializeFocus.Enabled = True
                End If
            End If
        End If

        _loading = False

    End Sub

    Private Sub txtArticle_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtArticle.Click, cmbRighelloTGC.Click, txtProducer.Click, txtBarCode.Click
        ' Clicks are recorded only in read-only mode, where they mark the next OnEnter as allowed.
        If (_readOnly) Then
            _allowEnterOnRO = True
        End If
    End Sub

    ''' <summary>
    ''' The height argument is never used: the control's height is always the sum of the two panel
    ''' heights worked out here, while x, y and width pass through unchanged.
    ''' </summary>
    Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal specified As System.Windows.Forms.BoundsSpecified)

        ' The -1 sentinel captures the designer panel heights on the first call only; later calls
        ' use them as minimum heights.
        If _originalPanelTopHeight = -1 Then
            _originalPanelTopHeight = pnlTop.Height
        End If
        If _originalPanelBottomHeight = -1 Then
            _originalPanelBottomHeight = pnlBottom.Height
        End If

        'LABELART maxLabelWidth
        Dim currentGraphics As Graphics
        currentGraphics = lblProducer.CreateGraphics
        Dim toSize As SizeF = currentGraphics.MeasureString(lblArticle.Text, lblArticle.Font)
        currentGraphics.Dispose()
        currentGraphics = Nothing
        ' Example: article label text measuring 62.4 px converts to 62, plus 5 gives 67; with a
        ' minimum of 80 the label gets 80, with a minimum of 50 it gets 67.
        If CType(toSize.Width, Integer) + 5 > _minLabelWidth Then
            lblArticle.Width = CType(toSize.Width, Integer) + 5
        Else
            lblArticle.Width = _minLabelWidth
        End If
        ' The producer label copies the article label width so the two text boxes start at the
        ' same x position.
        lblProducer.Width = lblArticle.Width

        'ALTEZZE
        pnlTop.Top = 0
        pnlBottom.Height = txtArticle.Height
        pnlTop.Height = txtProducer.Height

        ' If the text boxes are shorter than the designed panels, both panels go back to their
        ' original heights, e.g. a 20 px producer box in a 25 px designed panel leaves pnlTop at
        ' 25.
        If pnlTop.Height < _originalPanelTopHeight Then
            pnlTop.Height = _originalPanelTopHeight
            pnlBottom.Height = _originalPanelBottomHeight
        End If

        pnlBottom.Top = pnlTop.Height

        'Se non si usa il produttore nascondo quella parte 
        If _useProducer Then
            pnlTop.Visible = True
            pnlVendorButtons.Visible = True
            lblProducer.Visible = True
            txtProducer.Visible = True
        Else
            pnlVendorButtons.Visible = False
            lblProducer.Visible = False
            txtProducer.Visible = False

            'Se non si usa il produttore e non si usa neppure il barcode nascondo tutto
            'tranne l'articolo che diventa la prima riga
            If Not _useBarCode Then
                ' With neither producer nor barcode the top row takes no height and the article
                ' row moves to y = 0, so the control becomes a single row.
                pnlTop.Height = 0
                pnlBottom.Height = txtArticle.Height
                pnlBottom.Top = 0
                If pnlBottom.Height < _originalPanelBottomHeight Then
                    pnlBottom.Height = _originalPanelBottomHeight
                End If

                pnlTop.Visible = False
            Else
                'Se non uso il produttore e uso il barcode allora rivunto il panelTop 
                'che contiene il barcode
                pnlTop.Visible = True
            End If
        End If

        ' The height passed to the base class is recomputed from the panels, so a caller cannot
        ' make the control taller or shorter than its rows.
        MyBase.SetBoundsCore(x, y, width, pnlBottom.Height + pnlTop.Height, specified)

        'BOOTONIERA PRODUTTORE ARTICOLO
        If _showInfoButton AndAlso _showListinoButton Then
            pnlVendorButtons.Width = 3 * pnlVendorButtons.Height
            btnSearchProducer.Width = pnlVendorButtons.Height
            btnSearchProducer.Height = pnlVendorButtons.Height
            btnInfo.Width = pnlVendorButtons.Height
            btnInfo.Height = pnlVendorButtons.Height
            btnListino.Width = pnlVendorButtons.Height
            btnListino.Height = pnlVendorButtons.Height

            btnListino.Left = btnSearchProducer.Right
            btnInfo.Left = btnListino.Right

        ElseIf _showInfoButton AndAlso Not _showListinoButton Then
            pnlVendorButtons.Width = 2 * pnlVendorButtons.Height
            btnSearchProducer.Width = pnlVendorButtons.Height
            btnSearchProducer.Height = pnlVendorButtons.Height
            btnInfo.Width = pnlVendorButtons.Height
            btnInfo.Height = pnlVendorButtons.Height
            btnInfo.Left = btnSearchProducer.Right

            ' A hidden button is shrunk to zero size at x = 0 rather than made invisible, so it
            ' takes no space in the strip.
            btnListino.Width = 0
            btnListino.Height = 0
            btnListino.Left = 0

        ElseIf Not _showInfoButton AndAlso _showListinoButton Then
            pnlVendorButtons.Width = 2 * pnlVendorButtons.Height
            btnSearchProducer.Width = pnlVendorButtons.Height
            btnSearchProducer.Height = pnlVendorButtons.Height
            btnListino.Width = pnlVendorButtons.Height
            btnListino.Height = pnlVendorButtons.Height
            btnListino.Left = btnSearchProducer.Right

            btnInfo.Width = 0
            btnInfo.Height = 0
            btnInfo.Left = 0

        ElseIf Not _showInfoButton AndAlso Not _showListinoButton Then
            pnlVendorButtons.Width = pnlVendorButtons.Height
            btnSearchProducer.Width = pnlVendorButtons.Height
            btnSearchProducer.Height = pnlVendorButtons.Height

            btnListino.Width = 0
            btnListino.Height = 0
            btnListino.Left = 0

            btnInfo.Width = 0
            btnInfo.Height = 0
            btnInfo.Left = 0
        End If

        'BARCODE
        If _useBarCode Then
            currentGraphics = lblBarCode.CreateGraphics
            toSize = currentGraphics.MeasureString(lblBarCode.Text, lblBarCode.Font)
            Dim labelWidth As Single = toSize.Width
            lblBarCode.Width = CType(labelWidth, Integer) + 5
            ' Width is measured on a sixteen-character sample string rather than on the current
            ' text, so the box width does not follow what the user types.
            toSize = currentGraphics.MeasureString("0000000000000000", lblBarCode.Font)
            Dim barCodeWidth As Single = toSize.Width
            currentGraphics.Dispose()
            currentGraphics = Nothing

            ' The designed width of the barcode box is cached the first time through, while the
            ' field still equals Nothing, and reused on later layout passes.
            If _barCodeWidth = Nothing Then
                _barCodeWidth = txtBarCode.Width
            End If
            ' Example: a sample measured at 110 gives 130 with the margin; if the cached width is
            ' 120 the box gets 130, if it is 150 the cached 150 wins.
            If CType(barCodeWidth, Integer) + 20 > _barCodeWidth Then
                barCodeWidth = barCodeWidth + 20
            Else
                barCodeWidth = _barCodeWidth
            End If

            pnlBarCodeButton.Width = pnlBarCodeButton.Height
            ' Beside the producer row the barcode panel docks right with label, box and square
            ' button side by side; without the producer row it fills pnlTop and its label copies
            ' the article label width so its box lines up with the article box below.
            If _useProducer Then
                pnlBarCode.Dock = DockStyle.Right
                pnlBarCode.Width = CInt(barCodeWidth) + lblBarCode.Width + pnlBarCodeButton.Width
            Else
                pnlBarCode.Dock = DockStyle.Fill
                lblBarCode.Width = lblArticle.Width
            End If

        End If

        pnlBarCode.Visible = _useBarCode

        'RIGHELLOTGC
        If _useRighelloTGC Then
            currentGraphics = lblRighelloTGC.CreateGraphics
            Dim x1 As Integer = 0
            toSize = currentGraphics.MeasureString(lblRighelloTGC.Text, lblRighelloTGC.Font)
            Dim rihelloTGCLabelWidth As Single = toSize.Width
            lblRighelloTGC.Width = CType(rihelloTGCLabelWidth, Integer) + 5
            pnlRighelloTGC.Width = lblRighelloTGC.Width + cmbRighelloTGC.Width
            ' When barcode and producer are both in use, x1 grows pnlRighelloTGC to the barcode
            ' panel's width, e.g. 200 against 150 adds 50; the label then copies the barcode label
            ' width and the combo takes the rest, so the two panels line up.
            If _useBarCode AndAlso _useProducer Then
                'la parte del produttore e dell'articolo vanno ridefinite
                x1 = pnlBarCode.Width - pnlRighelloTGC.Width
                pnlRighelloTGC.Width += x1
                lblRighelloTGC.Width = lblBarCode.Width
                cmbRighelloTGC.Width = pnlRighelloTGC.Width - lblBarCode.Width
            Else
                ' In the other cases x1 is still 0, so the panel keeps its width of label plus
                ' combo.
                pnlRighelloTGC.Width += x1
            End If
            currentGraphics.Dispose()
            currentGraphics = Nothing
        End If

        pnlRighelloTGC.Visible = _useRighelloTGC

        ' Only visible article buttons are placed: each becomes a square of panel height packed
        ' left to right in collection order, e.g. three visible buttons at 22 px sit at 0, 22 and
        ' 44 and the panel becomes 66 wide.
        Dim visibleButtons As Integer = 0
        Dim ri As Integer = 0
        For i As Integer = 0 To pnlArticleButtons.Controls.Count - 1
            If pnlArticleButtons.Controls.Item(i).Visible Then
                visibleButtons += 1
                pnlArticleButtons.Controls.Item(i).Width = pnlArticleButtons.Height
                pnlArticleButtons.Controls.Item(i).Height = pnlArticleButtons.Height
                pnlArticleButtons.Controls.Item(i).Left = ri
                ri += pnlArticleButtons.Height
            End If
        Next

        pnlArticleButtons.Width = visibleButtons * pnlArticleButtons.Height

    End Sub

    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        FdButtonInfoPerformClick()
    End Sub

    Public Sub FdButtonInfoPerformClick()

        ' Checks Visible, not the zero size that SetBoundsCore gives a hidden info button.
        If Not btnInfo.Visible Then
            Exit Sub
        End If

        ' One of the two codes is enough to try the lookup, but the filter below matches on both,
        ' so an empty producer or article is still compared as empty text.
        If txtProducer.Text <> String.Empty OrElse txtArticle.Text <> String.Empty Then

            Dim filterArticolo As String
            'Filtro Articolo
            filterArticolo = String.Format("{0}= '{1}'", ProduttoreColumnName, txtProducer.Text.Replace("'", "''"))
            filterArticolo += String.Format(" AND {0}= '{1}'", ArticoloColumnName, txtArticle.FdTextT_SqlFormatted)

            ' The details open only when Load returns exactly 1; any other result falls through to
            ' the same warning as empty input.
            If _database.Load(_dataset.Tables.Item(_articleTableName), filterArticolo) = 1 Then
                Dim rowArticolo As DataRow = _dataset.Tables(_articleTableName).Rows(0)

                ' Handlers of AdInternalDialogBeforeOpen can set Cancel to stop the info view from
                ' opening, in which case AdInternalDialogAfterClose is not raised either.
                Dim cancelEvent As CancelEventArgs = New CancelEventArgs()
                RaiseEvent AdInternalDialogBeforeOpen(btnInfo, cancelEvent)

                If cancelEvent.Cancel Then
                    Exit Sub
                End If

                Info.ArticoliInformazioniManager.VisualizeInfoArticolo(_database, _dataset, rowArticolo, _searchContext, Not _allowModifyInfo)
                ' Raised after VisualizeInfoArticolo returns, so handlers run once the info view
                ' has closed.
                RaiseEvent AdInternalDialogAfterClose(btnInfo, New EventArgs)
            Else
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Inserire produttore e articolo validi"), False)
            End If
        Else
            MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Inserire produttore e articolo validi"), False)
        End If

    End Sub


    Private Sub btnListino_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListino.Click
        ' The button handler only forwards to FdButtonListinoPerformClick, which code can also
        ' call directly, as with the info button.
        FdButtonListinoPerformClick()
    End Sub

#End Region

End Class
