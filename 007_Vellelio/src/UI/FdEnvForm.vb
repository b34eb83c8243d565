Imports System.ComponentModel
Imports System.Windows.Forms
Imports Vellelio.ComponentModel
Imports Vellelio.Env
Imports Vellelio.Util
Imports Vellelio.UI

Namespace UI
  ''' <summary>
  ''' Form base.
  ''' Estende FdForm con la gestione delle informazioni di Ambiente nel form.
  ''' Nella status bar si possono visualizzare eventuali messaggi di stato, indicatore di 
  ''' connessione, utente corrente e database corrente.
  ''' Visualizza eventualmente il logo aziendale.
  ''' </summary>
  Partial Public Class FdEnvForm

    Public Sub New()
      MyBase.New()

      'This call is required by the Windows Form Designer.
      InitializeComponent()

    End Sub

    Protected Overloads Overrides Sub OnLoad(ByVal e As EventArgs)

      MyBase.OnLoad(e)

      If Not DesignMode Then

        ' gestione informazioni Base
        ' in DesignMode tali informazioni 
        ' generano errori per il DesignTime a causa 
        ' delle dipendenze da FdEnv.
        ' Cmq nel DesignMode non visualizzano informazione crei.
        FdSetEnvInfo()

        'visualizzazione capslock on
        If FdKeyboard.IsPressed(Keys.CapsLock) Then
          ' The lock state is read only once here; after this the panel text is toggled by
          ' OnKeyDown.
          stpMainCapsLock.Text = FdStatusBarCapsLockOnText
        End If

        'visualizzazione numlock on
        If FdKeyboard.IsPressed(Keys.NumLock) Then
          stpMainNumLock.Text = FdStatusBarNumLockOnText
        End If

      Else
        ' In design mode no logo is loaded, so a border and a background colour mark the logo
        ' area.
        pcbLogo.BorderStyle = BorderStyle.FixedSingle
        pcbLogo.BackColor = SystemColors.InactiveBorder
      End If

    End Sub

    ''' <summary>
    ''' The panel text is toggled on each key press seen by this form, not read from the keyboard.
    ''' KeyPreview, set in the designer, lets presses in child controls reach this handler.
    ''' </summary>
    Protected Overloads Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)

      MyBase.OnKeyDown(e)
      If (e.KeyCode = Keys.CapsLock) Then
        FdSetStatusBarCapsLockState()
      ElseIf e.KeyCode = Keys.NumLock Then
        FdSetStatusBarNumLockState()
      End If
    End Sub

    Private Sub stbMain_DrawItem(ByVal sender As Object, ByVal sbdevent As StatusBarDrawItemEventArgs) _
      Handles stbMain.DrawItem

      ' The progress panel is the only owner-drawn panel, and every repaint moves the hosted
      ' ProgressBar back onto its bounds, so it follows layout changes of the status bar.
      If (sbdevent.Panel Is stpMainProgressBar) Then
        FdDrawProgressBar(sbdevent.Bounds)
      End If
    End Sub

    '----------------------------------------------------------------------------
    ' FdSetStatusBarPanelsEnvInfo
    ' mette nei panel della Status bar le informazioni di ambiente
    ' crei ma non sul LogoPanel
    '----------------------------------------------------------------------------
    Protected Sub FdSetStatusBarPanelsEnvInfo()

      'impostazione Enterprise (esclude ctrl perché non presente si suppone)
      If stbMain.Panels.IndexOf(stpMainEnterprise) <> -1 Then

        stpMainEnterprise.Text = String.Empty

        If FdEnterpriseSettings.IsConfigured Then
          stpMainEnterprise.Text = FdEnterpriseSettings.DataRow.Name
        Else
          stpMainEnterprise.Text = "Non configurata"
        End If
      End If

      'impostazione workstation
      If stbMain.Panels.IndexOf(stpMainWorkStation) <> -1 Then
        stpMainWorkStation.Text = FdEnterprise.WorkStationName
      End If

      'impostazione utente
      If stbMain.Panels.IndexOf(stpMainUser) <> -1 Then

        stpMainUser.Text = String.Empty
        If FdEnterprise.IsLogged Then
          stpMainUser.Text = FdEnterprise.User.Name
        Else
          stpMainUser.Text = "Non connesso"
        End If
      End If

      'impostazione database
      If stbMain.Panels.IndexOf(stpMainDatabase) <> -1 Then

        stpMainDatabase.Text = String.Empty

        If FdEnterprise.IsDatabaseDefaultConfigured() Then
          stpMainDatabase.Text = FdEnv.EnterpriseDatabaseDefault.Name
        Else
          stpMainDatabase.Text = "Non configurato"
        End If
      End If
    End Sub

    '----------------------------------------------------------------------------
    ' FdHideStatusBarPanel
    ' Nasconde il panel passato
    ' Ends with panel.AutoSize = StatusBarPanelAutoSize.None e 
    ' panel.Width = 0
    '----------------------------------------------------------------------------
    Protected Sub FdHideStatusBarPanel(ByVal panel As StatusBarPanel)

      ' AutoSize is cleared first so Contents or Spring does not resize the panel again. Width
      ' cannot go below MinWidth, so MinWidth is lowered before Width is set to 0.
      panel.AutoSize = StatusBarPanelAutoSize.None
      panel.MinWidth = 0
      panel.Width = 0
    End Sub

    '----------------------------------------------------------------------------
    ' FdShowStatusBarPanel
    '----------------------------------------------------------------------------
    Protected Sub FdShowStatusBarPanel(ByVal panel As StatusBarPanel)

      ' impostazione proprietà AutoSize changes
      If stbMain.Panels.IndexOf(panel) = 0 Then
        ' The first panel springs to fill the free width; the others fit their text. MinWidth is
        ' not restored here.
        panel.AutoSize = StatusBarPanelAutoSize.Spring
      Else
        panel.AutoSize = StatusBarPanelAutoSize.Contents
      End If
    End Sub

    '----------------------------------------------------------------------------
    ' FdIsStatusBarPanelVisible (boolean)
    '----------------------------------------------------------------------------
    Protected Function FdIsStatusBarPanelVisible(ByVal panel As StatusBarPanel) As Boolean
      ' A panel counts as hidden only when its width is 0, which is the state FdHideStatusBarPanel
      ' leaves.
      Return panel.Width > 0
    End Function

    '----------------------------------------------------------------------------
    ' FdShowStatusBar (boolean)
    ' Indica (quando è True) se la FdStatusBar è visibile
    '----------------------------------------------------------------------------
    Private _FdShowStatusBar As Boolean = True
    <FdCategory(), _
     Description("Abilitazione visualizzazione StatusBar."), _
     DefaultValue(True)> _
     Public Property FdShowStatusBar() As Boolean
      Get
        Return _FdShowStatusBar
      End Get
      Set(ByVal Value As Boolean)

        ' Leaving early on an unchanged value stops bottom-anchored controls from being shifted
        ' twice in the same direction.
        If Value = _FdShowStatusBar Then
          ' sto già impostando quella visibilità
          Exit Property
        End If

        ' store value
        _FdShowStatusBar = Value

        ' In design mode only the value is stored; visibility and control positions stay as laid
        ' out.
        If Me.DesignMode Then Exit Property

        ' set Visible on
        stbMain.Visible = Value

        'sposta tutto quello ha
        'il bottom = compreso quella appena resesa invisibile
        ' per la dim + 2 in offset
        Dim Offset As Integer = stbMain.Height + 2
        ' With the designer height of 22 the offset is 24: hiding moves bottom-anchored controls
        ' down by 24, showing moves them up by 24.
        If Value Then
          Offset = -Offset
        End If

        Dim ctr As Control
        ' Covers every bottom-anchored control on the form, including those added by derived
        ' forms, but not controls nested in containers.
        For Each ctr In Me.Controls
          If ((ctr.Anchor And AnchorStyles.Bottom) = _
            AnchorStyles.Bottom) Then
            Dim pict As Control = ctr
            pict.Top += Offset
          End If
        Next
      End Set
    End Property

    '----------------------------------------------------------------------------
    ' FdShowEnterprise (boolean)
    ' Indica (quando è True) se il messaggio di ambiente rappresentante
    ' l'NomeEnterprise è visibile in FdStatusBar
    '----------------------------------------------------------------------------
    <FdCategory(), _
     Description("Abilitazione visualizzazione Enterprise."), _
     DefaultValue(False)> _
     Public Property FdShowEnterprise() As Boolean
      Get
        Return FdIsStatusBarPanelVisible(stpMainEnterprise)
      End Get
      Set(ByVal Value As Boolean)

        If Value Then
          FdShowStatusBarPanel(stpMainEnterprise)
        Else
          FdHideStatusBarPanel(stpMainEnterprise)
        End If
      End Set
    End Property

    '----------------------------------------------------------------------------
    ' FdShowWorkStation (boolean)
    ' Indica (quando è True) se il messaggio di ambiente rappresentante
    ' il nome della WorkStation è visibile in FdStatusBar
    '----------------------------------------------------------------------------
    <FdCategory(), _
     Description("Abilitazione visualizzazione WorkStation in StatusBar."), _
     DefaultValue(True)> _
     Public Property FdShowWorkStation() As Boolean
      Get
        Return FdIsStatusBarPanelVisible(stpMainWorkStation)
      End Get
      Set(ByVal Value As Boolean)

        If Value Then
          FdShowStatusBarPanel(stpMainWorkStation)
        Else
          FdHideStatusBarPanel(stpMainWorkStation)
        End If
      End Set
    End Property

    '----------------------------------------------------------------------------
    ' FdShowUser (boolean)
    ' Indica (quando è True) se il messaggio di ambiente rappresentante
    ' l'utente che sta lavorando, è visibile in FdStatusBar
    '----------------------------------------------------------------------------
    <FdCategory(), _
     Description("Abilitazione visualizzazione Utente in StatusBar."), _
     DefaultValue(True)> _
     Public Property FdShowUser() As Boolean
      Get
        Return FdIsStatusBarPanelVisible(stpMainUser)
      End Get
      Set(ByVal Value As Boolean)

        If Value Then
          FdShowStatusBarPanel(stpMainUser)
        Else
          FdHideStatusBarPanel(stpMainUser)
        End If
      End Set
    End Property

    '----------------------------------------------------------------------------
    ' FdShowDatabase (boolean)
    ' Indica (quando è True) se il messaggio di ambiente rappresentante
    ' il database corrente è visibile in FdStatusBar
    '----------------------------------------------------------------------------
    <FdCategory(), _
     Description("Abilitazione visualizzazione Database in StatusBar."), _
    DefaultValue(True)> _
    Public Property FdShowDatabase() As Boolean
      Get
        Return FdIsStatusBarPanelVisible(stpMainDatabase)
      End Get
      Set(ByVal Value As Boolean)

        If Value Then
          FdShowStatusBarPanel(stpMainDatabase)
        Else
          FdHideStatusBarPanel(stpMainDatabase)
        End If
      End Set
    End Property

    '----------------------------------------------------------------------------
    'FdSetStatusBarCapsLockState
    'attiva lo stato della capslock
    '----------------------------------------------------------------------------
    Const FdStatusBarCapsLockOnText As String = "CAPS"
    Protected Sub FdSetStatusBarCapsLockState()

      If stpMainCapsLock.Text = String.Empty Then
        stpMainCapsLock.Text = FdStatusBarCapsLockOnText
      Else
        stpMainCapsLock.Text = String.Empty
      End If
    End Sub

    '----------------------------------------------------------------------------
    'FdSetStatusBarNumLockState
    '----------------------------------------------------------------------------
    Const FdStatusBarNumLockOnText As String = "NUM"
    Protected Sub FdSetStatusBarNumLockState()

      If stpMainNumLock.Text = "" Then
        stpMainNumLock.Text = FdStatusBarNumLockOnText
      Else
        stpMainNumLock.Text = ""
      End If
    End Sub

    '----------------------------------------------------------------------------
    'FdMoveStatusBarPanel
    '----------------------------------------------------------------------------
    Protected Sub FdMoveStatusBarPanel(ByVal panel As StatusBarPanel, ByVal index As Integer)

      ' index is a position in stbMain.Panels. AutoSize is not changed, so a panel moved to
      ' position 0 starts to spring only after FdShowStatusBarPanel is called.
      FdStatusBar.MoveStatusBarPanel(stbMain, panel, index)
    End Sub

    ' ------------------------------------------------------------------------------
    '   S E Z I O N E    L O G O   F O R M
    ' ------------------------------------------------------------------------------

    '----------------------------------------------------------------------------
    ' FdShowLogo (boolean)
    ' Indica gestione e disponibilità al Developer della inizializzazione e 
    ' visibilità del Logo Panell
    '----------------------------------------------------------------------------
    Private _FdLogoVisible As Boolean = True
    <FdCategory(), _
     Description("Abilitazione visualizzazione logo."), _
     DefaultValue(True)> _
     Public Property FdShowLogo() As Boolean
      Get
        Return _FdLogoVisible
      End Get
      Set(ByVal Value As Boolean)
        _FdLogoVisible = Value
        ' Unlike FdShowStatusBar, this also applies in design mode.
        pcbLogo.Visible = Value
      End Set
    End Property

    '----------------------------------------------------------------------------
    'FdSetLogoEnvInfo
    '----------------------------------------------------------------------------
    Public Sub FdSetLogoEnvInfo()

      Dim fLogo As Integer = 0
      ' A logo is loaded only when the enterprise settings are configured and the stored logo is
      ' not null; otherwise any current image is disposed and cleared.
      If FdEnterpriseSettings.IsConfigured Then
        fLogo = If(FdEnterpriseSettings.DataRow.IsLogoNull(), 0, 1)
      End If

      If fLogo <> 0 Then
        Dim oldLogo As System.Drawing.Image = pcbLogo.Image
        pcbLogo.Image = FdImage.FromByteArray(FdEnterpriseSettings.DataRow.Logo)
        If Not oldLogo Is Nothing Then oldLogo.Dispose()
        ' Resizes the picture box to fit the loaded image.
        FdPictureBox.SetToBestFit(pcbLogo)
      Else
        If Not pcbLogo.Image Is Nothing Then
          pcbLogo.Image.Dispose()
          pcbLogo.Image = Nothing
        End If
      End If
    End Sub

    ' ------------------------------------------------------------------------------
    '   S E Z I O N E     S T A T U S B A R    C O M P L E T A
    ' ------------------------------------------------------------------------------

    '----------------------------------------------------------------------------
    ' FdSetEnvInfo
    ' mette nei panel della Status bar le informazioni di ambiente
    ' crei 
    '----------------------------------------------------------------------------
    Protected Sub FdSetEnvInfo()

      ' Sets the logo first and then the status bar panels.
      FdSetLogoEnvInfo()
      FdSetStatusBarPanelsEnvInfo()
    End Sub

    ' ------------------------------------------------------------------------------
    '   S E Z I O N E     P R O G R E S S    C O M P O N E N T S  .. non documentata
    ' ------------------------------------------------------------------------------

    Private prbMain As New ProgressBar

    Private Sub FdDrawProgressBar(ByVal bounds As Rectangle)

      With prbMain
        .Top = bounds.Top
        .Left = bounds.Left
        .Height = bounds.Height
        .Width = bounds.Width
        'allinea la posizione del progress bar al rettangolo entro il quale
        'deve stare
      End With

      ' Shown only once after FdShowProgressBar has hidden it; later draws only move it.
      If Not prbMain.Visible Then
        prbMain.Show()
      End If
    End Sub

    Protected Overloads Sub FdShowProgressBar(ByVal maximum As Integer)

      ' Starts at 0 with a step of 1; FdShowProgressBar(200) shows a 0..200 bar that moves by 1
      ' per step.
      FdShowProgressBar(0, maximum, 1)
    End Sub

    Protected Overloads Sub FdShowProgressBar(ByVal maximum As Integer, ByVal [step] As Integer)

      ' inizio defaultato a 0
      FdShowProgressBar(0, maximum, [step])
    End Sub

    ''' <summary>
    ''' The bar is hidden before it is added and becomes visible only when the owner-drawn panel,
    ''' widened from 0 here, raises DrawItem and FdDrawProgressBar places it on the panel bounds.
    ''' </summary>
    Protected Overloads Sub FdShowProgressBar(ByVal minimum As Integer, ByVal maximum As Integer, ByVal [step] As Integer)

      'inizializza e mostra la Barra progresso
      prbMain.Hide()
      stbMain.Controls.Add(prbMain)
      prbMain.Minimum = minimum
      prbMain.Maximum = maximum
      prbMain.Step = [step]
      ' Set after Minimum and Maximum; ProgressBar rejects a value outside its range, so minimum
      ' must be at most 0 and maximum at least 0.
      prbMain.Value = 0

      _FdProgressBarValue = 0

      'apre spazio nello status bar
      stpMainProgressBar.Width = 117

      'ripiazza i pannelli nella nuova posizione
      stbMain.Refresh()
      ' l'evento provoca un pilotaggio di FormatOwnerDrawPanel
    End Sub

    ''' <summary>
    ''' prbMain is removed but not disposed, so the next FdShowProgressBar reuses the same instance.
    ''' </summary>
    Protected Sub FdHideProgressBar()

      stbMain.Controls.Remove(prbMain)

      'chiude il panel
      stpMainProgressBar.Width = 0

      'ripiazza i pannelli nella nuova posizione
      stbMain.Refresh()
    End Sub

    Private _FdProgressBarValue As Integer

    <Browsable(True)> Protected Property FdProgressBarValue() As Integer
      Get
        Return _FdProgressBarValue
      End Get
      Set(ByVal value As Integer)
        ' The stored value always changes, even when the bar is not redrawn, so stepping goes on
        ' from this value and not from prbMain.Value. A value that is drawn must lie within the
        ' bar's Minimum..Maximum, or ProgressBar throws.
        _FdProgressBarValue = value

        ' "diminuisce" numericamente la frequenza col quale PbValue.Value 
        ' dovrebbe rimpiazzare l'ultimo valore cosi da non appesantire inutilmente
        ' le formattazioni del progressBar
        Dim pc As Double ' percentuale

        'delta percentuale tra gli estremi del caso
        pc = ((_FdProgressBarValue - prbMain.Value) * 100) / (prbMain.Maximum - prbMain.Minimum)
        pc = Math.Abs(pc)
        ' Updates prbMain.Value when the change is at least 1% of the range or the value reaches
        ' Maximum, so small steps skip a repaint. Example: range 0..500, shown value 0: a stored value of 4 is 0.8% and is
        ' skipped, 5 is 1% and is drawn. The / operator yields Double, so an empty range gives
        ' Infinity or NaN instead of an exception.
        If pc >= 1 OrElse value = prbMain.Maximum Then
          prbMain.Value = value
        End If
      End Set
    End Property

    <Browsable(True)> Protected ReadOnly Property FdProgressBarMaximum() As Integer
      Get
        Return prbMain.Maximum
      End Get
    End Property

    <Browsable(True)> Protected ReadOnly Property FdProgressBarMinimum() As Integer
      Get
        Return prbMain.Minimum
      End Get
    End Property

    <Browsable(True)> Protected ReadOnly Property FdProgressBarStep() As Integer
      Get
        Return prbMain.Step
      End Get
    End Property

    Protected Sub FdPerformStepProgressBar()

      ' Adds to the stored value, so skipped redraws do not lose steps.
      FdProgressBarValue += prbMain.Step

    End Sub

  End Class
End Namespace
