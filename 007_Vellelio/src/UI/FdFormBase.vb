Imports System.Data
Imports System.ComponentModel
Imports System.ComponentModel.Design

Namespace UI

    <PropertyTab(GetType(UI.PropertyGridInternal.FdVellelioPropertiesTab))> _
    Partial Public Class FdFormBase
        Inherits Form

        '''<summary>
        '''Costruttore
        '''</summary>
        Public Sub New()
            MyBase.New()

            InitializeComponent()

        End Sub

#Region " DesginerVerb changes "

        '''<summary>
        '''Interfaccia al DesignerHost della form corrente.
        '''</summary>
        <Browsable(False)> _
        Protected ReadOnly Property FdDesigner() As IDesigner
            Get
                Return UI.Design.FdDesigner.GetDesigner(Me)
            End Get
        End Property

        '' ***** Defaults *****
        Private _FdDesignerVerbDefaults As New DesignerVerb("Defaults", New EventHandler(AddressOf FdDesignerVerbPerformDefaults))

        '''<summary>
        '''Verb Defaults
        '''</summary>
        Protected Overridable ReadOnly Property FdDesignerVerbDefaults() As DesignerVerb
            Get
                Return _FdDesignerVerbDefaults
            End Get
        End Property

        '''<summary>
        '''Gestione evento sul destra verb Defaults
        '''</summary>
        Protected Overridable Sub FdDesignerVerbPerformDefaults(ByVal sender As Object, ByVal e As EventArgs)

            Dim msg As String
            msg = "Confermi l'esecuzione delle seguenti operazioni:" & vbCrLf
            msg += "- Rimozione dell'impostazione della proprietà Size." & vbCrLf
            msg += "- Rimozione dell'impostazione della proprietà WindowState."
            ' Only an explicit No cancels. Any other answer goes on to reset Size and WindowState.
            If FdMsgBox.Question(msg) = DialogResult.No Then Exit Sub

            UI.Design.FdDesigner.ResetSize(Me)
            UI.Design.FdDesigner.Form.ResetWindowState(Me)

        End Sub

        '' ***** Components *****
        Private _FdDesignerVerbComponents As New DesignerVerb("Components", New EventHandler(AddressOf FdDesignerVerbPerformComponents))

        '''<summary>
        '''Verb Components
        '''</summary>
        Protected Overridable ReadOnly Property FdDesignerVerbComponents() As DesignerVerb
            Get
                Return _FdDesignerVerbComponents
            End Get
        End Property

        '''<summary>
        '''Gestione evento sul destra verb Components
        '''</summary>
        Protected Overridable Sub FdDesignerVerbPerformComponents(ByVal sender As Object, ByVal e As EventArgs)

            Dim componentsForm As New UI.Design.FdDesignerComponentsForm
            componentsForm.FdForm = Me
            componentsForm.ShowDialog()
            componentsForm.Dispose()

        End Sub

#End Region
#Region " Check TabIndex "

        '' ***** Check TabIndex  *****
        Private _FdDesignerVerbCheckTabOrder As New DesignerVerb("Check TabOrder", New EventHandler(AddressOf FdDesignerVerbPerformCheckTabOrder))

        '''<summary>
        '''Verb di check della proprietà TabOrder
        '''</summary>
        Protected Overridable ReadOnly Property FdDesignerVerbCheckTabOrder() As DesignerVerb
            Get
                Return _FdDesignerVerbCheckTabOrder
            End Get
        End Property

        '''<summary>
        '''Gestione evento sul destra verb di check della proprietà TabOrder
        '''</summary>
        Protected Overridable Sub FdDesignerVerbPerformCheckTabOrder(ByVal sender As Object, ByVal e As EventArgs)

            ' Breadth-first walk. objColl is both the queue and the list of visited containers,
            ' and i advances while new containers are appended behind it. The check stops at the
            ' first error found.
            Dim objColl As New ArrayList
            Dim hasError As Boolean = False

            'Aggiungo la form corrente al controllo
            objColl.Add(Me)

            'Effettuo il controllo dei TabIndex di tutti i controlli contenuti nella form
            'corrente e in quelli sottostanti problemi o errori
            Dim i As Integer = 0
            While i <= objColl.Count - 1

                Dim ctrl As Control = DirectCast(objColl(i), Control)
                Dim ctrlChild As Control

                For Each ctrlChild In ctrl.Controls
                    ' Each child's TabIndex must be below its parent's child count. For example,
                    ' three children allow values 0 to 2.
                    If ctrlChild.TabIndex >= ctrl.Controls.Count Then
                        Dim msg As String = _
                                "Il controllo " & ctrlChild.Name & " in " & ctrl.Name & " ha un valore di TabIndex superiore al numero al massimo consentito." & vbCrLf & _
                                "TabIndex = " & ctrlChild.TabIndex & vbCrLf & _
                                "TabIndex Massimo = " & (ctrl.Controls.Count - 1)
                        FdMsgBox.ErrorWarning(msg, False)

                        hasError = True
                        Exit For
                    End If
                    Dim j As Integer
                    For j = 0 To ctrl.Controls.Count - 1
                        If Not ctrl.Controls(j) Is ctrlChild Then
                            ' Pairs where either control is a PictureBox are excluded from the
                            ' duplicate check.
                            If Not TypeOf ctrl.Controls(j) Is PictureBox And Not TypeOf ctrlChild Is PictureBox Then
                                If ctrl.Controls(j).TabIndex = ctrlChild.TabIndex Then
                                    Dim msg As String = _
                                            "Il controllo " & ctrlChild.Name & " in " & ctrl.Name & " ha lo stesso valore di TabIndex del controllo." & ctrl.Controls(j).Name & "." & vbCrLf & _
                                            "TabIndex = " & ctrlChild.TabIndex
                                    FdMsgBox.ErrorWarning(msg, False)

                                    hasError = True
                                    ' This leaves only the inner loop. The hasError tests below
                                    ' then leave the outer For and the While.
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                    If hasError Then Exit For

                    ' Only controls that have children are queued. Children of a ContainerControl
                    ' are never checked.
                    If Not TypeOf ctrlChild Is ContainerControl AndAlso ctrlChild.Controls.Count > 0 Then
                        objColl.Add(ctrlChild)
                    End If
                Next
                If hasError Then Exit While
                i += 1
            End While
            If Not hasError Then
                FdMsgBox.Information("Il check del TabOrder non ha riscontrato errori.")
            End If

            'Rilascio l'array list usato
            objColl = Nothing

        End Sub

