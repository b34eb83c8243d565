' Provides a Crystal Reports command bar with a printer list, a copy count and print, preview and
' export buttons for the ReportDocument in FdReportSource and the data in FdDataSource. Each click
' refreshes the report and raises the cancelable FdReporting event on the UI thread. If no handler
' cancels, it hands the work to FdReport and then raises FdReported. The FdShow* setters and
' FdSetControsPosition keep the row right-aligned by adding the same pixel shift to the combo
' width and to the Left of every control to its right. SetBoundsCore fixes the height and enforces
' a minimum width once the handle exists.
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine

Namespace Report

    <ToolboxBitmap(GetType(FdReportControl))> _
    Partial Public Class FdReportControl

        Public Sub New()
            MyBase.New()

            InitializeComponent()
        End Sub

        ''' <summary>
        ''' Handed unchanged to FdReport together with the report on every preview, print and
        ''' export.
        ''' </summary>
        Private _FdDataSource As Object
        <Category("Vellelio Framework"), Description("DataSet origine dati."), TypeConverter("System.Windows.Forms.Design.DataSourceConverter,System.Design"), RefreshProperties(System.ComponentModel.RefreshProperties.Repaint)> _
        Public Property FdDataSource() As Object
            Get
                Return Me._FdDataSource
            End Get
            Set(ByVal Value As Object)
                Me._FdDataSource = Value
            End Set
        End Property

        ''' <summary>
        ''' Must be assigned before any button is clicked, since each click handler calls Refresh on
        ''' it.
        ''' </summary>
        Private _FdReportSource As ReportDocument
        <Category("Vellelio Framework"), Description("ReportDocument source.")> _
         Public Property FdReportSource() As ReportDocument
            Get
                Return Me._FdReportSource
            End Get
            Set(ByVal Value As ReportDocument)
                Me._FdReportSource = Value
            End Set
        End Property

        <Category("Vellelio Framework"), Description("Visualizza bottone stampa."), _
         DefaultValue(True)> _
        Public Property FdShowPrintButton() As Boolean
            Get
                Return Me.btnPrint.Visible
            End Get
            Set(ByVal Value As Boolean)
                ' Acting only on a real change keeps repeated sets from shifting the layout twice.
                If (Me.btnPrint.Visible <> Value) Then
                    ' Hiding a 75-pixel print button widens the printer combo by 75; showing it
                    ' again gives a shift of -75 and narrows the combo back.
                    Dim shift As Integer = Me.btnPrint.Width
                    If (Value) Then
                        shift = -shift
                    End If
                    Me.cmbPrinters.Width = Me.cmbPrinters.Width + shift
                    Me.btnPrint.Visible = Value
                End If
            End Set
        End Property

        <Category("Vellelio Framework"), Description("Visualizza numero copie."), _
         DefaultValue(True)> _
        Public Property FdShowCopies() As Boolean
            Get
                Return Me.nupCopies.Visible
            End Get
            Set(ByVal Value As Boolean)
                If (Me.nupCopies.Visible <> Value) Then
                    ' The shift spans the copies label to the spinner's right edge plus a 4-pixel
                    ' gap, e.g. label at 200 and spinner right at 260 gives 64. The print button
                    ' moves by the same amount so its right edge stays put.
                    Dim shift As Integer = Me.nupCopies.Right - Me.lblCopies.Left + 4
                    If (Value) Then
                        shift = -shift
                    End If
                    Me.cmbPrinters.Width = Me.cmbPrinters.Width + shift
                    Me.btnPrint.Left = Me.btnPrint.Left + shift
                    Me.nupCopies.Visible = Value
                    Me.lblCopies.Visible = Value
                End If
            End Set
        End Property

        <Category("Vellelio Framework"), Description("Visualizza bottone preview."), _
         DefaultValue(True)> _
        Public Property FdShowPreviewButton() As Boolean
            Get
                Return Me.btnPreview.Visible
            End Get
            Set(ByVal Value As Boolean)
                If (Me.btnPreview.Visible <> Value) Then
                    ' Preview sits right of the copies controls, so hiding it moves print, label
                    ' and spinner right by its width and widens the combo to fill the gap.
                    Dim shift As Integer = Me.btnPreview.Width
                    If (Value) Then
                        shift = -shift
                    End If
                    Me.cmbPrinters.Width = Me.cmbPrinters.Width + shift
                    Me.btnPrint.Left = Me.btnPrint.Left + shift
                    Me.lblCopies.Left = Me.lblCopies.Left + shift
                    Me.nupCopies.Left = Me.nupCopies.Left + shift
                    Me.btnPreview.Visible = Value
                End If
            End Set
        End Property

        <Category("Vellelio Framework"), Description("Visualizza bottone export."), _
         DefaultValue(True)> _
        Public Property FdShowExportButton() As Boolean
            Get
                Return Me.btnExport.Visible
            End Get
            Set(ByVal Value As Boolean)
                If (Me.btnExport.Visible <> Value) Then
                    ' Export is the rightmost control, so all others to its left shift by its
                    ' width.
                    Dim shift As Integer = Me.btnExport.Width
                    If (Value) Then
                        shift = -shift
                    End If
                    Me.cmbPrinters.Width = Me.cmbPrinters.Width + shift
                    Me.btnPrint.Left = Me.btnPrint.Left + shift
                    Me.lblCopies.Left = Me.lblCopies.Left + shift
                    Me.nupCopies.Left = Me.nupCopies.Left + shift
                    Me.btnPreview.Left = Me.btnPreview.Left + shift
                    Me.btnExport.Visible = Value
                End If
            End Set
        End Property

        <Category("Vellelio Framework"), Description("Numero copie."), _
         DefaultValue(1)> _
             Public Property FdCopies() As Integer
            Get
                ' NumericUpDown holds a Decimal, so CType rounds it to an Integer. Setting a value
                ' outside the spinner's Minimum/Maximum throws.
                Return CType(Me.nupCopies.Value, Integer)
            End Get
            Set(ByVal Value As Integer)
                Me.nupCopies.Value = CType(Value, Decimal)
            End Set
        End Property

        ''' <summary>
        ''' Passed as the collate flag to FdReport.Print; it has no control on the bar.
        ''' </summary>
        Private _FdCollate As Boolean = True
        <Category("Vellelio Framework"), Description("Attivazione fascicolazione."), _
          DefaultValue(True)> _
        Public Property FdCollate() As Boolean
            Get
                Return Me._FdCollate
            End Get
            Set(ByVal Value As Boolean)
                Me._FdCollate = Value
            End Set
        End Property

        <Category("Vellelio Framework"), _
         Description("Nome stampante selezionata."), _
         Browsable(False)> _
        Public ReadOnly Property FdPrinterName() As String
            Get
                ' Returns the selected value, which is the printer name used for printing.
                ' FdPrinterDescription returns the combo's display text instead.
                Return Me.cmbPrinters.SelectedValue.ToString
            End Get
        End Property

        <Category("Vellelio Framework"), _
       Description("Descrizione stampante selezionata."), _
       Browsable(False)> _
      Public ReadOnly Property FdPrinterDescription() As String
            Get
                Return Me.cmbPrinters.Text
            End Get
        End Property

        ''' <summary>
        ''' Filled in OnLoad from the export button's design position. SetBoundsCore uses the
        ''' minimums, and _FdWidthPrevious is the width the current layout was last aligned to.
        ''' </summary>
        Private _FdMinimunWidth As Integer
        Private _FdMinimunHeight As Integer
        Private _FdWidthPrevious As Integer
        Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
            MyBase.OnLoad(e)
            ' The export button's right edge marks the narrowest width that still fits every
            ' control.
            Me._FdMinimunWidth = Me.btnExport.Right
            Me._FdMinimunHeight = Me.btnExport.Height
            ' Starting from the minimum width makes the first layout pass shift everything by
            ' Width - btnExport.Right. With Width 500 and btnExport.Right 400, the controls move
            ' right by 100 and the combo grows by 100.
            Me._FdWidthPrevious = Me._FdMinimunWidth
            Me.FdSetControsPosition()
            ' Selecting the default printer is attempted only when at least one printer is
            ' installed.
            If (System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0) Then
                Me.cmbPrinters.SelectedValue = FdReport.DefaultPrinter.PrinterName
            End If
        End Sub

        Protected Overrides Sub OnResize(ByVal e As System.EventArgs)
            MyBase.OnResize(e)
            Me.FdSetControsPosition()
        End Sub

        Private Sub FdSetControsPosition()
            ' Before the handle exists, resizes are ignored. OnLoad then applies the whole width
            ' difference in one pass.
            If (Not Me.IsHandleCreated) Then
                Return
            End If
            ' A resize from 500 to 450 gives shift -50: the combo shrinks by 50 and every control
            ' to its right moves 50 left. Storing the new width makes the next call work from this
            ' layout.
            Dim shift As Integer = Me.Width - Me._FdWidthPrevious
            Me.cmbPrinters.Width = Me.cmbPrinters.Width + shift
            Me.btnPrint.Left = Me.btnPrint.Left + shift
            Me.lblCopies.Left = Me.lblCopies.Left + shift
            Me.nupCopies.Left = Me.nupCopies.Left + shift
            Me.btnPreview.Left = Me.btnPreview.Left + shift
            Me.btnExport.Left = Me.btnExport.Left + shift
            Me._FdWidthPrevious = Me.Width
        End Sub

        Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal specified As System.Windows.Forms.BoundsSpecified)
            ' Once the handle exists, the height is forced to the button height and the width is
            ' raised to the minimum if smaller. Before that, bounds such as those from the
            ' designer pass through unchanged.
            If (Me.IsHandleCreated) Then
                If (width < Me._FdMinimunWidth) Then
                    width = Me._FdMinimunWidth
                End If
                MyBase.SetBoundsCore(x, y, width, Me._FdMinimunHeight, specified)
            Else
                MyBase.SetBoundsCore(x, y, width, height, specified)
            End If
        End Sub

        Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
            'rinnova il ReportDocument
            Me._FdReportSource.Refresh()
            ' The report is refreshed before handlers run, so it is refreshed even when a handler
            ' cancels.
            Dim rae As FdReportControlReportingEventArgs = New FdReportControlReportingEventArgs(FdReportControlReportActions.Preview)
            Me.FdDoReporting(rae)
            If (rae.Cancel) Then
                Return
            End If
            FdReport.Preview(Me._FdReportSource, Me._FdDataSource)
            Dim raed As FdReportControlReportedEventArgs = New FdReportControlReportedEventArgs(FdReportControlReportActions.Preview)
            Me.FdDoReported(raed)
        End Sub

        Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
            ' Without a selected printer the click does nothing and raises no events.
            If (Me.cmbPrinters.SelectedValue Is Nothing) Then
                Return
            End If
            'rinnova il ReportDocument
            Me._FdReportSource.Refresh()
            Dim rae As FdReportControlReportingEventArgs = New FdReportControlReportingEventArgs(FdReportControlReportActions.Print)
            Me.FdDoReporting(rae)
            If (rae.Cancel) Then
                Return
            End If
            ' Decimal.ToInt32 truncates the spinner value to a whole copy count.
            FdReport.Print(Me._FdReportSource, Me._FdDataSource, _
                                         Me.cmbPrinters.SelectedValue.ToString, Decimal.ToInt32(Me.nupCopies.Value), Me._FdCollate)
            Dim raed As FdReportControlReportedEventArgs = New FdReportControlReportedEventArgs(FdReportControlReportActions.Print)
            Me.FdDoReported(raed)
        End Sub

        Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
            'rinnova il ReportDocument
            Me._FdReportSource.Refresh()
            Dim rae As FdReportControlReportingEventArgs = New FdReportControlReportingEventArgs(FdReportControlReportActions.Export)
            Me.FdDoReporting(rae)
            If (rae.Cancel) Then
                Return
            End If
            FdReport.Export(Me._FdReportSource, Me._FdDataSource)
            Dim raed As FdReportControlReportedEventArgs = New FdReportControlReportedEventArgs(FdReportControlReportActions.Export)
            Me.FdDoReported(raed)
        End Sub

#Region " Event Reporting "
        ''' <summary>
        ''' Raised before each action with a cancelable argument. Setting Cancel to True stops the
        ''' FdReport call and the FdReported event.
        ''' </summary>
        Public Event FdReporting As FdReportControlReportingEventHandler

        Protected Overridable Sub FdOnReporting(ByVal e As FdReportControlReportingEventArgs)
            RaiseEvent FdReporting(Me, e)
        End Sub

        ''' <summary>
        ''' The sender parameter only matches the delegate signature so this method can be wrapped
        ''' for Invoke; it is ignored.
        ''' </summary>
        Protected Sub FdInvokeOnReporting(ByVal sender As Object, ByVal e As FdReportControlReportingEventArgs)
            Me.FdOnReporting(e)
        End Sub

        Private Sub FdDoReporting(ByVal e As FdReportControlReportingEventArgs)
            If (Me.InvokeRequired) Then
                ' Invoke runs synchronously on the UI thread, so a Cancel set by a handler is
                ' visible to the caller once this returns.
                Me.Invoke(New FdReportControlReportingEventHandler(AddressOf FdInvokeOnReporting), New Object() {Me, e})
            Else
                FdInvokeOnReporting(Me, e)
            End If
        End Sub
#End Region

#Region " Event Reported "
        Public Event FdReported As FdReportControlReportedEventHandler

        Protected Overridable Sub FdOnReported(ByVal e As FdReportControlReportedEventArgs)
            RaiseEvent FdReported(Me, e)
        End Sub

        Protected Sub FdInvokeOnReported(ByVal sender As Object, ByVal e As FdReportControlReportedEventArgs)
            Me.FdOnReported(e)
        End Sub

        Private Sub FdDoReported(ByVal e As FdReportControlReportedEventArgs)
            If (Me.InvokeRequired) Then
                ' Marshalled the same way as FdReporting, so FdReported handlers always run on the
                ' control's thread.
                Me.Invoke(New FdReportControlReportedEventHandler(AddressOf FdInvokeOnReported), New Object() {Me, e})
            Else
                FdInvokeOnReported(Me, e)
            End If
        End Sub
#End Region

        ''' <summary>
        ''' These go through the button click handlers, so printer check, refresh and both events
        ''' apply exactly as for a user click.
        ''' </summary>
        Public Sub FdPerformPrint()
            Me.btnPrint.PerformClick()
        End Sub

        Public Sub FdPerformPreview()
            Me.btnPreview.PerformClick()
        End Sub

        Public Sub FdPerformExport()
            Me.btnExport.PerformClick()
        End Sub

    End Class

    ''' <summary>
    ''' Argument for FdReporting: tells handlers which action is about to run and lets them cancel
    ''' it.
    ''' </summary>
    Public Class FdReportControlReportingEventArgs
        Inherits System.ComponentModel.CancelEventArgs

        Private _FdAction As FdReportControlReportActions
        Public Sub New(ByVal action As FdReportControlReportActions)
            MyBase.New()
            Me._FdAction = action
        End Sub

        Public ReadOnly Property FdAction() As FdReportControlReportActions
            Get
                Return Me._FdAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Argument for FdReported: names the action that finished and cannot be cancelled.
    ''' </summary>
    Public Class FdReportControlReportedEventArgs
        Inherits System.EventArgs

        Private _FdAction As FdReportControlReportActions
        Public Sub New(ByVal action As FdReportControlReportActions)
            MyBase.New()
            Me._FdAction = action
        End Sub

        Public ReadOnly Property FdAction() As FdReportControlReportActions
            Get
                Return Me._FdAction
            End Get
        End Property
    End Class

    Class FdAttribute

        ''' <summary>
        ''' Equals the category string written literally in the property attributes above.
        ''' </summary>
        Public Const Category As String = "Vellelio Framework"

    End Class

End Namespace
