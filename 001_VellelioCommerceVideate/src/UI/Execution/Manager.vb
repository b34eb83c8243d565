' Wraps a CardVisualizationForm: the constructor hands it the database, the dataset and the usage
' code, and OpenForm first checks those settings through Initialize and then shows the form. With
' no lock panel the form runs modal, and the producer, article and text are copied out after
' ShowDialog returns OK. With a lock panel the form runs modeless, and those values are copied or
' cleared each time the form reports a designer control click. Object-created and workspace-filled
' events from the form are passed on unchanged. Dispose releases the form, so no other member can
' be used after it.
Imports VellelioCommerce.DB
Imports Vellelio.Configuration
Imports Vellelio.Data

Namespace UI.Execution    
    Public Class Manager
        Implements IDisposable

#Region "Eventi"
        ''' <summary>
        ''' Raised only from the handlers at the end of the class, which pass on the form's own
        ''' events with the same sender.
        ''' </summary>
        Public Event ObjectCreated(ByVal sender As DesignerControl)
        Public Event WorkSpaceFilled(ByVal sender As ContainerBase)
        Public Event DesignerControlClicked(ByVal sender As DesignerControl)
#End Region

#Region "Campi"
        Private _isDisposed As Boolean

#End Region

#Region "Properietà"
        ''' <summary>
        ''' Being a public WithEvents field, the handlers at the end of the class follow whatever
        ''' form is stored here, including one assigned from outside.
        ''' </summary>
        Public WithEvents _frmVisualization As CardVisualizationForm
        Public ReadOnly Property ReturnProducer() As String
            Get
                Return _returnProducer
            End Get
        End Property
        Public ReadOnly Property ReturnArticle() As String
            Get
                Return _returnArticle
            End Get
        End Property
        Public ReadOnly Property ReturnText() As String
            Get
                Return _returnText
            End Get
        End Property
        Public Property StartupPanelName() As String
            Get
                Return _startupPanelName
            End Get
            Set(ByVal value As String)
                _startupPanelName = value
            End Set
        End Property
        Private _returnProducer As String
        Private _returnArticle As String
        Private _returnText As String

#End Region

#Region "Test"
        ''' <summary>
        ''' Shows an error for each missing setting. Because VB compares Nothing = String.Empty as
        ''' True, a usage code left as Nothing is reported too.
        ''' </summary>
        Private Sub Check()
            If _frmVisualization.AdDataRead Is Nothing Then MsgBox_Fatto.Error(Nothing, Traduci("Attenzione!") & " " & Traduci("Non è stato impostato il dataset per la lettura dei dati, nella creazione del") & TraApici("manager", "'", "'", True) & Traduci("di visualizzazione schede"), True)
            If _frmVisualization.AdDatabase Is Nothing Then MsgBox_Fatto.Error(Nothing, Traduci("Attenzione!") & " " & Traduci("Non è stato impostato il database per la lettura dei dati, nella creazione del") & TraApici("manager", "'", "'", True) & Traduci("di visualizzazione schede"), True)
            If _frmVisualization.AdParameterUtilizzo = String.Empty Then MsgBox_Fatto.Error(Nothing, Traduci("Attenzione!") & " " & Traduci("Non è stato impostato l'utilizzo delle schede a cui fare riferimento per la ricerca, nella creazione del") & TraApici("manager", "'", "'", True) & Traduci("di visualizzazione schede"), True)
        End Sub
#End Region

#Region "Metodi"

#Region "Crea"
        Public Sub New(ByVal database As FdDatabase, ByVal dataset As DataSet, ByVal utilizzo As String)
            _frmVisualization = New CardVisualizationForm
            _frmVisualization.AdDatabase = database
            _frmVisualization.AdDataRead = dataset
            _frmVisualization.AdParameterUtilizzo = utilizzo
        End Sub
#End Region

#Region "Inizializza"
        ''' <summary>
        ''' Returns the form's AdInitialize result, and OpenForm opens nothing when it is False.
        ''' </summary>
        Public Function Initialize(Optional ByVal pannelloDiPulsantiIniziale As String = "") As Boolean
            'se non è valido uno qualunque dei parametri, si ferma
            Check()
            'inizializza il form che gestisce la visualizzazione delle schede
            Return _frmVisualization.AdInitialize(pannelloDiPulsantiIniziale)
        End Function
        ''' <summary>
        ''' Starts as "" so that the short OpenForm overload passes an empty panel name rather than
        ''' Nothing when StartupPanelName was never set.
        ''' </summary>
        Private _startupPanelName As String = ""
#End Region

#Region "Visualizza"
        ''' <summary>
        ''' Returns None both when initialization fails and when the form is opened modeless. OK and
        ''' Cancel come only from the modal path.
        ''' </summary>
        Public Function OpenForm(ByVal owner As IWin32Window, ByVal pannelloDiPulsantiIniziale As String, Optional ByVal panelDiOwnerInCuiBloccareIlPannelloDiPulsanti As Panel = Nothing, Optional ByVal startMinimized As Boolean = False) As DialogResult
            'creazione
            If Me.Initialize(pannelloDiPulsantiIniziale) Then
                ' A lock panel selects modeless mode. The return values are then filled later by
                ' the click handler, not by this method.
                If Not panelDiOwnerInCuiBloccareIlPannelloDiPulsanti Is Nothing Then
                    'se ho un pannello da bloccare, lo assegno al form e lo carico in modalità NON MODALE
                    _frmVisualization.AdPanelToLockCardVisualizationForm = panelDiOwnerInCuiBloccareIlPannelloDiPulsanti
                    'assegnazione
                    If Not owner Is Nothing Then _frmVisualization.AdPanelToLockCardVisualizationFormOwner = owner
                    'apertura senza modale
                    If startMinimized Then
                        _frmVisualization.WindowState = FormWindowState.Minimized
                    Else
                        _frmVisualization.WindowState = FormWindowState.Normal
                    End If
                    ' Show returns at once, so the Return* properties still hold whatever they
                    ' held before this call.
                    _frmVisualization.Show()
                    Return DialogResult.None
                Else
                    'apertura modale
                    If _frmVisualization.ShowDialog(owner) = Windows.Forms.DialogResult.OK Then
                        'restituisce la descrizione del campo
                        _returnProducer = _frmVisualization.AdReturnProducer
                        _returnArticle = _frmVisualization.AdReturnArticle
                        _returnText = _frmVisualization.AdReturnText
                        Return DialogResult.OK
                    Else
                        Return DialogResult.Cancel
                    End If
                End If
            Else
                Return DialogResult.None
            End If
        End Function
        
        ''' <remarks>Il pannello di pulsanti di avvio lo prende da se stesso</remarks>
        Public Function OpenForm(ByVal owner As IWin32Window, Optional ByVal panelDiOwnerInCuiBloccareIlPannelloDiPulsanti As Panel = Nothing) As DialogResult
            ' Uses StartupPanelName as the starting button panel and never starts minimized.
            Return OpenForm(owner, _startupPanelName, panelDiOwnerInCuiBloccareIlPannelloDiPulsanti, False)
        End Function
