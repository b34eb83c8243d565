' Shows custom modal message dialogs through Shared helpers. The public Information, Question,
' Warning, Error and Stop overloads fill in a translated default title and the Shared default
' fonts. They then call a private builder that picks an embedded image and fills a
' ButtonCollection with translated buttons, and the builder passes everything to PrivateMessageBox
' together with the Shared default button and dialog sizes. Every default lives in Shared fields,
' so a change applies to every later dialog in the process. With abort set, the Warning, Error and
' Stop paths end the process with exit code 99 once PrivateMessageBox returns.
Imports System.Windows.Forms
Imports System.Drawing
Imports Vellelio.FrameworkBase
Imports Vellelio.DBComparer

Partial Public Class MsgBox
    ''' <summary>
    ''' These Shared fields are read at call time by every overload, so assigning a property changes
    ''' all dialogs shown afterwards, from any form or thread, until it is assigned again.
    ''' </summary>
    Private Shared _defaultMessageFont As Font
    Private Shared _defaultButtonFont As Font
    Private Shared _defaultButtonSize As Size
    Private Shared _defaultDialogSize As Size
    Private Shared _defaultBackColor As Color
    Private Shared _defaultForeColor As Color
    Private Shared _topMost As Boolean
    Private Shared _autoSize As Boolean
    Private Shared _startLocation As Point
    Private Shared _startLocationResetOnClose As Boolean
    Private Shared _rightToLeft As RightToLeft
    Private Shared _textButtonOK As String
    Private Shared _textButtonNO As String
    Private Shared _textButtonYES As String
    Private Shared _textButtonABORT As String
    Private Shared _messageFlatStyle As FlatStyle
    Private Shared _autoPushButtonText As String
    Private Shared _autoPushButtonWaitMilliseconds As Integer
    Private Shared _autoPushButtonShowMessage As Boolean
    Private Shared _cfg As Configuration
    ''' <summary>
    ''' Falls back lazily: if the font is unset or was set to Nothing, the first read stores
    ''' SystemInformation.MenuFont and returns it, and later reads return that cached object until a
    ''' new value is assigned.
    ''' </summary>
    Public Shared Property DefaultMessageFont() As Font
        Get
            If MsgBox._defaultMessageFont Is Nothing Then
                MsgBox._defaultMessageFont = SystemInformation.MenuFont
            End If
            Return MsgBox._defaultMessageFont
        End Get
        Set(ByVal value As Font)
            MsgBox._defaultMessageFont = value
        End Set
    End Property
    ''' <summary>
    ''' Follows the same lazy rule as DefaultMessageFont and has its own independent cache, so the
    ''' two fonts can differ.
    ''' </summary>
    Public Shared Property DefaultButtonFont() As Font
        Get
            If MsgBox._defaultButtonFont Is Nothing Then
                MsgBox._defaultButtonFont = SystemInformation.MenuFont
            End If
            Return MsgBox._defaultButtonFont
        End Get
        Set(ByVal value As Font)
            MsgBox._defaultButtonFont = value
        End Set
    End Property
    ''' <summary>
    ''' If either dimension is 0, the whole size is replaced by the default Size of a freshly
    ''' created Button, which is disposed immediately. For example, assigning (0, 30) has no effect
    ''' on the next read, because both dimensions are replaced.
    ''' </summary>
    Public Shared Property DefaultButtonSize() As Size
        Get
            If MsgBox._defaultButtonSize.Height = 0 OrElse MsgBox._defaultButtonSize.Width = 0 Then
                Dim button As New System.Windows.Forms.Button()
                MsgBox._defaultButtonSize = button.Size
                button.Dispose()
                button = Nothing
            End If
            Return MsgBox._defaultButtonSize
        End Get
        Set(ByVal value As Size)
            MsgBox._defaultButtonSize = value
        End Set
    End Property
    ''' <summary>
    ''' Each dimension is defaulted separately. For example, after assigning (0, 300) the getter
    ''' returns 480 x 300, and an untouched value reads as 480 x 220.
    ''' </summary>
    Public Shared Property DefaultDialogSize() As Size
        Get
            If MsgBox._defaultDialogSize.Height = 0 Then
                MsgBox._defaultDialogSize.Height = 220
            End If
            If MsgBox._defaultDialogSize.Width = 0 Then
                MsgBox._defaultDialogSize.Width = 480
            End If
            Return MsgBox._defaultDialogSize
        End Get
        Set(ByVal value As Size)
            MsgBox._defaultDialogSize = value
        End Set
    End Property
    ''' <summary>
    ''' There is no fallback here, so an unset value reads as Color.Empty. The same holds for
    ''' FdForeColor.
    ''' </summary>
    Public Shared Property FdBackColor() As Color
        Get
            Return MsgBox._defaultBackColor
        End Get
        Set(ByVal value As Color)
            MsgBox._defaultBackColor = value
        End Set
    End Property
    Public Shared Property FdForeColor() As Color
        Get
            Return MsgBox._defaultForeColor
        End Get
        Set(ByVal value As Color)
            MsgBox._defaultForeColor = value
        End Set
    End Property
    Public Shared Property FdTopMost() As Boolean
        Get
            Return MsgBox._topMost
        End Get
        Set(ByVal value As Boolean)
            MsgBox._topMost = value
        End Set
    End Property
    Public Shared Property AutoSize() As Boolean
        Get
            Return MsgBox._autoSize
        End Get
        Set(ByVal value As Boolean)
            MsgBox._autoSize = value
        End Set
    End Property
    Public Shared Property StartLocation() As Point
        Get
            Return MsgBox._startLocation
        End Get
        Set(ByVal value As Point)
            MsgBox._startLocation = value
        End Set
    End Property
    Public Shared Property StartLocationResetOnClose() As Boolean
        Get
            Return MsgBox._startLocationResetOnClose
        End Get
        Set(ByVal value As Boolean)
            MsgBox._startLocationResetOnClose = value
        End Set
    End Property
    Public Shared Property RightToLeft() As RightToLeft
        Get
            Return MsgBox._rightToLeft
        End Get
        Set(ByVal value As RightToLeft)
            MsgBox._rightToLeft = value
        End Set
    End Property
    ''' <summary>
    ''' Each button text field is used twice: the raw value becomes the button's Name (the key
    ''' FindByName searches) and it is also the key passed to Language.Translate for the visible
    ''' caption.
    ''' </summary>
    Public Shared Property TextButtonOK() As String
        Get
            Return MsgBox._textButtonOK
        End Get
        Set(ByVal value As String)
            MsgBox._textButtonOK = value
        End Set
    End Property
    Public Shared Property TextButtonNO() As String
        Get
            Return MsgBox._textButtonNO
        End Get
        Set(ByVal value As String)
            MsgBox._textButtonNO = value
        End Set
    End Property
    Public Shared Property TextButtonYES() As String
        Get
            Return MsgBox._textButtonYES
        End Get
        Set(ByVal value As String)
            MsgBox._textButtonYES = value
        End Set
    End Property
    Public Shared Property TextButtonABORT() As String
        Get
            Return MsgBox._textButtonABORT
        End Get
        Set(ByVal value As String)
            MsgBox._textButtonABORT = value
        End Set
    End Property
    Public Shared Property MessageFlatStyle() As FlatStyle
        Get
            Return MsgBox._messageFlatStyle
        End Get
        Set(ByVal value As FlatStyle)
            MsgBox._messageFlatStyle = value
        End Set
    End Property
    Public Shared Property AutoPushButtonText() As String
        Get
            Return MsgBox._autoPushButtonText
        End Get
        Set(ByVal value As String)
            MsgBox._autoPushButtonText = value
        End Set
    End Property
    Public Shared Property AutoPushButtonWaitMilliseconds() As Integer
        Get
            Return MsgBox._autoPushButtonWaitMilliseconds
        End Get
        Set(ByVal value As Integer)
            MsgBox._autoPushButtonWaitMilliseconds = value
        End Set
    End Property
    Public Shared Property AutoPushButtonShowMessage() As Boolean
        Get
            Return MsgBox._autoPushButtonShowMessage
        End Get
        Set(ByVal value As Boolean)
            MsgBox._autoPushButtonShowMessage = value
        End Set
    End Property
    ''' <summary>
    ''' Builds a single OK button marked as default, pairs it with the Information image, and
    ''' returns whatever PrivateMessageBox returns.
    ''' </summary>
    Private Shared Function PrivateInformation(ByVal owner As IWin32Window, ByVal text As String, ByVal title As String, ByVal messageFont As Font, ByVal buttonFont As Font) As DialogResult
        Dim image As Image = EmbeddedResources.Information
        Dim buttons As New ButtonCollection()
        buttons.Add(MsgBox._textButtonOK, Language.Translate(MsgBox._textButtonOK, ""), DialogResult.OK, True)
        Return MsgBox.PrivateMessageBox(owner, text, title, buttons, image, messageFont, buttonFont, MsgBox.DefaultButtonSize, MsgBox.DefaultDialogSize)
    End Function
    ''' <summary>
    ''' The default title is two separately translated strings joined by a single space.
    ''' </summary>
    Public Shared Function Information(ByVal owner As IWin32Window, ByVal text As String) As DialogResult
        Return MsgBox.PrivateInformation(owner, text, Language.Translate("Informazione", "") & " " & Language.Translate("(Doppio click per catturare il messaggio)", ""), MsgBox.DefaultMessageFont, MsgBox.DefaultButtonFont)
    End Function
    Public Shared Function Information(ByVal owner As IWin32Window, ByVal text As String, ByVal title As String) As DialogResult
        Return MsgBox.PrivateInformation(owner, text, title, MsgBox.DefaultMessageFont, MsgBox.DefaultButtonFont)
    End Function
    ''' <summary>
    ''' Buttons are added in a fixed order: Yes, then No, then Abort when requested. The
    ''' defaultButton value marks exactly one of Yes or No as default, and Abort is never the
    ''' default.
    ''' </summary>
    Private Shared Function PrivateQuestion(ByVal owner As IWin32Window, ByVal text As String, ByVal title As String, ByVal defaultButton As QuestionBoxDefaultButton, ByVal messageFont As Font, ByVal buttonFont As Font, ByVal showAbort As Boolean) As DialogResult
        Dim image As Image = EmbeddedResources.Question
        Dim buttons As New ButtonCollection()
        If defaultButton = QuestionBoxDefaultButton.Yes Then
            buttons.Add(MsgBox._textButtonYES, Language.Translate(MsgBox._textButtonYES, ""), DialogResult.Yes, True)
        Else
            buttons.Add(MsgBox._textButtonYES, Language.Translate(MsgBox._textButtonYES, ""), DialogResult.Yes, False)
        End If
        If defaultButton = QuestionBoxDefaultButton.No Then
            buttons.Add(MsgBox._textButtonNO, Language.Translate(MsgBox._textButtonNO, ""), DialogResult.No, True)
        Else
            buttons.Add(MsgBox._textButtonNO, Language.Translate(MsgBox._textButtonNO, ""), DialogResult.No, False)
        End If
        If showAbort Then
            buttons.Add(MsgBox._textButtonABORT, Language.Translate(MsgBox._textButtonABORT, ""), DialogResult.Abort, False)
        End If
        Return MsgBox.PrivateMessageBox(owner, text, title, buttons, image, messageFont, buttonFont, MsgBox.DefaultButtonSize, MsgBox.DefaultDialogSize)
    End Function
    ''' <summary>
    ''' Every Question overload without a defaultButton argument passes QuestionBoxDefaultButton.No.
    ''' Those without showAbort pass False, so only Yes and No appear.
    ''' </summary>
    Public Shared Function Question(ByVal owner As IWin32Window, ByVal text As String) As DialogResult
        Return MsgBox.PrivateQuestion(owner, text, Language.Translate("Domanda", ""), QuestionBoxDefaultButton.No, MsgBox.DefaultMessageFont, MsgBox.DefaultButtonFont, False)
    End Function
    Public Shared Function Question(ByVal owner As IWin32Window, ByVal text As String, ByVal title As String) As DialogResult
        Return MsgBox.PrivateQuestion(owner, text, title, QuestionBoxDefaultButton.No, MsgBox.DefaultMessageFont, MsgBox.DefaultButtonFont, False)
    End Function
    Public Shared Function Question(ByVal owner As IWin32Window, ByVal text As String, ByVal defaultButton As QuestionBoxDefaultButton) As DialogResult
        Return MsgBox.PrivateQuestion(owner, text, Language.Translate("Domanda", ""), defaultButton, MsgBox.DefaultMessageFont, MsgBox.DefaultButtonFont, False)
    End Function
    Public Shared Function Question(ByVal owner As IWin32Window, ByVal text As String, ByVal defaultButton As QuestionBoxDefaultButton, ByVal showAbort As Boolean) As DialogResult
        Return MsgBox.PrivateQuestion(owner, text, Language.Translate("Domanda", ""), defaultButton, MsgBox.DefaultMessageFont, MsgBox.DefaultButtonFont, showAbort)
    End Function
    Public Shared Function Question(ByVal owner As IWin32Window, ByVal text As String, ByVal title As String, ByVal defaultButton As QuestionBoxDefaultButton) As DialogResult
        Return MsgBox.PrivateQuestion(owner, text, title, defaultButton, MsgBox.DefaultMessageFont, MsgBox.DefaultButtonFont, False)
    End Function
    Public Shared Function Question(ByVal owner As IWin32Window, ByVal text As String, ByVal title As String, ByVal defaultButton As QuestionBoxDefaultButton, ByVal showAbort As Boolean) As DialogResult
        Return MsgBox.PrivateQuestion(owner, text, title, defaultButton, MsgBox.DefaultMessageFont, MsgBox.DefaultButtonFont, showAbort)
    End Function
    ''' <summary>
    ''' Shows a single default OK button with the Warning image. When abort is True, the result of
    ''' the dialog is discarded and the process is terminated.
    ''' </summary>
    Private Shared Function PrivateWarning(ByVal owner As IWin32Window, ByVal text As String, ByVal title As String, ByVal messageFont As Font, ByVal buttonFont As Font, ByVal abort As Boolean) As DialogResult
        Dim image As Image = EmbeddedResources.Warning
        Dim buttons As New ButtonCollection()
        buttons.Add(MsgBox._textButtonOK, Language.Translate(MsgBox._textButtonOK, ""), DialogResult.OK, True)
        Dim result As DialogResult
        If abort Then
            MsgBox.PrivateMessageBox(owner, text, title, buttons, image, messageFont, buttonFont, MsgBox.DefaultButtonSize, MsgBox.DefaultDialogSize)
            ' Environment.Exit does not return, so the Return below runs only on the non-abort
            ' branch. Any Finally blocks and code in the caller after this call do not run on this
            ' path.
            Environment.Exit(99)
        Else
            result = MsgBox.PrivateMessageBox(owner, text, title, buttons, image, messageFont, buttonFont, MsgBox.DefaultButtonSize, MsgBox.DefaultDialogSize)
        End If
        Return result
    End Function
    ''' <summary>
    ''' abort defaults to False, so Warning returns control to the caller unless it is asked to
    ''' exit.
    ''' </summary>
    Public Shared Function Warning(ByVal owner As IWin32Window, ByVal text As String, Optional ByVal abort As Boolean = False) As DialogResult
        Return MsgBox.PrivateWarning(owner, text, Language.Translate("Avvertimento", ""), MsgBox.DefaultMessageFont, MsgBox.DefaultButtonFont, abort)
    End Function
    Public Shared Function Warning(ByVal owner As IWin32Window, ByVal text As String, ByVal title As String, Optional ByVal abort As Boolean = False) As DialogResult
        Return MsgBox.PrivateWarning(owner, text, title, MsgBox.DefaultMessageFont, MsgBox.DefaultButtonFont, abort)
    End Function
    ''' <summary>
    ''' Works like PrivateWarning but uses the Error image. It also exits with code 99 when abort is
    ''' True.
    ''' </summary>
    Private Shared Function PrivateError(ByVal owner As IWin32Window, ByVal text As String, ByVal title As String, ByVal messageFont As Font, ByVal buttonFont As Font, ByVal abort As Boolean) As DialogResult
        Dim image As Image = EmbeddedResources.[Error]
        Dim buttons As New ButtonCollection()
        buttons.Add(MsgBox._textButtonOK, Language.Translate(MsgBox._textButtonOK, ""), DialogResult.OK, True)
        Dim result As DialogResult
        If abort Then
            MsgBox.PrivateMessageBox(owner, text, title, buttons, image, messageFont, buttonFont, MsgBox.DefaultButtonSize, MsgBox.DefaultDialogSize)
            Environment.Exit(99)
        Else
            result = MsgBox.PrivateMessageBox(owner, text, title, buttons, image, messageFont, buttonFont, MsgBox.DefaultButtonSize, MsgBox.DefaultDialogSize)
        End If
        Return result
    End Function
    ''' <summary>
    ''' abort defaults to False here, as with Warning.
    ''' </summary>
    Public Shared Function [Error](ByVal owner As IWin32Window, ByVal text As String, Optional ByVal abort As Boolean = False) As DialogResult
        Return MsgBox.PrivateError(owner, text, Language.Translate("Errore", ""), MsgBox.DefaultMessageFont, MsgBox.DefaultButtonFont, abort)
    End Function
    Public Shared Function [Error](ByVal owner As IWin32Window, ByVal text As String, ByVal title As String, Optional ByVal abort As Boolean = False) As DialogResult
        Return MsgBox.PrivateError(owner, text, title, MsgBox.DefaultMessageFont, MsgBox.DefaultButtonFont, abort)
    End Function
    ''' <summary>
    ''' Works like PrivateWarning but uses the Hand image. It also exits with code 99 when abort is
    ''' True.
    ''' </summary>
    Private Shared Function PrivateStop(ByVal owner As IWin32Window, ByVal text As String, ByVal title As String, ByVal messageFont As Font, ByVal buttonFont As Font, ByVal abort As Boolean) As DialogResult
        Dim image As Image = EmbeddedResources.Hand
        Dim buttons As New ButtonCollection()
        buttons.Add(MsgBox._textButtonOK, Language.Translate(MsgBox._textButtonOK, ""), DialogResult.OK, True)
        Dim result As DialogResult
        If abort Then
            MsgBox.PrivateMessageBox(owner, text, title, buttons, image, messageFont, buttonFont, MsgBox.DefaultButtonSize, MsgBox.DefaultDialogSize)
            Environment.Exit(99)
        Else
            result = MsgBox.PrivateMessageBox(owner, text, title, buttons, image, messageFont, buttonFont, MsgBox.DefaultButtonSize, MsgBox.DefaultDialogSize)
        End If
        Return result
    End Function
    ''' <summary>
    ''' Unlike Warning and Error, abort defaults to True. A call such as Stop(owner, text) therefore
    ''' ends the process after the dialog; callers must pass False explicitly to keep running.
    ''' </summary>
    Public Shared Function [Stop](ByVal owner As IWin32Window, ByVal text As String, Optional ByVal abort As Boolean = True) As DialogResult
        Return MsgBox.PrivateStop(owner, text, Language.Translate("Stop", ""), MsgBox.DefaultMessageFont, MsgBox.DefaultButtonFont, abort)
    End Function
    Public Shared Function [Stop](ByVal owner As IWin32Window, ByVal text As String, ByVal title As String, Optional ByVal abort As Boolean = True) As DialogResult
        Return MsgBox.PrivateStop(owner, text, title, MsgBox.DefaultMessageFont, MsgBox.DefaultButtonFont, abort)
    End Function
    ''' <summary>
    ''' config must not be Nothing, and its Buttons collection is passed through unchanged.
    ''' Size.IsEmpty is True only when both dimensions are 0, so a partial size such as (0, 150) is
    ''' passed on as is rather than replaced.
    ''' </summary>
    Public Shared Function MessageBox(ByVal owner As IWin32Window, ByVal config As Configuration) As DialogResult
        ' Font and button size come from the configuration, which fills in its own defaults
        ' when unset. An unset dialog size takes the Shared DefaultDialogSize.
        Return MsgBox.PrivateMessageBox(owner, config.Message, config.Title, config.Buttons, config.Image, config.MessageFont, config.ButtonFont, config.ButtonSize, If(config.DialogSize.IsEmpty, MsgBox.DefaultDialogSize, config.DialogSize))
    End Function
    ''' <summary>
    ''' These layout values are Shared and are overwritten on every SetAutosize call, so they always
    ''' reflect the most recent form that was measured.
    ''' </summary>
    Private Shared _borderWidth As Integer
    Private Shared _titlebarHeight As Integer
    Private Shared _heightOffset As Integer
    Private Shared _widthOffset As Integer
    ''' <summary>
    ''' Computes a window size large enough to show text measured in the given control's font: the
    ''' measured text size plus the form's chrome and margins around txtMessage, capped at 1024 x
    ''' 768. It only returns the size; the caller must apply it.
    ''' </summary>
    Public Shared Function SetAutosize(ByVal messageBoxForm As Form, ByVal control As Control, ByVal text As String) As Size
        Dim elementSize As Size

        ' messageBoxForm must actually be an FdMessageBoxForm, because the code needs txtMessage;
        ' any other Form raises InvalidCastException here.
        Dim form As FdMessageBoxForm = CType(messageBoxForm, FdMessageBoxForm)

        ' Border width is half the difference between outer width and client width. For example, a
        ' Width of 496 with a ClientSize.Width of 480 gives 8. With a Height of 259 and a
        ' ClientSize.Height of 220, the title bar is 259 - 220 - 16 = 23.
        _borderWidth = (form.Width - form.ClientSize.Width) \ 2
        _titlebarHeight = form.Height - form.ClientSize.Height - 2 * _borderWidth
        ' these are pixels
        _heightOffset = form.Height - form.txtMessage.Height + _titlebarHeight + _borderWidth
        ' The horizontal offset adds back everything around the message box: the form width not
        ' taken by txtMessage, the left margin of txtMessage, and both side borders.
        _widthOffset = form.Width - form.txtMessage.Width + form.txtMessage.Left + _borderWidth * 2

        ' MeasureString without a layout width breaks lines only at newline characters, so a long
        ' single-line message is measured as one wide line and then hits the width cap.
        With control.CreateGraphics()
            Dim size As SizeF = .MeasureString(text, control.Font)
            ' The width is clamped. For example, a measured width of 900 with a _widthOffset of
            ' 200 gives 1100, which is above 1024, so the result is 1024. A measured width of 700
            ' gives 900, which is used as is.
            If CInt(size.Width) + _widthOffset > 1024 Then
                elementSize.Width = 1024
            Else
                elementSize.Width = CInt(size.Width) + _widthOffset
            End If

            ' The height is clamped to 768 in the same way, so very long messages must rely on
            ' scrolling in txtMessage rather than on a taller window.
            If CInt(size.Height) + _heightOffset > 768 Then
                elementSize.Height = 768
            Else
                elementSize.Height = CInt(size.Height) + _heightOffset

            End If
            ' The Graphics object from CreateGraphics is disposed explicitly, because the With
            ' block does not dispose it.
            .Dispose()
        End With

        Return elementSize
    End Function
    ''' <summary>
    ''' Selects which of Yes or No PrivateQuestion flags as the default button.
    ''' </summary>
    Public Enum QuestionBoxDefaultButton
        Yes
        No
    End Enum
    ''' <summary>
    ''' Pairs a WinForms Button, whose Text, Name and DialogResult are set at construction, with a
    ''' flag marking it as the dialog's default button.
    ''' </summary>
    Public Class Button
        Public _Button As System.Windows.Forms.Button
        ''' <summary>
        ''' Returns the same Button instance as ButtonControl; FindByName reads the Name through
        ''' this property.
        ''' </summary>
        Public ReadOnly Property a() As System.Windows.Forms.Button
            Get
                Return Me._Button
            End Get
        End Property
        Public ReadOnly Property ButtonControl() As System.Windows.Forms.Button
            Get
                Return Me._Button
            End Get
        End Property
        Private _default As Boolean = False
        Public ReadOnly Property [Default]() As Boolean
            Get
                Return Me._default
            End Get
        End Property
        ''' <summary>
        ''' This overload leaves the default flag False, so the button is never the default.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal text As String, ByVal result As DialogResult)
            Me._Button = New System.Windows.Forms.Button()
            Me._Button.Text = text
            Me._Button.Name = name
            Me._Button.DialogResult = result
            Me._default = False
        End Sub

        ''' <summary>
        ''' More than one button in a collection can be built with the default flag True; nothing
        ''' here enforces a single default.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal text As String, ByVal result As DialogResult, ByVal [default] As Boolean)
            Me._Button = New System.Windows.Forms.Button()
            Me._Button.Text = text
            Me._Button.Name = name
            Me._Button.DialogResult = result
            Me._default = [default]
        End Sub

    End Class

    ''' <summary>
    ''' A typed wrapper over ArrayList. It holds Button wrappers, and its insertion order is the
    ''' order in which the builders add buttons.
    ''' </summary>
    Public Class ButtonCollection
        Inherits ArrayList
        ''' <summary>
        ''' Returns the zero-based index of the new item, as ArrayList.Add does.
        ''' </summary>
        Public Function Add(ByVal value As Button) As Integer
            Return MyBase.Add(value)
        End Function 'Add
        Public Function Add(ByVal name As String, ByVal text As String, ByVal result As DialogResult) As Integer
            Return Me.Add(New Button(name, text, result))
        End Function
        Public Function Add(ByVal name As String, ByVal text As String, ByVal result As DialogResult, ByVal [default] As Boolean) As Integer
            Return Me.Add(New Button(name, text, result, [default]))
        End Function
        ''' <summary>
        ''' The getter casts each stored item to Button. An element inserted through an inherited
        ''' untyped ArrayList method that is not a Button raises InvalidCastException here.
        ''' </summary>
        Default Public Property Item(ByVal index As Integer) As Button
            Get
                Return CType(MyBase.Item(index), Button)
            End Get
            Set(ByVal Value As Button)
                MyBase.Item(index) = Value
            End Set
        End Property
        ''' <summary>
        ''' Scans the items in order and returns the first whose control Name equals buttonName. It
        ''' returns Nothing when there is no match or the collection is empty.
        ''' </summary>
        Public Function FindByName(ByVal buttonName As String) As Button
            Dim i As Integer
            For i = 0 To Me.Count - 1
                If Me.Item(i).a.Name = buttonName Then
                    Return Me.Item(i)
                End If
            Next i
            Return Nothing
        End Function
    End Class

    ''' <summary>
    ''' Carries everything a single custom dialog needs and is passed to MsgBox.MessageBox. Unset
    ''' fonts and button size fill themselves in on read, while DialogSize is left for the caller to
    ''' default.
    ''' </summary>
    Public Class Configuration
        Private _buttons As ButtonCollection
        Private _message As String
        Private _messageAlign As ContentAlignment
        Private _title As String
        Private _image As Image
        Private _messageFont As Font
        Private _buttonFont As Font
        Private _buttonSize As Size
        Private _dialogSize As Size
        ''' <summary>
        ''' Assigning Nothing stores an empty collection instead. The field itself starts as
        ''' Nothing, so a Configuration whose Buttons was never assigned returns Nothing.
        ''' </summary>
        Public Property Buttons() As ButtonCollection
            Get
                Return Me._buttons
            End Get
            Set(ByVal value As ButtonCollection)
                If value Is Nothing Then
                    Me._buttons = New ButtonCollection()
                Else
                    Me._buttons = value
                End If
            End Set
        End Property
        Public Property Message() As String
            Get
                Return Me._message
            End Get
            Set(ByVal Value As String)
                Me._message = Value
            End Set
        End Property
        Public Property MessageAlign() As ContentAlignment
            Get
                Return Me._messageAlign
            End Get
            Set(ByVal value As ContentAlignment)
                Me._messageAlign = value
            End Set
        End Property
        Public Property Title() As String
            Get
                Return Me._title
            End Get
            Set(ByVal Value As String)
                Me._title = Value
            End Set
        End Property
        Public Property Image() As Image
            Get
                Return Me._image
            End Get
            Set(ByVal Value As Image)
                Me._image = Value
            End Set
        End Property
        ''' <summary>
        ''' Falls back lazily: if the font is unset, the first read caches
        ''' SystemInformation.MenuFont in this instance only, independent of the Shared defaults in
        ''' MsgBox.
        ''' </summary>
        Public Property MessageFont() As Font
            Get
                If Me._messageFont Is Nothing Then
                    Me._messageFont = SystemInformation.MenuFont
                End If
                Return Me._messageFont
            End Get
            Set(ByVal Value As Font)
                Me._messageFont = Value
            End Set
        End Property
        Public Property ButtonFont() As Font
            Get
                If Me._buttonFont Is Nothing Then
                    Me._buttonFont = SystemInformation.MenuFont
                End If
                Return Me._buttonFont
            End Get
            Set(ByVal Value As Font)
                Me._buttonFont = Value
            End Set
        End Property
        ''' <summary>
        ''' Works like MsgBox.DefaultButtonSize: if either dimension is 0, both are replaced by a
        ''' new Button's default size, and the result is cached in this instance.
        ''' </summary>
        Public Property ButtonSize() As Size
            Get
                If Me._buttonSize.Height = 0 OrElse Me._buttonSize.Width = 0 Then
                    Dim button As New System.Windows.Forms.Button()
                    Me._buttonSize = button.Size
                    button.Dispose()
                    button = Nothing
                End If
                Return Me._buttonSize
            End Get
            Set(ByVal Value As Size)
                Me._buttonSize = Value
            End Set
        End Property
        ''' <summary>
        ''' There is no fallback here. MsgBox.MessageBox replaces an empty size, meaning both
        ''' dimensions are 0, with the Shared DefaultDialogSize.
        ''' </summary>
        Public Property DialogSize() As Size
            Get
                Return Me._dialogSize
            End Get
            Set(ByVal value As Size)
                Me._dialogSize = value
            End Set
        End Property
    End Class
End Class
