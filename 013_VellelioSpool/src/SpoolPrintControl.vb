' A user control pairs a printer combo box (cmbPrinters) with a copies field (nupCopies and
' lblCopies), and its public properties mostly pass through to those two children. Six
' FdPrinterToSetDefault* values are kept locally and copied onto the combo at Load and right
' before each printer selection. At run time the combo is filled on Load if FdFillPrinters is
' True, and a read of FdPrinterName with nothing selected fills it on demand. Selection changes in
' the combo are raised again as FdPrinterNameChanged, and the control's height always follows the
' combo's height.
Imports System.ComponentModel

''' <summary>
''' Spool print control class.
''' </summary>
<ToolboxBitmap(GetType(Vellelio.Spool.SpoolPrintControl))> _
Public Class SpoolPrintControl
  Inherits System.Windows.Forms.UserControl
  ''' <summary>
  ''' FdSetDefaultPrinterName compares the names of these members, uppercased, with the string it
  ''' receives, and either match returns False without touching the combo.
  ''' </summary>
  Enum stampanteSpecialeEnum
    '' Stampante non settata.
    NonUsata = 0
    '' Stampante di default impostata in sistema operativo.
    [Default]
  End Enum
  ''' <summary>
  ''' The value is handed unchanged to cmbPrinters.FdPrinterSelection, and FdDefaultPrinter always
  ''' passes UgualeA.
  ''' </summary>
  Enum TipoNomeStampanteEnum
    '' Il nome della stampante inizia con.
    IniziaCon
    '' Il nome della stampante finisce con.
    FinisceCon
    '' Il nome della stampante è uguale a.
    UgualeA
    '' Il nome della stampante contiene.
    Contiene
  End Enum

#Region " Eventi "
  ''' <summary>
  ''' Raised from cmbPrinters_SelectedIndexChanged with this control as sender and the combo's own
  ''' EventArgs.
  ''' </summary>
  Public Event FdPrinterNameChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

#End Region

#Region " Windows Form Designer generated code "

  ''' <summary>
  ''' InitializeComponent creates cmbPrinters, nupCopies and lblCopies, which every property below
  ''' reads or writes.
  ''' </summary>
  Public Sub New()
    MyBase.New()

    'Chiamata richiesta da Progettazione Windows Form.
    InitializeComponent()

    'Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent

  End Sub

#End Region

  ''' <summary>
  ''' Starts True to match the DefaultValue attribute, so on Load the combo is filled unless a
  ''' caller turns this off first.
  ''' </summary>
  Dim _fdFillPrinters As Boolean = True
  '''<summary>
  ''' Riempie il controllo con le stampanti presenti.
  ''' </summary>
  <DefaultValue(True), _
  Description("Riempie il controllo con le stampanti presenti.")> _
  Public Property FdFillPrinters() As Boolean
    Get
      Return _fdFillPrinters
    End Get
    Set(ByVal Value As Boolean)
      _fdFillPrinters = Value
      ' Both the combo's dtbPrinters table and its Items are cleared together, because
      ' FdPrinterName reads the name from the dtbPrinters row at the combo's SelectedIndex, so the
      ' table and the list must stay in the same order.
      If (Value = True) Then
        ' The current FdFillPrintersSetToDefaultPrinter value decides whether the refill also
        ' selects the default printer.
        Me.cmbPrinters.FdInitialize(_fdFillPrintersSetToDefaultPrinter)
      Else
        Me.cmbPrinters.dtbPrinters.Clear()
        Me.cmbPrinters.Items.Clear()
      End If
    End Set
  End Property

  ''' <summary>
  ''' Read on Load and by both fill properties; changing it alone triggers a refill only while
  ''' FdFillPrinters is True.
  ''' </summary>
  Dim _fdFillPrintersSetToDefaultPrinter As Boolean = True
  '''<summary>
  ''' Riempie il controllo con le stampanti presenti e seleziona la stampante 
  ''' di default.
  ''' </summary>
  <DefaultValue(True), _
  Description("Riempie il controllo con le stampanti presenti e seleziona la stampante di default.")> _
  Public Property FdFillPrintersSetToDefaultPrinter() As Boolean
    Get
      Return _fdFillPrintersSetToDefaultPrinter
    End Get
    Set(ByVal Value As Boolean)
      _fdFillPrintersSetToDefaultPrinter = Value
      ' This refills only when FdFillPrinters is True. Setting both properties may therefore
      ' initialize the combo twice.
      If _fdFillPrinters Then
        Me.cmbPrinters.FdInitialize(_fdFillPrintersSetToDefaultPrinter)
      End If
    End Set
  End Property

  Dim _fdShowCopies As Boolean = True
  '''<summary>
  ''' Visualizza numero copie.
  ''' </summary>
  <DefaultValue(True), _
  Description("Visualizza numero copie.")> _
  Public Property FdShowCopies() As Boolean
    Get
      ' The assigned value is kept, because Visible on a child reads False while this control is hidden.
      Return _fdShowCopies
    End Get
    Set(ByVal Value As Boolean)
      _fdShowCopies = Value
      ' The label and the numeric field are shown or hidden together.
      Me.nupCopies.Visible = Value
      Me.lblCopies.Visible = Value
    End Set
  End Property

  '''<summary>
  ''' Numero di copie.
  ''' </summary>
  <DefaultValue(1), _
  Description("Numero copie.")> _
  Public Property FdCopies() As Integer
    Get
      ' The numeric field's value is converted to Int32 here, so the copies count lives only in
      ' nupCopies and has no local field.
      Return CType(Me.nupCopies.Value, System.Int32)
    End Get
    Set(ByVal Value As Integer)
      ' Out-of-range values are clamped rather than rejected: for example, if Minimum were 1 and 0
      ' were passed, a warning naming 0 and 1 is shown and the value becomes 1.
      If value < nupCopies.Minimum Then
        ' The message is joined from translated fragments and the two numbers, and it is shown
        ' before the clamp is applied.
        MsgBox_Fatto.Warning(Me, System.String.Concat( _
          Shortcut.Traduci("E' stato suggerito il valore"), " ", value.ToString, " ", _
          Shortcut.Traduci("per il numero di copie ma il suo valore minimo consentito è pari a"), " ", _
          CStr(nupCopies.Minimum)), False _
        )
        Me.nupCopies.Value = Me.nupCopies.Minimum
      ElseIf value > nupCopies.Maximum Then
        ' This is the same pattern against Maximum: warn first, then store Maximum in place of the
        ' requested value.
        MsgBox_Fatto.Warning(Me, System.String.Concat( _
          Shortcut.Traduci("E' stato suggerito il valore"), " ", value.ToString, " ", _
          Shortcut.Traduci("per il numero di copie ma il suo valore massimo consentito è pari a"), " ", _
          CStr(nupCopies.Maximum)), False _
        )
        Me.nupCopies.Value = Me.nupCopies.Maximum
      Else
        Me.nupCopies.Value = value
      End If
    End Set
  End Property

  '''<summary>
  ''' Numero di stampanti visualizzate.
  ''' </summary>
  <DefaultValue(20), _
  Description("Numero di stampanti visualizzate.")> _
  Public Property FdMaxDropDownItems() As Integer
    Get
      ' MaxDropDownItems is read from and written to the combo directly, with no backing field
      ' here.
      Return cmbPrinters.MaxDropDownItems
    End Get
    Set(ByVal Value As Integer)
      cmbPrinters.MaxDropDownItems = Value
    End Set
  End Property

  '''<summary>
  ''' Nome stampante selezionata.
  ''' </summary>
  <Browsable(False), _
  Description("Nome stampante selezionata.")> _
  Public ReadOnly Property FdPrinterName() As System.String
    Get
      ' On-demand fill: with no selection, FdInitialize(True) runs whatever FdFillPrinters and
      ' FdFillPrintersSetToDefaultPrinter say, so reading this property can populate the combo.
      If Me.cmbPrinters.SelectedItem Is Nothing Then
        'prelevo le stampanti se non ci sono...
        Me.cmbPrinters.FdInitialize(True)
        ' If nothing is selected even after the fill, a stop message with no owner window is
        ' shown.
        If Me.cmbPrinters.SelectedItem Is Nothing Then
          MsgBox_Fatto.Stop(Nothing, Shortcut.Traduci("La visualizzazione 'Al volo' senza il 'ComboBoxPrinter' non è possibile per la mancanza di stampanti installate"), True)
        End If
      End If
      ' The name comes from the "Name" column of the dtbPrinters row at SelectedIndex, not from
      ' the displayed item.
      Return Me.cmbPrinters.dtbPrinters.Rows(Me.cmbPrinters.SelectedIndex)("Name").ToString
    End Get
  End Property

  '''<summary>
  ''' Seleziona la stampante di default.
  ''' </summary>
  <Browsable(False), _
   Description("Nome stampante di default.")> _
  Public WriteOnly Property FdDefaultPrinter() As System.String
    Set(ByVal Value As System.String)
      ' The six stored settings are pushed to the combo so that it holds the current values when
      ' FdPrinterSelection runs; the same block appears in FdSetDefaultPrinterName and on Load, so
      ' a new setting has to be added in all three places.
      Me.cmbPrinters.FdPrinterToSetDefaultCategoria = Me._printerToSetDefaultCategoria
      Me.cmbPrinters.FdPrinterToSetDefaultParametro = Me._printerToSetDefaultParametro
      Me.cmbPrinters.FdPrinterToSetDefaultPostazione = Me._printerToSetDefaultPostazione
      Me.cmbPrinters.FdPrinterToSetDefaultDeposito = Me._printerToSetDefaultDeposito
      Me.cmbPrinters.FdPrinterToSetDefaultDatabase = Me._printerToSetDefaultDatabase
      Me.cmbPrinters.FdPrinterToSetDefaultTableParametriName = Me._printerToSetDefaultTableParametriName
      ' This is an exact-name selection, and the Boolean result is discarded because the property
      ' is write-only.
      Me.cmbPrinters.FdPrinterSelection(Value, Vellelio.Spool.SpoolPrintControl.TipoNomeStampanteEnum.UgualeA)
    End Set
  End Property

  ''' <summary>
  ''' Empty until set; this value is only stored here and copied onto the combo.
  ''' </summary>
  Dim _printerToSetDefaultCategoria As System.String = ""
  <Browsable(False), _
  Category("Vellelio"), _
  Description("Imposto la categoria del parametro della stampante predefinita da inserire, se non presente, nella tabella dei parametri")> _
  Public Property FdPrinterToSetDefaultCategoria() As System.String
    Get
      Return Me._printerToSetDefaultCategoria
    End Get
    Set(ByVal Value As System.String)
      Me._printerToSetDefaultCategoria = Value
    End Set
  End Property

  Dim _printerToSetDefaultParametro As System.String = ""
  <Browsable(False), _
  Category("Vellelio"), _
  Description("Imposto il nome del parametro della stampante predefinita da inserire, se non presente, nella tabella dei parametri")> _
  Public Property FdPrinterToSetDefaultParametro() As System.String
    Get
      Return Me._printerToSetDefaultParametro
    End Get
    Set(ByVal Value As System.String)
      Me._printerToSetDefaultParametro = Value
    End Set
  End Property

  Dim _printerToSetDefaultPostazione As System.String = ""
  <Browsable(False), _
  Category("Vellelio"), _
  Description("Opzionale - Imposto la postazione (valore di default = l'utente corrente) " & _
  "del parametro della stampante predefinita da inserire, se non presente, nella tabella " & _
  "dei parametri")> _
  Public Property FdPrinterToSetDefaultPostazione() As System.String
    Get
      Return Me._printerToSetDefaultPostazione
    End Get
    Set(ByVal Value As System.String)
      Me._printerToSetDefaultPostazione = Value
    End Set
  End Property

  ''' <summary>
  ''' Starts at -1, which the description calls all depots, and it is forwarded unchanged.
  ''' </summary>
  Dim _printerToSetDefaultDeposito As System.Int32 = -1
  <Browsable(False), _
  Category("Vellelio"), _
  Description("Opzionale - Imposto il deposito (valore di default = '-1' - Tutti i Depositi) " & _
  "del parametro della stampante predefinita da inserire, se non presente, nella tabella " & _
  "dei parametri")> _
  Public Property FdPrinterToSetDefaultDeposito() As System.Int32
    Get
      Return Me._printerToSetDefaultDeposito
    End Get
    Set(ByVal Value As System.Int32)
      Me._printerToSetDefaultDeposito = Value
    End Set
  End Property

  ''' <summary>
  ''' Starts as Nothing and is forwarded as is.
  ''' </summary>
  Dim _printerToSetDefaultDatabase As Vellelio.Data.FdDatabase = Nothing
  <Browsable(False), _
  Category("Vellelio"), _
  Description("Opzionale - Imposto il database (valore di default = il database di tipo " & _
  "VellelioCommerce) sul quale inserire il parametro della stampante predefinita da inserire, " & _
  "se non presente, nella tabella dei parametri")> _
  Public Property FdPrinterToSetDefaultDatabase() As Vellelio.Data.FdDatabase
    Get
      Return Me._printerToSetDefaultDatabase
    End Get
    Set(ByVal Value As Vellelio.Data.FdDatabase)
      Me._printerToSetDefaultDatabase = Value
    End Set
  End Property

  Dim _printerToSetDefaultTableParametriName As System.String = ""
  <Browsable(False), _
  Category("Vellelio"), _
  Description("Opzionale - Imposto il nome della tabella (valore di default = 'Parametri') " & _
  "sulla quale inserire il parametro della stampante predefinita da inserire, " & _
  "se non presente, nella tabella dei parametri")> _
  Public Property FdPrinterToSetDefaultTableParametriName() As System.String
    Get
      Return Me._printerToSetDefaultTableParametriName
    End Get
    Set(ByVal Value As System.String)
      Me._printerToSetDefaultTableParametriName = Value
    End Set
  End Property

  '''<summary>
  ''' Altezza control.
  ''' </summary>
  Protected Overrides Sub SetBoundsCore(ByVal x As Integer, _
                                        ByVal y As Integer, _
                                        ByVal width As Integer, _
                                        ByVal height As Integer, _
                                        ByVal specified As System.Windows.Forms.BoundsSpecified)
    ' The requested height is ignored and replaced by cmbPrinters.Height, while position and width
    ' pass through; for example, with a 21-pixel combo, bounds of 300 by 80 become 300 by 21.
    MyBase.SetBoundsCore(x, y, width, cmbPrinters.Height, specified)
  End Sub

  '''<summary>
  ''' Seleziona la stampante della sequenza passata (o viene ignorata).
  ''' </summary>
  '''<param name="nomeOPezzoDiNome">
  ''' nome (parziale o totale) della stampante.
  ''' </param>
  '''<param name="tipo">
  ''' Tipo di selezione da eseguire.
  ''' </param>
  Public Function FdSetDefaultPrinterName(ByVal nomeOPezzoDiNome As System.String, _
                                   ByVal tipo As Vellelio.Spool.SpoolPrintControl.TipoNomeStampanteEnum) As System.Boolean
    ' Spaces are stripped before comparing, so "Non Usata" becomes "NONUSATA" and matches, and the
    ' method returns False without selecting anything.
    If nomeOPezzoDiNome.ToUpper.Replace(" ", "") = stampanteSpecialeEnum.NonUsata.ToString.ToUpper Then
      'Non faccio nulla per non selezionare la stampante di default sistema
      Return False
    End If

    ' No spaces are stripped here, so "default" matches but " Default " does not and falls through
    ' to a normal selection.
    If nomeOPezzoDiNome.ToUpper() = stampanteSpecialeEnum.Default.ToString.ToUpper Then
      'select stampante di default sistema operativo (quella selezionata automaticamente da .NET
      Return False
    End If

    Me.cmbPrinters.FdPrinterToSetDefaultCategoria = Me._printerToSetDefaultCategoria
    Me.cmbPrinters.FdPrinterToSetDefaultParametro = Me._printerToSetDefaultParametro
    Me.cmbPrinters.FdPrinterToSetDefaultPostazione = Me._printerToSetDefaultPostazione
    Me.cmbPrinters.FdPrinterToSetDefaultDeposito = Me._printerToSetDefaultDeposito
    Me.cmbPrinters.FdPrinterToSetDefaultDatabase = Me._printerToSetDefaultDatabase
    Me.cmbPrinters.FdPrinterToSetDefaultTableParametriName = Me._printerToSetDefaultTableParametriName
    ' The result is whatever the combo's FdPrinterSelection reports for the given name and match
    ' mode.
    Return Me.cmbPrinters.FdPrinterSelection(nomeOPezzoDiNome, tipo)
  End Function

  '''<summary>
  ''' Restituisce il nome della stampante di default definita nel 
  ''' sistema operativo.
  ''' </summary>
  Public Function FdGetSystemDefaultPrinterName() As System.String
    ' A new PrinterSettings instance starts on the operating system's default printer, so this
    ' result is independent of the combo's selection.
    Dim pst_obj As New System.Drawing.Printing.PrinterSettings
    Return pst_obj.PrinterName
  End Function

  '''<summary>
  ''' Load control.
  ''' </summary>
  Private Sub SpoolPrintControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    'questi qui sotto sono fondamentali anche nel caso di keep-selection
    Me.cmbPrinters.FdPrinterToSetDefaultCategoria = Me._printerToSetDefaultCategoria
    ' These copies run before any fill below, so the combo already holds the settings if
    ' FdInitialize selects a printer.
    Me.cmbPrinters.FdPrinterToSetDefaultParametro = Me._printerToSetDefaultParametro
    Me.cmbPrinters.FdPrinterToSetDefaultPostazione = Me._printerToSetDefaultPostazione
    Me.cmbPrinters.FdPrinterToSetDefaultDeposito = Me._printerToSetDefaultDeposito
    Me.cmbPrinters.FdPrinterToSetDefaultDatabase = Me._printerToSetDefaultDatabase
    Me.cmbPrinters.FdPrinterToSetDefaultTableParametriName = Me._printerToSetDefaultTableParametriName
    'end-fondamentali

    If Not Me.DesignMode Then
      ' Reached only at run time, because the DesignMode check above stops the designer from
      ' filling the combo.
      If Me.FdFillPrinters Then
        Me.cmbPrinters.FdInitialize(Me._fdFillPrintersSetToDefaultPrinter)
      End If
    End If
  End Sub

  Private Sub cmbPrinters_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPrinters.SelectedIndexChanged
    ' The combo's index changes are raised again with this control as the sender, so subscribers
    ' do not need access to cmbPrinters.
    RaiseEvent FdPrinterNameChanged(Me, e)
  End Sub

End Class
