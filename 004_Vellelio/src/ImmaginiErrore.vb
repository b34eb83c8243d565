' Shows application message dialogs with embedded icons, translated button captions and shared
' defaults. EmbeddedResources loads each icon from the assembly on first request and keeps it in a
' shared field. The Information, Question, Warning, Error and Stop entry points fill a
' ButtonCollection, pick an icon and a title, and pass them with the shared default fonts and
' sizes to PrivateMessageBox. MessageBox does the same from a Configuration built by the caller.
' SetAutosize computes the dialog size a text needs from the form's frame measurements, which it
' keeps in shared fields.
Imports System.Drawing
Imports System.Reflection

''' <summary>
''' Gestione degli embedded resources (immagini).
''' </summary>
''' <remarks></remarks>
Friend Class EmbeddedResources

    Private Shared Assembly As Assembly = Assembly.GetExecutingAssembly
    ''' <summary>
    ''' The cached images are public and shared, so setting one to Nothing makes the next property
    ''' read load it again from the assembly.
    ''' </summary>
    Public Shared _error, _hand, _information, _question, _warning As Image

    Public Shared ReadOnly Property [Error]() As Image
        Get
            ' The image is loaded on first read and reused afterwards; Hand, Information, Question
            ' and Warning follow the same pattern with their own resource names.
            If _error Is Nothing Then
                _error = Image.FromStream(Assembly.GetManifestResourceStream("error.png"))
            End If
            Return _error
        End Get
    End Property

    Public Shared ReadOnly Property Hand() As Image
        Get
            If _hand Is Nothing Then
                _hand = Image.FromStream(Assembly.GetManifestResourceStream("hand.png"))
            End If
            Return _hand
        End Get
    End Property

    Public Shared ReadOnly Property Information() As Image
        Get
            If _information Is Nothing Then
                _information = Image.FromStream(Assembly.GetManifestResourceStream("information.png"))
            End If
            Return _information
        End Get
    End Property

    Public Shared ReadOnly Property Question() As Image
        Get
            If _question Is Nothing Then
                _question = Image.FromStream(Assembly.GetManifestResourceStream("question.png"))
            End If
            Return _question
        End Get
    End Property

    Public Shared ReadOnly Property Warning() As Image
        Get
            If _warning Is Nothing Then
                _warning = Image.FromStream(Assembly.GetManifestResourceStream("warning.png"))
            End If
            Return _warning
        End Get
    End Property

End Class

