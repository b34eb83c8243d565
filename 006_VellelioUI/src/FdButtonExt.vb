' Extends the WinForms button with optional translation of its text, a wait cursor around click
' handling, a hover tooltip and auto-repeat while the button is held down. With repeat enabled, a
' mouse press fires one click at once and starts a timer that waits the activation interval, then
' fires clicks at the repeat interval, optionally shortening it on each tick. The flag
' _isValidButtonClick ties OnMouseDown, the timer tick, OnClick and OnMouseUp together: it is
' cleared after each synthesized click so the ordinary click raised on release is swallowed, and
' OnClick and OnMouseUp set it back.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.ComponentModel

Public Class FdButtonExt
    Inherits Button

    ''' <summary>
    ''' Created once, when the window handle first exists, and released in Dispose.
    ''' </summary>
    Private _translationManager As FdTranslationManager
    Private _fdTranslate As Boolean = True
    Private _fdTooltipText As String = ""
    Private _manageWaitCursor As Boolean = True
    Private _buttonType As Enums.ButtonType = Enums.ButtonType.Normale
    Private _iterationAllowed As Boolean = False
    ''' <summary>
    ''' Delay in milliseconds before the first repeated click; the tick handler also compares
    ''' against this value to recognise the first tick.
    ''' </summary>
    Private _iterationActivationInterval As Int32 = 1000
    Private _iterationInterval As Int32 = 100
    Private _iterationIntervalMinimum As Int32 = 20
    ''' <summary>
    ''' Percentage by which the repeat interval shrinks on each tick; 0 keeps the interval fixed.
    ''' </summary>
    Private _iterationAcceleration As Decimal = 0
    ''' <summary>
    ''' A Windows Forms timer, so Tick runs on the UI thread; it stays disabled until a mouse press
    ''' with repeat enabled.
    ''' </summary>
    Private WithEvents iterationTimer As Timer
    ''' <summary>
    ''' When False, the next OnClick skips the Click handlers; every call to OnClick sets it back to
    ''' True.
    ''' </summary>
    Private _isValidButtonClick As Boolean = True
    Private tooltip As ToolTip

    <System.ComponentModel.Description("Abilita la traduzione"), Category("VellelioTranslate")> _
   Public Property FdTranslate() As Boolean
        Get
            Return _fdTranslate
        End Get
        Set(ByVal value As Boolean)
            _fdTranslate = value
        End Set
    End Property

    <System.ComponentModel.Description("Testo Tooltip"), Category("Vellelio"), DefaultValue("")> _
     Public Property FdTooltipText() As String
        Get
            Return _fdTooltipText
        End Get
        Set(ByVal value As String)
            _fdTooltipText = value
        End Set
    End Property

    ''' <summary>
    ''' HandleCreated can fire again if the handle is recreated, but the Nothing check keeps a
    ''' single manager, so the text is translated only once.
    ''' </summary>
    Private Sub FdButtonExt_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        If _translationManager Is Nothing Then
            _translationManager = New FdTranslationManager(Me)
            If _fdTranslate Then
                _translationManager.Translate()
            End If
        End If
    End Sub

    <System.ComponentModel.Description("Abilita gestione cursore di default"), DefaultValue(True), Category("Vellelio")> _
    Public Property FdManageWaitCursor() As Boolean
        Get
            Return _manageWaitCursor
        End Get
        Set(ByVal value As Boolean)
            _manageWaitCursor = value
        End Set
    End Property

    <Description("Impostazione del tipo di bottone"), Category("Vellelio"), DefaultValue(Enums.ButtonType.Normale)> _
    Public Property FdButtonType() As Enums.ButtonType
        Get
            Return _buttonType
        End Get
        Set(ByVal value As Enums.ButtonType)
            _buttonType = value
        End Set
    End Property

    Protected Overrides Sub OnClick(ByVal e As System.EventArgs)
        Dim vsAttivaCursor As Boolean
        ' False only right after a synthesized repeat click, so the base button's own click on
        ' release is ignored.
        If _isValidButtonClick = True Then
            If _manageWaitCursor Then
                ' The returned value is kept and passed back in Finally, so the cursor state from
                ' before the click is restored even if a Click handler throws.
                vsAttivaCursor = FdCursor.SetWait(True)
            End If
            Try
                MyBase.OnClick(e)
            Finally
                If _manageWaitCursor Then
                    FdCursor.SetWait(vsAttivaCursor)
                End If
            End Try
        End If
        ' Reset unconditionally, so at most one click is suppressed after each press or tick.
        _isValidButtonClick = True
    End Sub

    ''' <summary>
    ''' The translation manager, timer and tooltip are released only on explicit disposal, then the
    ''' base button cleans up.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not _translationManager Is Nothing Then
                _translationManager.Dispose()
                _translationManager = Nothing
            End If
            If Not iterationTimer Is Nothing Then
                iterationTimer.Dispose()
                iterationTimer = Nothing
            End If
            If Not tooltip Is Nothing Then
                tooltip.Dispose()
                tooltip = Nothing
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Public Sub New()
        MyBase.New()
        ' Created here because the mouse and tick handlers use it without checking for Nothing.
        iterationTimer = New Timer
        iterationTimer.Enabled = False
    End Sub

    <DefaultValue(False), Category("Vellelio"), Description("Abilita la gestione dell'azione ripetuta quando si mantiene il bottone premuto per un tempo maggiore all'intervallo specificato")> Public Property FdIterationAllowed() As Boolean
        Get
            Return _iterationAllowed
        End Get
        Set(ByVal value As Boolean)
            _iterationAllowed = value
        End Set
    End Property

    <DefaultValue(1000), Category("Vellelio"), Description("Intervallo di tempo minimo per attivare la ripetizione dell'azione associata al bottone (in millisecondi)")> Public Property FdIterationActivationInterval() As Int32
        Get
            Return _iterationActivationInterval
        End Get
        Set(ByVal value As Int32)
            _iterationActivationInterval = value
        End Set
    End Property

    <DefaultValue(100), Category("Vellelio"), Description("Intervallo di ripetizione dell'azione associata al bottone (in millisecondi)")> Public Property FdIterationInterval() As Int32
        Get
            Return _iterationInterval
        End Get
        Set(ByVal value As Int32)
            _iterationInterval = value
        End Set
    End Property

    <DefaultValue(20), Category("Vellelio"), Description("Limite inferiore di durata dell'intervallo di ripetizione dell'azione associata al bottone (in millisecondi quando prevista l'accelerazione)")> Public Property FdIterationIntervalMinimum() As Int32
        Get
            Return _iterationIntervalMinimum
        End Get
        Set(ByVal value As Int32)
            _iterationIntervalMinimum = value
        End Set
    End Property

    <DefaultValue(0), Category("Vellelio"), Description("Accelerazione dell'intervallo di ripetizione dell'azione associata al bottone (in percentuale)")> Public Property FdIterationAcceleration() As Decimal
        Get
            Return _iterationAcceleration
        End Get
        Set(ByVal value As Decimal)
            _iterationAcceleration = value
        End Set
    End Property

    Protected Overrides Sub OnMouseDown(ByVal mevent As MouseEventArgs)
        If _iterationAllowed Then
            ' Each press restarts from the activation interval, discarding any acceleration left
            ' over from a previous hold.
            iterationTimer.Interval = _iterationActivationInterval
            iterationTimer.Start()
            _isValidButtonClick = True
            ' The first action fires on press rather than release; the event args are Nothing
            ' here, so Click handlers must not rely on them.
            Me.OnClick(Nothing)
            ' Blocks the click the base button raises when the mouse is released over it, which
            ' would otherwise run the action a second time.
            _isValidButtonClick = False
        End If
        MyBase.OnMouseDown(mevent)
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal mevent As MouseEventArgs)
        If _iterationAllowed Then
            ' Stopping ends the repetition; the shortened interval left on the timer is replaced
            ' on the next press.
            iterationTimer.Stop()
        End If
        MyBase.OnMouseUp(mevent)
        ' Any click raised by this release has already run; clear a suppression it did not consume.
        _isValidButtonClick = True
    End Sub

    Private Sub itarationTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles iterationTimer.Tick
        ' The first tick is recognised by the interval still equalling the activation value; if
        ' both intervals are equal, this switch changes nothing.
        If iterationTimer.Interval = _iterationActivationInterval Then
            iterationTimer.Interval = _iterationInterval
        End If
        _isValidButtonClick = True
        Me.OnClick(e)
        ' Cleared again so that releasing the mouse after a hold adds no extra click.
        _isValidButtonClick = False
        'gestisco l'accelerazione decremento l'iterazione (assegnando Int32 ed escludendo un interval inferiore al limite specificato)
        If _iterationAcceleration <> 0 Then
            If iterationTimer.Interval > _iterationIntervalMinimum Then
                ' The Decimal result is converted to Int32 on assignment: with interval 100 and
                ' acceleration 10 the intervals run 100, 90, 81, 73 (72.9 rounded). The minimum is
                ' checked only before subtracting, so the last step can land below it, e.g. 30
                ' with acceleration 50 becomes 15.
                iterationTimer.Interval -= (iterationTimer.Interval * _iterationAcceleration / 100)
            End If
        End If
    End Sub

#Region "Tooltip"
    Private Sub lblMouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseHover
        ' No tooltip is shown in the designer or when no text is set.
        If Not Me.DesignMode Then
            If _fdTooltipText <> "" Then
                ' One ToolTip is created on the first hover and reused; the text is set again on
                ' every hover, so a changed FdTooltipText shows on the next hover.
                If tooltip Is Nothing Then

                    'Initializes a new instance of the ToolTip class containing the specified components
                    tooltip = New ToolTip
                    'the ToolTip for the control appears:
                    'Set the time the mouse needs to be on a control before the ToolTip appears
                    tooltip.InitialDelay = 250
                    'set in milliseconds the time the tooltip is shown
                    tooltip.AutoPopDelay = 20000
                End If

                'associates the string object and the Control class binding it to the ToolTip
                tooltip.SetToolTip(Me, Shortcut.Traduci(_fdTooltipText))
            End If
        End If
    End Sub
#End Region


End Class
