' Hosts child forms in an MDI container whose toolbar buttons open or bring forward those forms,
' keeping every setting in the one parameters row of a typed dataset. Initialize builds that
' dataset once, seeds default parameters, subscribes to column changes and adds the close button.
' Callers then register forms through FdAddElement, which links a toolbar button, a Buttons row
' and a Forms row by the button's hash code. At load the close item of the system menu is set,
' forms with a positive open sequence are opened by clicking their buttons, and the stored window
' state is applied. Each button click goes to FdOnToolbarButtonClick, which creates a new
' instance, reuses one or lets the user pick, while later edits to the parameters row are pushed
' onto the form by FdOnParamChanged.
Imports Vellelio.UI
Imports System.IO

Namespace Global.Vellelio.MDIEnv
Public Class FdMDIContainerForm

    ''' <summary>
    ''' Becomes True only at the end of Load; until then FdOnParamChanged ignores WindowState edits,
    ''' so the stored state is applied once, at load.
    ''' </summary>
    Private loadOK As Boolean = False

    Private _helpFile As String = ""
    ''' <summary>
    ''' Holds the Params table (one row), plus the Buttons, Forms and Icons tables; created by
    ''' Initialize and never replaced.
    ''' </summary>
    Private _dstMDI As Vellelio.UI.FdMDIContainerSchema
    ''' <summary>
    ''' Carried into each instance selector dialog and read back afterwards, so the next dialog
    ''' opens in the view the user last chose.
    ''' </summary>
    Private _lastViewMode As View = View.List

    Private _systemMenu As MySystemMenu
    Private _isInitialized As Boolean = False

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        Initialize()

    End Sub

    Public ReadOnly Property FdParams() As Vellelio.UI.FdMDIContainerSchema.ParamsRow
        Get
            ' Initialize also runs here, so the row exists even if the property is read before the
            ' constructor's own call; the _isInitialized flag makes repeat calls return at once.
            Initialize()
            ' Index 0 is the single row added by Initialize; no other code shown adds Params rows.
            Return _dstMDI.Params(0)
        End Get
    End Property

    Public Property HelpFile() As String
        Get
            Return _helpFile
        End Get
        Set(ByVal Value As String)
            _helpFile = Value
        End Set
    End Property

    Private Sub Initialize()

        If _isInitialized Then Return

        '### inizializza la data table che contiene i parametri e la associa al container MDI ### 

        '***crea la dataset
        _dstMDI = New Vellelio.UI.FdMDIContainerSchema
        ' Seeds the defaults: closable, maximized, 16x16 buttons with 4-pixel borders, 800x600
        ' window; StartPosition 1 becomes FormStartPosition.CenterScreen when cast in
        ' FdOnParamChanged.
        Dim row As Vellelio.UI.FdMDIContainerSchema.ParamsRow = _dstMDI.Params.NewParamsRow
        row.CloseEnabled = True
        row.WindowState = FormWindowState.Maximized
        row.ToolbarButtonSizeX = 16
        row.ToolbarButtonSizeY = 16
        row.ToolbarBorderBottom = 4
        row.ToolbarBorderTop = 4
        row.ToolbarBorderLeft = 4
        row.ToolbarBorderRight = 4
        row.ToolbarButtonTextAlign = System.Drawing.ContentAlignment.BottomCenter
        row.SeparatorWidth = 2
        row.ToolbarDisplayMode = 1
        row.StartPosition = 1
        row.WindowWidth = 800
        row.WindowHeight = 600
        _dstMDI.Params.AddParamsRow(row)

        ' Attached only after the defaults are written and the row is added, so seeding does not
        ' run FdOnParamChanged; later edits through FdParams do.
        AddHandler _dstMDI.Params.ColumnChanged, AddressOf FdOnParamChanged

        ' The wrapper only keeps the form reference; window handles are read later, when Load or
        ' FdOnParamChanged changes the menu.
        _systemMenu = New MySystemMenu(Me)

        ' The close button goes in at toolbar position 0, ahead of any button FdAddElement adds
        ' later.
        FdAddExitButton()

        _isInitialized = True

    End Sub

    ''' <summary>
    ''' Wraps the user32 calls that read and change the window's system menu, always acting on the
    ''' Close command.
    ''' </summary>
    Private Class MySystemMenu
        Private _Form As Form

        Const SC_CLOSE As Integer = &HF060
        Private Declare Function GetSystemMenu Lib "user32" (ByVal hwnd As Int32, ByVal bRevert As Boolean) As Integer
        Public Declare Function DrawMenuBar Lib "user32" (ByVal hwnd As Int32) As Integer
        Private Declare Function EnableMenuItem Lib "user32" (ByVal hMenu As Integer, ByVal wIDEnableItem As Integer, ByVal wEnable As Integer) As Integer

        Public Declare Function RemoveMenu Lib "user32" (ByVal hMenu As Integer, ByVal uPosition As Integer, ByVal uFlags As Integer) As Integer
        Public Declare Function GetMenuItemCount Lib "user32" (ByVal hMenu As Integer) As Integer
        Public Declare Function GetMenuItemID Lib "user32" (ByVal hMenu As Integer, ByVal nPos As Integer) As Integer

        Public Const MF_BYCOMMAND As Integer = &H0
        Public Const MF_BYPOSITION As Integer = &H400
        Public Const MF_REMOVE As Integer = &H1000

        Public Const MF_ENABLED As Integer = &H0
        Public Const MF_GRAYED As Integer = &H1
        Public Const MF_DISABLED As Integer = &H2

        Public Sub New(ByVal form As Form)
            _Form = form
        End Sub

        Private ReadOnly Property SystemMenu() As Integer
            Get
                ' With bRevert False, GetSystemMenu returns a handle to the menu copy that can be
                ' changed; each call to this property fetches it again from the current window
                ' handle.
                Return GetSystemMenu(_Form.Handle.ToInt32, False)
            End Get
        End Property
        Public Sub DisableClose()
            ' DrawMenuBar follows each change so the title bar shows the new menu state straight
            ' away.
            EnableMenuItem(SystemMenu, SC_CLOSE, MF_DISABLED Or MF_GRAYED)
            DrawMenuBar(_Form.Handle.ToInt32)
        End Sub
        Public Sub EnableClose()
            EnableMenuItem(SystemMenu, SC_CLOSE, MF_ENABLED)
            DrawMenuBar(_Form.Handle.ToInt32)
        End Sub
        Public Sub RemoveClose()
            ' After Close goes, the last item may be the separator that stood above it; an item ID
            ' of 0 marks a separator, so it is removed by position. Example: items "Move, Size,
            ' separator, Close" become "Move, Size, separator", and the trailing separator is then
            ' removed.
            RemoveMenu(SystemMenu, SC_CLOSE, MF_BYCOMMAND)
            Dim nCount As Integer = GetMenuItemCount(SystemMenu)
            If GetMenuItemID(SystemMenu, nCount - 1) = 0 Then
                RemoveMenu(SystemMenu, nCount - 1, MF_BYPOSITION)
            End If
            DrawMenuBar(_Form.Handle.ToInt32)
        End Sub
        ''' <summary>
        ''' Scans every position and compares each item ID with SC_CLOSE; False for an empty menu.
        ''' </summary>
        Public Function ExistClose() As Boolean
            Dim nCount As Integer = GetMenuItemCount(SystemMenu)
            For nPos As Integer = 0 To nCount - 1
                If GetMenuItemID(SystemMenu, nPos) = SC_CLOSE Then
                    Return True
                End If
            Next nPos
            Return False
        End Function
        Public Sub DrawDefault()
            ' With bRevert True the system menu is reset to the default, which restores Close
            ' after RemoveClose; the return value is not a menu handle in this mode and is
            ' ignored.
            GetSystemMenu(_Form.Handle.ToInt32, True)
            DrawMenuBar(_Form.Handle.ToInt32)
        End Sub
    End Class

    Private Sub FdAddExitButton()

        ' 1000 is the Icons key for the exit picture; FdAddImage overwrites any image a caller has
        ' already stored under 1000.
        Dim ImageIndex As Integer = 1000
        Dim SeparatorIndex As Integer = 0

        FdAddImage(ImageIndex, Utils.GetBitmapFromResource(Reflection.Assembly.GetAssembly(GetType(FdMDIContainerForm)), "exit.png"), Imaging.ImageFormat.Png)

        Dim wrkButton As myToolbarButton = FdAddButton(SeparatorIndex, Shortcut.TraApici("Chiudi", "'", "'", True), ImageIndex)

        Dim wrkRowButtons As Vellelio.UI.FdMDIContainerSchema.ButtonsRow

        wrkRowButtons = _dstMDI.Buttons.NewButtonsRow()
        ' Button rows are keyed by the button object's hash code; Load, FdGetButtonText and the
        ' click handler all find the row through this value.
        wrkRowButtons.HashCode = wrkButton.GetHashCode
        ' An empty type name means no Forms row is made for this button, and the Load filter never
        ' matches it.
        wrkRowButtons.OpenFormTypeName = String.Empty
        wrkRowButtons.Index = SeparatorIndex
        ' Copies the form's Enabled value as it is at this moment.
        wrkRowButtons.Enabled = Me.Enabled
        wrkRowButtons.Testo = "Chiudi"
        wrkRowButtons.ImageIndex = ImageIndex
        wrkRowButtons.Action = Enums.ButtonAction.CloseActiveForm
        wrkRowButtons.Visible = True
        _dstMDI.Buttons.AddButtonsRow(wrkRowButtons)

    End Sub

    Private Sub FdMDIContainerForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Applied here because the window handle exists now; before this, FdOnParamChanged skips
        ' CloseEnabled changes.
        If FdParams.CloseEnabled Then
            _systemMenu.DrawDefault()
        Else
            _systemMenu.RemoveClose()
        End If

        ' Opens the start-up forms, highest sequence first. Example: sequences 3, 1 and 0 open the
        ' form with 3, then the one with 1; 0 is never opened at load.
        Dim wrkForms() As DataRow = _dstMDI.Forms.Select("OpenSequence > 0", "OpenSequence DESC")
        Dim wrkRowForm As Vellelio.UI.FdMDIContainerSchema.FormsRow
        Dim wrkRowButtons() As Vellelio.UI.FdMDIContainerSchema.ButtonsRow
        For i As Integer = 0 To wrkForms.Length - 1
            wrkRowForm = wrkForms(i)
            ' The filter is built by joining strings, and only the first matching button is
            ' clicked, so a type tied to several buttons opens once through the first one.
            wrkRowButtons = _dstMDI.Buttons.Select("OpenFormTypeName = '" & wrkRowForm.FullTypeName & "'")
            If wrkRowButtons.Length > 0 Then
                FdGetButtonFromHashCode(wrkRowButtons(0).HashCode).PerformClick()
            End If
        Next i

        loadOK = True
        ' Runs after loadOK is set, so the state opened with is the one stored in FdParams, even
        ' if it was changed before the form was shown.
        Me.WindowState = CType(FdParams.WindowState, FormWindowState)

    End Sub

    ''' <summary>
    ''' Compares each toolbar control's hash code with the stored one; returns Nothing when nothing
    ''' matches.
    ''' </summary>
    Private Function FdGetButtonFromHashCode(ByVal hashCode As Integer) As myToolbarButton
        For Each wrkButton As myToolbarButton In tlbMain.Controls
            If wrkButton.GetHashCode = hashCode Then
                Return wrkButton
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Depth-first search: returns the start form if it is Nothing or visible; otherwise tries each
    ''' child from Forms.GetChilds in order and returns the first visible form found, or Nothing.
    ''' </summary>
    Private Function FdGetFirstVisibleForm(ByVal startingForm As Form) As Form

        If startingForm Is Nothing OrElse startingForm.Visible Then
            Return startingForm
        End If

        Dim wrkForm As Form = Nothing
        If Forms.HasChilds(startingForm) Then
            For Each childForm As Form In Forms.GetChilds(startingForm)
                wrkForm = FdGetFirstVisibleForm(childForm)
                If Not wrkForm Is Nothing Then
                    Exit For
                End If
            Next childForm
        End If
        Return wrkForm

    End Function

    ''' <summary>
    ''' Creates the button, places it and wires its click; the toolbar owns it, and the returned
    ''' object's hash code becomes the link to its dataset rows.
    ''' </summary>
    Private Function FdAddButton(ByVal buttonIndex As Integer, ByVal buttonText As String, ByVal buttonImageIndex As Integer) As myToolbarButton

        Dim wrkButton As New myToolbarButton
        With wrkButton
            .ImageIndex = buttonImageIndex
            .Text = Shortcut.Traduci(buttonText)
            .FlatStyle = FlatStyle.Flat
        End With

        ' Inserting in the middle rebuilds the whole collection: copy, insert, clear, re-add.
        ' Example: A, B, C with index 1 gives A, new, B, C. Any index of at least the count
        ' appends, though the Buttons row still stores the index asked for.
        If buttonIndex < tlbMain.Buttons.Count Then
            Dim wrkTabs As New ArrayList()
            For Each wrkTab As myToolbarButton In tlbMain.Buttons
                wrkTabs.Add(wrkTab)
            Next wrkTab
            wrkTabs.Insert(buttonIndex, wrkButton)
            tlbMain.Buttons.Clear()
            For Each item As myToolbarButton In wrkTabs
                tlbMain.Buttons.Add(item)
            Next
        Else
            tlbMain.Buttons.Add(wrkButton)
        End If

        ' Every button, close button included, sends its clicks to FdOnToolbarButtonClick.
        AddHandler wrkButton.Click, AddressOf FdOnToolbarButtonClick

        Return wrkButton

    End Function

    ''' <summary>
    ''' Inserts or replaces by index: an existing row for the index gets the new bytes, otherwise a
    ''' new row is added.
    ''' </summary>
    Public Sub FdAddImage(ByVal index As Integer, ByVal image As Image, ByVal format As Imaging.ImageFormat)

        Dim wrkImage As Vellelio.UI.FdMDIContainerSchema.IconsRow = _dstMDI.Icons.FindByIndex(index)

        If wrkImage Is Nothing Then
            wrkImage = _dstMDI.Icons.NewIconsRow()
            wrkImage.Index = index
            _dstMDI.Icons.AddIconsRow(wrkImage)
        End If

        wrkImage.Image = Utils.ImageToByteArray(image, format)

    End Sub

    ''' <summary>
    ''' Registers one openable form: a button, its OpenForm row, and a Forms row keyed by type name
    ''' plus button hash code, so one type can sit behind several buttons, each with its own limit
    ''' and sequence.
    ''' </summary>
    Public Sub FdAddElement(ByVal formFullName As String, ByVal formMaxOccurs As Integer, ByVal formOpenSequence As Integer, ByVal buttonIndex As Integer, ByVal buttonImageIndex As Integer, ByVal buttonText As String)

        Dim wrkButton As myToolbarButton = FdAddButton(buttonIndex, buttonText, buttonImageIndex)

        Dim wrkRowButtons As Vellelio.UI.FdMDIContainerSchema.ButtonsRow

        wrkRowButtons = _dstMDI.Buttons.NewButtonsRow()
        wrkRowButtons.HashCode = wrkButton.GetHashCode
        wrkRowButtons.Index = buttonIndex
        wrkRowButtons.OpenFormTypeName = formFullName
        wrkRowButtons.Enabled = Me.Enabled
        wrkRowButtons.Testo = buttonText
        wrkRowButtons.ImageIndex = buttonImageIndex
        wrkRowButtons.Visible = True
        wrkRowButtons.Action = Enums.ButtonAction.OpenForm
        _dstMDI.Buttons.AddButtonsRow(wrkRowButtons)

        ' The Forms row is added only when that type/button pair is not already present; a found
        ' row keeps its old limit and sequence.
        Dim wrkRowForms As Vellelio.UI.FdMDIContainerSchema.FormsRow = _dstMDI.Forms.FindByFullTypeNameButton(formFullName, wrkRowButtons.HashCode)
        If wrkRowForms Is Nothing Then
            wrkRowForms = _dstMDI.Forms.NewFormsRow()
            wrkRowForms.FullTypeName = formFullName
            wrkRowForms.Button = wrkRowButtons.HashCode
            wrkRowForms.MaxOccurs = formMaxOccurs
            ' MaxOccurs 0 means no limit on instances (see the click handler).
            wrkRowForms.CloseEnabled = False
            wrkRowForms.OpenSequence = formOpenSequence
            _dstMDI.Forms.AddFormsRow(wrkRowForms)
        End If

    End Sub

    Public Function FdGetIcons() As Image()

        ' An empty Icons table gives a zero-length array, not Nothing.
        If _dstMDI.Icons.Rows.Count = 0 Then
            Return New Image(-1) {}
        End If

        Dim wrkImages(_dstMDI.Icons.Rows.Count - 1) As Image

        Dim i As Integer = 0
        ' Rows are sorted by Index, so array position differs from Index when keys have gaps.
        ' Example: keys 0, 1 and 1000 land at positions 0, 1 and 2.
        Dim wrkRows() As DataRow = _dstMDI.Icons.Select("", "Index")
        Dim wrkRow As Vellelio.UI.FdMDIContainerSchema.IconsRow
        For Each wrkRow In wrkRows
            wrkImages(i) = Utils.ByteArrayToImage(wrkRow.Image)
            i += 1
        Next wrkRow

        Return wrkImages

    End Function

    ''' <summary>
    ''' Returns Nothing when no image is stored under the index.
    ''' </summary>
    Public Function FdGetIcon(ByVal imageIndex As Integer) As Image

        Dim wrkRow As Vellelio.UI.FdMDIContainerSchema.IconsRow

        wrkRow = _dstMDI.Icons.FindByIndex(imageIndex)

        If wrkRow Is Nothing Then
            Return Nothing
        Else
            Return Utils.ByteArrayToImage(wrkRow.Image)
        End If

    End Function

    ''' <summary>
    ''' Returns an empty string for a button that has no Buttons row.
    ''' </summary>
    Public Function FdGetButtonText(ByVal button As Vellelio.UI.myToolbarButton) As String

        Dim wrkRow As Vellelio.UI.FdMDIContainerSchema.ButtonsRow
        wrkRow = _dstMDI.Buttons.FindByHashCode(button.GetHashCode)

        If wrkRow Is Nothing Then
            Return String.Empty
        Else
            Return wrkRow.Testo
        End If

    End Function

    Public Sub FdPerformClick(ByVal buttonIndex As Integer, ByVal params As Object)
        ' Takes the button at the toolbar position, finds it again by hash code, and clicks it
        ' with params, which reach the click handler as e.Params and are passed on to
        ' Forms.ShowMDI.
        FdGetButtonFromHashCode(tlbMain.Buttons.Item(buttonIndex).GetHashCode()).PerformClick(params)
    End Sub

    Public Sub FdPerformClick(ByVal buttonIndex As Integer)
        FdGetButtonFromHashCode(tlbMain.Buttons.Item(buttonIndex).GetHashCode()).PerformClick()
    End Sub

    Public Sub FdPerformClick(ByVal formName As String)

        Dim wrkButtonNumber As Integer
        For wrkButtonNumber = 0 To _dstMDI.Buttons.Rows.Count - 1
            ' Matches on the type name's ending after a dot, so a short class name is enough; the
            ' first row in table order wins. Example: "Orders" matches "Sales.Orders" but not
            ' "Sales.MyOrders".
            If CType(_dstMDI.Buttons.Rows(wrkButtonNumber), FdMDIContainerSchema.ButtonsRow).OpenFormTypeName.EndsWith("." & formName) Then
                Exit For
            End If
        Next wrkButtonNumber

        ' The loop ran past the last row only when no button matched.
        If wrkButtonNumber = _dstMDI.Buttons.Rows.Count Then
            MsgBox_Fatto.Stop(Me, Shortcut.Traduci("Un'altra finestra chiede al container MDI di aprire una FINESTRA che non esiste") & Shortcut.CrLfDoppio & Shortcut.Traduci("Finestra inesistente:") & Shortcut.TraApici(formName, "'", "'", True), True)
        End If

        FdGetButtonFromHashCode(CType(_dstMDI.Buttons.Rows(wrkButtonNumber), FdMDIContainerSchema.ButtonsRow).HashCode).PerformClick()

    End Sub