#End Region
#Region " Format Strings "

        '' ***** Format Strings *****
        Private _FdDesignerVerbFormatStrings As New DesignerVerb("Format Strings", New EventHandler(AddressOf FdDesignerVerbPerformFormatStrings))

        '''<summary>
        '''Verb di cambio del formato delle stringhe nel progetto
        '''</summary>
        Protected Overridable ReadOnly Property FdDesignerVerbFormatStrings() As DesignerVerb
            Get
                Return _FdDesignerVerbFormatStrings
            End Get
        End Property

        '''<summary>
        '''Gestione evento sul destra verb di cambio del formato delle stringhe nel progetto
        '''</summary>
        Protected Overridable Sub FdDesignerVerbPerformFormatStrings(ByVal sender As Object, ByVal e As EventArgs)

            Dim frmFormat As New UI.Design.FdFormatStringsForm
            frmFormat.ShowDialog()
            frmFormat.Dispose()
            frmFormat = Nothing

        End Sub

#End Region
#Region " InheritView "

        '' ***** InheritView *****
        Private _FdDesignerVerbInheritView As New DesignerVerb("Inherit View", New EventHandler(AddressOf FdDesignerVerbPerformInheritView))

        '''<summary>
        '''Verb di inherit view
        '''</summary>
        Protected Overridable ReadOnly Property FdDesignerVerbInheritView() As DesignerVerb
            Get
                Return _FdDesignerVerbInheritView
            End Get
        End Property

        '''<summary>
        '''Gestione evento sul destra verb di inherit view
        '''</summary>
        Protected Overridable Sub FdDesignerVerbPerformInheritView(ByVal sender As Object, ByVal e As EventArgs)

            Dim frmInheritView As New UI.Design.FdInheritViewForm
            ' GetExecutingAssembly is the assembly that contains FdFormBase, not the assembly of
            ' the derived form being designed.
            frmInheritView.FdAssemby = System.Reflection.Assembly.GetExecutingAssembly()
            frmInheritView.ShowDialog()
            frmInheritView.Dispose()
            frmInheritView = Nothing

        End Sub

