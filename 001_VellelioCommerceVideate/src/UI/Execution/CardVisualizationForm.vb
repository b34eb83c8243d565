' Shows database-defined panels of designer controls for one usage code and lets the user move
' between panels and pick an article, which goes back to the caller through DialogResult and the
' AdReturn properties. The caller sets AdDataRead, AdDatabase and AdParameterUtilizzo, then calls
' AdInitialize. AdInitialize loads the panel rows, picks the startup panel and hands it to
' AdFillPanel. AdFillPanel builds each panel's controls once, caches them in _createdPanels and
' lays them out in the workspace. When a lock panel is given, the form sits borderless over that
' panel and follows the owner form's moves, resizes and activation. ClearUI disposes the cache and
' forces the next AdInitialize to reload.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Data
Imports System.Windows.Forms
Imports System.Collections.Generic
Imports Vellelio.Data
Imports Vellelio.UI.Common.Extension
Imports Vellelio.Commerce.articoli.Components
Imports Vellelio.Commerce.Videate.Common.Enums
Imports Vellelio.Commerce.Videate.Common.Structs
Imports Vellelio.Commerce.Videate.Util
Imports VellelioCommerce.DB

Namespace UI.Execution

    Partial Public Class CardVisualizationForm
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Cache keyed by panel name, holding the ObjectInfo array built for that panel, so
        ''' returning to a panel reuses its controls until ClearUI.
        ''' </summary>
        Private _createdPanels As Hashtable = New Hashtable
        ''' <summary>
        ''' Panel currently shown; when empty, AdInitialize looks up the startup panel again.
        ''' </summary>
        Private _lastPanelName As String
        ''' <summary>
        ''' Usage code of the last successful load, compared with _parameterUtilizzo so the same
        ''' usage is not reloaded.
        ''' </summary>
        Private _lastUtilizzo As String
        ''' <summary>
        ''' Border style captured by AdInitialize, restored by AdFillPanel when a panel is not
        ''' full-screen.
        ''' </summary>
        Private _currBorderStyle As System.Windows.Forms.FormBorderStyle
        Private _dataRead As DataSet
        Private _parameterUtilizzo As String
        Private _database As FdDatabase

        ''' <summary>
        ''' Set only when an article control is clicked; meaningful to the caller only after
        ''' DialogResult.OK.
        ''' </summary>
        Private _returnArticle As String
        Private _returnText As String
        Private _returnProducer As String

        ''' <summary>
        ''' When set, the form overlays this panel instead of acting as a standalone window.
        ''' </summary>
        Private _panelToLockCardVisualizationForm As Panel = Nothing
        ''' <summary>
        ''' Declared WithEvents so the owner handlers below track it; the handlers read the lock
        ''' panel, so both must be set together.
        ''' </summary>
        Public WithEvents _panelToLockCardVisualizationFormOwner As Form = Nothing


#Region "Metodi"

        Public Sub New()
            Me.InitializeComponent()
        End Sub

#End Region

#Region "Proprietà"

        ''' <summary>
        ''' The DataSet must already contain the panel, class and panel-detail tables; the form
        ''' fills them and reads them back.
        ''' </summary>
        Public Property AdDataRead() As DataSet
            Get
                Return _dataRead
            End Get
            Set(ByVal value As DataSet)
                _dataRead = value
            End Set
        End Property

        Public Property AdParameterUtilizzo() As String
            Get
                Return _parameterUtilizzo
            End Get
            Set(ByVal value As String)
                _parameterUtilizzo = value
            End Set
        End Property

        Public Property AdDatabase() As FdDatabase
            Get
                Return _database
            End Get
            Set(ByVal value As FdDatabase)
                _database = value
            End Set
        End Property

        Public ReadOnly Property AdReturnArticle() As String
            Get
                Return _returnArticle
            End Get
        End Property

        Public ReadOnly Property AdReturnText() As String
            Get
                Return _returnText
            End Get
        End Property

        Public ReadOnly Property AdReturnProducer() As String
            Get
                Return _returnProducer
            End Get
        End Property

        Public Property AdPanelToLockCardVisualizationForm() As Panel
            Get
                Return _panelToLockCardVisualizationForm
            End Get
            Set(ByVal value As Panel)
                _panelToLockCardVisualizationForm = value
            End Set
        End Property

        Public Property AdPanelToLockCardVisualizationFormOwner() As Form
            Get
                Return _panelToLockCardVisualizationFormOwner
            End Get
            Set(ByVal value As Form)
                _panelToLockCardVisualizationFormOwner = value
            End Set
        End Property