#Region "Evento FdFormOpening"
    Public Class FormOpeningEventArgs
        Inherits System.EventArgs
        Public Button As myToolbarButton = Nothing
        Public OpeningForm As Form = Nothing
        Public IsNewForm As Boolean = False
        Public Sub New(ByVal clickedButton As myToolbarButton, ByVal form As Form, ByVal isNew As Boolean)
            Button = clickedButton
            IsNewForm = isNew
            OpeningForm = form
        End Sub
    End Class
    ''' <summary>
    ''' Raised just before a new form is shown (IsNewForm True, form already minimized) or an
    ''' existing one is activated (IsNewForm False, form maximized).
    ''' </summary>
    Public Event FdFormOpening(ByVal sender As Object, ByVal e As FormOpeningEventArgs)
#End Region

    Private Sub FdOnToolbarButtonClick(ByVal sender As Object, ByVal e As ToolbarButtonClickEventArgs)

        ' The click is ignored when the button has no row.
        Dim wrkButton As Vellelio.UI.FdMDIContainerSchema.ButtonsRow = _dstMDI.Buttons.FindByHashCode(e.Button.GetHashCode())

        Dim wrkAction As FdAction = FdAction.Invalid
        Dim wrkFormsRow As Vellelio.UI.FdMDIContainerSchema.FormsRow
        Dim wrkHashCodeForm As Integer
        Dim wrkFromSelector As Boolean = False

        If wrkButton Is Nothing Then
            Return
        End If

        Select Case wrkButton.Action

            Case Enums.ButtonAction.Separator
                Return

            Case Enums.ButtonAction.CloseActiveForm

                ' Forms derived from FdEditorBaseForm close through FdPerformClose, other children
                ' through Close; with no children, or if closing throws, the container itself
                ' closes.
                If MdiChildren.Length > 0 Then
                    Try
                        If ActiveMdiChild.GetType.IsSubclassOf(GetType(FdEditorBaseForm)) Then
                            CType(ActiveMdiChild, FdEditorBaseForm).FdPerformClose()
                        Else
                            ActiveMdiChild.Close()
                        End If
                    Catch ex As Exception
                        Me.Close()
                    End Try
                Else
                    Me.Close()
                End If

            Case Enums.ButtonAction.OpenForm


                ' Looked up by type name and button hash code, the same pair FdAddElement used.
                wrkFormsRow = _dstMDI.Forms.FindByFullTypeNameButton(wrkButton.OpenFormTypeName, e.Button.GetHashCode())

                Try
                    ' No instance means a new one. With MaxOccurs 1 and one instance open, that
                    ' instance is brought forward with no dialog. Every other case, e.g. MaxOccurs
                    ' 3 with 2 open, asks the user through the selector.
                    If Forms.GetCount(wrkButton.OpenFormTypeName, e.Button.GetHashCode()) = 0 Then
                        wrkAction = FdAction.OpenNew
                    ElseIf wrkFormsRow.MaxOccurs = 1 AndAlso Forms.GetCount(wrkButton.OpenFormTypeName, e.Button.GetHashCode()) = 1 Then
                        wrkAction = FdAction.OpenExists

                        wrkHashCodeForm = Forms.EnumInstances(wrkButton.OpenFormTypeName, e.Button.GetHashCode())(0).HashCode
                        wrkFromSelector = False
                    Else

                        Dim instanceSelectorFrm As New FdInstanceSelectorForm
                        instanceSelectorFrm.MaxOccur = wrkFormsRow.MaxOccurs
                        instanceSelectorFrm.FdWindowFullTypeName = wrkButton.OpenFormTypeName
                        instanceSelectorFrm.FdLastViewMode = _lastViewMode
                        instanceSelectorFrm.FdSelectedButtonHashCode = e.Button.GetHashCode
                        Dim selectionResult As FdInstanceSelectorForm.InstanceSelectorDialogResult = instanceSelectorFrm.ShowDialog(Me)
                        ' Read back whatever the dialog result, so a cancelled dialog still keeps
                        ' the chosen view.
                        _lastViewMode = instanceSelectorFrm.FdLastViewMode
                        wrkFromSelector = True

                        If selectionResult = FdInstanceSelectorForm.InstanceSelectorDialogResult.OpenExistingForm Then
                            wrkAction = FdAction.OpenExists
                            wrkHashCodeForm = instanceSelectorFrm.FdSelectedFormHashCode
                        ElseIf selectionResult = FdInstanceSelectorForm.InstanceSelectorDialogResult.OpenNewForm Then
                            wrkAction = FdAction.OpenNew
                        Else
                            wrkAction = FdAction.Invalid
                        End If
                    End If

                    If wrkAction = FdAction.OpenNew Then
                        ' MaxOccurs 0 lifts the limit. Example: MaxOccurs 3 with 3 open shows the
                        ' limit message and creates nothing.
                        If wrkFormsRow.MaxOccurs = 0 OrElse Forms.GetCount(wrkButton.OpenFormTypeName, e.Button.GetHashCode()) < wrkFormsRow.MaxOccurs Then
                            Dim wrkOpeningForm As Form = Utils.CreateFormInstanceFromFullTypeName(wrkButton.OpenFormTypeName)
                            If wrkOpeningForm Is Nothing Then
                                MsgBox_Fatto.Stop(Me, Shortcut.Traduci("Il container MDI cerca di aprire una FORM che non esiste") & Shortcut.CrLfDoppio & Shortcut.Traduci("Form inesistente:") & Shortcut.TraApici(wrkButton.OpenFormTypeName, "'", "'", True), True)
                            End If

                            If Not wrkOpeningForm Is Nothing Then
                                ' Minimized before the event and ShowMDI run.
                                wrkOpeningForm.WindowState = FormWindowState.Minimized
                                RaiseEvent FdFormOpening(sender, New FormOpeningEventArgs(e.Button, wrkOpeningForm, True))
                                Forms.ShowMDI(wrkFormsRow.MaxOccurs, wrkOpeningForm, Me, e.Params, e.Button.GetHashCode)
                            Else
                                MsgBox_Fatto.Error(Me, Shortcut.Traduci("Impossibile creare un'istanza della form") & Shortcut.TraApici(wrkButton.OpenFormTypeName, "'", "'", True) & ".", False)
                            End If
                        Else
                            MsgBox_Fatto.Error(Me, Shortcut.Traduci("E' stato raggiunto il numero massimo di istanze apribili") & Shortcut.TraApici(wrkFormsRow.MaxOccurs.ToString, "'", "'", True) & Shortcut.Traduci("per la form") & Shortcut.TraApici(wrkButton.OpenFormTypeName, "'", "'", True) & ".", False)
                        End If


                    ElseIf wrkAction = FdAction.OpenExists Then
                        Dim wrkForm As Form

                        If wrkFromSelector Then
                            wrkForm = Forms.GetForm(wrkHashCodeForm)
                        Else
                            ' A direct reuse starts from the stored instance and, if that is
                            ' hidden, goes down to its first visible descendant; a selector choice
                            ' is used as picked.
                            wrkForm = FdGetFirstVisibleForm(Forms.GetForm(wrkHashCodeForm))
                        End If

                        If Not wrkForm Is Nothing Then
                            ' Maximized before the event, then activated.
                            wrkForm.WindowState = FormWindowState.Maximized
                            RaiseEvent FdFormOpening(sender, New FormOpeningEventArgs(e.Button, wrkForm, False))
                            wrkForm.Activate()
                        Else
                            MsgBox_Fatto.Error(Me, Shortcut.Traduci("Impossibile trovare l'istanza richiesta della form") & Shortcut.TraApici(wrkButton.OpenFormTypeName, "'", "'", True) & ".", False)
                        End If
                    End If
                Catch ex As Exception
                    ' Any exception from deciding, creating or showing a form is shown in a
                    ' message box and not passed on.
                    MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
        End Select

    End Sub

    ''' <summary>
    ''' These four handlers arrange the child windows through LayoutMdi.
    ''' </summary>
    Private Sub mniWindowTileHorizontal_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub
    Private Sub mniWindowTileVertical_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub
    Private Sub mniWindowCascade_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub
    Private Sub mniWindowArrangeIcons_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub
    Private Enum FdAction
        OpenExists
        OpenNew
        Invalid
    End Enum

    ''' <summary>
    ''' Maps each edited Params column onto the form; columns not listed are stored with no visible
    ''' effect.
    ''' </summary>
    Private Sub FdOnParamChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Select Case e.Column.ColumnName
            Case "CloseEnabled"
                ' System menu calls need the window handle; before it exists, Load applies the
                ' setting.
                If Me.IsHandleCreated Then
                    'il seguente comando serve solo a ripristinare la voce di default
                    'dopo un RemoceClose()
                    If FdParams.CloseEnabled Then
                        _systemMenu.DrawDefault()
                    Else
                        _systemMenu.RemoveClose()
                    End If
                End If

            Case "WindowState"
                ' Ignored until Load finishes; Load then applies the stored value.
                If loadOK Then Me.WindowState = CType(FdParams.WindowState, FormWindowState)

            Case "ToolbarButtonSizeX"
                Return

            Case "ToolbarButtonSizeY"
                tlbMain.Redraw()

            Case "SeparatorWidth"
                tlbMain.Redraw()

            Case "MDITitle"
                Me.Text = FdParams.MDITitle

            Case "ButtonsShowMode"
                tlbMain.Redraw()
                Return

            Case "ToolbarButtonTextAlign"
                tlbMain.Redraw()

            Case "WindowWidth"
                ' Width and height are applied on their own, each as soon as it changes.
                Me.Width = FdParams.WindowWidth

            Case "WindowHeight"
                Me.Height = FdParams.WindowHeight

            Case "StartPosition"
                Me.StartPosition = CType(FdParams.StartPosition, FormStartPosition)
        End Select
    End Sub

    Private Sub FdMDIContainerForm_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ' Keeps the stored size in step with user resizing. Each write raises ColumnChanged, which
        ' assigns the same size back; the echo ends because a size already in place does not
        ' change again.
        FdParams.BeginEdit()
        FdParams.WindowHeight = Me.Height
        FdParams.WindowWidth = Me.Width
        FdParams.EndEdit()
    End Sub

    Private Sub Setup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Setup.Click
    End Sub

    Private Sub Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Help.Click

        ' No help path set gives an information message, a missing file gives a warning, and an
        ' existing file is opened through the shell with its registered program.
        If _helpFile = "" Then
            MsgBox_Fatto.Information(Me, Shortcut.Traduci("Guida non implementata"))
        Else
            If Not File.Exists(_helpFile) Then
                MsgBox_Fatto.Warning(Me, Shortcut.Traduci("La guida è implementata ma il sistema non è in grado di accedere al file") & Shortcut.CrLf & Shortcut.TraApici(_helpFile, "'", "'", True), False)
                Return
            End If

            Dim helpProcess As New Process()
            helpProcess.StartInfo.UseShellExecute = True
            helpProcess.StartInfo.Verb = "open"
            helpProcess.StartInfo.FileName = _helpFile
            helpProcess.Start()
        End If

    End Sub

End Class
End Namespace