#End Region
#Region " Attributes "

        '''<summary>
        '''Gestione menu di sistema
        '''</summary>
        Private _FdSystemMenu As New FdSystemMenu(Me)

        '''<summary>
        '''Menu di sistema
        '''</summary>
        <Browsable(False)> _
        Public ReadOnly Property FdSystemMenu() As FdSystemMenu
            Get
                Return _FdSystemMenu
            End Get
        End Property

        '''<summary>
        '''Abilitazione chiusura form tramite menù di sistema o relativo pulsante
        '''</summary>
        '''<remarks>Default: false</remarks>
        Private _FdCloseEnabled As Boolean = False
        <DefaultValue(False)> _
        <Vellelio.ComponentModel.FdCategory()> _
        <Description("Abilitazione chiusura form tramite menù di sistema o relativo pulsante.")> _
        Public Property FdCloseEnabled() As Boolean
            Get
                Return _FdCloseEnabled
            End Get
            Set(ByVal Value As Boolean)
                ' Before the handle exists, the system menu cannot be changed, so the value is
                ' only stored. OnLoad assigns it again to apply it.
                If IsHandleCreated Then
                    If Value Then
                        FdSystemMenu.DrawDefault()
                    Else
                        FdSystemMenu.RemoveClose()
                    End If
                End If
                _FdCloseEnabled = Value
            End Set
        End Property

        '''<summary>
        '''Possibili stati della form
        '''</summary>
        Public Enum FdStates
            ''' <summary>
            ''' Choice is the first value, so it is the starting status set by FdSetFirstStatus for
            ''' FdFormBase's own enum.
            ''' </summary>
            Choice
            Input
            Print
            Show
        End Enum

        '''<summary>
        '''Stato attuale della form
        '''</summary>
        Dim _FdStatus As Int32
        <Browsable(False)> _
        Public Property FdStatus() As FdStates
            Get
                Return _FdStatus
            End Get
            Set(ByVal Value As FdStates)
                ' Every assignment calls FdBehavior, even when the value has not changed.
                ' FdSetFirstStatus relies on this to apply behaviour for the status it has just
                ' stored.
                _FdStatus = Value
                FdBehavior()
            End Set
        End Property

        '''<summary>
        '''Possibili azioni per l'impostazione del primo Status
        '''</summary>
        Public Enum FdSetFirstStatusActions
            None
            OnLoad
            OnActivated
        End Enum

        '''<summary>
        '''Modalità impostazione del primo Status
        '''</summary>
        Private _FdSetFirstStatusAction As FdSetFirstStatusActions = FdSetFirstStatusActions.OnLoad
        <DefaultValue(FdSetFirstStatusActions.OnLoad)> _
        <Description("Modalità impostazione del primo Status.")> _
        <Vellelio.ComponentModel.FdCategory()> _
        Public Property FdSetFirstStatusAction() As FdSetFirstStatusActions
            Get
                Return _FdSetFirstStatusAction
            End Get
            Set(ByVal value As FdSetFirstStatusActions)
                _FdSetFirstStatusAction = value
            End Set
        End Property

        ''' <summary>
        ''' Sets the starting status for the form and its subclasses. The enum is found by
        ''' reflection so that a derived form declaring its own enum named FdStates gets that enum's
        ''' first value instead of Choice.
        ''' </summary>
        Private Sub FdSetFirstStatus()

            ' The loop climbs the base types until one of them reports a member named FdStates.
            ' FdFormBase declares that enum, so the climb stops at FdFormBase at the latest.
            Dim objType As Type = Me.GetType

            'Ottengo il tipo  enum FdStates
            Do Until objType.GetMember("FdStates").Length <> 0
                objType = objType.BaseType
            Loop
            Dim objTypeInfo As System.Reflection.MemberInfo = objType.GetMember("FdStates")(0)
            ' The member's name is resolved in the assembly of the type where it was found, which
            ' need not be the assembly of the running form.
            Dim objEnum As Type = objType.Assembly.GetType(objTypeInfo.ToString)

            Dim enumValues As Array = [Enum].GetValues(objEnum)
            ' The field is written directly so the setter runs only once, through the
            ' self-assignment below. That run is what calls FdBehavior. The first value returned
            ' by GetValues is the lowest in the enum, so an enum with no values fails here.
            _FdStatus = CInt(enumValues.GetValue(0))

            'Imposto lo status e imposto lo stato dei controlli se necessario
            FdStatus = FdStatus

        End Sub

        '''<summary>
        '''Deve essere aggiunto al titolo della form il nome e la descrizione dell'applicazione
        '''</summary>
        '''<remarks>Default: true</remarks>
        Private _FdShowApplicationInfo As Boolean = True
        <Description("Aggiunta nome e descrizione dell'applicazione al titolo della form durante la load.")> _
        <DefaultValue(True)> _
        <Vellelio.ComponentModel.FdCategory()> _
        Public Property FdShowApplicationInfo() As Boolean
            Get
                Return _FdShowApplicationInfo
            End Get
            Set(ByVal Value As Boolean)
                _FdShowApplicationInfo = Value
            End Set
        End Property

        '''<summary>
        '''Esegue gli eventuali paint in sospeso durante il load della form
        '''</summary>
        '''<remarks>Default: false</remarks>
        Private _FdExecutePendingPaintOnLoad As Boolean = False
        <Description("Esecuzione paint in sospeso durante il load della form.")> _
        <DefaultValue(False)> _
        <Vellelio.ComponentModel.FdCategory()> _
        Public Property FdForcePaintOnLoad() As Boolean
            Get
                Return _FdExecutePendingPaintOnLoad
            End Get
            Set(ByVal Value As Boolean)
                _FdExecutePendingPaintOnLoad = Value
            End Set
        End Property

        '''<summary>
        '''Merge del menu standard sul main menu durante il load della form
        '''</summary>
        '''<remarks>Default: false</remarks>
        Private _FdMergeMenuStandardOnLoad As Boolean = False
        <DefaultValue(False)> _
        <Vellelio.ComponentModel.FdCategory()> _
        <Description("Merge del menu standard sul main menu durante il load della form.")> _
        Public Property FdMergeMenuStandardOnLoad() As Boolean
            Get
                Return _FdMergeMenuStandardOnLoad
            End Get
            Set(ByVal Value As Boolean)
                _FdMergeMenuStandardOnLoad = Value
            End Set
        End Property

        '''<summary>
        '''Abilitazione guida on line
        '''</summary>
        '''<remarks>Default: False</remarks>
        Private _FdOnLineGuideEnabled As Boolean = False
        <Vellelio.ComponentModel.FdCategory()> _
        <Description("Abilitazione guida on line.")> _
        <DefaultValue(False)> _
        Public Property FdOnLineGuideEnabled() As Boolean
            Get
                Return _FdOnLineGuideEnabled
            End Get
            Set(ByVal Value As Boolean)
                _FdOnLineGuideEnabled = Value
                ' Until the merge has run, the standard items are Nothing, and the refresh skips
                ' each of them.
                If Not DesignMode Then FdRefreshMenuStandardHelp()
            End Set
        End Property

#End Region
#Region " OnLoad "

        ''' <summary>
        ''' Order matters here. The pending paint and the standard menu merge run before the Load
        ''' event fires, so Load handlers already see the merged menu. Designer verbs, the system
        ''' menu, the first status, the title and the binding handlers are applied after it.
        ''' </summary>
        Protected Overrides Sub OnLoad(ByVal e As EventArgs)

            If Not DesignMode Then
                If _FdExecutePendingPaintOnLoad Then Update()

                If _FdMergeMenuStandardOnLoad AndAlso Not Menu Is Nothing Then FdMergeMenuStandard()

            End If

            MyBase.OnLoad(e)

            If DesignMode Then
                'Aggiungo i Verb FdDesigner
                FdDesigner.Verbs.Add(_FdDesignerVerbDefaults)
                ' The verb instances are created once per form and added only in design mode.
                FdDesigner.Verbs.Add(_FdDesignerVerbComponents)
                FdDesigner.Verbs.Add(_FdDesignerVerbCheckTabOrder)
                FdDesigner.Verbs.Add(_FdDesignerVerbFormatStrings)
                FdDesigner.Verbs.Add(_FdDesignerVerbInheritView)

                'Se siamo in design imponiamo la modalità di visualizzazione normale
                WindowState = FormWindowState.Normal
            End If

            'Creo il menù di sistema e pulsante controllandone il valore di FdCloseEnabled
            FdCloseEnabled = _FdCloseEnabled

            If Not DesignMode Then
                'Imposto il primo Status 
                If _FdSetFirstStatusAction = FdSetFirstStatusActions.OnLoad Then FdSetFirstStatus()

                'Se richiesto aggiungo al titolo della form il nome e la descrizione dell'applicazione
                If _FdShowApplicationInfo Then
                    ' Example: with name "App" and title "Gestione", a form text of "Clienti"
                    ' becomes "App - Gestione - Clienti". An empty text becomes just "App -
                    ' Gestione". The StartsWith check keeps a second load from adding the prefix
                    ' twice.
                    Dim title As String = Env.FdEnv.ApplicationName & " - " & Env.FdEnv.ApplicationTitle
                    If Not Me.Text.StartsWith(title) Then
                        If Not Me.Text = String.Empty Then Me.Text = " - " & Me.Text
                        Me.Text = title & Me.Text
                    End If
                End If

                'Gestione aggiunta binding parse ecc...
                If Not _FdHandlingBindingOnLoad = FdHandlingBindingOnLoadActions.None Then FdAddBindingHandlers()
            End If

        End Sub

        ''' <summary>
        ''' With the OnActivated mode, FdSetFirstStatus runs on every activation. The status is
        ''' therefore reset each time the form regains focus, not only the first time.
        ''' </summary>
        Protected Overrides Sub OnActivated(ByVal e As EventArgs)

            MyBase.OnActivated(e)

            'Imposto il primo Status 
            If Not DesignMode AndAlso _FdSetFirstStatusAction = FdSetFirstStatusActions.OnActivated Then
                FdSetFirstStatus()
            End If

        End Sub

