' Property bag that captures the visual settings of a Windows Forms control, such as style, text,
' images, info text, font and colors, and round-trips them through XML. Serialize copies every
' control property whose name matches a public property here and serializes the bag. DeSerialize
' does the reverse, pushing each non-Nothing value back onto same-named control properties.
' Images, the info font and the info colors are held in XML-friendly forms (byte arrays,
' FontFormat, RGBFormat), and the XmlIgnore properties convert to and from those forms on access.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Xml.Serialization
Imports Vellelio.Commerce.Videate.Common.Structs
Imports Vellelio.Commerce.Videate.Common.Enums
Imports System.Reflection
Imports Vellelio.Util

Namespace Serialization

    Public Class ClassProperties
        Inherits BaseProperties


        Private _style As ObjectStyle
        Private _changeBackColorOnMouseOver As Boolean

        Private _tooltipText As String
        Private _text As String
        Private _textAlign As ContentAlignment

        ''' <summary>
        ''' Decoded copy of _imageArray, built lazily by the Image getter and discarded by the Image
        ''' setter.
        ''' </summary>
        Private _image As Image
        Private _imageArray As Byte()
        Private _imageAlign As ContentAlignment

        ''' <summary>
        ''' Serializable description of the info font; InfoFont builds Font objects from it and
        ''' writes Font values into it.
        ''' </summary>
        Private _infoFontStruct As FontFormat

        ''' <summary>
        ''' Lazily decoded copy of _infoImageArray, filled by the InfoImage getter.
        ''' </summary>
        Private _infoImage As Image
        Private _infoImageArray As Byte()
        Private _infoImageAlign As ContentAlignment

        Private _size As Size
        Private _infoText As String

        Private _infoTextAlign As ContentAlignment
        ''' <summary>
        ''' Serializable ARGB channels for the info colors; InfoBackColor and InfoForeColor
        ''' translate Color values to and from these.
        ''' </summary>
        Private _infoBackColorRGB As RGBFormat
        Private _infoForeColorRGB As RGBFormat

        Private _isCloseButton As Boolean

#Region "Properties"

        Public Property Style() As ObjectStyle
            Get
                Return _style
            End Get
            Set(ByVal Value As ObjectStyle)
                _style = Value
            End Set
        End Property

        Public Property ChangeBackColorOnMouseOver() As Boolean
            Get
                Return _changeBackColorOnMouseOver
            End Get
            Set(ByVal Value As Boolean)
                _changeBackColorOnMouseOver = Value
            End Set
        End Property

        Public Property TooltipText() As String
            Get
                Return _tooltipText
            End Get
            Set(ByVal Value As String)
                _tooltipText = Value
            End Set
        End Property

        Public Property Text() As String
            Get
                Return _text
            End Get
            Set(ByVal Value As String)
                _text = Value
            End Set
        End Property

        Public Property TextAlign() As ContentAlignment
            Get
                Return _textAlign
            End Get
            Set(ByVal Value As ContentAlignment)
                _textAlign = Value
            End Set
        End Property

        ''' <summary>
        ''' Not written to XML; the image persists through ImageArray. The setter stores the
        ''' encoded bytes and drops the cached image, and the getter decodes them on first read and caches the result.
        ''' </summary>
        <XmlIgnore()> _
        Public Property Image() As Image
            Get
                If _imageArray Is Nothing Then
                    Return Nothing
                Else
                    If _image Is Nothing Then _image = FdImage.FromByteArray(_imageArray)
                    Return _image
                End If
            End Get
            Set(ByVal Value As Image)
                _imageArray = FdImage.ToByteArray(Value)
                _image = Nothing
            End Set
        End Property

        ''' <summary>
        ''' Persisted form of Image; in a freshly deserialized bag the Image getter decodes from
        ''' these bytes on first read.
        ''' </summary>
        Public Property ImageArray() As Byte()
            Get
                Return _imageArray
            End Get
            Set(ByVal Value As Byte())
                _imageArray = Value
            End Set
        End Property


        Public Property ImageAlign() As ContentAlignment
            Get
                Return _imageAlign
            End Get
            Set(ByVal Value As ContentAlignment)
                _imageAlign = Value
            End Set
        End Property


        <XmlIgnore()> _
        Public Property InfoFont() As Font
            Get
                ' An unset struct gives Nothing. Otherwise a new Font is built from the six stored
                ' fields on every read, so each call returns a distinct object.
                If _infoFontStruct.IsNull Then
                    Return Nothing
                Else
                    Return New Font(_infoFontStruct.Family, _infoFontStruct.Size, _infoFontStruct.Style, _infoFontStruct.Unit, _infoFontStruct.GdicharSet, _infoFontStruct.GdiVertical)
                End If
            End Get
            Set(ByVal Value As Font)
                ' Only the family name, size, style, unit, GDI character set and vertical flag are
                ' kept, and a Nothing font raises NullReferenceException at the first member
                ' access.
                _infoFontStruct.Family = Value.FontFamily.Name
                _infoFontStruct.Size = Value.Size
                _infoFontStruct.Style = Value.Style
                _infoFontStruct.GdicharSet = Value.GdiCharSet
                _infoFontStruct.GdiVertical = Value.GdiVerticalFont
                _infoFontStruct.Unit = Value.Unit
            End Set
        End Property

        ''' <summary>
        ''' assegna o ottiene la struttura che contiene tutte le informazioni del carattere per info
        ''' </summary>
        Public Property InfoFontStruct() As FontFormat
            Get
                Return _infoFontStruct
            End Get
            Set(ByVal Value As FontFormat)
                _infoFontStruct = Value
            End Set
        End Property


        <XmlIgnore()> _
        Public Property InfoImage() As Image
            Get
                ' Same lazy decode as Image: Nothing when no bytes are stored, otherwise decoded
                ' once and cached in _infoImage.
                If _infoImageArray Is Nothing Then
                    Return Nothing
                Else
                    If _infoImage Is Nothing Then _infoImage = FdImage.FromByteArray(_infoImageArray)
                    Return _infoImage
                End If
            End Get
            Set(ByVal Value As Image)
                _infoImageArray = FdImage.ToByteArray(Value)
            End Set
        End Property

        Public Property InfoImageArray() As Byte()
            Get
                Return _infoImageArray
            End Get
            Set(ByVal Value As Byte())
                _infoImageArray = Value
            End Set
        End Property


        Public Property InfoImageAlign() As ContentAlignment
            Get
                Return _infoImageAlign
            End Get
            Set(ByVal Value As ContentAlignment)
                _infoImageAlign = Value
            End Set
        End Property

        ''' <summary>
        ''' Named InfoSize, so Serialize fills it only from a control property called InfoSize, not
        ''' from the control's Size.
        ''' </summary>
        Public Property InfoSize() As Size
            Get
                Return _size
            End Get
            Set(ByVal Value As Size)
                _size = Value
            End Set
        End Property


        Public Property InfoText() As String
            Get
                Return _infoText
            End Get
            Set(ByVal Value As String)
                _infoText = Value
            End Set
        End Property

        ''' <summary>
        ''' This is the only property in the class with designer attributes; it appears under
        ''' Appearance when the bag itself is shown in a property grid.
        ''' </summary>
        <Browsable(True), Category("Appearance")> _
        Public Property InfoTextAlign() As ContentAlignment
            Get
                Return _infoTextAlign
            End Get
            Set(ByVal Value As ContentAlignment)
                _infoTextAlign = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property InfoBackColor() As Color
            Get
                ' With no stored channels the getter returns Nothing, which for the Color
                ' structure is Color.Empty. Otherwise Color.FromArgb rebuilds the color, so stored
                ' 255, 255, 0, 0 gives opaque red.
                If _infoBackColorRGB.IsEmpty Then
                    Return Nothing
                Else
                    Return Color.FromArgb(_infoBackColorRGB.Alpha, _infoBackColorRGB.Red, _infoBackColorRGB.Green, _infoBackColorRGB.Blue)
                End If
            End Get
            Set(ByVal Value As Color)
                ' All four channels are copied, so a named color such as Color.Red is kept only as
                ' 255, 255, 0, 0 and comes back as an unnamed ARGB color.
                _infoBackColorRGB.Alpha = Value.A
                _infoBackColorRGB.Red = Value.R
                _infoBackColorRGB.Green = Value.G
                _infoBackColorRGB.Blue = Value.B
            End Set
        End Property


        Public Property InfoBackColorRGB() As RGBFormat
            Get
                ' An IsEmpty value is returned as Nothing instead of the stored struct, matching
                ' the empty case of InfoBackColor.
                If _infoBackColorRGB.IsEmpty Then
                    Return Nothing
                Else
                    Return _infoBackColorRGB
                End If
            End Get
            Set(ByVal Value As RGBFormat)
                _infoBackColorRGB = Value
            End Set
        End Property


        <XmlIgnore()> _
        Public Property InfoForeColor() As Color
            Get
                ' Mirrors InfoBackColor: Nothing (Color.Empty) when no channels are stored,
                ' otherwise rebuilt from the four stored channels.
                If _infoForeColorRGB.IsEmpty Then
                    Return Nothing
                Else
                    Return Color.FromArgb(_infoForeColorRGB.Alpha, _infoForeColorRGB.Red, _infoForeColorRGB.Green, _infoForeColorRGB.Blue)
                End If
            End Get
            Set(ByVal Value As Color)
                _infoForeColorRGB.Alpha = Value.A
                _infoForeColorRGB.Red = Value.R
                _infoForeColorRGB.Green = Value.G
                _infoForeColorRGB.Blue = Value.B
            End Set
        End Property

        Public Property InfoForeColorRGB() As RGBFormat
            Get
                If _infoForeColorRGB.IsEmpty Then
                    Return Nothing
                Else
                    Return _infoForeColorRGB
                End If
            End Get
            Set(ByVal Value As RGBFormat)
                _infoForeColorRGB = Value
            End Set
        End Property


        Public Property IsCloseButton() As Boolean
            Get
                Return _isCloseButton
            End Get
            Set(ByVal Value As Boolean)
                _isCloseButton = Value
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Shadows the base Serialize, so which version runs depends on the type named at the call
        ''' site. Each control descriptor is matched by exact name to a public property of this
        ''' class through reflection. Unmatched control properties are ignored. Matched values go
        ''' through the setters, so a control Image is stored as bytes, and a matched property of an
        ''' incompatible type makes SetValue throw.
        ''' </summary>
        Public Shared Shadows Function Serialize(ByVal obj As Control) As String
            Dim pInfo As ClassProperties
            Dim info As PropertyInfo
            Dim properties As PropertyDescriptorCollection
            Dim prop As PropertyDescriptor

            pInfo = New ClassProperties

            'save the values
            properties = TypeDescriptor.GetProperties(obj)

            For Each prop In properties
                info = pInfo.GetType.GetProperty(prop.Name)
                If Not info Is Nothing Then
                    info.SetValue(pInfo, prop.GetValue(obj), Nothing)
                End If
            Next

            Return Serialization.Serializer.XMLSerialize(pInfo)
        End Function

        ''' <summary>
        ''' Reverses Serialize: the XML is read into a new bag, then every public instance property
        ''' of the bag, inherited ones included, is looked up on the control by name, ignoring case,
        ''' and written there.
        ''' </summary>
        Public Shared Shadows Sub DeSerialize(ByVal obj As Control, ByVal serializedData As String)
            Dim pInfo As New ClassProperties
            Dim prop As PropertyDescriptor
            Dim informazioneProprieta As PropertyInfo
            Dim properites As PropertyDescriptorCollection

            'This code part now does the real job: with the desarialize method it loads
            'the components with their original values, reffered to the state in which 
            'they were when serializing them

            pInfo = CType(Serializer.XMLDeSerialize(serializedData, GetType(ClassProperties)), ClassProperties)

            properites = TypeDescriptor.GetProperties(obj)

            For Each informazioneProprieta In pInfo.GetType.GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                prop = properites.Find(informazioneProprieta.Name, True)
                ' Only Nothing values are skipped. Value-type properties are boxed and never
                ' Nothing, so False flags, zero sizes and Color.Empty colors are always written to
                ' the control.
                If Not prop Is Nothing AndAlso Not informazioneProprieta.GetValue(pInfo, Nothing) Is Nothing Then
                    prop.SetValue(obj, informazioneProprieta.GetValue(pInfo, Nothing))
                End If
            Next
        End Sub


    End Class

End Namespace