#End Region

#Region "Eventi"
        Public Sub ClearDataSource()
            ' This instance serves only to supply the four table names. AdDataRead must hold
            ' tables with those names, because Tables(name) yields Nothing for an absent table and
            ' the following Clear call would then fail.
            Dim objFdDataset As New VellelioCommerce.DB.FdDataset
            'ripulisce i dataset
            _frmVisualization.AdDataRead.Tables(objFdDataset.vwUISceltaArticoliClassi.TableName).Clear()
            _frmVisualization.AdDataRead.Tables(objFdDataset.vwUISceltaArticoliPannelli.TableName).Clear()
            _frmVisualization.AdDataRead.Tables(objFdDataset.vwUISceltaArticoliPannelliDettaglio.TableName).Clear()
            _frmVisualization.AdDataRead.Tables(objFdDataset.UISceltaArticoliUtilizzi.TableName).Clear()
            'ripulisce la UI
            _frmVisualization.ClearUI()
        End Sub
#End Region

#Region "Pulizia dei dati letti dalla videata"
        ''' <summary>
        ''' Resets to empty strings, not Nothing, so the Return* properties read as "" after
        ''' clearing.
        ''' </summary>
        Public Sub ClearReturnedValue()
            _returnProducer = ""
            _returnArticle = ""
            _returnText = ""
        End Sub
#End Region

#Region "Imposta Utilizzo"
        ''' <summary>
        ''' Takes effect at the next Initialize, which checks the value and passes it on through the
        ''' form.
        ''' </summary>
        Public Sub SetUtilizzo(ByVal utilizzo As String)
            _frmVisualization.AdParameterUtilizzo = utilizzo
        End Sub
#End Region

#Region "Show"
        Public Sub ShowForm()
            _frmVisualization.AdBringToTop()
        End Sub
#End Region

#Region "Hide"
        Public Sub HideForm()
            _frmVisualization.TopMost = False
            _frmVisualization.Hide()
        End Sub
#End Region

#Region "Dispose"

        Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

        ''' <summary>
        ''' Acts only when disposing is True; no finalizer is declared here, so it runs only through
        ''' the public Dispose. The flag makes a second call do nothing, while _frmVisualization is
        ''' Nothing from then on.
        ''' </summary>
        Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not Me._isDisposed Then
                    Me._frmVisualization.Dispose()
                    Me._frmVisualization = Nothing
                    'setto flag a true
                    Me._isDisposed = True
                End If
            End If
        End Sub

#End Region

#End Region

#Region "Gestione eventi form visualizzazione"

        Private Sub _frmVisualization_AdObjectCreated(ByVal sender As DesignerControl) Handles _frmVisualization.AdObjectCreated
            RaiseEvent ObjectCreated(sender)
        End Sub

        Private Sub _frmVisualization_AdWorkSpaceFilled(ByVal sender As ContainerBase) Handles _frmVisualization.AdWorkSpaceFilled
            RaiseEvent WorkSpaceFilled(sender)
        End Sub

        ''' <summary>
        ''' Acts only in modeless mode (lock panel set). In modal mode the click is not forwarded,
        ''' because OpenForm reads the values after ShowDialog. For example, a modeless click with
        ''' DialogResult OK copies producer, article and text, while any other result clears them to
        ''' "". In both cases DesignerControlClicked is raised afterwards.
        ''' </summary>
        Private Sub _frmVisualization_AdDesignerControlClicked(ByVal sender As DesignerControl) Handles _frmVisualization.AdDesignerControlClicked
            If Not _frmVisualization.AdPanelToLockCardVisualizationForm Is Nothing Then
                If _frmVisualization.DialogResult = Windows.Forms.DialogResult.OK Then
                    'nel caso la videata sia aperta in modalita non modale, e sia stata premuta con successo dall'utente,
                    'aggiorna i valori di ritorno, altrimenti li ripulisce
                    _returnProducer = _frmVisualization.AdReturnProducer
                    _returnArticle = _frmVisualization.AdReturnArticle
                    _returnText = _frmVisualization.AdReturnText
                Else
                    Me.ClearReturnedValue()
                End If
                RaiseEvent DesignerControlClicked(sender)
            End If
        End Sub

#End Region

    End Class
End Namespace
