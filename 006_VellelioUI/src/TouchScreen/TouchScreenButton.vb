' Draws a touch-screen button from three bitmaps (released, pressed and disabled) and turns each
' tap into a key event that carries a key type and a user value. Mouse down and mouse up set the
' pressed flag, and its setter repaints the control. OnPaint chooses the bitmap by checking
' enabled first, then pressed, and otherwise draws the released one, always centring the text on
' the released bitmap's size. Construction applies the shared default font and the paint styles
' and sizes the control to the released bitmap. The Load handler sizes it again, so bitmaps
' swapped in by a derived constructor decide the final size.
Imports System.ComponentModel
Namespace TouchScreen

    ''' <summary>
    ''' Classe base per la gestione dei pulsanti HMI
    ''' </summary>
    Partial Public Class TouchScreenButton
        Inherits UserControl

        Public Delegate Sub ClickEventHandler(ByVal sender As Object, ByVal e As TouchScreenKeyEventArgs)
        ''' <summary>
        ''' Hides the inherited Click, so subscribers receive the key type and user value in
        ''' TouchScreenKeyEventArgs instead of plain EventArgs.
        ''' </summary>
        Public Event Click As ClickEventHandler

        ' Gestione grafica
        Private Shared DEF_FNT As New Font("Verdana", 14.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, System.Byte))

        ''' <summary>
        ''' The defaults are the small bitmap set, which derived classes replace in their
        ''' constructors; setting an image neither resizes nor repaints the control.
        ''' </summary>
        Private _upImage As Bitmap = EmbeddedResources.SmallButtonUpImage
        <Browsable(True)> _
        Public Property UpImage() As Bitmap
            Get
                Return _upImage
            End Get
            Set(ByVal value As Bitmap)
                _upImage = value
            End Set
        End Property

        ''' <summary>
        ''' Protected, so only derived classes can change the pressed and disabled bitmaps.
        ''' </summary>
        Private _downImage As Bitmap = EmbeddedResources.SmallButtonDownImage
        <Browsable(True)> _
        Protected Property DownImage() As Bitmap
            Get
                Return _downImage
            End Get
            Set(ByVal value As Bitmap)
                _downImage = value
            End Set
        End Property

        Private _disabledImage As Bitmap = EmbeddedResources.SmallButtonDisabledImage
        <Browsable(True)> _
        Protected Property DisabledImage() As Bitmap
            Get
                Return _disabledImage
            End Get
            Set(ByVal value As Bitmap)
                _disabledImage = value
            End Set
        End Property

        <Browsable(True)> _
        Public Overloads Property Font() As Font
            Get
                Return MyBase.Font
            End Get
            Set(ByVal Value As Font)
                MyBase.Font = Value
                Me.Invalidate()
            End Set
        End Property

        <Browsable(True)> _
        Public Overloads Property Enabled() As Boolean
            Get
                Return MyBase.Enabled
            End Get
            Set(ByVal value As Boolean)
                MyBase.Enabled = value
                Me.Invalidate()
            End Set
        End Property

        <Browsable(True), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
        Public Overloads Property Text() As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal Value As String)
                MyBase.Text = Value
                ' _userValue starts as Nothing, which VB string comparison treats as equal to
                ' String.Empty, so the first text given to a user-defined key becomes its value;
                ' later text changes leave a non-empty value untouched.
                If (_keytype = Enums.TouchScreenKeyType.UserDefined) AndAlso (_userValue = String.Empty) Then _userValue = Value
                Me.Invalidate()
            End Set
        End Property

        'Parte utilizzata per la programmazione
        Private _pushed As Boolean = False
        ''' <summary>
        ''' Hidden from the designer because it is runtime state; the setter repaints, so each mouse
        ''' change shows immediately.
        ''' </summary>
        <Browsable(False)> _
        Public Overloads Property Pushed() As Boolean
            Get
                Return _pushed
            End Get
            Set(ByVal value As Boolean)
                _pushed = value
                Me.Invalidate()
            End Set
        End Property
        Private _toggleButton As Boolean = False
        ''' <summary>
        ''' When true, a press latches the button until the next press instead of releasing on mouse
        ''' up.
        ''' </summary>
        <Browsable(True)> _
        Public Overloads Property ToggleButton() As Boolean
            Get
                Return _toggleButton
            End Get
            Set(ByVal value As Boolean)
                _toggleButton = value
                Me.Invalidate()
            End Set
        End Property

        ' Tasto della tastiera virtuale associato al pulsante
        Private _keyType As Enums.TouchScreenKeyType = Enums.TouchScreenKeyType.UserDefined
        <Category("Behavior")> _
        Public Property KeyType() As Enums.TouchScreenKeyType
            Get
                Return Me._keyType
            End Get
            Set(ByVal value As Enums.TouchScreenKeyType)
                ' Only an actual change of type has an effect; choosing any type other than
                ' UserDefined empties the user value, so the event for such a key carries an empty
                ' value.
                If Me._keyType <> value Then
                    Me._keyType = value
                    If Me._keyType <> Enums.TouchScreenKeyType.UserDefined Then Me._userValue = String.Empty
                End If
            End Set
        End Property

        Private _userValue As String
        <Category("Behavior")> _
        Public Property UserValue() As String
            Get
                Return Me._userValue
            End Get
            Set(ByVal value As String)
                Me._userValue = value
            End Set
        End Property

        ''' <summary>
        ''' InitializeComponent must run before Initialize, which then overrides the font, styles,
        ''' size and background colour.
        ''' </summary>
        Public Sub New()
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Initialize()
        End Sub

