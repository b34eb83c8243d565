' Keeps one search screen's settings and loads and saves them as XML through XmlSerializer. The
' settings are three lists (grid columns, search fields, sort keys) plus display, color, export
' and behavior options. Each list item derives from ConfigBase and sits in a typed ArrayList-based
' collection. The Visible* properties filter those lists to entries that are both checked and not
' hidden. The font is stored and persisted as the FontFormat structure, and the Font property
' turns it into a drawing font. Read rebuilds an instance from a file, and either Save writes one
' back.
Imports System.Xml.Serialization
Imports System.Drawing

Public Class FdSearchConfiguration

    ''' <summary>
    ''' The three lists start out empty on every new instance, so the Visible* filters and
    ''' ClearAllSearchField can loop over them without null checks.
    ''' </summary>
    Public Property ColumnConfigs() As ColumnConfigCollection = New ColumnConfigCollection
    Public Property FieldConfigs() As FieldConfigCollection = New FieldConfigCollection
    Public Property SortConfigs() As SortConfigCollection = New SortConfigCollection

    Public Enum SystemFieldEnum
        rowguid
        __AutoNodo
        DataModifica
        DataCreazione
        UtenteModifica
        UtenteCreazione
    End Enum


    ''' <summary>
    ''' Only computed on read, so it is kept out of the XML; the persisted data is ColumnConfigs
    ''' itself.
    ''' </summary>
    <Xml.Serialization.XmlIgnore()> _
    Public ReadOnly Property VisibleColumnConfigs() As ColumnConfigCollection
        Get
            ' Each call builds a new collection that holds the same item objects, in their
            ' original order. Changing an item through the result changes the stored config, but
            ' adding to or removing from the result does not.
            Dim res As ColumnConfigCollection = New ColumnConfigCollection

            For i As Integer = 0 To ColumnConfigs.Count - 1
                ' An item is kept only when both flags agree. For example, Checked=True with
                ' Hidden=False is kept, while Checked=True with Hidden=True is dropped.
                If ColumnConfigs(i).Checked AndAlso Not ColumnConfigs(i).Hidden Then
                    res.Add(ColumnConfigs(i))
                End If
            Next

            Return res
        End Get
    End Property


    <Xml.Serialization.XmlIgnore()> _
    Public ReadOnly Property VisibleFieldConfigs() As FieldConfigCollection
        Get
            ' Works like VisibleColumnConfigs, but over FieldConfigs, and also returns a fresh
            ' collection that shares the item instances.
            Dim res As FieldConfigCollection = New FieldConfigCollection

            For i As Integer = 0 To FieldConfigs.Count - 1
                If FieldConfigs(i).Checked AndAlso Not FieldConfigs(i).Hidden Then
                    res.Add(FieldConfigs(i))
                End If
            Next

            Return res
        End Get
    End Property


    <Xml.Serialization.XmlIgnore()> _
    Public ReadOnly Property VisibleSortConfigs() As SortConfigCollection
        Get
            ' Works like VisibleColumnConfigs, but over SortConfigs. Sort priority follows list
            ' order, which this filter keeps.
            Dim res As SortConfigCollection = New SortConfigCollection

            For i As Integer = 0 To SortConfigs.Count - 1
                If SortConfigs(i).Checked AndAlso Not SortConfigs(i).Hidden Then
                    res.Add(SortConfigs(i))
                End If
            Next

            Return res
        End Get
    End Property

    ''' <summary>
    ''' The backing-field defaults are what a new instance reports. XmlSerializer builds through the
    ''' parameterless constructor, so they also remain for any element a loaded file lacks. No
    ''' setter in this class checks ranges.
    ''' </summary>
    Private _maxRecords As Integer = -100
    Public Property MaxRecords() As Integer
        Get
            Return _maxRecords
        End Get
        Set(ByVal value As Integer)
            _maxRecords = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given, with no clamp to 0–100.
    ''' </summary>
    Private _panelSearchFieldsHeightMaxPercentage As Integer = 50
    Public Property PanelSearchFieldsHeightMaxPercentage() As Integer
        Get
            Return _panelSearchFieldsHeightMaxPercentage
        End Get
        Set(ByVal value As Integer)
            _panelSearchFieldsHeightMaxPercentage = value
        End Set
    End Property

    Private _panelSearchFieldsLineSeparator As Boolean = False
    Public Property PanelSearchFieldsLineSeparator() As Boolean
        Get
            Return _panelSearchFieldsLineSeparator
        End Get
        Set(ByVal value As Boolean)
            _panelSearchFieldsLineSeparator = value
        End Set
    End Property

    Private _panelSearchFocusOnFirstControl As Boolean = False
    Public Property PanelSearchFocusOnFirstControl() As Boolean
        Get
            Return _panelSearchFocusOnFirstControl
        End Get
        Set(ByVal value As Boolean)
            _panelSearchFocusOnFirstControl = value
        End Set
    End Property

    Private _rowsHeight As Integer = -1
    Public Property RowsHeight() As Integer
        Get
            Return _rowsHeight
        End Get
        Set(ByVal value As Integer)
            _rowsHeight = value
        End Set
    End Property

    Private _RefreshAutomaticSeconds As Integer = 0
    Public Property RefreshAutomaticSeconds() As Integer
        Get
            Return _RefreshAutomaticSeconds
        End Get
        Set(ByVal value As Integer)
            _RefreshAutomaticSeconds = value
        End Set
    End Property

    ''' <summary>
    ''' Kept out of the XML because Font is not written as is; FontStruct carries the persisted
    ''' description instead.
    ''' </summary>
    <Xml.Serialization.XmlIgnore()> _
    Public Property Font() As System.Drawing.Font
        Get
            ' A fresh instance has a default FontFormat whose Family is Nothing, so the getter
            ' returns Nothing until a font is assigned.
            If _fontStruct.IsNull Then
                Return Nothing
            End If

            ' Each read builds a new Font object from the stored fields, so two reads never return
            ' the same instance.
            Return New System.Drawing.Font(_fontStruct.Family, _fontStruct.Size, _fontStruct.Style, _fontStruct.Unit, _fontStruct.GdicharSet, _fontStruct.GdiVertical)
        End Get
        Set(ByVal value As System.Drawing.Font)
            ' Only plain values are copied out of the given font, so the object passed in is not
            ' kept.
            If Not value Is Nothing Then
                _fontStruct.Family = value.FontFamily.Name
                _fontStruct.Size = value.Size
                _fontStruct.Style = value.Style
                _fontStruct.GdicharSet = value.GdiCharSet
                _fontStruct.GdiVertical = value.GdiVerticalFont
                _fontStruct.Unit = value.Unit
            Else
                ' Assigning Nothing does not clear the font. It stores a fixed default description
                ' (8.25 point, regular, charset 0), so a later read returns that font rather than
                ' Nothing.
                _fontStruct.Family = "Microsoft Sans Serif"
                _fontStruct.Size = 8.25
                _fontStruct.Style = FontStyle.Regular
                _fontStruct.GdicharSet = 0
                _fontStruct.GdiVertical = False
                _fontStruct.Unit = System.Drawing.GraphicsUnit.Point

            End If
        End Set
    End Property


    ''' <summary>
    ''' A serializable, value-type copy of the font's constructor arguments; it is what the XML
    ''' holds for the font.
    ''' </summary>
    Public Structure FontFormat

        Public Family As String
        Public Size As Single
        Public Style As FontStyle
        Public Unit As System.Drawing.GraphicsUnit
        Public GdicharSet As Byte
        Public GdiVertical As Boolean

        Public Function IsNull() As Boolean
            ' VB string equality treats Nothing and "" as equal, so either an unset or an empty
            ' family counts as no font.
            Return Family = Nothing
        End Function
    End Structure

    ''' <summary>
    ''' Export settings kept as one value-type field. Because it is a structure, reading ExportInfo
    ''' hands back a copy, and changing that copy's fields does not update this configuration until
    ''' it is assigned back.
    ''' </summary>
    Public Structure ExportFormat

        Public Path As String
        Public FileName As String
        Public AutoExecuteLinkedApplication As Boolean
        Public PointAsDecimal As Boolean
        Public Excel2000 As Boolean

        Public Function IsNull() As Boolean
            ' A default structure has both strings as Nothing, which VB compares equal to "", so
            ' an untouched ExportFormat reports IsNull as True.
            Return Path = "" AndAlso FileName = ""
        End Function

        ''' <summary>
        ''' Sets all five fields in one call. The parameterless form that every structure has leaves
        ''' them at Nothing/False.
        ''' </summary>
        Public Sub New(ByVal expPath As String, ByVal expFileName As String, ByVal expAutoExecute As Boolean, ByVal expPointDecimal As Boolean, ByVal expExcel2000 As Boolean)
            Path = expPath
            FileName = expFileName
            AutoExecuteLinkedApplication = expAutoExecute
            PointAsDecimal = expPointDecimal
            Excel2000 = expExcel2000
        End Sub
    End Structure

    ''' <summary>
    ''' Public read/write, so XmlSerializer writes this structure's fields, and the font survives a
    ''' save and load through here.
    ''' </summary>
    Private _fontStruct As FontFormat
    Public Property FontStruct() As FontFormat
        Get
            Return _fontStruct
        End Get
        Set(ByVal value As FontFormat)
            _fontStruct = value
        End Set
    End Property

    ''' <summary>
    ''' Persisted like FontStruct. Assigning replaces the whole stored value, because the structure
    ''' is copied in.
    ''' </summary>
    Private _exportInfo As ExportFormat
    Public Property ExportInfo() As ExportFormat
        Get
            Return _exportInfo
        End Get
        Set(ByVal value As ExportFormat)
            _exportInfo = value
        End Set
    End Property

    ''' <summary>
    ''' From here on, the Boolean options are stored flags with no logic in this class; their
    ''' defaults sit on the backing fields.
    ''' </summary>
    Private _saveOnExit As Boolean = True
    Public Property SaveOnExit() As Boolean
        Get
            Return _saveOnExit
        End Get
        Set(ByVal value As Boolean)
            _saveOnExit = value
        End Set
    End Property

    Private _dontSaveSearchFieldContents As Boolean = False
    Public Property DontSaveSearchFieldContents() As Boolean
        Get
            Return _dontSaveSearchFieldContents
        End Get
        Set(ByVal value As Boolean)
            _dontSaveSearchFieldContents = value
        End Set
    End Property

    Private _findOnStart As Boolean = False
    Public Property FindOnStart() As Boolean
        Get
            Return _findOnStart
        End Get
        Set(ByVal value As Boolean)
            _findOnStart = value
        End Set
    End Property

    Private _showRealColumnNames As Boolean = False
    Public Property ShowRealColumnNames() As Boolean
        Get
            Return _showRealColumnNames
        End Get
        Set(ByVal value As Boolean)
            _showRealColumnNames = value
        End Set
    End Property

    Private _showTotalRow As Boolean = True
    Public Property ShowTotalRow() As Boolean
        Get
            Return _showTotalRow
        End Get
        Set(ByVal value As Boolean)
            _showTotalRow = value
        End Set
    End Property

    Private _tooltipEnabled As Boolean = True
    Public Property TooltipEnabled() As Boolean
        Get
            Return _tooltipEnabled
        End Get
        Set(ByVal value As Boolean)
            _tooltipEnabled = value
        End Set
    End Property

    Private _selectAllRowsAfterSearch As Boolean = False
    Public Property SelectAllRowsAfterSearch() As Boolean
        Get
            Return _selectAllRowsAfterSearch
        End Get
        Set(ByVal value As Boolean)
            _selectAllRowsAfterSearch = value
        End Set
    End Property

    Private _overrideAutoModifyOnSingleRecord As Boolean = False
    Public Property OverrideAutoModifyOnSingleRecord() As Boolean
        Get
            Return _overrideAutoModifyOnSingleRecord
        End Get
        Set(ByVal value As Boolean)
            _overrideAutoModifyOnSingleRecord = value
        End Set
    End Property


    Private _allowQueryWithoutFilter As Boolean = True
    Public Property AllowQueryWithoutFilter() As Boolean
        Get
            Return _allowQueryWithoutFilter
        End Get
        Set(ByVal value As Boolean)
            _allowQueryWithoutFilter = value
        End Set
    End Property


    Private _enableColumnHeaderLocalization As Boolean = False
    Public Property EnableColumnHeaderLocalization() As Boolean
        Get
            Return _enableColumnHeaderLocalization
        End Get
        Set(ByVal value As Boolean)
            _enableColumnHeaderLocalization = value
        End Set
    End Property

    ''' <summary>
    ''' Colors are kept as text in the form "#RRGGBB". The setters accept any string without
    ''' checking it.
    ''' </summary>
    Private _colorBackground As String = "#FFFFFF"
    Public Property ColorBackground() As String
        Get
            Return _colorBackground
        End Get
        Set(ByVal value As String)
            _colorBackground = value
        End Set
    End Property

    Private _colorBackgroundControl As String = "#FFFFFF"
    Public Property ColorBackgroundControl() As String
        Get
            Return _colorBackgroundControl
        End Get
        Set(ByVal value As String)
            _colorBackgroundControl = value
        End Set
    End Property

    Private _colorBackground1 As String = "#FFFFFF"
    Public Property ColorBackground1() As String
        Get
            Return _colorBackground1
        End Get
        Set(ByVal value As String)
            _colorBackground1 = value
        End Set
    End Property

    Private _colorBackground2 As String = "#FFFFFF"
    Public Property ColorBackground2() As String
        Get
            Return _colorBackground2
        End Get
        Set(ByVal value As String)
            _colorBackground2 = value
        End Set
    End Property

    Private _colorForeground1 As String = "#000000"
    Public Property ColorForeground1() As String
        Get
            Return _colorForeground1
        End Get
        Set(ByVal value As String)
            _colorForeground1 = value
        End Set
    End Property

    Private _colorForeground2 As String = "#000000"
    Public Property ColorForeground2() As String
        Get
            Return _colorForeground2
        End Get
        Set(ByVal value As String)
            _colorForeground2 = value
        End Set
    End Property

    ''' <summary>
    ''' These free-text values default to "" and are written to and read from the XML unchanged.
    ''' </summary>
    Private _XMLNomeTabella As String = ""
    Public Property XMLNomeTabella() As String
        Get
            Return _XMLNomeTabella
        End Get
        Set(ByVal value As String)
            _XMLNomeTabella = value
        End Set
    End Property

    Private _XMLContesto As String = ""
    Public Property XMLContesto() As String
        Get
            Return _XMLContesto
        End Get
        Set(ByVal value As String)
            _XMLContesto = value
        End Set
    End Property

    Private _XMLNomeUtente As String = ""
    Public Property XMLNomeUtente() As String
        Get
            Return _XMLNomeUtente
        End Get
        Set(ByVal value As String)
            _XMLNomeUtente = value
        End Set
    End Property

    Private _XMLQueryCommandText As String = ""
    Public Property XMLQueryCommandText() As String
        Get
            Return _XMLQueryCommandText
        End Get
        Set(ByVal value As String)
            _XMLQueryCommandText = value
        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing, and never throws, when the name is empty, the file is missing, or the
    ''' content cannot be parsed as this type.
    ''' </summary>
    Public Shared Function Read(ByVal fileName As String) As FdSearchConfiguration
        Dim objStreamReader As System.IO.StreamReader = Nothing
        Dim obj As FdSearchConfiguration = Nothing

        ' Checked before any stream is opened, so the missing-file case costs no I/O attempt and
        ' no exception.
        If fileName = String.Empty OrElse Not System.IO.File.Exists(fileName) Then Return Nothing

        Try
            objStreamReader = New System.IO.StreamReader(fileName)

            Dim x As New XmlSerializer(GetType(FdSearchConfiguration))
            Dim settings As New Xml.XmlReaderSettings()
            ' With DTD processing prohibited and no resolver, a file that carries a DTD makes
            ' parsing fail and land in the Catch. No external resource is fetched while reading.
            settings.DtdProcessing = Xml.DtdProcessing.Prohibit
            settings.XmlResolver = Nothing
            Using reader As Xml.XmlReader = Xml.XmlReader.Create(objStreamReader, settings)
                ' Deserialize returns Object, and it is converted to FdSearchConfiguration on
                ' assignment. Content whose root is not this type throws and is handled by the
                ' Catch.
                obj = x.Deserialize(reader)
            End Using
        Catch ex As Exception
            ' Every failure, whether I/O, XML or conversion, is turned into a Nothing result, so
            ' callers cannot tell a corrupt file from a missing one.
            obj = Nothing
        Finally
            ' Runs on both success and failure, so the file handle is released even when
            ' deserialization throws.
            If Not objStreamReader Is Nothing Then objStreamReader.Close()
        End Try

        Return obj
    End Function

    ''' <summary>
    ''' Unlike Read, failures here reach the caller. The Catch only rethrows, and the Finally still
    ''' closes the writer first.
    ''' </summary>
    Public Shared Sub Save(ByVal obj As FdSearchConfiguration, ByVal fileName As String)
        Dim objStreamWriter As System.IO.StreamWriter = Nothing
        Try
            ' For a bare name such as "cfg.xml", GetDirectoryName gives "", so no folder is
            ' created and the file lands in the current directory. For a path such as
            ' "sub\cfg.xml", the "sub" folder is created first if it is missing.
            Dim fileDirectoryName As String = IO.Path.GetDirectoryName(fileName)
            If fileDirectoryName <> String.Empty AndAlso Not IO.Directory.Exists(fileDirectoryName) Then
                IO.Directory.CreateDirectory(fileDirectoryName)
            End If
            ' Opening a StreamWriter on a path replaces any existing file with that name.
            objStreamWriter = New System.IO.StreamWriter(fileName)
            ' The serializer is built from the runtime type of obj. A Nothing obj therefore fails
            ' here, and that error propagates.
            Dim x As New XmlSerializer(obj.GetType)
            x.Serialize(objStreamWriter, obj)
        Catch ex As Exception
            Throw
        Finally
            If Not objStreamWriter Is Nothing Then objStreamWriter.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Lets a caller write the current instance without passing it in, with the same exceptions as
    ''' the shared Save.
    ''' </summary>
    Public Sub Save(ByVal fileName As String)
        FdSearchConfiguration.Save(Me, fileName)
    End Sub

    ''' <summary>
    ''' Holds what columns, search fields and sort keys share: the source name, the display text, a
    ''' position, and the Checked and Hidden flags that the Visible* filters test.
    ''' </summary>
    Public Class ConfigBase
        Implements IComparable

        Public Property ColumnName() As String
        ''' <summary>
        ''' Index stays 0 in any constructor that does not take one, so items built that way tie on
        ''' Index and are ordered only by ColumnName.
        ''' </summary>
        Public Property Index() As Integer = 0
        Public Property Text() As String
        Public Property [Checked]() As Boolean = True
        Public Property Hidden() As Boolean = False


        ''' <summary>
        ''' Compares the current instance with another object of the same type.
        ''' </summary>
        ''' <param name="obj">An object to compare with this instance.</param>
        ''' <returns>A 32-bit signed integer that indicates the relative order of the comparands. 
        '''     The return value has the following meanings: Value Meaning 
        '''     Less than zero This instance is less than obj.
        '''     Zero This instance is equal to obj. 
        '''     Greater than zero This instance is greater than obj.
        ''' </returns>
        ''' <remarks>This implementation of IComparable.CompareTo sorts instances based on their Index property.</remarks>
        Public Function CompareTo(ByVal obj As Object) As Integer Implements System.IComparable.CompareTo
            Dim i As Integer
            ' Index decides first. For example, Index 1 against Index 3 returns a negative value
            ' without looking at names. CType throws InvalidCastException when obj is not a
            ' ConfigBase.
            i = Index.CompareTo(CType(obj, ConfigBase).Index)
            If i <> 0 Then
                Return i
            End If
            ' Used only on an Index tie. For example, two items at Index 2 named "B" and "A" put
            ' "A" first, using the default culture-aware string comparison.
            Return ColumnName.CompareTo(CType(obj, ConfigBase).ColumnName)
        End Function

        Public Sub New(ByVal columnName As String, ByVal text As String, ByVal index As Integer)
            Me.ColumnName = columnName
            Me.Text = text
            Me.Index = index
        End Sub

        ''' <summary>
        ''' Text falls back to the column name, so an item built as New(…("Code", 1)) shows "Code".
        ''' </summary>
        Public Sub New(ByVal columnName As String, ByVal index As Integer)
            Me.ColumnName = columnName
            Me.Text = columnName
            Me.Index = index
        End Sub

        Public Sub New(ByVal columnName As String, ByVal text As String)
            Me.ColumnName = columnName
            Me.Text = text
        End Sub

        Public Sub New(ByVal columnName As String)
            Me.ColumnName = columnName
            Me.Text = columnName
        End Sub

        ''' <summary>
        ''' A public parameterless constructor is what XmlSerializer needs to rebuild items from
        ''' XML. The property initializers still apply (Checked=True, Hidden=False, Index=0).
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    ''' <summary>
    ''' A grid column's settings. Any constructor that does not take width or readOnly keeps the
    ''' defaults of 100 and True.
    ''' </summary>
    Public Class ColumnConfig
        Inherits ConfigBase

        Public Property Width() As Integer = 100
        ''' <summary>
        ''' No constructor sets this, so it starts at 100 even when a different Width is passed.
        ''' </summary>
        Public Property PreviousWidth() As Integer = 100
        Public Property [ReadOnly]() As Boolean = True
        Public Property TextAlign() As HorizontalAlignment = HorizontalAlignment.Left
        Public Property Format() As String = ""

        Public Sub New(ByVal columnName As String, ByVal text As String, ByVal width As Integer, ByVal index As Integer, ByVal [readOnly] As Boolean)
            MyBase.New(columnName, text, index)
            Me.Width = width
            Me.ReadOnly = [readOnly]
        End Sub

        Public Sub New(ByVal columnName As String, ByVal text As String, ByVal width As Integer, ByVal index As Integer)
            MyBase.New(columnName, text, index)
            Me.Width = width
        End Sub

        ''' <summary>
        ''' Overloads with the same number of arguments are told apart by type. A String second
        ''' argument is read as the header text, and an Integer is read as the width.
        ''' </summary>
        Public Sub New(ByVal columnName As String, ByVal text As String, ByVal width As Integer, ByVal [readOnly] As Boolean)
            MyBase.New(columnName, text)
            Me.Width = width
            Me.ReadOnly = [readOnly]
        End Sub

        Public Sub New(ByVal columnName As String, ByVal text As String, ByVal width As Integer)
            MyBase.New(columnName, text)
            Me.Width = width
        End Sub

        Public Sub New(ByVal columnName As String, ByVal width As Integer, ByVal index As Integer, ByVal [readOnly] As Boolean)
            MyBase.New(columnName, index)
            Me.Width = width
            Me.ReadOnly = [readOnly]
        End Sub

        Public Sub New(ByVal columnName As String, ByVal width As Integer, ByVal index As Integer)
            MyBase.New(columnName, index)
            Me.Width = width
        End Sub

        Public Sub New(ByVal columnName As String, ByVal width As Integer, ByVal [readOnly] As Boolean)
            MyBase.New(columnName)
            Me.Width = width
            Me.ReadOnly = [readOnly]
        End Sub

        Public Sub New(ByVal columnName As String, ByVal text As String, ByVal [readOnly] As Boolean)
            MyBase.New(columnName, text)
            Me.ReadOnly = [readOnly]
        End Sub

        Public Sub New(ByVal columnName As String, ByVal width As Integer)
            MyBase.New(columnName)
            Me.Width = width
        End Sub

        Public Sub New(ByVal columnName As String, ByVal text As String)
            MyBase.New(columnName, text)
        End Sub

        Public Sub New(ByVal columnName As String, ByVal [readOnly] As Boolean)
            MyBase.New(columnName)
            Me.ReadOnly = [readOnly]
        End Sub

        Public Sub New(ByVal columnName As String)
            MyBase.New(columnName)
        End Sub

        ''' <summary>
        ''' Needed by XmlSerializer. The result has all defaults, and ColumnName and Text are
        ''' Nothing until set.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    ''' <summary>
    ''' A search-field entry. Its constructors only forward to ConfigBase, so CanClear and ShowTime
    ''' always start at True and False.
    ''' </summary>
    Public Class FieldConfig
        Inherits ConfigBase

        Public Property CanClear() As Boolean = True
        Public Property ShowTime() As Boolean = False

        Public Sub New(ByVal columnName As String, ByVal text As String, ByVal index As Integer)
            MyBase.New(columnName, text, index)
        End Sub

        Public Sub New(ByVal columnName As String, ByVal index As Integer)
            MyBase.New(columnName, index)
        End Sub

        Public Sub New(ByVal columnName As String, ByVal text As String)
            MyBase.New(columnName, text)
        End Sub

        Public Sub New(ByVal columnName As String)
            MyBase.New(columnName)
        End Sub

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    ''' <summary>
    ''' A sort key. List order in SortConfigs sets priority, and DescendingOrder picks the direction
    ''' for each key.
    ''' </summary>
    Public Class SortConfig
        Inherits ConfigBase

        Public Property DescendingOrder() As Boolean = False
        ''' <summary>
        ''' Kept out of the XML, so after Read it is always False whatever it was before saving.
        ''' </summary>
        <Xml.Serialization.XmlIgnore()> _
        Public Property DescendingOrderTemp() As Boolean = False

        ''' <summary>
        ''' Also not persisted. After loading it starts at True, independent of the saved Checked
        ''' value.
        ''' </summary>
        <Xml.Serialization.XmlIgnore()> _
        Public Property CheckedTemp() As Boolean = True


        Public Sub New(ByVal columnName As String, ByVal descendingOrder As Boolean, ByVal index As Integer)
            MyBase.New(columnName, index)
            Me.DescendingOrder = descendingOrder
        End Sub

        Public Sub New(ByVal columnName As String, ByVal index As Integer)
            MyBase.New(columnName, index)
        End Sub

        Public Sub New(ByVal columnName As String, ByVal descendingOrder As Boolean)
            MyBase.New(columnName)
            Me.DescendingOrder = descendingOrder
        End Sub

        Public Sub New(ByVal columnName As String)
            MyBase.New(columnName)
        End Sub

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    ''' <summary>
    ''' Typed wrapper over ArrayList. Add and Item are shadowed to take and return ConfigBase, but
    ''' code holding an ArrayList reference still reaches the untyped base members.
    ''' </summary>
    Public Class ConfigBaseCollection
        Inherits ArrayList

        Public Shadows Function Add(ByVal value As ConfigBase) As Integer
            Return MyBase.Add(value)
        End Function

        Default Public Shadows Property Item(ByVal index As Integer) As ConfigBase
            Get
                ' Casts on each read, so an element that is not a ConfigBase raises
                ' InvalidCastException here.
                Return CType(MyBase.Item(index), ConfigBase)
            End Get
            Set(ByVal Value As ConfigBase)
                MyBase.Item(index) = Value
            End Set
        End Property

        Public Function FindByColumnName(ByVal columnName As String) As ConfigBase
            For i As Integer = 0 To Count - 1
                ' The match ignores case because both sides are upper-cased: "Code" finds an item
                ' named "CODE". The first match in list order wins, and no match gives Nothing.
                If Me.Item(i).ColumnName.ToUpper() = columnName.ToUpper() Then
                    Return Me.Item(i)
                End If
            Next

            Return Nothing
        End Function

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    ''' <summary>
    ''' Narrows the shadowed members to FieldConfig. Me.Item in this class resolves to the typed
    ''' indexer below, so each lookup casts to FieldConfig.
    ''' </summary>
    Public Class FieldConfigCollection
        Inherits ConfigBaseCollection

        Public Shadows Function Add(ByVal value As FieldConfig) As Integer
            Return MyBase.Add(value)
        End Function

        Public Shadows Function Remove(ByVal value As FieldConfig) As Integer
            MyBase.Remove(value)
        End Function

        Default Public Shadows Property Item(ByVal index As Integer) As FieldConfig
            Get
                ' Throws InvalidCastException when an entry is a different ConfigBase subtype,
                ' which could only arrive through a base-typed reference.
                Return CType(MyBase.Item(index), FieldConfig)
            End Get
            Set(ByVal Value As FieldConfig)
                MyBase.Item(index) = Value
            End Set
        End Property

        ''' <summary>
        ''' Same case-insensitive, first-match search as the base version, but typed, so callers get
        ''' FieldConfig members without a cast.
        ''' </summary>
        Public Shadows Function FindByColumnName(ByVal columnName As String) As FieldConfig
            For i As Integer = 0 To Count - 1
                If Me.Item(i).ColumnName.ToUpper() = columnName.ToUpper() Then
                    Return Me.Item(i)
                End If
            Next

            Return Nothing
        End Function

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    ''' <summary>
    ''' Same pattern as FieldConfigCollection, applied to ColumnConfig. Lookups and indexing cast
    ''' every element to ColumnConfig.
    ''' </summary>
    Public Class ColumnConfigCollection
        Inherits ConfigBaseCollection

        Public Shadows Function Add(ByVal value As ColumnConfig) As Integer
            Return MyBase.Add(value)
        End Function

        Public Shadows Function Remove(ByVal value As ColumnConfig) As Integer
            MyBase.Remove(value)
        End Function


        Default Public Shadows Property Item(ByVal index As Integer) As ColumnConfig
            Get
                Return CType(MyBase.Item(index), ColumnConfig)
            End Get
            Set(ByVal Value As ColumnConfig)
                MyBase.Item(index) = Value
            End Set
        End Property

        Public Shadows Function FindByColumnName(ByVal columnName As String) As ColumnConfig
            For i As Integer = 0 To Count - 1
                If Me.Item(i).ColumnName.ToUpper() = columnName.ToUpper() Then
                    Return Me.Item(i)
                End If
            Next

            Return Nothing
        End Function


        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    ''' <summary>
    ''' Same pattern, applied to SortConfig. Element order here is the order the Visible* filter
    ''' preserves.
    ''' </summary>
    Public Class SortConfigCollection
        Inherits ConfigBaseCollection

        Public Shadows Function Add(ByVal value As SortConfig) As Integer
            Return MyBase.Add(value)
        End Function

        Public Shadows Function Remove(ByVal value As SortConfig) As Integer
            MyBase.Remove(value)
        End Function


        Default Public Shadows Property Item(ByVal index As Integer) As SortConfig
            Get
                Return CType(MyBase.Item(index), SortConfig)
            End Get
            Set(ByVal Value As SortConfig)
                MyBase.Item(index) = Value
            End Set
        End Property

        Public Shadows Function FindByColumnName(ByVal columnName As String) As SortConfig
            For i As Integer = 0 To Count - 1
                If Me.Item(i).ColumnName.ToUpper() = columnName.ToUpper() Then
                    Return Me.Item(i)
                End If
            Next

            Return Nothing
        End Function


        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    ''' <summary>
    ''' Unchecks every search field and leaves Hidden, the columns and the sorts untouched.
    ''' Afterwards VisibleFieldConfigs returns an empty collection until some field is checked
    ''' again.
    ''' </summary>
    Public Sub ClearAllSearchField()
        For i As Integer = 0 To Me.FieldConfigs.Count - 1
            Me.FieldConfigs.Item(i).Checked = False
        Next
    End Sub

End Class
