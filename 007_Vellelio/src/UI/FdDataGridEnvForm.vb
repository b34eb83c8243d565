Imports Vellelio.Data
Imports Vellelio.UI.Common

Namespace UI

    ''' <summary>
    ''' Implementa la gestione di form associata ad sorgente dati.
    ''' </summary>
    Public Class FdDataGridEnvForm

        Inherits FdDataEnvForm
        Implements IFdGridEnvForm

#Region " Private Constant Declarations "
#End Region

#Region " Private Enumeration Declarations "
#End Region

#Region " Private Structure Declarations "
#End Region

#Region " Protected Structure Declarations "

        '/-------------------------------------------------------------------/
        ' Definisce gli stati della form.
        '/-------------------------------------------------------------------/
        Public Enum FdStates
            ''' <summary>
            ''' FdStatus converts to and from the base state by number, not by name, so each member
            ''' here must keep the same value as the base state it stands for; Input takes 0.
            ''' </summary>
            Input
        End Enum

#End Region

#Region " Private Sub-Classing Declarations "
#End Region

#Region " Private Variable Declarations "

        ''' <summary>
        ''' Keep this initial value in step with the DefaultValue(True) attribute on
        ''' FdRefreshOnLoad, or the designer will write the property out when it should not, or
        ''' leave it out when it should not.
        ''' </summary>
        Private _FdRefreshOnLoad As Boolean = True

#End Region

#Region " Public Event Declarations "
#End Region

#Region " Public Custom Event Declarations "
#End Region

#Region " Public Subs and Functions "

        Public Sub New()
            '/-------------------------------------------------------------------/
            ' Chiamata richiesta da Progettazione Windows Form.
            '/-------------------------------------------------------------------/
            Call Me.InitializeComponent()

            '/-------------------------------------------------------------------/
            ' Aggiungere il codice di inizializzazione dopo la chiamata a
            ' InitializeComponent
            '/-------------------------------------------------------------------/

        End Sub

#End Region

#Region " Protected Subs and Functions "
#End Region

#Region " Friend Subs and Functions "
#End Region

#Region " Overloads Subs and Functions "
#End Region

#Region " Private Subs and Functions "
#End Region

        '/-------------------------------------------------------------------/
        ' Imposta o ottine lo stato.
        '/-------------------------------------------------------------------/
        <System.ComponentModel.Browsable(False)> Public Shadows Property FdStatus() As FdDataGridEnvForm.FdStates
            Get
                ' A base value with no member here still converts and gives an unnamed FdStates
                ' value rather than an error.
                Return CType(MyBase.FdStatus, FdDataGridEnvForm.FdStates)
            End Get
            Set(ByVal Value As FdDataGridEnvForm.FdStates)
                MyBase.FdStatus = CType(Value, FdFormBase.FdStates)
            End Set
        End Property

        '/-------------------------------------------------------------------/
        ' Restituisce la DataTable associata al DataGrid.
        '/-------------------------------------------------------------------/
        <System.ComponentModel.Browsable(False)> Protected ReadOnly Property FdDataTable() As DataTable
            Get
                ' The table is looked up by the grid's DataMember name, so renaming one without
                ' the other breaks the lookup.
                Return Me.FdDataSet.Tables(Me.dgrMain.DataMember)
            End Get
        End Property

#Region " FIX CONTROL COMMON PROPERTY DECLARATIONS (IFdAutoFill | IFdRichEdit | IFdButton) "
        '/-------------------------------------------------------------------/
        ' Esecuzione refresh durante il load della form.
        '/-------------------------------------------------------------------/
        <System.ComponentModel.Editor(GetType(Vellelio.UI.Design.FdEditorString), GetType(System.Drawing.Design.UITypeEditor))> _
        <System.ComponentModel.Description("Esecuzione refresh durante il load della form.")> _
        <Vellelio.ComponentModel.FdCategory()> _
        <System.ComponentModel.DefaultValue(True)> _
        Public Property FdRefreshOnLoad() As Boolean
            Get
                Return Me._FdRefreshOnLoad
            End Get
            Set(ByVal Value As Boolean)
                Me._FdRefreshOnLoad = Value
            End Set
        End Property
#End Region

