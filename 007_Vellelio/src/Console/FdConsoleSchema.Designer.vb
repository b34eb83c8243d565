Option Strict Off
Option Explicit On

Namespace Console

'''<summary>
'''Pulsanti della console: testo, posizione, colori, carattere e programma da avviare.
'''Typed DataSet, read and written as XML (DataSet.ReadXml/WriteXml).
'''</summary>
<Global.System.Serializable(), Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class FdConsoleSchema
    Inherits Global.System.Data.DataSet

    Private tableButtons As ButtonsDataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "FdConsoleSchema"
        Me.tableButtons = New ButtonsDataTable()
        MyBase.Tables.Add(Me.tableButtons)
    End Sub

    Public ReadOnly Property Buttons() As ButtonsDataTable
        Get
            Return Me.tableButtons
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As FdConsoleSchema = CType(MyBase.Clone, FdConsoleSchema)
        cln.tableButtons = CType(cln.Tables("Buttons"), ButtonsDataTable)
        cln.tableButtons.InitVars()
        Return cln
    End Function

    Public Class ButtonsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ButtonsRow)

        Private columnText As Global.System.Data.DataColumn
        Private columnTop As Global.System.Data.DataColumn
        Private columnLeft As Global.System.Data.DataColumn
        Private columnWidth As Global.System.Data.DataColumn
        Private columnHeight As Global.System.Data.DataColumn
        Private columnForeColor As Global.System.Data.DataColumn
        Private columnBackColor As Global.System.Data.DataColumn
        Private columnFont As Global.System.Data.DataColumn
        Private columnSize As Global.System.Data.DataColumn
        Private columnBold As Global.System.Data.DataColumn
        Private columnItalic As Global.System.Data.DataColumn
        Private columnApplication As Global.System.Data.DataColumn
        Private columnParameters As Global.System.Data.DataColumn
        Private columnMultiInstance As Global.System.Data.DataColumn
        Private columnCache As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "Buttons"
            Me.columnText = New Global.System.Data.DataColumn("Text", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnText)
            Me.columnTop = New Global.System.Data.DataColumn("Top", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTop)
            Me.columnLeft = New Global.System.Data.DataColumn("Left", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeft)
            Me.columnWidth = New Global.System.Data.DataColumn("Width", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWidth)
            Me.columnHeight = New Global.System.Data.DataColumn("Height", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHeight)
            Me.columnForeColor = New Global.System.Data.DataColumn("ForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForeColor)
            Me.columnBackColor = New Global.System.Data.DataColumn("BackColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackColor)
            Me.columnFont = New Global.System.Data.DataColumn("Font", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFont)
            Me.columnSize = New Global.System.Data.DataColumn("Size", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSize)
            Me.columnBold = New Global.System.Data.DataColumn("Bold", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBold)
            Me.columnItalic = New Global.System.Data.DataColumn("Italic", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItalic)
            Me.columnApplication = New Global.System.Data.DataColumn("Application", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnApplication)
            Me.columnParameters = New Global.System.Data.DataColumn("Parameters", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParameters)
            Me.columnMultiInstance = New Global.System.Data.DataColumn("MultiInstance", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMultiInstance)
            Me.columnCache = New Global.System.Data.DataColumn("Cache", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCache)
        End Sub

        Friend Sub InitVars()
            Me.columnText = MyBase.Columns("Text")
            Me.columnTop = MyBase.Columns("Top")
            Me.columnLeft = MyBase.Columns("Left")
            Me.columnWidth = MyBase.Columns("Width")
            Me.columnHeight = MyBase.Columns("Height")
            Me.columnForeColor = MyBase.Columns("ForeColor")
            Me.columnBackColor = MyBase.Columns("BackColor")
            Me.columnFont = MyBase.Columns("Font")
            Me.columnSize = MyBase.Columns("Size")
            Me.columnBold = MyBase.Columns("Bold")
            Me.columnItalic = MyBase.Columns("Italic")
            Me.columnApplication = MyBase.Columns("Application")
            Me.columnParameters = MyBase.Columns("Parameters")
            Me.columnMultiInstance = MyBase.Columns("MultiInstance")
            Me.columnCache = MyBase.Columns("Cache")
        End Sub

        Public ReadOnly Property TextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnText
            End Get
        End Property

        Public ReadOnly Property TopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTop
            End Get
        End Property

        Public ReadOnly Property LeftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeft
            End Get
        End Property

        Public ReadOnly Property WidthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWidth
            End Get
        End Property

        Public ReadOnly Property HeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHeight
            End Get
        End Property

        Public ReadOnly Property ForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForeColor
            End Get
        End Property

        Public ReadOnly Property BackColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackColor
            End Get
        End Property

        Public ReadOnly Property FontColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFont
            End Get
        End Property

        Public ReadOnly Property SizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSize
            End Get
        End Property

        Public ReadOnly Property BoldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBold
            End Get
        End Property

        Public ReadOnly Property ItalicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItalic
            End Get
        End Property

        Public ReadOnly Property ApplicationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnApplication
            End Get
        End Property

        Public ReadOnly Property ParametersColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParameters
            End Get
        End Property

        Public ReadOnly Property MultiInstanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMultiInstance
            End Get
        End Property

        Public ReadOnly Property CacheColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCache
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ButtonsRow
            Get
                Return CType(Me.Rows(index), ButtonsRow)
            End Get
        End Property

        Public Function NewButtonsRow() As ButtonsRow
            Return CType(Me.NewRow, ButtonsRow)
        End Function

        Public Overloads Sub AddButtonsRow(ByVal row As ButtonsRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ButtonsDataTable = CType(MyBase.Clone, ButtonsDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ButtonsDataTable()
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ButtonsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ButtonsRow)
        End Function
    End Class

    Public Class ButtonsRow
        Inherits Global.System.Data.DataRow

        Private tableButtons As ButtonsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableButtons = CType(Me.Table, ButtonsDataTable)
        End Sub

        Public Property Text() As String
            Get
                Try
                    Return CType(Me(Me.tableButtons.TextColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Text' in table 'Buttons' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableButtons.TextColumn) = value
            End Set
        End Property

        Public Property Top() As Integer
            Get
                Try
                    Return CType(Me(Me.tableButtons.TopColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Top' in table 'Buttons' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableButtons.TopColumn) = value
            End Set
        End Property

        Public Property Left() As Integer
            Get
                Try
                    Return CType(Me(Me.tableButtons.LeftColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Left' in table 'Buttons' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableButtons.LeftColumn) = value
            End Set
        End Property

        Public Property Width() As Integer
            Get
                Try
                    Return CType(Me(Me.tableButtons.WidthColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Width' in table 'Buttons' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableButtons.WidthColumn) = value
            End Set
        End Property

        Public Property Height() As Integer
            Get
                Try
                    Return CType(Me(Me.tableButtons.HeightColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Height' in table 'Buttons' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableButtons.HeightColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Integer
            Get
                Try
                    Return CType(Me(Me.tableButtons.ForeColorColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ForeColor' in table 'Buttons' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableButtons.ForeColorColumn) = value
            End Set
        End Property

        Public Property BackColor() As Integer
            Get
                Try
                    Return CType(Me(Me.tableButtons.BackColorColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BackColor' in table 'Buttons' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableButtons.BackColorColumn) = value
            End Set
        End Property

        Public Property Font() As String
            Get
                Try
                    Return CType(Me(Me.tableButtons.FontColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Font' in table 'Buttons' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableButtons.FontColumn) = value
            End Set
        End Property

        Public Property Size() As Single
            Get
                Try
                    Return CType(Me(Me.tableButtons.SizeColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Size' in table 'Buttons' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tableButtons.SizeColumn) = value
            End Set
        End Property

        Public Property Bold() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableButtons.BoldColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Bold' in table 'Buttons' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableButtons.BoldColumn) = value
            End Set
        End Property

        Public Property Italic() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableButtons.ItalicColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Italic' in table 'Buttons' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableButtons.ItalicColumn) = value
            End Set
        End Property

        Public Property Application() As String
            Get
                Try
                    Return CType(Me(Me.tableButtons.ApplicationColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Application' in table 'Buttons' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableButtons.ApplicationColumn) = value
            End Set
        End Property

        Public Property Parameters() As String
            Get
                Try
                    Return CType(Me(Me.tableButtons.ParametersColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Parameters' in table 'Buttons' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableButtons.ParametersColumn) = value
            End Set
        End Property

        Public Property MultiInstance() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableButtons.MultiInstanceColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MultiInstance' in table 'Buttons' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableButtons.MultiInstanceColumn) = value
            End Set
        End Property

        Public Property Cache() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableButtons.CacheColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cache' in table 'Buttons' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableButtons.CacheColumn) = value
            End Set
        End Property

        Public Function IsTextNull() As Boolean
            Return Me.IsNull(Me.tableButtons.TextColumn)
        End Function

        Public Sub SetTextNull()
            Me(Me.tableButtons.TextColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTopNull() As Boolean
            Return Me.IsNull(Me.tableButtons.TopColumn)
        End Function

        Public Sub SetTopNull()
            Me(Me.tableButtons.TopColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLeftNull() As Boolean
            Return Me.IsNull(Me.tableButtons.LeftColumn)
        End Function

        Public Sub SetLeftNull()
            Me(Me.tableButtons.LeftColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsWidthNull() As Boolean
            Return Me.IsNull(Me.tableButtons.WidthColumn)
        End Function

        Public Sub SetWidthNull()
            Me(Me.tableButtons.WidthColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHeightNull() As Boolean
            Return Me.IsNull(Me.tableButtons.HeightColumn)
        End Function

        Public Sub SetHeightNull()
            Me(Me.tableButtons.HeightColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsForeColorNull() As Boolean
            Return Me.IsNull(Me.tableButtons.ForeColorColumn)
        End Function

        Public Sub SetForeColorNull()
            Me(Me.tableButtons.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableButtons.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableButtons.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFontNull() As Boolean
            Return Me.IsNull(Me.tableButtons.FontColumn)
        End Function

        Public Sub SetFontNull()
            Me(Me.tableButtons.FontColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSizeNull() As Boolean
            Return Me.IsNull(Me.tableButtons.SizeColumn)
        End Function

        Public Sub SetSizeNull()
            Me(Me.tableButtons.SizeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBoldNull() As Boolean
            Return Me.IsNull(Me.tableButtons.BoldColumn)
        End Function

        Public Sub SetBoldNull()
            Me(Me.tableButtons.BoldColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsItalicNull() As Boolean
            Return Me.IsNull(Me.tableButtons.ItalicColumn)
        End Function

        Public Sub SetItalicNull()
            Me(Me.tableButtons.ItalicColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsApplicationNull() As Boolean
            Return Me.IsNull(Me.tableButtons.ApplicationColumn)
        End Function

        Public Sub SetApplicationNull()
            Me(Me.tableButtons.ApplicationColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsParametersNull() As Boolean
            Return Me.IsNull(Me.tableButtons.ParametersColumn)
        End Function

        Public Sub SetParametersNull()
            Me(Me.tableButtons.ParametersColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsMultiInstanceNull() As Boolean
            Return Me.IsNull(Me.tableButtons.MultiInstanceColumn)
        End Function

        Public Sub SetMultiInstanceNull()
            Me(Me.tableButtons.MultiInstanceColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCacheNull() As Boolean
            Return Me.IsNull(Me.tableButtons.CacheColumn)
        End Function

        Public Sub SetCacheNull()
            Me(Me.tableButtons.CacheColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

End Class

End Namespace
