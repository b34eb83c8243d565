' Captures a Windows Forms control's appearance (font, size, back and fore colors and a
' full-screen flag) as XML text, and applies it back to a control. Serialize copies each control
' property whose name matches a public property of BaseProperties, then Serializer turns the
' object into XML. DeSerialize parses the XML and pushes each public property onto the control's
' property of the same name. Font, BackColor and ForeColor are XML-ignored views over the
' FontStruct, BackColorRGB and ForeColorRGB fields, so the struct-backed properties carry the
' values into the XML.
Imports System.Xml.Serialization
Imports Vellelio.Commerce.Videate.Common.Structs
Imports System.Windows.Forms
Imports System.Drawing

Namespace Serialization
	Public Class BaseProperties
		''' <summary>
		''' Backing field for both Font and FontStruct, and the only font state that survives the
		''' XML round trip.
		''' </summary>
		Private _fontStruct As FontFormat
		Private _size As Size
		Private _BackColorRGB As RGBFormat
		Private _ForeColorRGB As RGBFormat
		Private _fullScreenMode As Boolean

		<XmlIgnore()> _
		Public Property Font() As Font
			Get
				' When no font was captured, the getter returns Nothing rather than building a
				' Font from empty fields.
				If _fontStruct.IsNull Then
					Return Nothing
				End If
				Return New Font(_fontStruct.Family, _fontStruct.Size, _fontStruct.Style, _fontStruct.Unit, _fontStruct.GdicharSet, _fontStruct.GdiVertical)
			End Get
			Set(ByVal value As Font)
				' Copies each Font attribute into the struct so that FontStruct carries it into
				' the XML; the Font object itself is not kept.
				_fontStruct.Family = value.FontFamily.Name
				_fontStruct.Size = value.Size
				_fontStruct.Style = value.Style
				_fontStruct.GdicharSet = value.GdiCharSet
				_fontStruct.GdiVertical = value.GdiVerticalFont
				_fontStruct.Unit = value.Unit
			End Set
		End Property

		Public Property FontStruct() As FontFormat
			Get
				Return _fontStruct
			End Get
			Set(ByVal Value As FontFormat)
				_fontStruct = Value
			End Set
		End Property

		Public Property Size() As Size
			Get
				Return _size
			End Get
			Set(ByVal Value As Size)
				_size = Value
			End Set
		End Property

		<XmlIgnore()> _
		Public Property BackColor() As Color
			Get
				' With no captured color, the getter returns Nothing, which for the Color
				' structure is its default value.
				If _BackColorRGB.IsEmpty Then
					Return Nothing
				End If
				Return Color.FromArgb(_BackColorRGB.Alpha, _BackColorRGB.Red, _BackColorRGB.Green, _BackColorRGB.Blue)
			End Get
			Set(ByVal value As Color)
				' The getter rebuilds the color with Color.FromArgb from these channels, in the
				' same alpha, red, green, blue order.
				_BackColorRGB.Alpha = value.A
				_BackColorRGB.Red = value.R
				_BackColorRGB.Green = value.G
				_BackColorRGB.Blue = value.B
			End Set
		End Property

		Public Property BackColorRGB() As RGBFormat
			Get
				If _BackColorRGB.IsEmpty Then
					Return Nothing
				End If
				Return _BackColorRGB
			End Get
			Set(ByVal value As RGBFormat)
				_BackColorRGB = value
			End Set
		End Property

		<XmlIgnore()> _
		Public Property ForeColor() As Color
			Get
				If _ForeColorRGB.IsEmpty Then
					Return Nothing
				End If
				Return Color.FromArgb(_ForeColorRGB.Alpha, _ForeColorRGB.Red, _ForeColorRGB.Green, _ForeColorRGB.Blue)
			End Get
			Set(ByVal value As Color)
				_ForeColorRGB.Alpha = value.A
				_ForeColorRGB.Red = value.R
				_ForeColorRGB.Green = value.G
				_ForeColorRGB.Blue = value.B
			End Set
		End Property

		Public Property ForeColorRGB() As RGBFormat
			Get
				If _ForeColorRGB.IsEmpty Then
					Return Nothing
				End If
				Return _ForeColorRGB
			End Get
			Set(ByVal value As RGBFormat)
				_ForeColorRGB = value
			End Set
		End Property

		Public Property FullScreenMode() As Boolean
			Get
				Return _fullScreenMode
			End Get
			Set(ByVal value As Boolean)
				_fullScreenMode = value
			End Set
		End Property

		''' <summary>
		''' Example: a control's Font is matched by GetProperty's case-sensitive name lookup, and
		''' setting bp.Font fills _fontStruct, so the font reaches the XML under FontStruct. Control
		''' properties with no counterpart here are skipped.
		''' </summary>
		Public Shared Function Serialize(ByVal obj As Control) As String
			Dim bp As New BaseProperties()
			Dim objBP As Reflection.PropertyInfo
			Dim properties As System.ComponentModel.PropertyDescriptorCollection = System.ComponentModel.TypeDescriptor.GetProperties(obj)
			Dim propertyName As System.ComponentModel.PropertyDescriptor
			For Each propertyName In properties
				objBP = bp.GetType().GetProperty(propertyName.Name)
				If Not objBP Is Nothing Then
					objBP.SetValue(bp, propertyName.GetValue(obj), Nothing)
				End If
			Next
			Return Serializer.XMLSerialize(bp)
		End Function

		Public Shared Sub DeSerialize(ByVal obj As Control, ByVal serializedData As String)
			Dim bp As New BaseProperties()
			bp = Serializer.XMLDeSerialize(serializedData, GetType(BaseProperties))
			Dim objProp As System.ComponentModel.PropertyDescriptor
			Dim properties As System.ComponentModel.PropertyDescriptorCollection _
			 = System.ComponentModel.TypeDescriptor.GetProperties(obj)

			Dim propertyInfo As Reflection.PropertyInfo
			For Each propertyInfo In _
			 bp.GetType.GetProperties(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
				' Find ignores case, unlike the lookup in Serialize. Reading Font, BackColor or
				' ForeColor from bp rebuilds them from the deserialized struct fields, which is
				' how the XML-ignored values reach the control.
				objProp = properties.Find(propertyInfo.Name, True)
				If Not objProp Is Nothing Then
					objProp.SetValue(obj, propertyInfo.GetValue(bp, Nothing))
				End If
			Next
		End Sub

	End Class
	Public Class Serializer
		Public Shared Function XMLSerialize(ByVal obj As BaseProperties) As String
			Dim xmlString As String
			Dim serialize As New XmlSerializer(obj.GetType())
			Dim writer As New System.IO.StringWriter()
			Try
				serialize.Serialize(writer, Convert.ChangeType(obj, obj.GetType))
			Catch ex As Exception
				Throw
			Finally
				' The buffer is read inside Finally, before the writer is closed. The Catch
				' rethrows, so callers still see serialization errors.
				xmlString = writer.GetStringBuilder().ToString()
				If writer IsNot Nothing Then
					writer.Close()
				End If
			End Try

			Return xmlString
		End Function

		Public Shared Function XMLDeSerialize(ByVal xmlString As String, ByVal serializeType As Type) As BaseProperties
			Dim deserialize As XmlSerializer
			deserialize = New XmlSerializer(serializeType)
			Dim reader As System.IO.StringReader = Nothing
			Dim objRet As BaseProperties
			Try
				reader = New System.IO.StringReader(xmlString)
				objRet = CType(deserialize.Deserialize(reader), BaseProperties)
				Return objRet
			Catch ex As Exception
				objRet = New BaseProperties()
				Throw
			Finally
				If reader IsNot Nothing Then
					reader.Close()
				End If
			End Try
		End Function
	End Class
End Namespace
