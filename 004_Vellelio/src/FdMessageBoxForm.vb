''' <summary>
''' Shows a configurable message dialog whose title, icon, message, fonts, button list and size come
''' from a MsgBox.Configuration. The Load handler lays the form out and centres it, and a one-shot
''' timer then gives focus and AcceptButton to the default button. If FdAutoPushButtonText matches a
''' button's text, that button is clicked automatically after FdAutoPushButtonWaitMilliseconds,
''' while a one-second timer rewrites the countdown in the message. Clicking any configured button
''' copies that button's DialogResult to the form and closes it. Double-clicking the message swaps
''' between the label and a text box and cancels any pending auto-push.
''' </summary>
Friend Class FdMessageBoxForm
	Inherits Form

    ' Per poter funzionare in Modale:
    '   1- il form viene aperto mettendo il TopMost = true nel costruttore;
    '   2- il TopMost originale viene reimpostato nel METODO [OnLoad] della classe.

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent()
        _originalTopMost = Me.TopMost
        Me.TopMost = True
    End Sub

    ''' <summary>
    ''' Win32 call from user32, made in Load with the form's handle.
    ''' </summary>
    Private Declare Function BringWindowToTop Lib "user32" (ByVal hwnd As IntPtr) As Long

    Public Property FdConfiguration() As MsgBox.Configuration
        Get
            Return _configuration
        End Get
        Set(ByVal newConfiguration As MsgBox.Configuration)
            _configuration = newConfiguration
        End Set
    End Property
    Private _configuration As New MsgBox.Configuration

    ''' <summary>
    ''' Compared with each button's Text when the control timer ticks, and an empty value leaves
    ''' SetMessage without the countdown notice.
    ''' </summary>
    Public Property FdAutoPushButtonText() As String
        Get
            Return _autoPushButtonText
        End Get
        Set(ByVal newAutoPushButtonText As String)
            _autoPushButtonText = newAutoPushButtonText
        End Set
    End Property
    Private _autoPushButtonText As String = ""

    ''' <summary>
    ''' The countdown timer starts only when this is above 1000, so shorter waits just fire the
    ''' click.
    ''' </summary>
    Public Property FdAutoPushButtonWaitMilliseconds() As Integer
        Get
            Return _autoPushButtonWaitMilliseconds
        End Get
        Set(ByVal newAutoPushButtonWaitMilliseconds As Integer)
            _autoPushButtonWaitMilliseconds = newAutoPushButtonWaitMilliseconds
        End Set
    End Property
    Private _autoPushButtonWaitMilliseconds As Integer = 10

    Public Property FdAutoPushButtonShowMessage() As Boolean
        Get
            Return _autoPushButtonShowMessage
        End Get
        Set(ByVal newAutoPushButtonShowMessage As Boolean)
            _autoPushButtonShowMessage = newAutoPushButtonShowMessage
        End Set
    End Property
    Private _autoPushButtonShowMessage As Boolean = False

    Private _originalTopMost As Boolean
    ''' <summary>
    ''' Button found by matching its text, clicked by the auto-push timer.
    ''' </summary>
    Private _autoPushButton As Button = Nothing
    ''' <summary>
    ''' Remaining time shown in the countdown, lowered by 1000 on each tick of the change-text
    ''' timer.
    ''' </summary>
    Private _autoChangeTextMilliseconds As Integer

    ''' <summary>
    ''' One-shot timer: it disables itself on its first tick and is started only at the end of Load.
    ''' </summary>
    Private WithEvents _timerControllo As New System.Windows.Forms.Timer
    Private WithEvents _timerAutoPushButton As New System.Windows.Forms.Timer
    Private WithEvents _timerAutoChangeText As New System.Windows.Forms.Timer

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        ' The Load handler runs inside MyBase.OnLoad, so it, including BringWindowToTop, still
        ' sees TopMost as True from the constructor.
        Me.TopMost = _originalTopMost
    End Sub

    Private Sub FdMessageBoxForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Dim screenHeight As Integer
        Dim screenWidth As Integer

        Dim button As MsgBox.Button

        ' Each handler added here is removed in the Closed handler.
        For Each button In FdConfiguration.Buttons
            AddHandler button.ButtonControl.Click, AddressOf FdButtonClick
        Next

        FdConstructGUI()

        Me.tltMain.SetToolTip(lblMessage, Shortcut.Traduci("Fai click sul messaggio per copiarlo nella clipboard"))

        ' Centres on the primary screen's working area first, so the form stays centred there if
        ' CenterToParent is skipped or fails.
        If Me.StartPosition <> FormStartPosition.Manual Then
            screenHeight = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height
            screenWidth = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width
            Me.Top = CInt(screenHeight / 2 - Me.Height / 2)
            Me.Left = CInt(screenWidth / 2 - Me.Width / 2)
            Try
                If Me.StartPosition = FormStartPosition.CenterParent Then
                    If Not Me.Owner Is Nothing Then
                        Me.CenterToParent()
                    End If
                End If
            Catch eee As Exception

                ' qui vanno gestite le eccezioni che possono venire generate da centerToParent
                ' sotto Vista, se il Form è modale con un owner che è un MDI form che non è
                ' nemmeno visibile nel Taskbar, centerToParent genera una eccezione;
                ' non viene generato errore sotto XP

            End Try
        End If

        Me.BackColor = MsgBox.FdBackColor
        Me.ForeColor = MsgBox.FdForeColor

        BringWindowToTop(Me.Handle)

        ' Focus and AcceptButton are deferred to this timer's first tick, after Load has finished.
        _timerControllo.Interval = 10
        _timerControllo.Enabled = True

    End Sub

    Private Sub FdMessageBoxForm_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Closed
        Dim button As MsgBox.Button

        ' Stops a pending auto-push or countdown so neither acts on the closed form.
        _timerAutoChangeText.Enabled = False
        _timerAutoPushButton.Enabled = False

        For Each button In FdConfiguration.Buttons
            RemoveHandler button.ButtonControl.Click, AddressOf FdButtonClick
        Next
    End Sub

    Private Sub FdConstructGUI()
        Dim pnlButtonsWidth As Integer
        Dim i As Integer
        Dim setAutoSizeFitting As Boolean = False

        pnlButtonsWidth = pnlButtons.Width

        ' Keeps a 4-pixel margin above and below the buttons, for example a 30-pixel button gives
        ' a 38-pixel panel.
        If FdConfiguration.ButtonSize.Height > pnlButtons.Height - 8 Then
            pnlButtons.Height = Me.FdConfiguration.ButtonSize.Height + 8
        End If

        Me.Text = FdConfiguration.Title
        pcbIcon.Image = Me.FdConfiguration.Image
        Me.SetMessage(_autoPushButtonWaitMilliseconds)
        lblMessage.TextAlign = Me.FdConfiguration.MessageAlign
        lblMessage.Font = Me.FdConfiguration.MessageFont

        ' Buttons are placed from the last to the first, each 4 pixels left of the previous one;
        ' with a 400-pixel panel and 75-pixel buttons, the last goes at Left 321, the one before
        ' at 242.
        For i = Me.FdConfiguration.Buttons.Count - 1 To 0 Step -1
            pnlButtons.Controls.Add(Me.FdConfiguration.Buttons(i).ButtonControl)
            FdConfiguration.Buttons(i).ButtonControl.Size = FdConfiguration.ButtonSize
            FdConfiguration.Buttons(i).ButtonControl.Top = pnlButtons.Height - 4 - FdConfiguration.Buttons(i).ButtonControl.Height
            FdConfiguration.Buttons(i).ButtonControl.Left = pnlButtonsWidth - 4 - FdConfiguration.Buttons(i).ButtonControl.Width
            FdConfiguration.Buttons(i).ButtonControl.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
            FdConfiguration.Buttons(i).ButtonControl.Font = FdConfiguration.ButtonFont
            ' TabIndex follows list order, so tabbing runs left to right.
            FdConfiguration.Buttons(i).ButtonControl.TabIndex = i
            pnlButtonsWidth = Me.FdConfiguration.Buttons(i).ButtonControl.Left
        Next

        ' When autosizing, the measured size is stored back into the configuration before being
        ' applied.
        If MsgBox.AutoSize Then
            FdConfiguration.DialogSize = MsgBox.SetAutosize(Me, lblMessage, lblMessage.Text)
        End If
        Me.Size = FdConfiguration.DialogSize

    End Sub

    ''' <summary>
    ''' Builds the label text from the configured message, adding the countdown notice only when it
    ''' is enabled and an auto-push text is set.
    ''' </summary>
    Private Sub SetMessage(ByVal autoPushButtonWaitMillisecondsRemaining As Integer)
        Dim message As String

        message = FdConfiguration.Message
        If _autoPushButtonShowMessage And _autoPushButtonText <> "" Then
            message = message & Shortcut.CrLfDoppio
            message = message & "Il pulsante" & Shortcut.TraApici(_autoPushButtonText, "'", "'", True) & "verrà premuto in automatico tra "
            ' Floating division, so 2500 shows as 2.5 and the default 10 as 0.01.
            message = message & autoPushButtonWaitMillisecondsRemaining / 1000 & " secondi"
        End If

        ' Longer messages keep their first 65000 characters, with a notice placed in front.
        If message.Length > 65000 Then
            lblMessage.Text = "Questo messaggio è stato troncato (supera i 65.000 caratteri)" & Shortcut.CrLfDoppio & message.Substring(0, 65000)
        Else
            lblMessage.Text = message
        End If

    End Sub

    Private Sub _timerControllo_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _timerControllo.Tick
        Dim i As Integer
        Dim control As Button

        ' Disabled at once so this setup runs only once.
        _timerControllo.Enabled = False

        For i = 0 To Me.FdConfiguration.Buttons.Count - 1
            If Me.FdConfiguration.Buttons(i).Default Then

                ' Runs only while a default button exists, so the auto-push is armed only when
                ' some button is marked Default.
                For Each control In Me.pnlButtons.Controls
                    If control.Name = Me.FdConfiguration.Buttons(i).ButtonControl.Name Then
                        control.Focus()
                        Me.AcceptButton = control
                    End If
                    If control.Text = Me._autoPushButtonText Then
                        _autoPushButton = control
                        _timerAutoPushButton.Interval = _autoPushButtonWaitMilliseconds
                        ' Example: 5000 ms arms a countdown of 5000, and the notice reads 4, 3, 2
                        ' and 1 seconds before the click at 5000 ms.
                        If Me._autoPushButtonWaitMilliseconds > 1000 Then
                            _timerAutoChangeText.Interval = 1000
                            _timerAutoChangeText.Enabled = True
                            _autoChangeTextMilliseconds = Me._autoPushButtonWaitMilliseconds
                        End If
                        _timerAutoPushButton.Enabled = True
                    End If
                Next
            End If
        Next
    End Sub

    Private Sub _timerAutoPushButton_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _timerAutoPushButton.Tick

        ' Both timers stop before the click so the countdown cannot rewrite the message
        ' afterwards.
        Me._timerAutoChangeText.Enabled = False
        Me._timerAutoPushButton.Enabled = False

        Try
            Me._autoPushButton.PerformClick()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub _timerAutoChangeText_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _timerAutoChangeText.Tick
        Me._timerAutoChangeText.Enabled = False
        ' Restarted after each update, so the one-second spacing counts from the end of the
        ' previous rewrite.
        _autoChangeTextMilliseconds -= 1000
        Me.SetMessage(Me._autoChangeTextMilliseconds)
        Me._timerAutoChangeText.Enabled = True
    End Sub

    Private Sub FdButtonClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim button As MsgBox.Button

        ' Stays None if the sender is not one of the configured buttons.
        Me.DialogResult = DialogResult.None
        For Each button In FdConfiguration.Buttons
            If sender Is button.ButtonControl Then
                Me.DialogResult = button.ButtonControl.DialogResult
                Exit For
            End If
        Next
        ' Close is called explicitly, so the form closes whether it was opened modally or not.
        Me.Close()
    End Sub

    Private Sub lblMessage_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lblMessage.DoubleClick
        ' Cancels the auto-push for good: the wait becomes 0 and, with the notice flag off,
        ' SetMessage(0) rebuilds the plain message.
        Me._timerAutoChangeText.Enabled = False
        Me._timerAutoPushButton.Enabled = False
        _autoPushButtonWaitMilliseconds = 0
        _autoPushButtonShowMessage = False
        Me.SetMessage(0)

        txtMessage.Text = lblMessage.Text
        lblMessage.Visible = False
        txtMessage.Visible = True

        If MsgBox.AutoSize Then
            FdConfiguration.DialogSize = MsgBox.SetAutosize(Me, txtMessage, txtMessage.Text)
        End If

        Me.Width = FdConfiguration.DialogSize.Width
        Me.Height = FdConfiguration.DialogSize.Height
        ' Extra width for the text box's vertical scroll bar.
        Me.Width += SystemInformation.VerticalScrollBarWidth
    End Sub

    Private Sub txtMessage_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles txtMessage.DoubleClick
        Me._timerAutoChangeText.Enabled = False
        Me._timerAutoPushButton.Enabled = False
        _autoPushButtonWaitMilliseconds = 0
        _autoPushButtonShowMessage = False

        ' The label already holds the plain message from the previous swap, so it is not rebuilt
        ' here.
        lblMessage.Visible = True
        txtMessage.Visible = False

        If MsgBox.AutoSize Then
            FdConfiguration.DialogSize = MsgBox.SetAutosize(Me, lblMessage, lblMessage.Text)
        End If

        Me.Width = FdConfiguration.DialogSize.Width
        Me.Height = FdConfiguration.DialogSize.Height

    End Sub

End Class