#End Region

#Region "Eventi"

        ''' <summary>
        ''' Raised once for every control when its panel is first built, so subscribers can fill it
        ''' in.
        ''' </summary>
        Public Event AdObjectCreated(ByVal sender As DesignerControl)

        ''' <summary>
        ''' Raised after every AdFillPanel, including when the panel row was not found.
        ''' </summary>
        Public Event AdWorkSpaceFilled(ByVal sender As ContainerBase)

        ''' <summary>
        ''' Raised after each click on a control that got a click handler, after any DialogResult
        ''' has been set.
        ''' </summary>
        Public Event AdDesignerControlClicked(ByVal sender As DesignerControl)

#End Region

        ''' <summary>
        ''' Geometry is applied before MyBase.OnLoad so Load handlers see the final size.
        ''' MinimumSize is zeroed so a panel smaller than the designer minimum can be matched
        ''' exactly. PointToScreen(0,0) gives the screen position of the panel's top-left corner.
        ''' </summary>
        Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
            If _panelToLockCardVisualizationForm IsNot Nothing Then
                StartPosition = FormStartPosition.Manual
                FormBorderStyle = Windows.Forms.FormBorderStyle.None
                MinimumSize = New Size(0, 0)
                Height = _panelToLockCardVisualizationForm.Height
                Width = _panelToLockCardVisualizationForm.Width
                Location = _panelToLockCardVisualizationForm.PointToScreen(New Point(0, 0))
            End If
            MyBase.OnLoad(e)

            ' MouseEnter hooks go onto controls that exist at this point, in both the owner and
            ' this form; Closing removes them again.
            If _panelToLockCardVisualizationForm IsNot Nothing Then
                ControlAddHandler(_panelToLockCardVisualizationFormOwner.Controls)
                ControlAddHandler(Me.Controls)
            End If
        End Sub


        Private Sub SchedeArticoliEditorForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        End Sub

        ''' <summary>
        ''' Only the workspace is cleared here; the cached panel objects stay in _createdPanels
        ''' until ClearUI.
        ''' </summary>
        Private Sub SchedeArticoliEditorForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
            If _panelToLockCardVisualizationForm IsNot Nothing Then
                ControlRemoveHandler(_panelToLockCardVisualizationFormOwner.Controls)
                ControlRemoveHandler(Me.Controls)
            End If
            Util.Components.ClearPanel(Me.cntDocumentEditor.AdWorkSpace, False)
        End Sub

        ''' <summary>
        ''' Actions are tried in this order: navigate to another panel, return an article, open an
        ''' image editor, close. A control with both Panel and Article set only navigates. When the
        ''' form is shown with ShowDialog, setting DialogResult closes it.
        ''' </summary>
        Private Sub DesignerControl_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim designerControlclicked As DesignerControl = DirectCast(sender, DesignerControl)

            If designerControlclicked.Panel <> String.Empty Then
                Me.AdFillPanel(designerControlclicked.Panel)
                If _panelToLockCardVisualizationForm IsNot Nothing Then
                    Me.DialogResult = Windows.Forms.DialogResult.Ignore
                End If
            Else
                Dim article As LinkableArticle = designerControlclicked.Article

                If Not article.IsEmpty() Then
                    Me._returnArticle = designerControlclicked.Article.CodeArt
                    Me._returnText = designerControlclicked.Text
                    Me._returnProducer = designerControlclicked.Article.Vendor
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else
                    If designerControlclicked.ImageEdit <> String.Empty Then
                        ' The editor is modal and disposed right away; DialogResult is left
                        ' unchanged, so this form stays open.
                        Dim imageEditor As New ImageEditorForm

                        imageEditor.AdImageFullName = designerControlclicked.ImageEdit
                        imageEditor.ShowDialog(Me)
                        imageEditor.Dispose()
                        imageEditor = Nothing
                    Else
                        If designerControlclicked.IsCloseButton Then
                            Me.DialogResult = Windows.Forms.DialogResult.Cancel
                        End If
                    End If
                End If
            End If
            RaiseEvent AdDesignerControlClicked(designerControlclicked)
        End Sub

        ''' <summary>
        ''' While the owner is active, the overlay stays above it.
        ''' </summary>
        Private Sub _panelToLockCardVisualizationFormOwner_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles _panelToLockCardVisualizationFormOwner.Activated
            If Not TopMost Then
                TopMost = True
            End If
        End Sub

        ''' <summary>
        ''' TopMost is dropped so other applications can cover the overlay, then each form owned by
        ''' the owner is passed to FdBringWindowToTop so the overlay does not hide them.
        ''' </summary>
        Private Sub _panelToLockCardVisualizationFormOwner_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles _panelToLockCardVisualizationFormOwner.Deactivate
            If TopMost Then
                TopMost = False
            End If
            For index As Integer = 0 To _panelToLockCardVisualizationFormOwner.OwnedForms.Length - 1
                _panelToLockCardVisualizationFormOwner.OwnedForms(index).FdBringWindowToTop()
            Next
        End Sub

        ''' <summary>
        ''' Copies the lock panel's current size and screen position so the overlay keeps covering
        ''' it.
        ''' </summary>
        Private Sub _panelToLockCardVisualizationFormOwner_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles _panelToLockCardVisualizationFormOwner.Resize
            Height = _panelToLockCardVisualizationForm.Height
            Width = _panelToLockCardVisualizationForm.Width
            Location = _panelToLockCardVisualizationForm.PointToScreen(New Point(0, 0))
        End Sub

        ''' <summary>
        ''' A move changes only the position, so the size is not reapplied.
        ''' </summary>
        Private Sub _panelToLockCardVisualizationFormOwner_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles _panelToLockCardVisualizationFormOwner.Move
            Location = _panelToLockCardVisualizationForm.PointToScreen(New Point(0, 0))
        End Sub

        ''' <summary>
        ''' Returns True without doing anything in design mode. It returns False only when loading
        ''' fails or the startup panel is missing or not unique.
        ''' </summary>
        Public Function AdInitialize(Optional ByVal pannelloForzato As String = "") As Boolean
            Dim result As Boolean
            If Not Me.DesignMode Then

                ' inizializzo il Form con dei profili (o pannelli)
                result = True

                ' The panels are reloaded when the usage changed or was never loaded, or when the
                ' panel table is empty. Example: the first call with "A" loads; a second call with
                ' "A" skips the load; a call with "B" reloads.
                If Not ((_lastUtilizzo <> String.Empty) AndAlso (_lastUtilizzo = _parameterUtilizzo)) Then
                    'Carica i dati dal database
                    result = AdLoadGUIComponents()
                ElseIf _dataRead.Tables(FdvwUISceltaArticoliPannelliSchema.GetTableName).Rows.Count = 0 Then
                    result = AdLoadGUIComponents()
                End If

                If Not result Then
                    Return False
                End If

                ' traccio l'ultimo pannello letto
                _lastUtilizzo = _parameterUtilizzo


                ' ricavo il pannello di startup e questo diventa il profilo attivo dell'editor
                If _lastPanelName = String.Empty Then

                    ' Exactly one panel must have the startup flag set to 1. With zero or several,
                    ' a warning is shown and _lastPanelName stays empty, so the next call tries
                    ' again.
                    Dim pannelliStartup() As DataRow = _
                    _dataRead.Tables(FdvwUISceltaArticoliPannelliSchema.GetTableName).Select(FdvwUISceltaArticoliPannelliSchema.GetStartupColumnName & "= 1 ")


                    If pannelliStartup.Length = 0 Then
                        MsgBox_Fatto.Warning(Me, _
                            Traduci("Non è stato impostato il pannello") & _
                            TraApici("Startup", "'", "'", True) & _
                            Traduci("per l'utilizzo associato alla gestione corrente") & _
                            TraApici(_parameterUtilizzo, "'", "'", True), False)

                        Return False
                    ElseIf pannelliStartup.Length > 1 Then
                        MsgBox_Fatto.Warning(Me, _
                             Traduci("Il pannello di") & _
                             TraApici("Startup", "'", "'", True) & _
                             Traduci("non è univoco per l'utilizzo associato alla gestione corrente") & _
                             TraApici(_parameterUtilizzo, "'", "'", True), False)

                        Return False
                    End If
                    _lastPanelName = pannelliStartup(0)(FdvwUISceltaArticoliPannelliSchema.GetPannelloColumnName).ToString
                End If

                ' Captured on every call, before AdFillPanel may switch the border off for
                ' full-screen panels.
                _currBorderStyle = Me.FormBorderStyle

                ' A forced panel replaces the startup or last panel, but only after the startup
                ' lookup above has run.
                If pannelloForzato <> "" Then
                    _lastPanelName = pannelloForzato
                End If
                Me.AdFillPanel(_lastPanelName)

            End If

            Return True
        End Function

        ''' <summary>
        ''' Resets the form so the next AdInitialize reloads the data and picks the startup panel
        ''' again.
        ''' </summary>
        Public Sub ClearUI()

            Util.Components.ClearPanel(Me.cntDocumentEditor.AdWorkSpace, False)
            _lastPanelName = String.Empty
            _lastUtilizzo = String.Empty

            Dim objectInfos As ObjectInfo()
            For Each Key As String In _createdPanels.Keys
                objectInfos = CType(_createdPanels(Key), Common.Structs.ObjectInfo())

                ' Each cached control is unhooked from DesignerControl_Click before being
                ' disposed, so no handler keeps pointing at disposed controls.
                For index As Integer = objectInfos.Length - 1 To 0 Step -1
                    RemoveHandler objectInfos(index).Obj.Click, _
                        AddressOf Me.DesignerControl_Click

                    objectInfos(index).Obj.Dispose()
                    objectInfos(index).Obj = Nothing
                    objectInfos(index).PanelName = String.Empty
                    objectInfos(index) = Nothing
                Next
            Next Key
            _createdPanels.Clear()
        End Sub

        ''' <summary>
        ''' TopMost is set and then cleared so Show raises the window above others without keeping
        ''' it always on top. A locked overlay stays normal size because its size comes from the
        ''' lock panel.
        ''' </summary>
        Public Sub AdBringToTop()
            If _panelToLockCardVisualizationForm IsNot Nothing Then
                WindowState = FormWindowState.Normal
            Else
                WindowState = FormWindowState.Maximized
            End If
            TopMost = True
            Show()
            TopMost = False
        End Sub

