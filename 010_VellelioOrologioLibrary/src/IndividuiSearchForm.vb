' Hosts a search control (cntSearch) over the individui records and uses IndividuiEditorForm as
' its record editor. On load it settles on a database wrapper: the one set through AdDBOrologio,
' or else a new one built from AdDatabase's connection string or the application-wide one. Only a
' wrapper created here is disposed on close. AdSqlFilter is ANDed onto the control's filter, and
' AdContext keys the saved layout, which is read on load and written on close. While an editor is
' open it sits at the bottom of the window, and the main panel shrinks to the space above it.
Imports System.ComponentModel
Imports OrologioFULL.DB
Imports Vellelio.Data
Imports Vellelio.Utility.Sistema
Imports Vellelio.UI
Imports Vellelio.UI.Common

Public Class IndividuiSearchForm
    Inherits FdExtensionBaseForm

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Reads and writes the search control's database directly; Load replaces it with the wrapper's
    ''' Database, so after load this returns that connection.
    ''' </summary>
    <Browsable(False)>
    Public Property AdDatabase As FdDatabase
        Get
            Return cntSearch.FdDatabase
        End Get
        Set(ByVal value As FdDatabase)
            cntSearch.FdDatabase = value
        End Set
    End Property
    ''' <summary>
    ''' Together with the table name, forms the key for the saved search configuration.
    ''' </summary>
    Private _context As String = "Ricerca"
    Public Property AdContext As String
        Get
            Return _context
        End Get
        Set(ByVal value As String)
            _context = value
        End Set
    End Property

    ''' <summary>
    ''' A wrapper set here before load belongs to the caller, so Closed leaves it open.
    ''' </summary>
    Private _dbOrologio As AdDBOrologioFULL
    Public Property AdDBOrologio As AdDBOrologioFULL
        Get
            Return _dbOrologio
        End Get
        Set(ByVal value As AdDBOrologioFULL)
            _dbOrologio = value
        End Set
    End Property
    ''' <summary>
    ''' Nothing counts as empty in the VB string comparison at load, so no condition is added.
    ''' </summary>
    Private _sqlFilter As String
    Public Property AdSqlFilter As String
        Get
            Return _sqlFilter
        End Get
        Set(ByVal value As String)
            _sqlFilter = value
        End Set
    End Property
    ''' <summary>
    ''' True only when Load created the wrapper, so Closed disposes only what this form made.
    ''' </summary>
    Private _isDbOrologioLocal As Boolean = False
    Private Sub IndividuiSearchForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' If there is no wrapper, AdDatabase, or application database, load fails with an
        ' ApplicationException naming this form's type.
        If _dbOrologio Is Nothing Then
            _dbOrologio = New AdDBOrologioFULL
            If AdDatabase IsNot Nothing Then
                _dbOrologio.InitializeWithConnectionString(AdDatabase.ConnectionString)
            ElseIf Globale.ApplicationDatabase IsNot Nothing Then
                _dbOrologio.InitializeWithConnectionString(Globale.ApplicationDatabase.ConnectionString)
            Else
                Throw New ApplicationException("Database non specificato per la form " & Shortcut.TraApici(Me.GetType.Name, "'", "'", True))
            End If
            _isDbOrologioLocal = True
        End If

        ' Points the search at the wrapper's connection, so the search and the editor share one
        ' database.
        cntSearch.FdDatabase = _dbOrologio.Database

        Dim ds As New OrologioFULL.DB.FdDataset
        cntSearch.FdDataset = ds
        cntSearch.FdTableName = _dbOrologio.vwIndividui.Table.TableName
        cntSearch.FdTableName_Visualization = _dbOrologio.vwIndividuiJoinNegozi.Table.TableName
        cntSearch.FdRecordEditorFormFullTypeName = GetType(IndividuiEditorForm).FullName
        ' Example: control filter "A=1" and AdSqlFilter "B=2" give "A=1 AND B=2"; an empty control
        ' filter takes "B=2" alone.
        If _sqlFilter <> String.Empty Then
            If cntSearch.FdSQLFilter = String.Empty Then
                cntSearch.FdSQLFilter = _sqlFilter
            Else
                cntSearch.FdSQLFilter &= " AND " & _sqlFilter
            End If
        End If

        ' Must follow the FdTableName assignment, because the table name is part of the
        ' configuration key.
        cntSearch.FdConfiguration = Base.ReadFromDocumentsAndSettings(cntSearch.FdTableName, _context, "", Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)

        cntSearch.Visible = True
    End Sub

    Private Sub IndividuiSearchForm_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Saves the layout before disposing the wrapper, using the same table name and context as
        ' the read at load.
        Base.WriteToDocumentsAndSettings(cntSearch, cntSearch.FdTableName, _context, "", False, False)
        If _isDbOrologioLocal Then
            _dbOrologio.Database.Dispose()
            _dbOrologio.DataSet.Dispose()
            _dbOrologio = Nothing
        End If
    End Sub

    Private Sub cntSearch_FdInitializeEditorForm(sender As System.Object, e As EventArgs) Handles cntSearch.FdInitializeEditorForm

        ' The cast relies on the editor type registered at load.
        Dim ed As IndividuiEditorForm = CType(cntSearch.FdRecordEditorForm, IndividuiEditorForm)

        ' Example: client area on screen from 100 to 700 and editor height 250 give editor top
        ' 450; the panel, docked at the top, then gets 450 minus its own screen top, so it ends
        ' where the editor begins.
        Dim rect As Rectangle = RectangleToScreen(ClientRectangle)
        ed.Top = rect.Bottom - ed.Height
        ed.Left = rect.Left

        ed.AdWidth = rect.Width
        pnlMain.Dock = DockStyle.Top
        pnlMain.Height = ed.Top - pnlMain.RectangleToScreen(pnlMain.ClientRectangle).Top

        ' Empties the Individui table so the editor does not start with rows left from an earlier
        ' edit.
        _dbOrologio.Individui.Table.Clear()
        ed.AdDBOrologio = _dbOrologio

    End Sub

    ''' <summary>
    ''' Undoes the top docking applied when the editor opened.
    ''' </summary>
    Protected Overridable Sub cntSearch_FdDisposingEditorForm(sender As Object, e As EventArgs) Handles cntSearch.FdDisposingEditorForm
        pnlMain.Dock = DockStyle.Fill

    End Sub

    Private Sub cntSearch_FdCancelRequested(sender As System.Object, e As System.EventArgs) Handles cntSearch.FdCancelRequested
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
    ''' <summary>
    ''' Escape and Enter are sent to the control's cancel and confirm actions only when the control
    ''' allows it; returning True marks the key as handled, and otherwise the default dialog-key
    ''' handling runs.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        If Not DesignMode Then
            If keyData = Keys.Escape Then
                If cntSearch.FdEnableCancelButtonOnEscape Then
                    cntSearch.FdPerformCancelClick()
                    Return True
                End If
            ElseIf keyData = Keys.Enter AndAlso keyData <> (Keys.Control Or Keys.Enter) Then
                If cntSearch.FdEnableAcceptButtonOnEnter Then
                    cntSearch.FdPerformConfirmClick()
                    Return True
                End If
            End If
        End If
        Return MyBase.ProcessDialogKey(keyData)
    End Function
End Class