''' <summary>
''' Visualizza i messaggi applicativi (anche più avanzati rispetto alla MessageBox normale).
''' </summary>
''' <remarks></remarks>
Partial Public Class MsgBox_Fatto

    ''' <summary>
    ''' These shared defaults serve every dialog built through the helper methods; fonts stay
    ''' Nothing and sizes stay zero until their property is first read.
    ''' </summary>
    Private Shared _defaultMessageFont As Font
    Private Shared _defaultButtonFont As Font
    Private Shared _defaultButtonSize As Size
    Private Shared _defaultDialogSize As Size
    Private Shared _defaultBackColor As Color
    Private Shared _defaultForeColor As Color
    Private Shared _cfg As Configuration
    ''' <summary>
    ''' These frame measurements are written by each SetAutosize call and overwritten by the next
    ''' one.
    ''' </summary>
    Private Shared _borderWidth As Integer
    Private Shared _titlebarHeight As Integer
    Private Shared _heightOffset As Integer
    Private Shared _widthOffset As Integer

    Public Shared Property DefaultMessageFont() As Font
        Get
            ' The system menu font is taken on first read; assigning Nothing makes the next read
            ' fall back to it again.
            If _defaultMessageFont Is Nothing Then
                _defaultMessageFont = SystemInformation.MenuFont
            End If
            Return _defaultMessageFont
        End Get
        Set(ByVal value As Font)
            _defaultMessageFont = value
        End Set
    End Property

    Public Shared Property DefaultButtonFont() As Font
        Get
            If _defaultButtonFont Is Nothing Then
                _defaultButtonFont = SystemInformation.MenuFont
            End If
            Return _defaultButtonFont
        End Get
        Set(ByVal value As Font)
            _defaultButtonFont = value
        End Set
    End Property

    Public Shared Property DefaultButtonSize() As Size
        Get
            ' An Integer compared with Nothing is compared with 0, so a size with either dimension
            ' zero, including the initial (0,0), is replaced as a whole by the size of a freshly
            ' created Button, which is then disposed. For example, a stored (100,0) reads back as
            ' the Button default, not with width 100.
            If _defaultButtonSize.Height = Nothing OrElse _defaultButtonSize.Width = Nothing Then
                Dim tempButton As New System.Windows.Forms.Button
                _defaultButtonSize = tempButton.Size
                tempButton.Dispose()
                tempButton = Nothing
            End If
            Return _defaultButtonSize
        End Get
        Set(ByVal value As Size)
            _defaultButtonSize = value
        End Set
    End Property

    Public Shared Property DefaultDialogSize() As Size
        Get
            ' Each dimension is defaulted on its own: a stored (600,0) reads back as (600,220),
            ' and the initial (0,0) as (480,220).
            If _defaultDialogSize.Height = 0 Then _defaultDialogSize.Height = 220
            If _defaultDialogSize.Width = 0 Then _defaultDialogSize.Width = 480
            Return _defaultDialogSize
        End Get
        Set(ByVal value As Size)
            _defaultDialogSize = value
        End Set
    End Property

    Public Shared Property FdBackColor() As Color
        Get
            Return _defaultBackColor
        End Get
        Set(ByVal value As Color)
            _defaultBackColor = value
        End Set
    End Property

    Public Shared Property FdForeColor() As Color
        Get
            Return _defaultForeColor
        End Get
        Set(ByVal value As Color)
            _defaultForeColor = value
        End Set
    End Property

    ''' <summary>
    ''' These pass-through properties are backed by the shared fields declared further down, so one
    ''' value holds for the whole class rather than for a single dialog.
    ''' </summary>
    Public Shared Property FdTopMost() As Boolean
        Get
            Return _topMost
        End Get
        Set(ByVal value As Boolean)
            _topMost = value
        End Set
    End Property

    Public Shared Property AutoSize() As Boolean
        Get
            Return _autoSize
        End Get
        Set(ByVal value As Boolean)
            _autoSize = value
        End Set
    End Property

    Public Shared Property StartLocation() As Point
        Get
            Return _startLocation
        End Get
        Set(ByVal value As Point)
            _startLocation = value
        End Set
    End Property

    Public Shared Property StartLocationResetOnClose() As Boolean
        Get
            Return _startLocationResetOnClose
        End Get
        Set(ByVal value As Boolean)
            _startLocationResetOnClose = value
        End Set
    End Property

    Public Shared Property RightToLeft() As RightToLeft
        Get
            Return _rightToLeft
        End Get
        Set(ByVal value As RightToLeft)
            _rightToLeft = value
        End Set
    End Property

    ''' <summary>
    ''' The OK, NO, YES and ABORT texts are used twice by the helpers below: as the button Name and
    ''' as the key given to Language.Translate for the caption. FindByName therefore matches these
    ''' untranslated values.
    ''' </summary>
    Public Shared Property TextButtonOK() As String
        Get
            Return _textButtonOK
        End Get
        Set(ByVal value As String)
            _textButtonOK = value
        End Set
    End Property

    Public Shared Property TextButtonNO() As String
        Get
            Return _textButtonNO
        End Get
        Set(ByVal value As String)
            _textButtonNO = value
        End Set
    End Property

    Public Shared Property TextButtonYES() As String
        Get
            Return _textButtonYES
        End Get
        Set(ByVal value As String)
            _textButtonYES = value
        End Set
    End Property

    Public Shared Property TextButtonABORT() As String
        Get
            Return _textButtonABORT
        End Get
        Set(ByVal value As String)
            _textButtonABORT = value
        End Set
    End Property

    Public Shared Property MessageFlatStyle() As FlatStyle
        Get
            Return _messageFlatStyle
        End Get
        Set(ByVal value As FlatStyle)
            _messageFlatStyle = value
        End Set
    End Property

    Public Shared Property AutoPushButtonText As String
        Get
            Return _autoPushButtonText
        End Get
        Set(ByVal value As String)
            _autoPushButtonText = value
        End Set
    End Property

    Public Shared Property AutoPushButtonWaitMilliseconds As Integer
        Get
            Return _autoPushButtonWaitMilliseconds
        End Get
        Set(ByVal value As Integer)
            _autoPushButtonWaitMilliseconds = value
        End Set
    End Property

    Public Shared Property AutoPushButtonShowMessage As Boolean
        Get
            Return _autoPushButtonShowMessage
        End Get
        Set(ByVal value As Boolean)
            _autoPushButtonShowMessage = value
        End Set
    End Property

    ''' <summary>
    ''' Wraps a new WinForms button, already given its name, caption and DialogResult, with a flag
    ''' marking it as the dialog's default button; the flag is only stored here.
    ''' </summary>
    Public Class Button

        ''' <summary>
        ''' The public field and the b property expose the same control instance.
        ''' </summary>
        Public _Button As System.Windows.Forms.Button
        Private _default As Boolean = False
        ReadOnly Property b As System.Windows.Forms.Button
            Get
                Return _Button
            End Get
        End Property
        ReadOnly Property [Default] As Boolean
            Get
                Return _default
            End Get
        End Property

        ''' <summary>
        ''' Behaves like the four-argument constructor with default set to False.
        ''' </summary>
        Sub New(ByVal name As String, ByVal text As String, ByVal result As DialogResult)
            _Button = New System.Windows.Forms.Button
            _Button.Text = text
            _Button.Name = name
            _Button.DialogResult = result
            _default = False
        End Sub

        Sub New(ByVal name As String, ByVal text As String, ByVal result As DialogResult, ByVal [default] As Boolean)
            _Button = New System.Windows.Forms.Button
            _Button.Text = text
            _Button.Name = name
            _Button.DialogResult = result
            _default = [default]
        End Sub
    End Class

    ''' <summary>
    ''' Holds Button wrappers and adds typed Add overloads; the inherited untyped ArrayList members
    ''' still accept any object.
    ''' </summary>
    Public Class ButtonCollection
        Inherits ArrayList

        Overloads Function Add(ByVal value As Button) As Integer
            Return MyBase.Add(value)
        End Function

        Overloads Function Add(ByVal name As String, ByVal text As String, ByVal result As DialogResult) As Integer
            Return Add(New Button(name, text, result))
        End Function

        Overloads Function Add(ByVal name As String, ByVal text As String, ByVal result As DialogResult, ByVal [default] As Boolean) As Integer
            Return Add(New Button(name, text, result, [default]))
        End Function

        ''' <summary>
        ''' The getter casts with CType, so an element that is not a Button, added through an
        ''' inherited ArrayList member, makes it throw InvalidCastException.
        ''' </summary>
        Default Public Overloads Property Item(ByVal index As Integer) As Button
            Get
                Return CType(MyBase.Item(index), Button)
            End Get
            Set(ByVal value As Button)
                MyBase.Item(index) = value
            End Set
        End Property

        ''' <summary>
        ''' Scans linearly and returns the first button whose control Name equals buttonName, or
        ''' Nothing when none does or the collection is empty.
        ''' </summary>
        Public Function FindByName(ByVal buttonName As String) As Button
            For x As Integer = 0 To Count - 1
                If Me.Item(x).b.Name = buttonName Then Return Me.Item(x)
            Next
            Return Nothing
        End Function
    End Class

    ''' <summary>
    ''' Yes is 0 and No is 1; PrivateQuestion gives the default flag to the button matching this
    ''' value.
    ''' </summary>
    Enum QuestionBoxDefaultButton As Integer
        Yes
        No
    End Enum

    ''' <summary>
    ''' Classe che espone le caratteristiche di configurazione di 'FdMessageBoxForm'.
    ''' </summary>
    ''' <remarks></remarks>
    Public Class Configuration
        ''' <summary>
        ''' These per-dialog settings are read by MessageBox; unlike the shared defaults, they
        ''' belong to one instance.
        ''' </summary>
        Private _buttons As ButtonCollection
        Private _message, _title As String
        Private _messageAlign As ContentAlignment
        Private _image As Image
        Private _messageFont, _buttonFont As Font
        Private _buttonSize As Size
        Private _dialogSize As Size

        ''' <summary>
        ''' Buttons stays Nothing until assigned; assigning Nothing stores a new empty collection
        ''' instead.
        ''' </summary>
        Public Overloads Property Buttons() As ButtonCollection
            Get
                Return _buttons
            End Get
            Set(ByVal value As ButtonCollection)
                If value Is Nothing Then
                    _buttons = New ButtonCollection
                Else
                    _buttons = value
                End If
            End Set
        End Property

        Public Overloads Property Message As String
            Get
                Return _message
            End Get
            Set(ByVal value As String)
                _message = value
            End Set
        End Property

        Public Overloads Property MessageAlign As ContentAlignment
            Get
                Return _messageAlign
            End Get
            Set(ByVal value As ContentAlignment)
                _messageAlign = value
            End Set
        End Property

        Public Overloads Property Title As String
            Get
                Return _title
            End Get
            Set(ByVal value As String)
                _title = value
            End Set
        End Property

        Public Overloads Property Image As Image
            Get
                Return _image
            End Get
            Set(ByVal value As Image)
                _image = value
            End Set
        End Property

        Public Overloads Property MessageFont As Font
            Get
                ' Falls back to the system menu font on first read, like DefaultMessageFont.
                If _messageFont Is Nothing Then
                    _messageFont = SystemInformation.MenuFont
                End If
                Return _messageFont
            End Get
            Set(ByVal value As Font)
                _messageFont = value
            End Set
        End Property

        Public Overloads Property ButtonFont As Font
            Get
                If _buttonFont Is Nothing Then
                    _buttonFont = SystemInformation.MenuFont
                End If
                Return _buttonFont
            End Get
            Set(ByVal value As Font)
                _buttonFont = value
            End Set
        End Property

        Public Overloads Property ButtonSize As Size
            Get
                ' Follows the same rule as DefaultButtonSize: a zero width or height is replaced
                ' by a new Button's default size.
                If _buttonSize.Height = Nothing OrElse _buttonSize.Width = Nothing Then
                    Dim tempButton As New System.Windows.Forms.Button
                    _buttonSize = tempButton.Size
                    tempButton.Dispose()
                    tempButton = Nothing
                End If
                Return _buttonSize
            End Get
            Set(ByVal value As Size)
                _buttonSize = value
            End Set
        End Property

        ''' <summary>
        ''' Has no default of its own; MessageBox substitutes DefaultDialogSize only when both
        ''' dimensions are zero.
        ''' </summary>
        Public Property DialogSize() As Size
            Get
                Return _dialogSize
            End Get
            Set(ByVal value As Size)
                _dialogSize = value
            End Set

        End Property

    End Class

#Region "Info/Quest/Warn/Err/Stop Messagebox"
    ''' <summary>
    ''' These are the backing fields for the pass-through properties above, and each starts at its
    ''' type's default value.
    ''' </summary>
    Shared _topMost As Boolean
    Shared _autoSize As Boolean
    Shared _startLocation As Point
    Shared _startLocationResetOnClose As Boolean
    Shared _rightToLeft As RightToLeft
    Shared _textButtonOK, _textButtonNO, _textButtonYES, _textButtonABORT As String
    Shared _messageFlatStyle As FlatStyle
    Shared _autoPushButtonText As String
    Shared _autoPushButtonWaitMilliseconds As Integer
    Shared _autoPushButtonShowMessage As Boolean

    'Messagge Information
    Private Shared Function PrivateInformation(ByVal owner As IWin32Window, ByVal text As String, ByVal title As String, ByVal messageFont As Font, ByVal buttonFont As Font) As DialogResult
        ' Builds a single OK button marked as default, named by _textButtonOK and captioned with
        ' its translation.
        Dim icon As Image = EmbeddedResources.Information
        Dim buttons As New ButtonCollection
        buttons.Add(_textButtonOK, Language.Translate(_textButtonOK, ""), DialogResult.OK, True)
        Return PrivateMessageBox(owner, text, title, buttons, icon, messageFont, buttonFont, DefaultButtonSize, DefaultDialogSize)
    End Function

    Public Shared Function Information(ByVal owner As IWin32Window, ByVal text As String) As DialogResult
        ' The default title joins two translated strings with a space.
        Return PrivateInformation(owner, text, Language.Translate("Informazione", "") & " " & Language.Translate("(Doppio click per catturare il messaggio)", ""), DefaultMessageFont, DefaultButtonFont)
    End Function


    Public Shared Function Information(ByVal owner As IWin32Window, ByVal text As String, title As String) As DialogResult
        Return PrivateInformation(owner, text, title, DefaultMessageFont, DefaultButtonFont)
    End Function

    'Messagge Question.
    Private Shared Function PrivateQuestion(ByVal owner As IWin32Window, ByVal text As String, ByVal title As String, ByVal defaultButton As QuestionBoxDefaultButton, ByVal messageFont As Font, ByVal buttonFont As Font, ByVal showAbort As Boolean) As DialogResult
        Dim icon As Image = EmbeddedResources.Question
        Dim buttons As New ButtonCollection
        ' Yes is added before No, and only the one matching defaultButton gets the default flag.
        ' For example, QuestionBoxDefaultButton.No gives Yes (not default) followed by No
        ' (default).
        If defaultButton = QuestionBoxDefaultButton.Yes Then
            buttons.Add(_textButtonYES, Language.Translate(_textButtonYES, ""), DialogResult.Yes, True)
        Else
            buttons.Add(_textButtonYES, Language.Translate(_textButtonYES, ""), DialogResult.Yes)
        End If

        If defaultButton = QuestionBoxDefaultButton.No Then
            buttons.Add(_textButtonNO, Language.Translate(_textButtonNO, ""), DialogResult.No, True)
        Else
            buttons.Add(_textButtonNO, Language.Translate(_textButtonNO, ""), DialogResult.No)
        End If

        ' The optional Abort button comes third and is never the default.
        If showAbort Then
            buttons.Add(_textButtonABORT, Language.Translate(_textButtonABORT, ""), DialogResult.Abort)
        End If

        Return PrivateMessageBox(owner, text, title, buttons, icon, messageFont, buttonFont, DefaultButtonSize, DefaultDialogSize)
    End Function

    ''' <summary>
    ''' Question overloads without a defaultButton argument use No, and those without showAbort
    ''' leave Abort out.
    ''' </summary>
    Public Shared Function Question(ByVal owner As IWin32Window, ByVal text As String) As DialogResult
        Return PrivateQuestion(owner, text, Language.Translate("Domanda", ""), QuestionBoxDefaultButton.No, DefaultMessageFont, DefaultButtonFont, False)
    End Function

    Public Shared Function Question(ByVal owner As IWin32Window, ByVal text As String, title As String) As DialogResult
        Return PrivateQuestion(owner, text, title, QuestionBoxDefaultButton.No, DefaultMessageFont, DefaultButtonFont, False)
    End Function

    Public Shared Function Question(ByVal owner As IWin32Window, ByVal text As String, defaultButton As QuestionBoxDefaultButton) As DialogResult
        Return PrivateQuestion(owner, text, Language.Translate("Domanda", ""), defaultButton, DefaultMessageFont, DefaultButtonFont, False)
    End Function

    Public Shared Function Question(ByVal owner As IWin32Window, ByVal text As String, defaultButton As QuestionBoxDefaultButton, showAbort As Boolean) As DialogResult
        Return PrivateQuestion(owner, text, Language.Translate("Domanda", ""), defaultButton, DefaultMessageFont, DefaultButtonFont, showAbort)
    End Function

    Public Shared Function Question(ByVal owner As IWin32Window, ByVal text As String, ByVal title As String, defaultButton As QuestionBoxDefaultButton) As DialogResult
        Return PrivateQuestion(owner, text, title, defaultButton, DefaultMessageFont, DefaultButtonFont, False)
    End Function

    Public Shared Function Question(ByVal owner As IWin32Window, ByVal text As String, ByVal title As String, defaultButton As QuestionBoxDefaultButton, showAbort As Boolean) As DialogResult
        Return PrivateQuestion(owner, text, title, defaultButton, DefaultMessageFont, DefaultButtonFont, showAbort)
    End Function

    'Messagge Warning.
    Private Shared Function PrivateWarning(ByVal owner As IWin32Window, ByVal text As String, ByVal title As String, ByVal messageFont As Font, ByVal buttonFont As Font, ByVal abort As Boolean) As DialogResult
        Dim icon As Image = EmbeddedResources.Warning
        Dim buttons As New ButtonCollection
        buttons.Add(_textButtonOK, Language.Translate(_textButtonOK, ""), DialogResult.OK, True)
        ' With abort, the dialog is shown and its result ignored. Once the user closes it,
        ' Environment.Exit(99) ends the process with exit code 99, so no value reaches the caller
        ' on that path.
        If abort Then
            PrivateMessageBox(owner, text, title, buttons, icon, messageFont, buttonFont, DefaultButtonSize, DefaultDialogSize)
            Environment.Exit(99)
        Else
            Return PrivateMessageBox(owner, text, title, buttons, icon, messageFont, buttonFont, DefaultButtonSize, DefaultDialogSize)
        End If
    End Function

    ''' <summary>
    ''' abort defaults to False here, so Warning returns the dialog result unless told otherwise.
    ''' </summary>
    Public Shared Function Warning(ByVal owner As IWin32Window, ByVal text As String, Optional ByVal abort As Boolean = False) As DialogResult
        Return PrivateWarning(owner, text, Language.Translate("Avvertimento", ""), DefaultMessageFont, DefaultButtonFont, abort)
    End Function

    Public Shared Function Warning(ByVal owner As IWin32Window, ByVal text As String, ByVal title As String, Optional ByVal abort As Boolean = False) As DialogResult
        Return PrivateWarning(owner, text, title, DefaultMessageFont, DefaultButtonFont, abort)
    End Function

    'Messagge Error.
    Private Shared Function PrivateError(ByVal owner As IWin32Window, ByVal text As String, ByVal title As String, ByVal messageFont As Font, ByVal buttonFont As Font, ByVal abort As Boolean) As DialogResult
        Dim icon As Image = EmbeddedResources.Error
        Dim buttons As New ButtonCollection
        ' Uses the same single-OK layout as Warning and differs only in the error icon.
        buttons.Add(_textButtonOK, Language.Translate(_textButtonOK, ""), DialogResult.OK, True)

        ' Follows the same exit behaviour as PrivateWarning when abort is True.
        If abort Then
            PrivateMessageBox(owner, text, title, buttons, icon, messageFont, buttonFont, DefaultButtonSize, DefaultDialogSize)
            Environment.Exit(99)
        Else
            Return PrivateMessageBox(owner, text, title, buttons, icon, messageFont, buttonFont, DefaultButtonSize, DefaultDialogSize)
        End If
    End Function

    Public Shared Function [Error](ByVal owner As IWin32Window, ByVal text As String, Optional ByVal abort As Boolean = False) As DialogResult
        Return PrivateError(owner, text, Language.Translate("Errore", ""), DefaultMessageFont, DefaultButtonFont, abort)
    End Function

    Public Shared Function [Error](ByVal owner As IWin32Window, ByVal text As String, ByVal title As String, Optional ByVal abort As Boolean = False) As DialogResult
        Return PrivateError(owner, text, title, DefaultMessageFont, DefaultButtonFont, abort)
    End Function

    'Message Stop.
    Private Shared Function PrivateStop(ByVal owner As IWin32Window, ByVal text As String, ByVal title As String, ByVal messageFont As Font, ByVal buttonFont As Font, ByVal abort As Boolean) As DialogResult
        ' Uses the hand icon and is otherwise identical to PrivateError.
        Dim icon As Image = EmbeddedResources.Hand
        Dim buttons As New ButtonCollection
        buttons.Add(_textButtonOK, Language.Translate(_textButtonOK, ""), DialogResult.OK, True)
        If abort Then
            PrivateMessageBox(owner, text, title, buttons, icon, messageFont, buttonFont, DefaultButtonSize, DefaultDialogSize)
            Environment.Exit(99)
        Else
            Return PrivateMessageBox(owner, text, title, buttons, icon, messageFont, buttonFont, DefaultButtonSize, DefaultDialogSize)
        End If

    End Function

    ''' <summary>
    ''' Unlike Warning and Error, abort defaults to True here, so Stop(owner, text) ends the process
    ''' after the dialog closes.
    ''' </summary>
    Public Shared Function [Stop](ByVal owner As IWin32Window, ByVal text As String, Optional ByVal abort As Boolean = True) As DialogResult
        Return PrivateStop(owner, text, Language.Translate("Stop", ""), DefaultMessageFont, DefaultButtonFont, abort)
    End Function

    Public Shared Function [Stop](ByVal owner As IWin32Window, ByVal text As String, ByVal title As String, Optional ByVal abort As Boolean = True) As DialogResult
        Return PrivateStop(owner, text, title, DefaultMessageFont, DefaultButtonFont, abort)
    End Function

