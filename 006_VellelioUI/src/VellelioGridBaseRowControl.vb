' A row control for a grid: it keeps its original and current position and a row kind, and turns
' clicks on its insert and delete buttons, and focus entering or leaving it, into events that a
' hosting grid handles. The insert and delete events report the current position, so whoever
' places the row must keep FdPosizioneAttuale up to date, and the delete event forwards the
' silent-deletion flag as it stands at click time. In design mode OnLoad registers a "Check
' TabOrder" designer verb that scans the row's nested controls for TabIndex problems. Button
' images are swapped from an image list on mouse events.
Partial Public Class VellelioGridBaseRowControl

    Enum FdTipoRigaEnum
        Nuova
        Iniziale
    End Enum

    ''' <summary>
    ''' Both positions start at 0 and are only changed through their properties; nothing in this
    ''' class moves them.
    ''' </summary>
    Private _posizioneOriginale As Int32 = 0
    Private _posizioneAttuale As Int32 = 0
    Private _tipoRiga As FdTipoRigaEnum = FdTipoRigaEnum.Iniziale

    ''' <summary>
    ''' Passed unchanged as the second argument of FdRimuoviRigaEDatiOriginaliEvent.
    ''' </summary>
    Private _cancellazioneDatiOriginaliSilenziosa As Boolean = False

    ''' <summary>
    ''' Carries the row itself as Object, so the handler can identify which row asked for the
    ''' insertion after it.
    ''' </summary>
    Public Event FdInserisciRigaSuccessivaEvent(ByVal posizione As Integer, ByVal rigaObj As Object)
    Public Event FdRimuoviRigaEDatiOriginaliEvent(ByVal riga As Int32, ByVal silenzioso As Boolean)
    Public Event FdRigaSelezionataEvent(ByVal controllo As VellelioGridBaseRowControl)
    Public Event FdRigaDeselezionataEvent(ByVal controllo As VellelioGridBaseRowControl)

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows.Forms Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
    End Sub

    '------------------------------------------------------------------------------
    '' I Braces mi consentono di valorizzare gli attributi Browsable per non
    '' permettere che alcune proprietà/eventi possano comparire nella PropertyGrid
    '' generata da VellelioGridTemplate.vb al runtime
    '------------------------------------------------------------------------------
#Region " Variabili private "
    <System.ComponentModel.Browsable(False)> _
    Public Property FdPosizioneOriginale() As Int32
        Get
            Return _posizioneOriginale
        End Get
        Set(ByVal Value As Int32)
            _posizioneOriginale = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property FdPosizioneAttuale() As Int32
        Get
            Return _posizioneAttuale
        End Get
        Set(ByVal Value As Int32)
            _posizioneAttuale = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property FdTipoRiga() As FdTipoRigaEnum
        Get
            Return _tipoRiga
        End Get
        Set(ByVal Value As FdTipoRigaEnum)
            _tipoRiga = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property FdCancellazioneDatiOriginaliSilenziosa() As Boolean
        Get
            Return _cancellazioneDatiOriginaliSilenziosa
        End Get
        Set(ByVal value As Boolean)
            _cancellazioneDatiOriginaliSilenziosa = value
        End Set
    End Property
#End Region

#Region " FdDesigner "
    ''' <summary>
    ''' Deve sempre essere invocata nel getter dell'istanza specializzata 
    ''' di FdDesignerVerbCheckTabOrder
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Protected ReadOnly Property FdDesigner() As System.ComponentModel.Design.IDesigner
        Get
            ' The designer is looked up through Vellelio.UI.Design.FdDesigner for this control on
            ' every access, not cached.
            Return Vellelio.UI.Design.FdDesigner.GetDesigner(Me)
        End Get
    End Property

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        If Me.DesignMode Then
            ' Reads the overridable property, so a derived row registers its own verb. The verb is
            ' added before MyBase.OnLoad runs.
            FdDesigner.Verbs.Add(FdDesignerVerbCheckTabOrder)
        End If
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' Bound to the overridable handler, so a derived override of
    ''' FdDesignerVerbPerformCheckTabOrder runs even if this verb is not replaced.
    ''' </summary>
    Dim _FdDesignerVerbCheckTabOrder As New System.ComponentModel.Design.DesignerVerb( _
            "Check TabOrder", AddressOf FdDesignerVerbPerformCheckTabOrder)

    ''' <summary>
    ''' Se si eredita da questa classe occorre effettuare
    ''' un Shadow di questa proprietà in modo che essa punti
    ''' ad un System.ComponentModel.Design.DesignerVerb "specializzato"
    ''' </summary>
    Protected Overridable ReadOnly Property FdDesignerVerbCheckTabOrder() As System.ComponentModel.Design.DesignerVerb
        Get
            Return _FdDesignerVerbCheckTabOrder
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Checks TabIndex values level by level, starting from this row. It reports only the first
    ''' problem found, then ends the scan.
    ''' </summary>
    Public Overridable Sub FdDesignerVerbPerformCheckTabOrder(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim controlli As New ArrayList
        Dim mErroriRiscontrati As Boolean = False
        Dim messaggio As String

        ' The list grows while it is read, so each queued container is visited in turn: a
        ' breadth-first walk.
        controlli.Add(Me)

        Dim indice As Int32 = 0
        ' An index-based loop is used because For Each would fail when controls are appended
        ' during the walk.
        Do While indice <= controlli.Count - 1
            Dim ctrl As Control = CType(controlli(indice), Control)
            For Each wc As Control In ctrl.Controls

                'Check tab index non esageri con numero di controlli
                If wc.TabIndex >= ctrl.Controls.Count Then
                    ' Within a parent of 3 children the allowed TabIndex values are 0 to 2, so a
                    ' child with TabIndex 3 is reported here.
                    messaggio = Traduci("Il controllo") _
                                & TraApici(wc.Name, "'", "'", True) _
                                & Traduci("in") _
                                & TraApici(ctrl.Name, "'", "'", True) _
                                & Traduci("ha un valore di TabIndex superiore al numero al massimo consentito.") _
                                & vbCrLf _
                                & Traduci("TabIndex") & " = " & CStr(wc.TabIndex) & vbCrLf _
                                & Traduci("TabIndex Massimo") & " = " & CStr(ctrl.Controls.Count - 1)
                    MsgBox_Fatto.Warning(Nothing, messaggio, False)
                    mErroriRiscontrati = True
                    ' Exit Do leaves the whole scan, not just the current parent, so one warning
                    ' at most is shown.
                    Exit Do
                End If

                'Check tab index non siano duplicati
                For i As Int32 = 0 To ctrl.Controls.Count - 1
                    ' Each child is compared with every sibling. A duplicate pair is reported from
                    ' whichever of the two is reached first.
                    If Not ctrl.Controls(i) Is wc Then
                        ' A pair is skipped when either control is a PictureBox.
                        If Not TypeOf ctrl.Controls(i) Is PictureBox And Not TypeOf wc Is PictureBox Then
                            If ctrl.Controls(i).TabIndex = wc.TabIndex Then
                                messaggio = Traduci("Il controllo") _
                                            & TraApici(wc.Name, "'", "'", True) _
                                            & Traduci("in") _
                                            & TraApici(ctrl.Name, "'", "'", True) _
                                            & Traduci("ha lo stesso valore di TabIndex del controllo.") _
                                            & ctrl.Controls(i).Name & "." _
                                            & vbCrLf _
                                            & Traduci("TabIndex") & " = " & CStr(wc.TabIndex)
                                MsgBox_Fatto.Warning(Nothing, messaggio, False)
                                mErroriRiscontrati = True
                                Exit Do
                            End If
                        End If
                    End If
                Next

                ' Children of a ContainerControl are not checked. Any other control that has
                ' children is queued for its own pass.
                If Not TypeOf wc Is ContainerControl Then
                    If wc.Controls.Count Then
                        'Aggiungo l'oggetto wc a quelli che sono da esaminare
                        controlli.Add(wc)
                    End If
                End If

            Next
            indice += 1
        Loop

        ' With no errors, a confirmation is shown only in design mode. When an error was found
        ' outside design mode, the process ends with exit code 0 after the warning.
        If Not mErroriRiscontrati Then
            If Me.DesignMode Then
                MsgBox_Fatto.Information(Nothing, Traduci("Il check del TabOrder non ha riscontrato errori."))
            End If
        Else
            If Not Me.DesignMode Then
                Environment.Exit(0)
            End If
        End If

        controlli = Nothing

    End Sub

    ''' <summary>
    ''' An empty overridable hook that a derived row can use to move focus to one of its fields.
    ''' </summary>
    Public Overridable Sub FdFocusCampo()
    End Sub

    Private Sub btnCancellaPCB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancellaPCB.Click
        ' The row does not remove itself; it reports its current position and lets the handler
        ' decide.
        RaiseEvent FdRimuoviRigaEDatiOriginaliEvent(Me._posizioneAttuale, _cancellazioneDatiOriginaliSilenziosa)
    End Sub


    Private Sub btnInserisciPCB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInserisciPCB.Click
        RaiseEvent FdInserisciRigaSuccessivaEvent(Me._posizioneAttuale, Me)
    End Sub

    Private Sub btnCancellaPCB_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnCancellaPCB.MouseDown
        ' Image list slots as used here: 0 and 1 are the insert button's normal and pressed
        ' images, 2 and 3 the delete button's. The delete image is restored only on MouseLeave,
        ' since there is no MouseUp handler for it.
        btnCancellaPCB.Image = imlButton.Images.Item(3)
    End Sub

    Private Sub btnCancellaPCB_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancellaPCB.MouseLeave
        btnCancellaPCB.Image = imlButton.Images.Item(2)
    End Sub

    Private Sub btnInserisciPCB_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnInserisciPCB.MouseDown
        btnInserisciPCB.Image = imlButton.Images.Item(1)
    End Sub

    Private Sub btnInserisciPCB_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInserisciPCB.MouseLeave
        btnInserisciPCB.Image = imlButton.Images.Item(0)
    End Sub

    Private Sub btnInserisciPCB_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnInserisciPCB.MouseUp
        ' Restoring on both MouseUp and MouseLeave brings back the normal insert image whether the
        ' press ends on the button or off it.
        btnInserisciPCB.Image = imlButton.Images.Item(0)
    End Sub

    Private Sub VellelioGridBaseRowControl_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        ' Raised whenever focus enters the row or any of its child controls. The host receives the
        ' row itself.
        RaiseEvent FdRigaSelezionataEvent(Me)
    End Sub

    Private Sub VellelioGridBaseRowControl_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        RaiseEvent FdRigaDeselezionataEvent(Me)
    End Sub

End Class
