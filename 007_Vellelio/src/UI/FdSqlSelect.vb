' Builds a SQL SELECT statement from parts edited in the property grid and writes it into the
' CommandText of the command the component holds. The columns, source tables, condition, grouping,
' having and ordering texts are stored exactly as typed. FdUpdateCommandText joins them in SQL
' clause order. An optional filter object is handed the command after the condition has been
' placed in it, so whatever the text holds after that call becomes the WHERE body. A subclass must
' assign FdCommand before FdUpdateCommandText runs, and the component disposes that command
' together with itself.
Option Explicit On

Imports System.ComponentModel
Imports System.Drawing.Design

Imports Vellelio.ComponentModel
Imports Vellelio.Data
Imports Vellelio.UI.Design
Imports Vellelio.UI.PropertyGridInternal

Namespace UI
    <PropertyTab(GetType(FdVellelioPropertiesTab))> _
    Public MustInherit Class FdSqlSelect
        Inherits System.ComponentModel.Component

#Region "Constructor"

        ''' <summary>
        ''' Adding the component to the container makes the container dispose it, and so its
        ''' command, when the container itself is disposed.
        ''' </summary>
        Public Sub New(ByVal Container As IContainer)
            Me.New()
            'Required for Windows.Forms Class Composition Designer support
            Container.Add(Me)
        End Sub

        Public Sub New()
            MyBase.New()
            'This call is required by the Component Designer.
            InitializeComponent()
        End Sub

#End Region

#Region "Component Designer generated code "
        'Component overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            ' The component owns whatever command was assigned to FdCommand, and the field is
            ' cleared after disposing so a second Dispose call skips it.
            If disposing Then
                If Not (Me._FdCommand Is Nothing) Then
                    'The object was constructed or an Command was assigned to it
                    Me._FdCommand.Dispose()
                    Me._FdCommand = Nothing
                End If
            End If

            MyBase.Dispose(disposing)
        End Sub

        'Required by the Component Designer
        Private components As System.ComponentModel.IContainer

        'NOTE: The following procedure is required by the Component Designer
        'It can be modified using the Component Designer.
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        End Sub

#End Region