#End Region
#Region " Methods "

        '''<summary>
        '''Imposta il comportamento standard della form in base allo FdStatus
        '''</summary>
        Protected Overridable Sub FdBehavior()
        End Sub

        '''<summary>
        '''Mostra la form corrente
        '''</summary>
        Public Sub FdShow()
            FdShow(Me, Nothing)
        End Sub

        '''<summary>
        '''Mostro la form corrente specificando il suo owner
        '''</summary>
        '''<param name="owner">Owner della corrente</param>
        Public Sub FdShow(ByVal owner As Form)
            FdShow(Me, owner)
        End Sub

        '''<summary>
        '''Mostro la form corrente specificando il suo owner
        '''</summary>
        '''<param name="openedVisible">Visibilità della form corrente</param>
        '''<param name="owner">Owner della corrente</param>
        '''<param name="ownerVisible">Visibilità della form owner</param>
        Public Sub FdShow(ByVal openedVisible As Boolean, ByVal owner As Form, ByVal ownerVisible As Boolean)
            FdShow(Me, openedVisible, owner, ownerVisible)
        End Sub

        '''<summary>
        '''Funzione quasi statica per la visualizzazione di una form da parte del suo owner
        '''</summary>
        '''<param name="opened">Form da aprire</param>
        '''<param name="owner">Owner della form da aprire</param>
        Public Shared Sub FdShow(ByVal opened As Form, ByVal owner As Form)
            ' In this overload the owner is hidden while the opened form is shown. FdClose shows
            ' the owner again.
            FdShowBase(opened, True, owner, False)
        End Sub

        '''<summary>
        '''Funzione quasi statica per la visualizzazione di una form da parte del suo owner
        '''</summary>
        '''<param name="opened">Form da aprire</param>
        '''<param name="openedVisible">Visibilità della form da aprire</param>
        '''<param name="owner">Owner della form da aprire</param>
        '''<param name="ownerVisible">Visibilità della form owner</param>
        Public Shared Sub FdShow(ByVal opened As Form, ByVal openedVisible As Boolean, ByVal owner As Form, ByVal ownerVisible As Boolean)
            FdShowBase(opened, openedVisible, owner, ownerVisible)
        End Sub

        '''<summary>
        '''Funzione privata che si occupa della visualizzazione delle form
        '''</summary>
        '''<param name="opened">Form da aprire</param>
        '''<param name="openedVisible">Visibilità della form da aprire</param>
        '''<param name="owner">Owner della form da aprire</param>
        '''<param name="ownerVisible">Visibilità della form owner</param>
        Private Shared Sub FdShowBase(ByVal opened As Form, ByVal openedVisible As Boolean, ByVal owner As Form, ByVal ownerVisible As Boolean)

            'Modifico temporaneamente il cursore
            Dim cursorFlag As Boolean = FdCursor.SetWait(True)

            'Imposto l'owner
            opened.Owner = owner

            'Imposto la visibilità
            opened.Visible = openedVisible
            ' A Nothing owner is allowed. Only the opened form's visibility changes in that case.
            If Not owner Is Nothing Then owner.Visible = ownerVisible

            'Imposto il cursore allo stato precedente
            FdCursor.SetWait(cursorFlag)

        End Sub

        '''<summary>
        '''Funzione per la chiusura della form
        '''</summary>
        '''<param name="close">Indica se deve essere chiusa o nascosta</param>
        Public Sub FdClose(Optional ByVal close As Boolean = True)
            FdClose(Me, close)
        End Sub

        '''<summary>
        '''Funzione quasi statica per la chiusura di una form mostrando successivamente il suo owner
        '''</summary>
        '''<param name="open">Form da chiudere</param>
        Public Shared Sub FdClose(ByVal open As Form)
            FdClose(open, True)
        End Sub

        '''<summary>
        '''Funzione che effettua la chiusura delle form
        '''</summary>
        '''<param name="open">Form da chiudere</param>
        '''<param name="close">Indica se deve essere chiusa o nascosta</param>
        Public Shared Sub FdClose(ByVal open As Form, ByVal close As Boolean)

            'Modifico temporaneamente il cursore
            Dim cursorFlag As Boolean = FdCursor.SetWait(True)

            'Chiudo la sottomaschera
            Dim owner As Form = open.Owner
            ' The owner is made visible before the form is closed or hidden.
            If Not owner Is Nothing Then
                If Not owner.Visible Then owner.Show()
            End If
            If Not close Then
                open.Hide()
            Else
                open.Close()
            End If

            'Imposto il cursore allo stato precedente
            FdCursor.SetWait(cursorFlag)

        End Sub

        '''<summary>
        '''Indica se una form è stata creata ma non è stata ancora distrutta.
        '''</summary>
        '''<param name="form">Form da controllare.</param>
        Public Shared Function FdIsCreated(ByVal form As Form) As Boolean
            ' False both for Nothing and for a form that has already been disposed.
            Return Not form Is Nothing AndAlso Not form.IsDisposed
        End Function

