''' <summary>
''' Shows a configurable message dialog whose title, icon, message, fonts and buttons come from a
''' MsgBox_Fatto.Configuration. Load wires each configured button's click to FdButtonClick, lays out
''' the GUI, centres the form and starts a one-shot timer. That timer focuses the default button and
''' can arm an auto-push, whose seconds countdown a second timer redraws through SetMessage. A
''' button click copies that button's DialogResult and closes the form; Closed stops the timers and
''' detaches the click handlers. Double-clicking the message cancels any auto-push and swaps between
''' the label and a text box that allows copying.
''' </summary>
Friend Class FdMessageBoxForm_Fatto

#Region "PImportXX"

	''' <summary>
	''' Win32 call used once in Load to raise this window; its return value is ignored.
	''' </summary>
	Private Declare Function BringWindowToTop Lib "user32" ( _
			ByVal hwnd As IntPtr) As Long

#End Region
#Region "PVarXX"

	Private _configuration As New MsgBox_Fatto.Configuration
	''' <summary>
	''' Compared with each button's Text to pick the auto-push target; empty means no countdown line
	''' is added to the message.
	''' </summary>
	Private _autoPushButtonText As String = ""
	''' <summary>
	''' Used both as the push timer interval and as the starting countdown in milliseconds.
	''' </summary>
	Private _autoPushButtonWaitMilliseconds As Integer = 10
	Private _autoPushButtonShowMessage As Boolean = False

	Private _originalTopMost As Boolean

	Private _autoPushButton As System.Windows.Forms.Button = Nothing

	Private _autoChangeTextMilliseconds As Integer

#End Region

#Region "New"

	Public Sub New()
		' This call is required by the Windows Form Designer.
		InitializeComponent()

		' Add any initialization after the InitializeComponent() call.
		_originalTopMost = TopMost
		' Kept TopMost while MyBase.OnLoad raises Load, so BringWindowToTop runs with it set;
		' OnLoad then restores the saved value.
		TopMost = True
	End Sub

#End Region
#Region "PropriетXX"

	Public Property FdConfiguration() As MsgBox_Fatto.Configuration
		Get
			Return _configuration
		End Get
		Set(ByVal Value As MsgBox_Fatto.Configuration)
			_configuration = Value
		End Set
	End Property
	Public Property FdAutoPushButtonText() As String
		Get
			Return _autoPushButtonText
		End Get
		Set(ByVal Value As String)
			_autoPushButtonText = Value
		End Set
	End Property
	Public Property FdAutoPushButtonWaitMilliseconds() As Integer
		Get
			Return _autoPushButtonWaitMilliseconds
		End Get
		Set(ByVal Value As Integer)
			_autoPushButtonWaitMilliseconds = Value
		End Set
	End Property
	Public Property FdAutoPushButtonShowMessage() As Boolean
		Get
			Return _autoPushButtonShowMessage
		End Get
		Set(ByVal Value As Boolean)
			_autoPushButtonShowMessage = Value
		End Set
	End Property

#End Region
#Region "X Che Vivono Qua"

#Region "PDichiarazioneVariabiliXXX"

	''' <summary>
	''' Runs only once: its tick disables it before doing the focus and auto-push setup, which runs
	''' only after Load has returned.
	''' </summary>
	Private WithEvents _timerControllo As New System.Windows.Forms.Timer
	Private WithEvents _timerAutoPushButton As New System.Windows.Forms.Timer
	Private WithEvents _timerAutoChangeText As New System.Windows.Forms.Timer

#End Region
#Region "PSovrascritturaMetodoXXX"

	Protected Overrides Sub OnLoad(ByVal e As EventArgs)
		MyBase.OnLoad(e)

		TopMost = _originalTopMost
	End Sub

#End Region

#Region "Sistema Cose"

	Private Sub FdMessageBoxForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		For Each d As MsgBox_Fatto.Button In FdConfiguration.Buttons
			AddHandler d.b.Click, AddressOf FdButtonClick
		Next

		FdConstructGUI()

		tltMain.SetToolTip(lblMessage, Shortcut.Traduci("Fai click sul messaggio per copiarlo nella clipboard"))

		' The form is first centred on the primary screen's working area and then re-centred over
		' its owner when CenterParent is requested.
		If StartPosition <> Windows.Forms.FormStartPosition.Manual Then
			Dim wh As Integer = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height
			Dim ww As Integer = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width
			Top = wh / 2 - Height / 2
			Left = ww / 2 - Width / 2
			Try
				If StartPosition = Windows.Forms.FormStartPosition.CenterParent Then
					If Owner IsNot Nothing Then
						CenterToParent()
					End If
				End If
			Catch ex As Exception
			End Try
		End If

		BackColor = MsgBox_Fatto.FdBackColor
		ForeColor = MsgBox_Fatto.FdForeColor

		BringWindowToTop(Handle)

		_timerControllo.Interval = 10
		_timerControllo.Enabled = True
	End Sub

	Private Sub FdMessageBoxForm_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Closed
		_timerAutoChangeText.Enabled = False
		_timerAutoPushButton.Enabled = False

		' Pairs with the AddHandler calls in Load, so a later form given the same configuration
		' does not also run this form's handler.
		For Each sc As MsgBox_Fatto.Button In FdConfiguration.Buttons
			RemoveHandler sc.b.Click, AddressOf FdButtonClick
		Next
	End Sub

	Private Sub FdConstructGUI()
		Dim bLeft As Integer

		Dim autosize As Boolean = False

		bLeft = pnlButtons.Width
		' Grows the panel so a button fits with 4 pixels above and below it.
		If FdConfiguration.ButtonSize.Height > pnlButtons.Height - 8 Then pnlButtons.Height = FdConfiguration.ButtonSize.Height + 8
		Text = FdConfiguration.Title
		pcbIcon.Image = FdConfiguration.Image
		SetMessage(_autoPushButtonWaitMilliseconds)
		lblMessage.TextAlign = FdConfiguration.MessageAlign
		lblMessage.Font = FdConfiguration.MessageFont
		' Buttons are placed from last to first, each 4 pixels left of the one placed before it.
		' With a 300-wide panel and 75-wide buttons, the last goes at Left 221 and the next at
		' 142.
		For i As Integer = FdConfiguration.Buttons.Count - 1 To 0 Step -1
			pnlButtons.Controls.Add(FdConfiguration.Buttons(i).b)
			FdConfiguration.Buttons.Item(i).b.Size = FdConfiguration.ButtonSize
			FdConfiguration.Buttons.Item(i).b.Top = pnlButtons.Height - 4 - FdConfiguration.Buttons.Item(i).b.Height
			FdConfiguration.Buttons.Item(i).b.Left = bLeft - 4 - FdConfiguration.Buttons.Item(i).b.Width
			FdConfiguration.Buttons.Item(i).b.Anchor = AnchorStyles.Right Or AnchorStyles.Bottom
			FdConfiguration.Buttons.Item(i).b.Font = FdConfiguration.ButtonFont
			' Tab order still follows the list order, whatever the placement order.
			FdConfiguration.Buttons.Item(i).b.TabIndex = i
			bLeft = FdConfiguration.Buttons.Item(i).b.Left
		Next
		' With autosizing on, the dialog size is computed from the label text and stored back into
		' the configuration, and then applied below.
		If MsgBox_Fatto.AutoSize Then
			FdConfiguration.DialogSize = MsgBox_Fatto.SetAutosize(Me, lblMessage, lblMessage.Text)
		End If
		Size = FdConfiguration.DialogSize
	End Sub

	Private Sub SetMessage(ByVal autoPushButtonWaitMillisecondsRemaining As Integer)
		Dim sTemp As String
		sTemp = FdConfiguration.Message
		If _autoPushButtonShowMessage And _autoPushButtonText <> "" Then
			sTemp &= Shortcut.CrLfDoppio
			' The seconds use integer division, so 5000 ms shows 5 and 1500 ms shows 1.
			sTemp &= "Il pulsante" & Shortcut.TraApici(_autoPushButtonText, "'", "'", True) & "verrà premuto in automatico tra "
			sTemp &= CStr(autoPushButtonWaitMillisecondsRemaining \ 1000) & " secondi"
		End If
		' Longer text is cut to its first 65000 characters and a notice line is put before it.
		If sTemp.Length > 65000 Then
			lblMessage.Text = "Questo messaggio è stato troncato (supera i 65.000 caratteri)" & Shortcut.CrLfDoppio & sTemp.Substring(0, 65000)
		Else
			lblMessage.Text = sTemp
		End If
	End Sub

#End Region

#Region "EventHandler"

	Private Sub _timerControllo_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _timerControllo.Tick
		_timerControllo.Enabled = False
		For i As Integer = 0 To FdConfiguration.Buttons.Count - 1
			' The auto-push target is looked up only while scanning the panel for a button flagged
			' Default.
			If FdConfiguration.Buttons.Item(i).Default Then
				For Each b As Button In pnlButtons.Controls
					If b.Name = FdConfiguration.Buttons.Item(i).b.Name Then
						b.Focus()
						AcceptButton = b
					End If
					If b.Text = _autoPushButtonText Then
						_autoPushButton = b
						_timerAutoPushButton.Interval = _autoPushButtonWaitMilliseconds
						' The per-second redraw is started only for waits longer than one second.
						' A 5000 ms wait shows 5 at first, then 4, 3, 2 and 1 before the push
						' fires at 5000 ms.
						If _autoPushButtonWaitMilliseconds > 1000 Then
							_timerAutoChangeText.Interval = 1000
							_timerAutoChangeText.Enabled = True
							_autoChangeTextMilliseconds = _autoPushButtonWaitMilliseconds
						End If
						_timerAutoPushButton.Enabled = True
					End If
				Next
			End If
		Next
	End Sub

	Private Sub _timerAutoPushButton_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _timerAutoPushButton.Tick
		' Both timers stop before the click, so the push happens at most once.
		_timerAutoChangeText.Enabled = False
		_timerAutoPushButton.Enabled = False
		Try
			_autoPushButton.PerformClick()
		Catch ex As Exception
		End Try
	End Sub

	Private Sub _timerAutoChangeText_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _timerAutoChangeText.Tick
		' The timer is paused while the text is rebuilt and restarted afterwards.
		_timerAutoChangeText.Enabled = False
		_autoChangeTextMilliseconds -= 1000
		SetMessage(_autoChangeTextMilliseconds)
		_timerAutoChangeText.Enabled = True
	End Sub

	Private Sub FdButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)
		' Stays None if the sender is not one of the configured buttons; the form closes either
		' way.
		DialogResult = Windows.Forms.DialogResult.None
		For Each scelta As MsgBox_Fatto.Button In FdConfiguration.Buttons
			If sender Is scelta.b Then
				DialogResult = scelta.b.DialogResult
				Exit For
			End If
		Next
		Close()
	End Sub

	Private Sub lblMessage_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMessage.DoubleClick

		_timerAutoChangeText.Enabled = False
		_timerAutoPushButton.Enabled = False

		' A double-click cancels the auto-push for this dialog, and its countdown line leaves the
		' label before the text is copied.
		_autoPushButtonWaitMilliseconds = 0
		_autoPushButtonShowMessage = False
		SetMessage(0)
		txtMessage.Text = lblMessage.Text
		lblMessage.Visible = False
		txtMessage.Visible = True
		If MsgBox_Fatto.AutoSize Then
			FdConfiguration.DialogSize = MsgBox_Fatto.SetAutosize(Me, txtMessage, txtMessage.Text)
		End If
		' The text box needs room for its vertical scroll bar, so the width is widened by that
		' bar's width.
		Me.Width = FdConfiguration.DialogSize.Width
		Me.Height = FdConfiguration.DialogSize.Height
		Me.Width = Me.Width + System.Windows.Forms.SystemInformation.VerticalScrollBarWidth
	End Sub

	Private Sub txtMessage_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMessage.DoubleClick

		_timerAutoChangeText.Enabled = False
		_timerAutoPushButton.Enabled = False

		_autoPushButtonWaitMilliseconds = 0
		_autoPushButtonShowMessage = False
		' The label already holds the text without the countdown line, so the message is not
		' rebuilt here.
		lblMessage.Visible = True
		txtMessage.Visible = False
		If MsgBox_Fatto.AutoSize Then
			FdConfiguration.DialogSize = MsgBox_Fatto.SetAutosize(Me, lblMessage, lblMessage.Text)
		End If
		Me.Width = FdConfiguration.DialogSize.Width
		Me.Height = FdConfiguration.DialogSize.Height
	End Sub

#End Region

#End Region

End Class