#Region "Proprietà"


        ''' <summary>
        ''' Colonne selezionate. Nel caso non vengano specificate saranno selezionate tutte le colonne.
        ''' </summary>
        <FdCategory(), Description("Colonne selezionate. Nel caso non vengano specificate saranno selezionate tutte le colonne."), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Editor("System.Windows.Forms.Design.StringCollectionEditor, System.Design", GetType(System.Drawing.Design.UITypeEditor))> _
        Public ReadOnly Property FdColumns() As System.Collections.Specialized.StringCollection
            Get
                ' The collection is created once per instance and never replaced; the designer's
                ' string collection editor and callers change its items in place, which is why the
                ' property is read-only and serialized by content.
                Return _FdColumns
            End Get
        End Property
        Private _FdColumns As New System.Collections.Specialized.StringCollection

        ''' <summary>
        ''' Nome tabella origine dati o elenco tabelle separate da virgola.
        ''' </summary>
        <Description("Nome tabella origine dati o elenco tabelle separate da virgola."), DefaultValue(""), FdCategory(), Editor(GetType(FdEditorString), GetType(UITypeEditor))> _
        Public Property FdFrom() As String
            Get
                Return _FdFrom
            End Get
            Set(ByVal Value As String)
                _FdFrom = Value
            End Set
        End Property
        ''' <summary>
        ''' Empty defaults match the DefaultValue("") attributes, so the designer serializes only
        ''' texts that were actually changed.
        ''' </summary>
        Private _FdFrom As String = ""

        ''' <summary>
        ''' Holds the condition without the WHERE keyword; FdUpdateCommandText adds the keyword only
        ''' when the resulting text is not empty.
        ''' </summary>
        <FdCategory(), Description("Condizione Sql."), DefaultValue(""), Editor(GetType(FdEditorString), GetType(UITypeEditor))> _
        Public Property FdCondition() As String
            Get
                Return _FdCondition
            End Get
            Set(ByVal Value As String)
                _FdCondition = Value
            End Set
        End Property
        Private _FdCondition As String = ""


        ''' <summary>
        ''' As with group by and having, the keyword is added by FdUpdateCommandText, so only the
        ''' clause body is stored here.
        ''' </summary>
        <FdCategory(), Description("Clausola Order By utilizzata nel comando di selezione. (Esempio: colonna1, colonna2 Desc)"), DefaultValue(""), Editor(GetType(FdEditorString), GetType(UITypeEditor))> _
        Public Property FdOrderBy() As String
            Get
                Return _FdOrderBy
            End Get
            Set(ByVal Value As String)
                _FdOrderBy = Value
            End Set
        End Property
        Private _FdOrderBy As String = ""


        <Description("Clausola Group By utilizzata nel comando di selezione. (Esempio: colonna1, colonna2 Desc)"), DefaultValue(""), FdCategory(), Editor(GetType(FdEditorString), GetType(UITypeEditor))> _
        Public Property FdGroupBy() As String
            Get
                Return _FdGroupBy
            End Get
            Set(ByVal Value As String)
                _FdGroupBy = Value
            End Set
        End Property
        Private _FdGroupBy As String = ""


        <Description("Clausola Having utilizzata nel comando di selezione. (Esempio: colonna1, colonna2 Desc)"), Editor(GetType(FdEditorString), GetType(UITypeEditor)), DefaultValue(""), FdCategory()> _
        Public Property FdHaving() As String
            Get
                Return _FdHaving
            End Get
            Set(ByVal Value As String)
                _FdHaving = Value
            End Set
        End Property
        Private _FdHaving As String = ""


        <FdCategory(), Description("Filtro utilizzato nel comando di selezione.")> _
        Public Property FdFilter() As IFdSqlFilter
            Get
                Return _FdFilter
            End Get
            Set(ByVal Value As IFdSqlFilter)
                _FdFilter = Value
            End Set
        End Property
        ''' <summary>
        ''' May stay Nothing; FdUpdateCommandText then uses the condition alone.
        ''' </summary>
        Private _FdFilter As IFdSqlFilter

        ''' <summary>
        ''' Hidden from the grid; FdUpdateCommandText dereferences it without a check, so it must be
        ''' set before that call.
        ''' </summary>
        <Browsable(False)> _
        Protected Property FdCommand() As FdCommand
            Get
                Return _FdCommand
            End Get
            Set(ByVal Value As FdCommand)
                _FdCommand = Value
            End Set
        End Property
        Private _FdCommand As FdCommand

#End Region

#Region "Funzioni"
        ''' <summary>
        ''' Rebuilds CommandText from scratch each time it is called, using the command text itself
        ''' as the scratch space for the WHERE part before prefixing the SELECT and FROM lines to
        ''' it.
        ''' </summary>
        Public Sub FdUpdateCommandText()
            ' The command first holds only the condition so the filter call below sees it, and
            ' whatever text it leaves becomes the WHERE body.
            FdCommand.CommandText = _FdCondition

            If Not _FdFilter Is Nothing Then
                _FdFilter.FdAddSqlFilter(_FdCommand)
            End If

            If FdCommand.CommandText <> String.Empty Then
                FdCommand.CommandText = "WHERE " & FdCommand.CommandText
            End If

            Dim SelectItems As String = ""
            Dim strColumn As String
            ' Columns are joined with bare commas in collection order, with no spaces, quoting or
            ' check for duplicates.
            Dim en As System.Collections.Specialized.StringEnumerator = _FdColumns.GetEnumerator

            While en.MoveNext
                strColumn = en.Current
                If SelectItems <> String.Empty Then
                    SelectItems = SelectItems & ","
                End If
                SelectItems = SelectItems & strColumn
            End While
            ' An empty collection selects every column.
            If SelectItems = String.Empty Then
                SelectItems = "*"
            End If
            ' With columns Id and Name, FdFrom "Clienti" and condition "Id > 5", the text becomes
            ' "SELECT Id,Name", CRLF, " FROM Clienti ", CRLF, "WHERE Id > 5".
            FdCommand.CommandText = "SELECT " & SelectItems & vbCrLf & " FROM " & _FdFrom & " " & vbCrLf & FdCommand.CommandText
            ' Under VB string comparison Nothing equals an empty string, so a clause set to
            ' Nothing is left out just like an empty one; the remaining clauses are appended in
            ' the order SQL requires.
            If _FdGroupBy <> String.Empty Then
                FdCommand.CommandText = FdCommand.CommandText & vbCrLf & " GROUP BY " & _FdGroupBy
            End If

            If _FdHaving <> String.Empty Then
                FdCommand.CommandText = FdCommand.CommandText & vbCrLf & " HAVING " & _FdHaving
            End If

            If _FdOrderBy <> String.Empty Then
                FdCommand.CommandText = FdCommand.CommandText & vbCrLf & " ORDER BY " & _FdOrderBy
            End If
        End Sub

#End Region

    End Class
End Namespace
