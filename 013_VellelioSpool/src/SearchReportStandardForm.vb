''' <summary>
''' Shows a modal dialog just below the search control's form when that control signals a report,
''' and passes the choice made in its spool control on as FdReport. This only happens once
''' FdSearchObject is assigned.
''' </summary>
Public Class SearchReportStandardForm
  Public WithEvents FdSearchObject As UI.FdSearchControl

  Public Event FdReport(ByVal sender As Object, ByVal e As SpoolImmediatoEventArgs)

  Public Sub New()

    ' Chiamata richiesta da Progettazione Windows Form.
    InitializeComponent()

  End Sub

  Private Sub FdSearchObject_FdReportActivated(ByVal sender As Object, ByVal e As System.EventArgs) Handles FdSearchObject.FdReportActivated
    ' The sender must be a Form. For example, a sender at Left 100 and Bottom 300 places this
    ' dialog at 100, 304, and ShowDialog blocks until it closes.
    Dim frm As Form = sender
    Me.Left = frm.Left
    Me.Top = frm.Bottom + 4
    Me.ShowDialog()
  End Sub

  Private Sub SpoolImmediatoControl1_FdClick(ByVal sender As Object, ByVal e As SpoolImmediatoEventArgs) Handles SpoolImmediatoControl1.FdClick
    RaiseEvent FdReport(sender, e)
  End Sub
End Class

''' <summary>
''' Both values are fixed by the constructor and can only be read afterwards.
''' </summary>
Public Class SpoolImmediatoEventArgs
  Inherits System.EventArgs

  Private _action As GestioneSpoolImmediato.AzioneImmediataEnum
  Private _tipoSalvaSuFile As GestioneSpoolImmediato.TipoSalvaSuFileEnum

  Public ReadOnly Property FdAction() As GestioneSpoolImmediato.AzioneImmediataEnum
    Get
      Return _action
    End Get
  End Property

  Public ReadOnly Property FdTipoSalvaSuFile() As GestioneSpoolImmediato.TipoSalvaSuFileEnum
    Get
      Return _tipoSalvaSuFile
    End Get
  End Property

  Public Sub New(ByVal action As GestioneSpoolImmediato.AzioneImmediataEnum, _
                 ByVal tipoSalvaSuFile As GestioneSpoolImmediato.TipoSalvaSuFileEnum)
    _action = action
    _tipoSalvaSuFile = tipoSalvaSuFile
  End Sub
End Class