#Region " FIX MISSED FORM EVENTS DECLARATIONS "

        '/-------------------------------------------------------------------/
        ' Raised after the <see cref="Form" /> is loaded, but just before it
        ' is displayed.
        '/-------------------------------------------------------------------/
        Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
            ' Se la form NON è in modalità progettazione...
            If (Not Me.DesignMode) Then
                ' Controlla che la sorgente dati sia stata specificata.
                If (Me.dgrMain.FdGetDataTableBind Is Nothing) Then Throw New ApplicationException("La sorgente dati del DataGrid non è stata impostata su di una DataTable.")
                ' Evento per il controllo delle colonne.
                FdHandlerDataTableColumnChanging.Add(Me.dgrMain.FdGetDataTableBind)
            End If

            ' Richiama l'evento base.
            MyBase.OnLoad(e)

            ' Se la form NON è in modalità progettazione...
            If (Not Me.DesignMode) Then
                ' Se è richiesto il refresh in fase di caricamento della form...
                If (Me._FdRefreshOnLoad) Then
                    ' Richiama l'evento del bottone refresh per caricare i dati.
                    FdPerformToolBarButtonRefreshClick()
                End If
            End If
        End Sub

#End Region

#Region " Event Handler Declarations (Base Form) "

        ''' <summary>
        ''' Only the OK and save buttons consult HasError, and only the close and refresh buttons
        ''' consult HasChanges, both only in Input state. Any other sender, or any other state,
        ''' passes with True.
        ''' </summary>
        Protected Overrides Function FdCheck(ByVal sender As Object) As Boolean
            ' Modalita input in fase di salvataggio.
            If (Object.ReferenceEquals(sender, Me.FdButtonOK) OrElse Object.ReferenceEquals(sender, Me.tbbSave)) Then
                If (Me.FdStatus = FdDataGridEnvForm.FdStates.Input) Then
                    ' Controlla che non vi siano errori.
                    If (Not Vellelio.UI.Common.FdCheck.HasError(Me.dgrMain)) Then Return (False)
                End If
            End If

            ' Modalita input in fase di chiusura.
            If (Object.ReferenceEquals(sender, Me.FdButtonChiudi) OrElse Object.ReferenceEquals(sender, Me.tbbRefresh)) Then
                If (Me.FdStatus = FdDataGridEnvForm.FdStates.Input) Then
                    ' Controlla che non vi siano modifiche.
                    If (Not Vellelio.UI.Common.FdCheck.HasChanges(Me.dgrMain)) Then Return (False)
                End If
            End If

            Return (True)
        End Function

        ''' <summary>
        ''' Acts only when sender is the bound table itself; any other sender leaves the table
        ''' untouched.
        ''' </summary>
        Protected Overridable Sub FdDataLoad(ByVal sender As Object) Implements Vellelio.Data.IFdDataLoad.FdDataLoad
            ' The database must be set before FdCommands and Execute run. The table is cleared
            ' before Export, so a reload replaces rows instead of appending and drops any edits
            ' not yet committed.
            Dim aMyTable As DataTable = Me.dgrMain.FdGetDataTableBind
            ' ReferenceEquals is also True when both are Nothing; OnLoad throws earlier if the
            ' grid has no table.
            If (Object.ReferenceEquals(sender, aMyTable)) Then
                ' Assegna il Database alla query.
                Me.cmpSqlQueryMain.FdQuery.Database = Me.FdDataBase

                ' Assegna i comandi sql. (Chiamata a FdCommands verso la propria classe).
                Me.FdCommands(Me.cmpSqlQueryMain.FdQuery)

                ' Assegna il messaggio di notifica.
                Me.stpMainMessage.Text = "Selezione dati."
                ' Esegue la query.
                Me.cmpSqlQueryMain.FdQuery.Execute()
                ' Assegna il messaggio di notifica.
                Me.stpMainMessage.Text = "Caricamento dati in tabella (" & FormatNumber(Me.cmpSqlQueryMain.FdQuery.Count, 0) & " record)."
                ' Pulisce la tabella.
                aMyTable.Clear()
                ' Esporta i dati della query nella tabella.
                Me.cmpSqlQueryMain.FdQuery.Export(aMyTable)
            End If
        End Sub

        ''' <summary>
        ''' The message is cleared only after the base call returns; if the base throws, "Scrittura
        ''' dati." stays on screen.
        ''' </summary>
        Protected Overloads Overrides Function FdDataCommit(ByVal sender As Object) As Boolean
            ' Assegna il messaggio di notifica.
            Me.stpMainMessage.Text = "Scrittura dati."
            ' Chiama l'evento base (problema vedi pulsante abbandona).
            FdDataCommit = MyBase.FdDataCommit(sender)
            ' Assegna il messaggio di notifica.
            Me.stpMainMessage.Text = String.Empty
        End Function

        ''' <summary>
        ''' Reached from FdDataLoad after the database is assigned and before Execute, so the
        ''' command text is rebuilt on every load.
        ''' </summary>
        Protected Sub FdCommands(ByVal sender As FdCommand) Implements Vellelio.Data.IFdCommand.FdCommands
            ' Assegna i comandi sql alla query.
            If (Object.ReferenceEquals(sender, Me.cmpSqlQueryMain.FdQuery)) Then
                Me.cmpSqlQueryMain.FdUpdateCommandText()
            End If
        End Sub

        ''' <summary>
        ''' FdFrom is filled only while empty, so a table name set in the designer or by a derived
        ''' form wins, and a later change of data source keeps the first name.
        ''' </summary>
        Protected Overridable Sub FdDataGridMain_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgrMain.DataSourceChanged
            Dim aMyTable As DataTable

            ' Se il nome tabella non è stato specificato, assegna nome alla query.
            If (Me.cmpSqlQueryMain.FdFrom = String.Empty) Then
                ' Sorgente dati della tabella che si sta modificando.
                aMyTable = Me.dgrMain.FdGetDataTableBind
                If (Not aMyTable Is Nothing) Then
                    ' Assegna il nome della tabella alla query (Notifica modifiche alla query).
                    Me.cmpSqlQueryMain.FdFrom = aMyTable.TableName
                End If
            End If
        End Sub

        ''' <summary>
        ''' These empty handlers are hooks for derived forms; the Handles clause lives here, so an
        ''' override receives the grid event without wiring it again.
        ''' </summary>
        Protected Overridable Sub FdDataGridMain_FdCellClick(ByVal sender As Object, ByVal e As FdDataGridCellClickEventArgs) Handles dgrMain.FdCellClick
        End Sub

        Protected Overridable Sub FdDataGridMain_FdCloneBegin(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dgrMain.FdCloneBegin
        End Sub

        Protected Overridable Sub FdDataGridMain_FdCloneEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgrMain.FdCloneEnd
        End Sub

        Protected Overridable Sub FdDataGridMain_FdColumnHeaderClick(ByVal sender As Object, ByVal e As FdDataGridColumnHeaderClickEventArgs) Handles dgrMain.FdColumnHeaderClick
        End Sub

        Protected Overridable Sub FdDataGridMain_FdDeleteBegin(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dgrMain.FdDeleteBegin
        End Sub

        Protected Overridable Sub FdDataGridMain_FdDeleteEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgrMain.FdDeleteEnd
        End Sub

        Protected Overridable Sub FdDataGridMain_FdRowHeaderClick(ByVal sender As Object, ByVal e As FdDataGridRowHeaderClickEventArgs) Handles dgrMain.FdRowHeaderClick
        End Sub

#End Region

#Region " Event Handler Declarations (Child Form) "

        ''' <summary>
        ''' The close path runs FdCheck first. Outside Input state nothing happens, not even the
        ''' base click. In Input, pending edits are rolled back before the base click is raised.
        ''' </summary>
        Protected Overrides Sub FdButtonChiudi_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Si verifica la coerenza dei dati inseriti.
            If (Not Me.FdCheck(sender)) Then
                Exit Sub
            End If

            ' Modalita input in fase di chiusura.
            If (Me.FdStatus = FdDataGridEnvForm.FdStates.Input) Then
                ' Annulla le modifiche effettuate e memorizzate nella tabella InputChanges.
                Me.FdDataRollback(Me.dgrMain.FdGetDataTableBind)
                ' Chiama l'evento base (RaiseEvent).
                MyBase.FdButtonChiudi_Click(sender, e)
            End If
        End Sub

        ''' <summary>
        ''' AndAlso means FdCheck runs only in Input state. The commit runs before FdClose so edits
        ''' reach the database before the form goes away.
        ''' </summary>
        Protected Overrides Sub FdButtonOK_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Modalita input in fase di chiusura.
            If (Me.FdStatus = FdDataGridEnvForm.FdStates.Input) AndAlso (Me.FdCheck(sender)) Then
                ' Accetta le modifiche effettuate e memorizzate nella tabella InputChanges.
                Me.FdDataCommit(Me.dgrMain.FdGetDataTableBind)
                ' Chiude la form.
                Me.FdClose(True)
            End If
        End Sub

#End Region

#Region " ToolBar Declarations "

        '/-------------------------------------------------------------------/
        ' Restituisce la ToolBar inferiore.
        '/-------------------------------------------------------------------/
        <System.ComponentModel.Browsable(False)> Public ReadOnly Property FdToolBarMain() As System.Windows.Forms.ToolBar Implements IFdGridEnvForm.FdToolBarMain
            Get
                Return Me.tlbMain
            End Get
        End Property

        '/-------------------------------------------------------------------/
        ' Richiamato al click in ToolBar.
        '/-------------------------------------------------------------------/
        Private Sub tlbMain_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tlbMain.ButtonClick
            ' Termina le modifiche nel DataGrid.
            Me.dgrMain.FdEndEdit()

            ' Eegue gli eventi di ricerca e controllo all'interno del mio sistema.
            If (Not Me.FdCheck(e.Button)) Then
                Exit Sub
            End If

            ' Eventi della toolbar.
            If (Object.ReferenceEquals(e.Button, Me.tbbSave)) Then
                ' FdEndEdit ran before FdCheck, so the cell being edited is already in the table
                ' when it is checked and saved.
                Me.FdPerformToolBarButtonSaveClick()
            ElseIf (Object.ReferenceEquals(e.Button, Me.tbbRefresh)) Then
                Me.FdPerformToolBarButtonRefreshClick()
            End If
        End Sub

        '/-------------------------------------------------------------------/
        ' Restituisce la ToolBarButton di refresh.
        '/-------------------------------------------------------------------/
        <System.ComponentModel.Browsable(False)> Public ReadOnly Property FdToolBarButtonRefresh() As System.Windows.Forms.ToolBarButton Implements IFdGridEnvForm.FdToolBarButtonRefresh
            Get
                Return Me.tbbRefresh
            End Get
        End Property

        '/-------------------------------------------------------------------/
        ' Gestione del click toolbar refresh.
        '/-------------------------------------------------------------------/
        Protected Overridable Sub FdPerformToolBarButtonRefreshClick() Implements IFdGridEnvForm.FdPerformToolBarButtonRefreshClick
            ' On load this runs directly, without FdCheck, so nothing is checked before the first
            ' load.
            Me.FdDataLoad(Me.dgrMain.FdGetDataTableBind)
            ' Assegna il messaggio di notifica.
            Me.stpMainMessage.Text = String.Empty
        End Sub

        '/-------------------------------------------------------------------/
        ' Restituisce la ToolBarButton di salvataggio.
        '/-------------------------------------------------------------------/
        <System.ComponentModel.Browsable(False)> Public ReadOnly Property FdToolBarButtonSave() As System.Windows.Forms.ToolBarButton Implements IFdGridEnvForm.FdToolBarButtonSave
            Get
                Return Me.tbbSave
            End Get
        End Property

        '/-------------------------------------------------------------------/
        ' Gestione del click toolbar save.
        '/-------------------------------------------------------------------/
        Protected Overridable Sub FdPerformToolBarButtonSaveClick() Implements IFdGridEnvForm.FdPerformToolBarButtonSaveClick
            ' Save must come before the reload, because the reload clears the table. That reload
            ' is called directly, so the HasChanges check applied to the refresh button is skipped
            ' here.
            Me.FdDataCommit(Me.dgrMain.FdGetDataTableBind)
            ' Ricarica i dati.
            Me.FdPerformToolBarButtonRefreshClick()
        End Sub

#End Region

    End Class

End Namespace
