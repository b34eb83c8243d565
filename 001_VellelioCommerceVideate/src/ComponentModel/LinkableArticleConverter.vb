' Type converter that lets a property grid show a LinkableArticle as one line of text and expand
' it into its Vendor and CodeArt sub-properties. ConvertTo joins the two parts with the invariant
' list separator and a space. ConvertFrom splits such text back into exactly two parts to build a
' new article. GetProperties and GetPropertiesSupported drive the expandable view, while the
' CanConvert overrides report no conversion support.
Imports System.Globalization
Imports System.ComponentModel
Imports Vellelio.Commerce.Videate.Common.Structs

Namespace ComponentModel


    Public Class LinkableArticleConverter
        Inherits TypeConverter

        Public Sub New()
            MyBase.New()
        End Sub

        Public Overloads Overrides Function CanConvertFrom(ByVal context As ITypeDescriptorContext, ByVal sourceType As Type) As Boolean
            Return False
        End Function

        Public Overloads Overrides Function CanConvertTo(ByVal context As ITypeDescriptorContext, ByVal destinationType As Type) As Boolean
            Return False
        End Function

        ''' <summary>
        ''' Only a String target with a LinkableArticle value is handled here, and any other pair
        ''' goes to the base converter. A Nothing destinationType raises ArgumentNullException
        ''' first.
        ''' </summary>
        Public Overloads Overrides Function ConvertTo(ByVal context As ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As Type) As Object

            Dim stringConverter As TypeConverter
            Dim stringRepresentation As String
            Dim displayString As String
            If (destinationType Is Nothing) Then
                Throw New ArgumentNullException("destinationType")
            End If

            If (destinationType Is GetType(String)) AndAlso (TypeOf value Is LinkableArticle) Then
                Dim articlevalue As LinkableArticle = If(value Is Nothing, Nothing, CType(value, LinkableArticle))

                ' The invariant culture is forced whatever culture the caller passes, so the text
                ' always uses the separator ConvertFrom splits on; Vendor "ACME" and CodeArt "123"
                ' give "ACME, 123".
                culture = CultureInfo.InvariantCulture
                displayString = culture.TextInfo.ListSeparator & " "
                stringConverter = TypeDescriptor.GetConverter(GetType(String))
                Dim entries(1) As String
                entries(0) = stringConverter.ConvertToString(context, culture, articlevalue.Vendor)
                entries(1) = stringConverter.ConvertToString(context, culture, articlevalue.CodeArt)
                stringRepresentation = String.Join(displayString, entries)

                ' When both parts convert to empty text the join yields only the separator and
                ' space, ", ", and that is reported as an empty string instead.
                If (stringRepresentation = displayString) Then
                    Return String.Empty
                Else
                    Return String.Join(displayString, entries)
                End If
            End If

            Return MyBase.ConvertTo(context, culture, value, destinationType)

        End Function


        ''' <summary>
        ''' Non-string input goes to the base converter, and an empty string yields Nothing rather
        ''' than an article.
        ''' </summary>
        Public Overloads Overrides Function ConvertFrom(ByVal context As ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object) As Object
            If (Not TypeOf value Is String) Then
                Return MyBase.ConvertFrom(context, culture, value)
            End If

            Dim str As String = CType(value, String)
            If (str.Length = 0) Then
                Return Nothing
            End If

            ' A missing culture falls back to the current culture, which affects only the per-part
            ' string conversion, not the separator.
            If (culture Is Nothing) Then
                culture = CultureInfo.CurrentCulture
            End If

            ' The invariant list separator used by ConvertTo splits the text, and the parts are
            ' trimmed.
            Dim sep As Char = CultureInfo.InvariantCulture.TextInfo.ListSeparator(0)
            Dim seps(0) As Char
            seps(0) = sep
            Dim values As String() = str.Split(seps)
            Dim i As Integer
            Dim intValues(values.Length - 1) As String
            Dim converter As TypeConverter = TypeDescriptor.GetConverter(GetType(String))


            For i = 0 To intValues.Length - 1
                intValues(i) = CType(converter.ConvertFromString(context, culture, values(i).Trim()), String)
            Next i

            ' Exactly two parts are required: "ACME, 123" gives Vendor "ACME" and CodeArt "123",
            ' while "A, B, C" or text with no separator raises ArgumentException.
            If (intValues.Length = 2) Then
                Return New LinkableArticle(intValues(0), intValues(1))
            Else
                Dim args(1) As Object
                args(0) = str
                args(1) = "Vendor,CodeArt"
                Throw New ArgumentException(String.Format("TextParseFailedFormat", args))
            End If
        End Function


        ''' <summary>
        ''' No CreateInstance support is reported, so this converter never rebuilds an article from
        ''' edited sub-property values.
        ''' </summary>
        Public Overloads Overrides Function GetCreateInstanceSupported(ByVal context As ITypeDescriptorContext) As Boolean
            Return False
        End Function

        ''' <summary>
        ''' Properties of LinkableArticle filtered by the given attributes come back with Vendor
        ''' first and CodeArt second; Sort with a name list puts any other properties after these,
        ''' alphabetically.
        ''' </summary>
        Public Overloads Overrides Function GetProperties(ByVal context As ITypeDescriptorContext, ByVal value As Object, ByVal attributes() As Attribute) As PropertyDescriptorCollection

            Dim props As PropertyDescriptorCollection = _
                TypeDescriptor.GetProperties(GetType(LinkableArticle), attributes)

            Dim propnames(1) As String
            propnames(0) = "Vendor"
            propnames(1) = "CodeArt"

            Return props.Sort(propnames)
        End Function

        Public Overloads Overrides Function GetPropertiesSupported(ByVal context As ITypeDescriptorContext) As Boolean
            Return True
        End Function


    End Class

End Namespace