#Region "Metodi"

        ''' <summary>
        ''' The panel is looked up both in the cache and in the loaded rows. Rows.Find needs the
        ''' panel table to have a primary key matching the panel name.
        ''' </summary>
        Private Sub AdFillPanel(ByVal panelName As String)
            Dim objectInfos As ObjectInfo() = CType(_createdPanels(panelName), ObjectInfo())
            Dim r As DataRow = _dataRead.Tables(FdvwUISceltaArticoliPannelliSchema.GetTableName).Rows.Find(panelName)

            If objectInfos Is Nothing Then
                ' A panel outside the rows loaded for this usage is fetched on its own by
                ' AdFillGUIPanel. If it is not in the database, nothing changes on screen.
                If r Is Nothing Then
                    If Not AdFillGUIPanel(_dataRead, panelName) Then
                        Exit Sub
                    End If
                    r = _dataRead.Tables(FdvwUISceltaArticoliPannelliSchema.GetTableName).Rows.Find(panelName)
                End If
                objectInfos = Util.Components.CreateObjects(_dataRead, panelName)
                _createdPanels.Add(panelName, objectInfos)

                For Each o As ObjectInfo In objectInfos
                    Dim createdControl As DesignerControl = CType(o.Obj, DesignerControl)

                    ' Only controls with an action matching a branch of DesignerControl_Click get
                    ' a click handler; the others stay inert.
                    If createdControl.ImageEdit <> String.Empty OrElse _
                        createdControl.Panel <> String.Empty OrElse Not createdControl.Article.IsEmpty OrElse createdControl.IsCloseButton Then
                        AddHandler createdControl.Click, _
                            AddressOf Me.DesignerControl_Click
                    End If

                    AdFillObject(createdControl)
                Next
            End If

            ' Updated even when the row is missing, so a later AdInitialize returns to this name.
            _lastPanelName = panelName

            ' The workspace stays hidden while the layout is rebuilt and is shown again at the
            ' end.
            Me.cntDocumentEditor.AdWorkSpace.Visible = False

            ' With no row, an error is shown and no layout is built, but the workspace is still
            ' shown and AdWorkSpaceFilled is still raised.
            If r Is Nothing Then
                MsgBox_Fatto.[Error](Me, Traduci("Il pannello") & TraApici(panelName, "'", "'", True) & Traduci("a cui si sta facendo riferimento non esiste o appartiene ad un utilizzo diverso da") & TraApici(_parameterUtilizzo, "'", "'", True), True)
            Else
                Util.Components.CreatePanelLayout(cntDocumentEditor.AdWorkSpace, objectInfos, panelName, r(FdvwUISceltaArticoliPannelliSchema.GetProprietaColumnName).ToString)
                Me.Text = "Scheda articoli - " & cntDocumentEditor.AdWorkSpace.Name
            End If

            ' A locked overlay keeps the borderless style set in OnLoad; only a standalone form
            ' switches between full-screen and normal chrome.
            If _panelToLockCardVisualizationForm Is Nothing Then
                If cntDocumentEditor.AdWorkSpace.FullScreenMode Then
                    FormBorderStyle = Windows.Forms.FormBorderStyle.None
                    ControlBox = False
                Else
                    FormBorderStyle = Me._currBorderStyle
                    ControlBox = True
                End If
            End If


            RaiseEvent AdWorkSpaceFilled(cntDocumentEditor.AdWorkSpace)
            Me.cntDocumentEditor.AdWorkSpace.Invalidate()
            Me.cntDocumentEditor.AdWorkSpace.Refresh()

            ' The outer panel takes the workspace's colour so the area around the workspace
            ' matches it.
            Me.cntDocumentEditor.AdPanel.BackColor = cntDocumentEditor.AdWorkSpace.BackColor
            cntDocumentEditor.AdWorkSpace.Visible = True
        End Sub