#End Region

    Public Shared Function MessageBox(ByVal owner As IWin32Window, ByVal config As Configuration) As DialogResult
        ' config must not be Nothing. Its lazy MessageFont, ButtonFont and ButtonSize getters
        ' supply defaults. A DialogSize with width and height both zero becomes DefaultDialogSize,
        ' while for example (500,0) is not empty and is passed as is.
        Return PrivateMessageBox(owner, config.Message, config.Title, config.Buttons, config.Image, config.MessageFont, config.ButtonFont, config.ButtonSize, If(config.DialogSize.IsEmpty, DefaultDialogSize, config.DialogSize))
    End Function

    Public Shared Function SetAutosize(ByVal messageBoxForm As Form, ByVal control As Control, ByVal text As String) As Size
        'Calcola l'altezza e la larghezza della forma necessaria per contenere VB.MessageBox

        Dim size As Size
        ' messageBoxForm must be an FdMessageBoxForm_Fatto, because the CType below throws
        ' InvalidCastException for any other form.
        Dim myMsgBoxForm As FdMessageBoxForm_Fatto

        ' convert to our FdMessageBoxForm instance
        myMsgBoxForm = CType(messageBoxForm, FdMessageBoxForm_Fatto)

        ' As an example, a form 496 wide with a client width of 480 gives a border of (496-480)\2
        ' = 8. A height of 259 with a client height of 220 then gives a title bar of 259-220-16 =
        ' 23. Integer division drops an odd pixel.
        _borderWidth = (myMsgBoxForm.Width - myMsgBoxForm.ClientSize.Width) \ 2
        _titlebarHeight = myMsgBoxForm.Height - myMsgBoxForm.ClientSize.Height - (2 * _borderWidth)
        ' Each offset is the form's size minus txtMessage's size plus frame parts; it is added to
        ' the measured text size below.
        _heightOffset = myMsgBoxForm.Height - myMsgBoxForm.txtMessage.Height +
            _titlebarHeight + _borderWidth
        _widthOffset = myMsgBoxForm.Width - myMsgBoxForm.txtMessage.Width +
            myMsgBoxForm.txtMessage.Left + (_borderWidth * 2)

        ' determine length of largest string in VB.MessageBox
        Dim g As Graphics = control.CreateGraphics

        ' Measures the whole text, line breaks included, with the font of the given control.
        Dim textSize As SizeF = g.MeasureString(text, control.Font)

        ' Width is capped at 1024 and height at 768. For example, a measured width of 700.4
        ' becomes 700 through CInt, and adding a widthOffset of 400 gives 1100, so the width
        ' returned is 1024.
        If CInt(textSize.Width) + _widthOffset > 1024 Then
            size.Width = 1024
        Else
            size.Width = CInt(textSize.Width) + _widthOffset
        End If

        If CInt(textSize.Height) + _heightOffset > 768 Then
            size.Height = 768
        Else
            size.Height = CInt(textSize.Height) + _heightOffset
        End If

        ' The Graphics obtained from CreateGraphics is disposed here, before the size is returned.
        g.Dispose()
        g = Nothing
        Return size
    End Function


End Class
