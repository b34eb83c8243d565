' Wraps a private log form behind component properties so text can be written to an output window,
' including from other threads, and then shown modally. Every property and method reaches the form
' or its text box through a private get/set pair. When the caller is not on the thread that owns
' the form, the pair runs through Invoke with one of the delegates declared at the end; otherwise
' it is called directly. The form is created with the component, reused for each FdShowDialog call
' and disposed with the component.
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Imports Vellelio.ComponentModel


Namespace UI

    <ToolboxBitmap(GetType(Vellelio.UI.FdLogDialog))> _
    Public Class FdLogDialog
        Inherits Component

#Region " Component Designer generated code "

        Public Sub New(ByVal Container As System.ComponentModel.IContainer)
            MyClass.New()

            'Required for Windows.Forms Class Composition Designer support
            Container.Add(Me)
        End Sub

        ''' <summary>
        ''' The title is set after InitializeComponent, so a new instance shows the same text that
        ''' DefaultValue declares for FdTitle.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            'This call is required by the Component Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call

            FdTitle = _FdTitleDefault
        End Sub

        'Component overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                    ' A form shown with ShowDialog is only hidden when closed, not disposed, so
                    ' the single form instance is disposed here together with the component.
                    If _FdForm IsNot Nothing Then _FdForm.Dispose()
                    _FdForm = Nothing
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Component Designer
        Private components As System.ComponentModel.IContainer

        'NOTE: The following procedure is required by the Component Designer
        'It can be modified using the Component Designer.  Do not modify it
        'using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            components = New System.ComponentModel.Container()
        End Sub

#End Region

        ''' <summary>
        ''' Created when the field is initialised, so every property has a form to read from or
        ''' write to as soon as the constructor runs.
        ''' </summary>
        Private _FdForm As New FdLogForm
        Private Const _FdTitleDefault As String = "Output ..."

        <Browsable(False)> _
        Public ReadOnly Property FdIsOutputTextEmpty() As Boolean
            Get
                ' Goes through FdText, so this check is marshalled to the form's thread like any
                ' other read.
                Return (FdText = String.Empty)
            End Get
        End Property
        <Description("Titolo output dialog.")> _
        <DefaultValue(_FdTitleDefault)> _
        <FdCategoryAttribute()> _
        Public Property FdTitle() As String
            Get
                If _FdForm.InvokeRequired Then
                    ' Invoke returns Object, so each getter converts the result back to its own
                    ' type: ToString here, Convert.ToBoolean for FdReadOnly and CType for FdFont.
                    Return _FdForm.Invoke(New FdGetTitleInvoker(AddressOf FdGetTitle)).ToString
                Else
                    Return FdGetTitle()
                End If
            End Get
            Set(ByVal value As String)
                If _FdForm.InvokeRequired Then
                    _FdForm.Invoke(New FdSetTitleInvoker(AddressOf FdSetTitle), value)
                Else
                    FdSetTitle(value)
                End If
            End Set
        End Property
        Private Function FdGetTitle() As String
            Return _FdForm.Text
        End Function
        Private Sub FdSetTitle(ByVal title As String)
            _FdForm.Text = title
        End Sub
        <Description("Testo output dialog.")> _
        <DefaultValue("")> _
        <FdCategoryAttribute()> _
        Public Property FdText() As String
            Get
                If _FdForm.InvokeRequired Then
                    Return _FdForm.Invoke(New FdGetTextInvoker(AddressOf FdGetText)).ToString
                Else
                    Return FdGetText()
                End If
            End Get
            Set(ByVal value As String)
                If _FdForm.InvokeRequired Then
                    _FdForm.Invoke(New FdSetTextInvoker(AddressOf FdSetText), value)
                Else
                    FdSetText(value)
                End If
            End Set
        End Property
        Private Function FdGetText() As String
            Return _FdForm.txtOutput.Text
        End Function
        Private Sub FdSetText(ByVal text As String)
            _FdForm.txtOutput.Text = text
        End Sub
        <Description("Editazione testo output dialog.")> _
        <DefaultValue(True)> _
        <FdCategoryAttribute()> _
        Public Property FdReadOnly() As Boolean
            Get
                If _FdForm.InvokeRequired Then
                    Return System.Convert.ToBoolean(_FdForm.Invoke(New FdGetReadOnlyInvoker(AddressOf FdGetReadOnly)))
                Else
                    Return FdGetReadOnly()
                End If
            End Get
            Set(ByVal value As Boolean)
                If _FdForm.InvokeRequired Then
                    _FdForm.Invoke(New FdSetReadOnlyInvoker(AddressOf FdSetReadOnly), value)
                Else
                    FdSetReadOnly(value)
                End If
            End Set
        End Property
        Private Function FdGetReadOnly() As Boolean
            Return _FdForm.txtOutput.ReadOnly
        End Function
        Private Sub FdSetReadOnly(ByVal value As Boolean)
            _FdForm.txtOutput.ReadOnly = value
        End Sub
        Private Function ShouldSerializeFdFont() As Boolean
            ' Font has no constant default, so this designer hook is used instead of a
            ' DefaultValue attribute. It compares the font's string form with Control.DefaultFont
            ' and serializes FdFont only when the two differ.
            Return _FdForm.txtOutput.Font.ToString() <> Control.DefaultFont.ToString
        End Function
        <Description("Font testo output dialog.")> _
        <FdCategoryAttribute()> _
        Public Property FdFont() As Font
            Get
                If _FdForm.InvokeRequired Then
                    Return CType(_FdForm.Invoke(New FdGetFontInvoker(AddressOf FdGetFont)), Font)
                Else
                    Return FdGetFont()
                End If
            End Get
            Set(ByVal value As Font)
                If _FdForm.InvokeRequired Then
                    _FdForm.Invoke(New FdSetFontInvoker(AddressOf FdSetFont), value)
                Else
                    FdSetFont(value)
                End If
            End Set
        End Property
        Private Function FdGetFont() As Font
            Return _FdForm.txtOutput.Font
        End Function
        Private Sub FdSetFont(ByVal value As Font)
            _FdForm.txtOutput.Font = value
        End Sub

        Public Sub FdReset()
            If _FdForm.InvokeRequired Then
                ' ResetText on the text box is wrapped in a MethodInvoker so it runs on the form's
                ' thread, like the setters.
                _FdForm.Invoke(New MethodInvoker(AddressOf _FdForm.txtOutput.ResetText))
            Else
                _FdForm.txtOutput.ResetText()
            End If
        End Sub
        ''' <summary>
        ''' Reads the text and writes it back in one marshalled call, and rewrites the
        ''' whole text each time. Adding "x" to "a" &amp; CrLf gives "a" &amp; CrLf &amp; "x" &amp;
        ''' CrLf.
        ''' </summary>
        Public Sub FdAddLine(ByVal text As String)
            If _FdForm.InvokeRequired Then
                _FdForm.Invoke(New FdSetTextInvoker(AddressOf FdAppendLine), text)
            Else
                FdAppendLine(text)
            End If
        End Sub
        ''' <summary>
        ''' InvokeRequired stays False until the form's handle exists. Before the dialog is first
        ''' shown, callers on any thread therefore run FdAppendLine directly. The lock stops their
        ''' read-append-write of Text from interleaving and losing a line.
        ''' </summary>
        Private ReadOnly _FdAddLineLock As New Object
        Private Sub FdAppendLine(ByVal text As String)
            SyncLock _FdAddLineLock
                _FdForm.txtOutput.Text = _FdForm.txtOutput.Text & text & ControlChars.CrLf
            End SyncLock
        End Sub
        Public Sub FdAddSeparator()
            ' The default separator is 50 dashes long.
            FdAddSeparator(50)
        End Sub
        Public Sub FdAddSeparator(ByVal separatorChars As Integer)
            ' StrDup builds the dash line; for example, 3 gives "---", which is added as its own
            ' line. A count of 0 adds an empty line, and a negative count makes StrDup throw.
            FdAddLine(StrDup(separatorChars, "-"c))
        End Sub

        ''' <summary>
        ''' With Nothing as owner, ShowDialog uses the active window as owner. The call blocks until
        ''' the form is closed and leaves the form alive for the next call.
        ''' </summary>
        Public Sub FdShowDialog()
            ' NOTE : From Std Dialog Help (Multithreaded Apartment)
            ' When an STA component returns from calling ShowDialog
            ' you can use the information returned by methods or properties
            ' of the component, but you cannot manipulate the properties
            ' of the controls on the form. Doing so causes runtime calls to
            ' GetWindowsHandle and VirtualProtect that lead to problems with
            ' threading.
            _FdForm.ShowDialog(Nothing)
        End Sub
        Public Sub FdShowDialog(ByVal owner As IWin32Window)
            _FdForm.ShowDialog(owner)
        End Sub

#Region " Thread-Safe "

        ''' <summary>
        ''' One delegate is declared for each getter or setter signature. FdSetTextInvoker is also
        ''' used for FdAppendLine because their signatures match.
        ''' </summary>
        Private Delegate Function FdGetFontInvoker() As Font
        Private Delegate Function FdGetReadOnlyInvoker() As Boolean
        Private Delegate Function FdGetTextInvoker() As String
        Private Delegate Function FdGetTitleInvoker() As String
        Private Delegate Sub FdSetFontInvoker(ByVal value As Font)
        Private Delegate Sub FdSetReadOnlyInvoker(ByVal value As Boolean)
        Private Delegate Sub FdSetTextInvoker(ByVal text As String)
        Private Delegate Sub FdSetTitleInvoker(ByVal text As String)

#End Region

    End Class

End Namespace