#Region " Gestori eventi "

        Private Sub TouchScreenButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
            ' A toggle button flips its state on each press (false to true, then true to false on
            ' the next press), while a normal button is held down only between mouse down and
            ' mouse up.
            If Me.ToggleButton Then Me.Pushed = Not Me.Pushed Else Me.Pushed = True
        End Sub

        Private Sub TouchScreenButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
            If Not Me.ToggleButton Then Me.Pushed = False
        End Sub

        Private Sub TouchScreenButton_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
            ' Initialize already sized the control to the base's bitmaps during construction; this
            ' resize picks up any bitmap a derived constructor assigned afterwards.
            Me.Size = New Size(Me.UpImage.Width, Me.UpImage.Height)
        End Sub


        Private Sub TouchScreenButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
            RaiseEvent Click(Me, New TouchScreenKeyEventArgs(Me.KeyType, Me.UserValue))
        End Sub

        ''' <summary>
        ''' Raises the same key event, so a quick second tap that the base control reports as a
        ''' double click still counts as a key press.
        ''' </summary>
        Private Sub TouchScreenButton_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick
            RaiseEvent Click(Me, New TouchScreenKeyEventArgs(Me.KeyType, Me.UserValue))
        End Sub

#End Region ' Gestori eventi

        'Inizializza i parameri del Control Button
        Private Sub Initialize()
            ' Gestione grafica
            MyBase.Font = DEF_FNT

            ' The control paints itself entirely in OnPaint; SupportsTransparentBackColor must be
            ' set before the background colour is set to Transparent below.
            Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
            Me.SetStyle(ControlStyles.UserPaint, True)
            Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)

            ' Fails construction without released or pressed bitmaps, since sizing and painting
            ' depend on them.
            If (Me.UpImage Is Nothing) OrElse (Me.DownImage Is Nothing) Then
                Throw New Exception("Non sono state definite le immagini dei pulsanti")
            End If
            Me.Width = Me.UpImage.Width
            Me.Height = Me.UpImage.Height

            ' Gestione grafica
            MyBase.BackColor = Color.Transparent

        End Sub

        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)

            ' Preleva le dimensioni delle dimensioni del testo
            Dim sz As SizeF = e.Graphics.MeasureString(Me.Text, Me.Font)
            ' Calcola il deltax e il deltay che deve essere applicato per centrare il testo
            Dim deltaX As Integer = (Me.UpImage.Width - CType(sz.Width, Integer)) \ 2
            ' Example: a 100×60 released bitmap with 40×22 text gives deltaX 30 and deltaY 19; the
            ' text is then drawn at y 19 - CInt(1.54) = 17.
            Dim deltaY As Integer = (Me.UpImage.Height - CType(sz.Height, Integer)) \ 2

            ' Disegna il pulsante
            Using textBrush As New SolidBrush(Me.ForeColor)
            ' Enabled is checked first, so a disabled button shows the disabled bitmap even while
            ' it is pushed.
            If Not Me.Enabled Then
                e.Graphics.DrawImage(Me.DisabledImage, 0, 0, DisabledImage.Width, DisabledImage.Height)
                e.Graphics.DrawString(Me.Text, Me.Font, textBrush, CType(deltax, Single), CType(deltay - CType(sz.Height * 0.07, Integer), Single))
            ElseIf Me.Pushed Then
                e.Graphics.DrawImage(Me.DownImage, 0, 0, DownImage.Width, DownImage.Height)
                ' In stato premuto applica uno spostamento che rende meglio la pressione del pulsante
                e.Graphics.DrawString(Me.Text, Me.Font, textBrush, CType(deltax + 1, Single), CType(deltay - CType(sz.Height * 0.07, Integer) + 1, Single))
            Else
                e.Graphics.DrawImage(Me.UpImage, 0, 0, UpImage.Width, UpImage.Height)
                e.Graphics.DrawString(Me.Text, Me.Font, textBrush, CType(deltax, Single), CType(deltay - CType(sz.Height * 0.07, Integer), Single))
            End If
            End Using
        End Sub


    End Class

End Namespace