#End Region
#Region " Parse Binding Attachment "

        '''<summary>
        '''tipo delle collection usate dalla form come parametri degli eventi OnColumnChanging
        '''</summary>
        Partial Public Class FdHandlerDataTableColumnChangingCollection
            Inherits CollectionBase

            Private _FdForm As FdFormBase

            Public Sub New(ByVal form As FdFormBase)
                _FdForm = form
            End Sub

            Default Public Property Item(ByVal index As Int32) As DataTable
                Get
                    Return DirectCast(List.Item(index), DataTable)
                End Get
                Set(ByVal Value As DataTable)
                    List.Item(index) = Value
                End Set
            End Property

            Public Function Add(ByVal table As DataTable) As Integer
                Return List.Add(table)
            End Function

            Public Sub Remove(ByVal table As DataTable)
                Dim index As Integer = List.IndexOf(table)
                If index <> -1 Then RemoveAt(index)
            End Sub

            Public Function IndexOf(ByVal table As DataTable) As Integer
                Return List.IndexOf(table)
            End Function

            ''' <summary>
            ''' Unhooks the ColumnChanging handler from a table as it leaves the list.
            ''' </summary>
            Protected Overrides Sub OnRemoveComplete(ByVal index As Integer, ByVal value As Object)
                Dim table As DataTable = DirectCast(value, DataTable)
                FdRemoveHandler(table)
            End Sub

            ''' <summary>
            ''' Clear does not raise OnRemoveComplete, so each table is unhooked here while the list
            ''' still holds it.
            ''' </summary>
            Protected Overrides Sub OnClear()
                Dim i As Int32
                Dim count As Int32 = Me.Count - 1
                For i = 0 To count
                    FdRemoveHandler(Me.Item(i))
                Next
            End Sub

        End Class

        Protected ReadOnly Property FdHandlerDataTableColumnChanging() As FdFormBase.FdHandlerDataTableColumnChangingCollection
            Get
                Return _FdHandlerDataTableColumnChanging
            End Get
        End Property
        Private _FdHandlerDataTableColumnChanging As New FdFormBase.FdHandlerDataTableColumnChangingCollection(Me)

        'AddHandler controllo valori
        Protected Sub FdDataTableOnColumnChanging(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)

            'Azzero gli errori della colonna prima del controllo
            e.Row.SetColumnError(e.Column, String.Empty)
            If e.Row.GetColumnsInError().Length = 0 Then e.Row.ClearErrors()

            ' A proposed DBNull never reaches FdDataTable_ColumnChanging, so derived checks see
            ' only real values.
            If Not e.ProposedValue Is Convert.DBNull Then FdDataTable_ColumnChanging(sender, e)
            If e.Row.GetColumnsInError().Length > 0 Then
                ' Derived checks only need to set a column error. A generic row message is
                ' supplied when they leave RowError empty.
                If e.Row.RowError = String.Empty Then e.Row.RowError = "Valore non valido."
            End If

        End Sub

        '''<summary>
        '''Controllo dei valori delle colonne, da implementare nelle form derivate
        '''</summary>
        Protected Overridable Sub FdDataTable_ColumnChanging(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        End Sub

#End Region
#Region " ParseFormat Binding Attachment "

        '''<summary>
        '''Possibili azioni per l'aggiunta di handler per Parse e Format sui binding durante il load della form.
        '''</summary>
        Public Enum FdHandlingBindingOnLoadActions
            ''' <summary>
            ''' None hooks nothing. DataColumn hooks bindings resolved to a DataColumn.
            ''' DataColumnAllowDBNull hooks only those whose column allows DBNull. All hooks every
            ''' binding.
            ''' </summary>
            None
            DataColumn
            DataColumnAllowDBNull
            All
        End Enum

        '''<summary>
        '''Aggiunta handler agli eventi Parse e Format dei binding selezionati durante il load della form.
        '''</summary>
        '''<remarks>Default: None</remarks>
        Private _FdHandlingBindingOnLoad As FdHandlingBindingOnLoadActions = FdHandlingBindingOnLoadActions.None
        <Description("Aggiunta handler agli eventi Parse e Format dei binding selezionati durante il load della form.")> _
        <Vellelio.ComponentModel.FdCategory()> _
        Public Property FdHandlingBindidingParseFormatOnLoad() As FdHandlingBindingOnLoadActions
            Get
                Return _FdHandlingBindingOnLoad
            End Get
            Set(ByVal value As FdHandlingBindingOnLoadActions)
                _FdHandlingBindingOnLoad = value
            End Set
        End Property

        '''<summary>
        '''Conversione del valore DBNull nel valore nullo del controllo
        '''</summary>
        '''<remarks>Default: False</remarks>
        Private _FdConvertBindingDBNull As Boolean = False
        <Vellelio.ComponentModel.FdCategory()> _
        <Description("Conversione del valore DBNull nel valore nullo del controllo.")> _
        Public Property FdConvertBindingDBNull() As Boolean
            Get
                Return _FdConvertBindingDBNull
            End Get
            Set(ByVal Value As Boolean)
                _FdConvertBindingDBNull = Value
            End Set
        End Property

        '''<summary>
        '''Aggiunge gli handlers per gli eventi Parse e Format dei binding in base al valore di _FdHandlingBindingOnLoad.
        '''</summary>
        Protected Sub FdAddBindingHandlers()
            ' Bindings already listed in _FdBindingsHandled are skipped. This lets the method run
            ' again after controls are added without subscribing the same binding twice.
            Dim [addHandler] As Boolean
            For Each ctrl As Control In FdControl.GetChilds(Me)
                For Each bind As Binding In ctrl.DataBindings

                    'Non aggiungo l'handler se è già stato aggiunto
                    If Not _FdBindingsHandled Is Nothing AndAlso _FdBindingsHandled.Contains(bind) Then
                        [addHandler] = False
                    Else

                        'Ottengo la proprietà DataColumn
                        Dim column As DataColumn
                        ' For a DataSet source, BindingPath names the table and BindingField the
                        ' column. Any source other than a DataSet or DataView yields no column, so
                        ' such bindings are hooked only in All mode.
                        If TypeOf bind.DataSource Is DataSet Then
                            column = DirectCast(bind.DataSource, DataSet).Tables(bind.BindingMemberInfo.BindingPath).Columns(bind.BindingMemberInfo.BindingField)
                        ElseIf TypeOf bind.DataSource Is DataView Then
                            column = DirectCast(bind.DataSource, DataView).Table.Columns(bind.BindingMemberInfo.BindingField)
                        Else
                            column = Nothing
                        End If

                        'Verifico il valore delle azioni in fase di load
                        Select Case _FdHandlingBindingOnLoad
                            Case FdHandlingBindingOnLoadActions.None
                                [addHandler] = False
                            Case FdHandlingBindingOnLoadActions.All
                                [addHandler] = True
                            Case FdHandlingBindingOnLoadActions.DataColumn
                                [addHandler] = Not column Is Nothing
                            Case FdHandlingBindingOnLoadActions.DataColumnAllowDBNull
                                [addHandler] = Not column Is Nothing AndAlso column.AllowDBNull
                        End Select
                    End If

                    'Aggiungo l'hander per gli eventi Parse e Format necessari
                    If [addHandler] Then
                        If Me._FdBindingsHandled Is Nothing Then Me._FdBindingsHandled = New ArrayList
                        Me._FdBindingsHandled.Add(bind)
                        AddHandler bind.Parse, AddressOf FdBindingParse
                        AddHandler bind.Format, AddressOf FdBindingFormat
                    End If
                Next
            Next
        End Sub

        '''<summary>
        '''Collection contenente i binding già individuati da FdAddBindingHandlers, viene usata
        '''prima di aggiungere il binding per verificare che non sia già stato aggiunto, e da FdRemoveBindingHandlers
        '''per sganciare gli handlers.
        '''</summary>
        Private _FdBindingsHandled As ArrayList

        '''<summary>
        '''Rimuove tutti gli handlers aggiunti da FdAddBindingHandlers.
        '''</summary>
        Protected Sub FdRemoveBindingHandlers()
            ' Returns at once when nothing was hooked or after an earlier call, so Dispose can
            ' call it every time.
            If _FdBindingsHandled Is Nothing Then Exit Sub
            For Each bind As Binding In _FdBindingsHandled
                RemoveHandler bind.Parse, AddressOf FdBindingParse
                RemoveHandler bind.Format, AddressOf FdBindingFormat
            Next
            _FdBindingsHandled.Clear()
            _FdBindingsHandled = Nothing
        End Sub

        '''<summary>
        '''Evento da lanciare prima di PopulateModel sui binding evendualmente gestiti.
        '''</summary>
        Protected Overridable Sub FdBindingParse(ByVal sender As Object, ByVal e As ConvertEventArgs)
            ' The handlers stay attached whatever this flag says. Conversion happens only while
            ' FdConvertBindingDBNull is True, so the flag can be changed at run time.
            If _FdConvertBindingDBNull Then
                Dim ctrl As Control = DirectCast(sender, Binding).Control
                If TypeOf ctrl Is DateTimePicker Then
                    Dim dtpCtrl As DateTimePicker = DirectCast(ctrl, DateTimePicker)
                    ' A DateTimePicker showing its checkbox unchecked stores DBNull. Otherwise the
                    ' control's Text is stored, not the incoming value.
                    If dtpCtrl.ShowCheckBox And Not dtpCtrl.Checked Then
                        e.Value = Convert.DBNull
                    Else
                        e.Value = dtpCtrl.Text
                    End If
                ElseIf TypeOf ctrl Is CheckBox Then
                    If e.Value Is Convert.DBNull Then
                        Dim chkCtrl As CheckBox = DirectCast(ctrl, CheckBox)
                        ' A two-state CheckBox cannot show DBNull, so it becomes False. A
                        ' ThreeState box keeps DBNull.
                        If Not chkCtrl.ThreeState Then e.Value = False
                    End If
                Else
                    ' For every other control, an empty string is stored as DBNull.
                    If Not e.Value Is Nothing AndAlso e.Value.Equals(String.Empty) Then
                        e.Value = Convert.DBNull
                    End If
                End If
            End If
        End Sub

        '''<summary>
        '''Evento da lanciare prima di PopulateControl sui binding evendualmente gestiti.
        '''</summary>
        Protected Overridable Sub FdBindingFormat(ByVal sender As Object, ByVal e As ConvertEventArgs)
            If _FdConvertBindingDBNull Then
                Dim ctrl As Control = DirectCast(sender, Binding).Control
                If TypeOf ctrl Is DateTimePicker Then
                    Dim dtpCtrl As DateTimePicker = DirectCast(ctrl, DateTimePicker)
                    ' With the checkbox shown, the value passed on is a Boolean: False for DBNull
                    ' and True otherwise. The date itself goes straight to Text. This therefore
                    ' fits only a binding whose property takes a Boolean.
                    If dtpCtrl.ShowCheckBox Then
                        If e.Value Is Convert.DBNull Then
                            e.Value = False
                        Else
                            dtpCtrl.Text = e.Value.ToString
                            e.Value = True
                        End If
                    End If
                ElseIf TypeOf ctrl Is CheckBox Then
                    If e.Value Is Convert.DBNull Then
                        Dim chkCtrl As CheckBox = DirectCast(ctrl, CheckBox)
                        ' A two-state CheckBox shows DBNull as unchecked. ThreeState boxes get
                        ' DBNull unchanged.
                        If Not chkCtrl.ThreeState Then e.Value = False
                    End If
                End If
            End If
        End Sub

