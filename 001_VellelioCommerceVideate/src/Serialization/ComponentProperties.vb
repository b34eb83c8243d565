' Extends the class-level property bag with per-instance data, such as name, location, panel,
' linked article and tab index, and stores a control either as full XML or as differences from its
' class XML. The class XML comes from the DataDragDropBaseInfo held in the control's Tag, so Tag
' must hold that type before Serialize or the two-argument DeSerialize is called.
' GetXMLDifferences marks each top-level element that matches the class XML with a
' ReflectBaseValue attribute and empties it. MergeXMLDocuments undoes that marking before
' deserialization, and the values are then pushed onto the control.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.ComponentModel
Imports System.Reflection
Imports Vellelio.Commerce.Videate.UI.Design
Imports System.Xml.XPath
Imports System.Xml
Imports System.IO
Imports Vellelio.Commerce.Videate.Common.Structs
Namespace Serialization


    Public Class ComponentProperties
        Inherits ClassProperties

        ''' <summary>
        ''' Marker attribute on top-level elements: "True" means the value is taken from the class
        ''' XML, and "False" means the element keeps its own differing content.
        ''' </summary>
        Const XmlBaseAttribute As String = "ReflectBaseValue"

        Private _name As String
        Private _location As Point
        Private _panel As String

        Private _article As LinkableArticle

        Private _imageEdit As String


        ''' <summary>
        ''' Defaults to -1, so a bag not filled from a control serializes -1 rather than tab
        ''' position 0.
        ''' </summary>
        Private _tabIndex As Integer = -1


#Region "Properties"

        Public Property Name() As String
            Get
                Return _name
            End Get
            Set(ByVal Value As String)
                _name = Value
            End Set
        End Property

        Public Property Location() As Point
            Get
                Return _location
            End Get
            Set(ByVal Value As Point)
                _location = Value
            End Set
        End Property

        Public Property Panel() As String
            Get
                Return _panel
            End Get
            Set(ByVal Value As String)
                _panel = Value
            End Set
        End Property

        Public Property Article() As LinkableArticle
            Get
                Return _article
            End Get
            Set(ByVal Value As LinkableArticle)
                _article = Value
            End Set
        End Property

        Public Property ImageEdit() As String
            Get
                Return _imageEdit
            End Get
            Set(ByVal Value As String)
                _imageEdit = Value
            End Set
        End Property


        Public Property TabIndex() As Integer
            Get
                Return _tabIndex
            End Get
            Set(ByVal Value As Integer)
                _tabIndex = Value
            End Set
        End Property