#End Region

        ''' <summary>
        ''' Clears the workspace, then runs ClearUI to dispose the cached controls, then drops the
        ''' cache.
        ''' </summary>
        Private Sub InternalDispose()
            ' Dispose Object creati....
            Util.Components.ClearPanel(Me.cntDocumentEditor.AdWorkSpace, False)
            Me.ClearUI()
            _createdPanels = Nothing
        End Sub

        Private Sub AdFillObject(ByVal obj As DesignerControl)
            RaiseEvent AdObjectCreated(obj)
        End Sub

        ''' <summary>
        ''' Fills the panel row by key. Only if at least one row came back are the class table and
        ''' that panel's detail rows fetched. Single quotes in the name are doubled for the filter,
        ''' so O'Neil becomes O''Neil.
        ''' </summary>
        Private Function AdFillGUIPanel(ByVal dataSetDestination As DataSet, ByVal panelName As String) As Boolean

            Dim filled As Integer
            filled = _database.Fill(dataSetDestination.Tables(FdvwUISceltaArticoliPannelliSchema.GetTableName), New Object() {panelName})

            If filled > 0 Then

                _database.Fill(dataSetDestination.Tables(FdvwUISceltaArticoliClassiSchema.GetTableName))
                _database.Fill(dataSetDestination.Tables(FdvwUISceltaArticoliPannelliDettaglioSchema.GetTableName), FdvwUISceltaArticoliPannelliSchema.GetPannelloColumnName & "= '" & Replace(panelName, "'", "''") & "'")

            Else

                MsgBox_Fatto.Error(Nothing, Traduci("Il pannello") & TraApici(panelName, "'", "'", True) & Traduci("non è presente nel database."), True)
                Return False

            End If

            Return True

        End Function

        ''' <summary>
        ''' Loads the panel rows for the current usage, then the class table, then appends each
        ''' panel's detail rows one panel at a time. It returns False with a warning when the usage
        ''' has no panels.
        ''' </summary>
        Private Function AdLoadGUIComponents() As Boolean
            If _database.Load(_dataRead.Tables(FdvwUISceltaArticoliPannelliSchema.GetTableName), _
                FdvwUISceltaArticoliPannelliSchema.GetUtilizzoColumnName & "= '" & Replace(_parameterUtilizzo, "'", "''") & "'") > 0 Then

                ' Carico i dati discellenti dal database
                _database.Load(_dataRead.Tables(FdvwUISceltaArticoliClassiSchema.GetTableName))

                ' One builder is reused; it is emptied at the start of each loop so each filter
                ' holds a single panel name.
                Dim sb As New Text.StringBuilder
                For Each r As DataRow In _dataRead.Tables(FdvwUISceltaArticoliPannelliSchema.GetTableName).Rows
                    sb.Remove(0, sb.Length)
                    sb.Append(FdvwUISceltaArticoliPannelliDettaglioSchema.GetPannelloColumnName)
                    sb.AppendFormat("= '{0}'", Replace(r(FdvwUISceltaArticoliPannelliSchema.GetPannelloColumnName).ToString, "'", "''"))

                    _database.Fill(_dataRead.Tables(FdvwUISceltaArticoliPannelliDettaglioSchema.GetTableName), sb.ToString)
                Next
            Else

                MsgBox_Fatto.Warning(Nothing, Traduci("Non esistono videate di controlli per l'utilizzo selezionato") & TraApici(_parameterUtilizzo, "'", "'", True), False)
                Return False

            End If

            Return True
        End Function

        ''' <summary>
        ''' Walks nested controls recursively so every descendant gets the hook. Controls added
        ''' later are not hooked.
        ''' </summary>
        Private Sub ControlAddHandler(ByVal controls As Control.ControlCollection)
            For index As Integer = 0 To controls.Count - 1
                AddHandler controls(index).MouseEnter, AddressOf Me.Control_MouseEnter
                Me.ControlAddHandler(controls(index).Controls)
            Next
        End Sub

        ''' <summary>
        ''' Uses the same traversal as ControlAddHandler, so it unhooks the same tree as long as the
        ''' tree has not changed.
        ''' </summary>
        Private Sub ControlRemoveHandler(ByVal controls As Control.ControlCollection)
            For index As Integer = 0 To controls.Count - 1
                RemoveHandler controls(index).MouseEnter, AddressOf Me.Control_MouseEnter
                Me.ControlRemoveHandler(controls(index).Controls)
            Next
        End Sub

        ''' <summary>
        ''' Hovering activates the top-level form under the mouse, so moving between the owner and
        ''' the overlay switches activation without a click, which in turn fires the owner's
        ''' Activated and Deactivate handlers. Exceptions are swallowed, for example when the
        ''' control has no top-level Form.
        ''' </summary>
        Private Sub Control_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
            Try
                Dim enteredControl As Control = DirectCast(sender, Control)
                DirectCast(enteredControl.TopLevelControl, Form).Activate()
            Catch ex As Exception

            End Try
        End Sub
    End Class

End Namespace