#End Region
#Region " MenuStandard "

        ''' <summary>
        ''' These properties return Nothing until FdMergeMenuStandard has run.
        ''' </summary>
        <Browsable(False)> _
        Public ReadOnly Property FdMenuStandardFileExit() As MenuItem
            Get
                Return mniStandardFileExit
            End Get
        End Property
        <Browsable(False)> _
        Public ReadOnly Property FdMenuStandardHelpOnLineGuide() As MenuItem
            Get
                Return mniStandardHelpOnLineGuide
            End Get
        End Property
        <Browsable(False)> _
        Public ReadOnly Property FdMenuStandardHelpAbout() As MenuItem
            Get
                Return mniStandardHelpAbout
            End Get
        End Property

        '''<summary>
        '''Menu usato per il merge con il menu della form
        '''</summary>
        Private mnuStandard As MainMenu
        Private mniStandardFile As MenuItem
        Private mniStandardFileExitSeparator As MenuItem
        Private mniStandardFileExit As MenuItem
        Private mniStandardHelp As MenuItem
        Private mniStandardHelpOnLineGuide As MenuItem
        Private mniStandardHelpAboutSeparator As MenuItem
        Protected mniStandardHelpAbout As MenuItem

        '''<summary>
        '''Merge del menu standard
        '''</summary>
        Private Sub FdMergeMenuStandard()

            ' The standard items are built once and reused by any later merge. File uses
            ' MergeItems so its entries join the form's own item with the same merge order, while
            ' the Add items are appended.
            If mnuStandard Is Nothing Then
                mniStandardFile = New MenuItem("&File")
                mniStandardFile.MergeType = MenuMerge.MergeItems
                mniStandardFile.MergeOrder = 0

                mniStandardFileExitSeparator = New MenuItem("-")
                mniStandardFileExitSeparator.MergeType = MenuMerge.Add

                mniStandardFileExit = New MenuItem(FdButton.FdTexts.Exit.ToString(), New EventHandler(AddressOf FdMenuStandardFileExitOnClick))
                mniStandardFileExit.MergeType = MenuMerge.Add

                mniStandardFile.MenuItems.Add(mniStandardFileExitSeparator)
                mniStandardFile.MenuItems.Add(mniStandardFileExit)

                mniStandardHelp = New MenuItem("&Help")
                mniStandardHelp.MergeType = MenuMerge.Add

                mniStandardHelpOnLineGuide = New MenuItem("&Guida in linea", New EventHandler(AddressOf FdMenuStandardHelpGuideOnLineOnClick))
                mniStandardHelpOnLineGuide.MergeType = MenuMerge.Add

                mniStandardHelpAboutSeparator = New MenuItem("-")
                mniStandardHelpAboutSeparator.MergeType = MenuMerge.Add

                mniStandardHelpAbout = New MenuItem("&Informazioni su " & Env.FdEnv.ApplicationTitle, New EventHandler(AddressOf FdMenuStandardHelpAboutOnClick))
                mniStandardHelpAbout.MergeType = MenuMerge.Add

                mniStandardHelp.MenuItems.Add(mniStandardHelpOnLineGuide)
                mniStandardHelp.MenuItems.Add(mniStandardHelpAboutSeparator)
                mniStandardHelp.MenuItems.Add(mniStandardHelpAbout)

                mnuStandard = New MainMenu
                mnuStandard.MenuItems.Add(mniStandardFile)
                mnuStandard.MenuItems.Add(mniStandardHelp)
            End If

            ' Menu must not be Nothing. OnLoad calls this only when the form has a menu.
            Menu.MergeMenu(mnuStandard)

            FdRefreshMenuStandardHelp()

        End Sub

        '''<summary>
        '''Rilascia il menù standard
        '''</summary>
        Private Sub FdDisposeMenuStandard()
            ' The menu exists only if a merge ran, so there is nothing to release otherwise.
            If mnuStandard Is Nothing Then Exit Sub

            mnuStandard.Dispose()
            mniStandardFile.Dispose()
            mniStandardFileExitSeparator.Dispose()
            mniStandardFileExit.Dispose()
            mniStandardHelp.Dispose()
            mniStandardHelpOnLineGuide.Dispose()
            mniStandardHelpAboutSeparator.Dispose()
            mniStandardHelpAbout.Dispose()

        End Sub

        '''<summary>
        '''Aggiorna lo stato del menu
        '''</summary>
        Private Sub FdRefreshMenuStandardHelp()

            If Not mniStandardFileExitSeparator Is Nothing Then
                ' The first top-level item of the merged menu is taken as the merged File menu,
                ' because MergeOrder is 0. The separator and Exit are its last two entries, so the
                ' separator is shown only when the form contributes File items of its own. For
                ' example, Open and Save give 4 entries and a visible separator, while a form with
                ' no File items gives 2 and a hidden one.
                mniStandardFileExitSeparator.Enabled = Menu.MenuItems(mniStandardFile.MergeOrder).MenuItems.Count > 2
                mniStandardFileExitSeparator.Visible = Menu.MenuItems(mniStandardFile.MergeOrder).MenuItems.Count > 2
                FdRefreshMenuStandardShown(mniStandardFileExitSeparator)
            End If
            If Not mniStandardHelpOnLineGuide Is Nothing Then
                mniStandardHelpOnLineGuide.Enabled = _FdOnLineGuideEnabled
                mniStandardHelpOnLineGuide.Visible = _FdOnLineGuideEnabled
                FdRefreshMenuStandardShown(mniStandardHelpOnLineGuide)
            End If
            If Not mniStandardHelpAboutSeparator Is Nothing Then
                ' A count of 3 means Help holds only the standard items. With the guide hidden,
                ' the separator would be the first visible entry, so it is hidden as well.
                If mniStandardHelpAboutSeparator.Parent.MenuItems.Count = 3 AndAlso Not _FdOnLineGuideEnabled Then
                    mniStandardHelpAboutSeparator.Enabled = False
                    mniStandardHelpAboutSeparator.Visible = False
                Else
                    mniStandardHelpAboutSeparator.Enabled = True
                    mniStandardHelpAboutSeparator.Visible = True
                End If
                FdRefreshMenuStandardShown(mniStandardHelpAboutSeparator)
            End If

        End Sub

        '''<summary>
        '''The merge shows copies of the standard items in the form's menu. .NET's copies share the
        '''state of the original, Mono's take it once, when merged: so the state is given again to the
        '''copy, at the original's place in a top-level menu of the form ending with copies of the
        '''original's menu items (same texts).
        '''</summary>
        Private Sub FdRefreshMenuStandardShown(ByVal item As MenuItem)
            Dim standardItems As Menu.MenuItemCollection = item.Parent.MenuItems
            For Each shown As MenuItem In Menu.MenuItems
                Dim offset As Integer = shown.MenuItems.Count - standardItems.Count
                Dim same As Boolean = offset >= 0
                For i As Integer = 0 To standardItems.Count - 1
                    same = same AndAlso shown.MenuItems(offset + i).Text = standardItems(i).Text
                Next
                If same Then
                    shown.MenuItems(offset + item.Index).Enabled = item.Enabled
                    shown.MenuItems(offset + item.Index).Visible = item.Visible
                End If
            Next
        End Sub

        Protected Overridable Sub FdMenuStandardFileExitOnClick(ByVal sender As Object, ByVal e As EventArgs)
            ' Closes this form and shows its owner again if that owner is hidden.
            FdClose(True)
        End Sub

        Protected Overridable Sub FdMenuStandardHelpGuideOnLineOnClick(ByVal sender As Object, ByVal e As EventArgs)
            'Do nothing
        End Sub

        Protected Overridable Sub FdMenuStandardHelpAboutOnClick(ByVal sender As Object, ByVal e As EventArgs)
            Env.FdEnv.ShowAboutDialog(Me)
        End Sub

#End Region

    End Class

End Namespace