#End Region

        ''' <summary>
        ''' With diffGram left True the result holds only the differences from the class XML. It is
        ''' switched off when the Tag holds no class XML, since there is nothing to compare against.
        ''' A Tag that is not a DataDragDropBaseInfo makes the cast fail.
        ''' </summary>
        Public Shared Shadows Function Serialize(ByVal obj As Control, Optional ByVal diffGram As Boolean = True) As String
            Dim componentProperty As ComponentProperties
            Dim info As PropertyInfo
            Dim properties As PropertyDescriptorCollection
            Dim prop As PropertyDescriptor

            Dim xmlBase As String = CType(obj.Tag, DataDragDropBaseInfo).ClassSerializedValues
            If xmlBase = String.Empty Then diffGram = False

            componentProperty = New ComponentProperties
            'save the values
            properties = TypeDescriptor.GetProperties(obj)

            ' Same name-matching copy as ClassProperties.Serialize but against this type, so both
            ' the inherited class properties and the instance-level ones are filled.
            For Each prop In properties
                info = componentProperty.GetType.GetProperty(prop.Name)
                If Not info Is Nothing Then
                    info.SetValue(componentProperty, prop.GetValue(obj), Nothing)
                End If
            Next
            If diffGram Then
                ' The full XML is built first and then reduced against the class XML element by
                ' element.
                Dim xml As String = Serializer.XMLSerialize(componentProperty)
                Return GetXMLDifferences(xmlBase, xml)
            Else
                Return Serializer.XMLSerialize(componentProperty)
            End If
        End Function

        ''' <summary>
        ''' Overload that takes the class XML from the control's Tag, so it pairs with Serialize
        ''' output from a control whose Tag holds the same class XML.
        ''' </summary>
        Friend Shared Shadows Sub DeSerialize(ByVal obj As Control, ByVal info As String)
            Dim xmlBase As String = CType(obj.Tag, DataDragDropBaseInfo).ClassSerializedValues
            DeSerialize(obj, xmlBase, info)
        End Sub

        Public Shared Shadows Sub DeSerialize(ByVal obj As Control, ByVal classSerializedInfo As String, ByVal conponentSerializedInfo As String)

            Dim currentComponentProperty As ComponentProperties = New ComponentProperties
            Dim prop As PropertyDescriptor
            Dim informazioneProprieta As PropertyInfo
            Dim properites As PropertyDescriptorCollection
            Dim xmlHandled As String

            ' Merging must come first, because elements marked as inheriting are empty in the
            ' stored text and would otherwise deserialize without their class values.
            xmlHandled = MergeXMLDocuments(classSerializedInfo, conponentSerializedInfo)

            currentComponentProperty = CType(Serializer.XMLDeSerialize(xmlHandled, GetType(ComponentProperties)), ComponentProperties)

            properites = TypeDescriptor.GetProperties(obj)

            For Each informazioneProprieta In currentComponentProperty.GetType.GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                prop = properites.Find(informazioneProprieta.Name, True)
                ' As in ClassProperties.DeSerialize, only Nothing values are skipped, and the
                ' control property is found ignoring case.
                If Not prop Is Nothing AndAlso Not informazioneProprieta.GetValue(currentComponentProperty, Nothing) Is Nothing Then
                    prop.SetValue(obj, informazioneProprieta.GetValue(currentComponentProperty, Nothing))
                End If
            Next

        End Sub

        ''' <summary>
        ''' Walks only the direct children of the component document. An element marked "True" gets
        ''' the inner XML of the same-named class element, so &lt;Text ReflectBaseValue="True" /&gt;
        ''' with class &lt;Text&gt;OK&lt;/Text&gt; becomes &lt;Text&gt;OK&lt;/Text&gt;. The marker
        ''' is removed from every marked element, and unmarked elements, as in full XML, pass
        ''' through unchanged.
        ''' </summary>
        Private Shared Function MergeXMLDocuments(ByVal xmlClass As String, ByVal xmlComponent As String) As String
            Dim xmlSource As New XmlDocument
            Dim xmlBase As New XmlDocument
            If xmlComponent IsNot Nothing Then xmlSource.LoadXml(xmlComponent)
            If xmlClass IsNot Nothing Then xmlBase.LoadXml(xmlClass)

            Dim docElementSource As XmlElement = xmlSource.DocumentElement
            Dim docElementBase As XmlElement = xmlBase.DocumentElement

            For Each source As XmlNode In docElementSource.ChildNodes
                Dim sourceEl As XmlElement
                If TypeOf source Is XmlElement Then
                    sourceEl = source
                    If sourceEl.HasAttribute(XmlBaseAttribute) Then
                        If sourceEl.GetAttribute(XmlBaseAttribute) = Boolean.TrueString Then
                            ' Indexing by name returns the first child element of the class root
                            ' with that name.
                            Dim baseEl As XmlElement = docElementBase(sourceEl.Name)
                            sourceEl.InnerXml = baseEl.InnerXml
                        End If
                        sourceEl.RemoveAttribute(XmlBaseAttribute)
                    End If
                End If
            Next

            ' The merged document is written back as indented text, which is what the XML
            ' deserializer then reads.
            Dim sw As New System.IO.StringWriter()
            Dim xtw As New XmlTextWriter(sw)
            xtw.Formatting = Formatting.Indented
            xmlSource.WriteTo(xtw)
            xtw.Flush()
            xtw.Close()
            MergeXMLDocuments = sw.GetStringBuilder.ToString()
            sw.Close()
        End Function

        ''' <summary>
        ''' Compares the class XML (source) with the full component XML (dest) child by child under
        ''' the roots and rewrites dest. Each element also present in the class gets the marker:
        ''' "True" with emptied content when the inner XML is identical, or "False" with its content
        ''' kept. Component elements with no class counterpart stay unmarked with full content,
        ''' which MergeXMLDocuments leaves as is.
        ''' </summary>
        Private Shared Function GetXMLDifferences(ByVal xmlSource As String, ByVal xmlDest As String) As String
            Dim srcXml As New XmlDocument
            Dim destXml As New XmlDocument

            srcXml.LoadXml(xmlSource)
            destXml.LoadXml(xmlDest)

            Dim docElementSource As XmlElement = srcXml.DocumentElement
            Dim docElementDest As XmlElement = destXml.DocumentElement

            For Each source As XmlNode In docElementSource.ChildNodes
                Dim sourceEl As XmlElement
                If TypeOf source Is XmlElement Then
                    sourceEl = source
                    Dim destEl As XmlElement = docElementDest(sourceEl.Name)
                    If Not destEl Is Nothing Then
                        ' The marker attribute is attached before the comparison decides its
                        ' value.
                        destEl.SetAttributeNode(XmlBaseAttribute, String.Empty)
                        ' The comparison is case-sensitive: class Text "OK" against component "ok" is
                        ' marked "False" and keeps "ok".
                        If String.CompareOrdinal(sourceEl.InnerXml, destEl.InnerXml) = 0 Then
                            destEl.SetAttribute(XmlBaseAttribute, Boolean.TrueString)
                            destEl.InnerXml = String.Empty
                        Else
                            destEl.SetAttribute(XmlBaseAttribute, Boolean.FalseString)
                        End If
                    End If
                End If
            Next

            ' The marked component document is returned as indented text.
            Dim sw As New System.IO.StringWriter()
            Dim xtw As New XmlTextWriter(sw)
            xtw.Formatting = Formatting.Indented
            destXml.WriteTo(xtw)
            xtw.Flush()
            xtw.Close()
            GetXMLDifferences = sw.GetStringBuilder.ToString()
        End Function

    End Class


End Namespace
