' Keeps one control's text passed through Shortcut.Traduci. Translate captures the control's first
' text and replaces it, sets the same string as the control's tooltip, and subscribes ReTranslate
' to FdLanguageForm.LanguageChanged so each later change re-runs on the captured text. When the
' control is disposed, OwnerDisposed detaches that handler and disposes the tooltip.
Option Strict On
Option Explicit On
Imports System.Drawing
Imports Vellelio.Configuration

Public Class FdCommonFunctions

    '20090520: gestione Logica/commo delle traduzioni (che prima era spalmata sut control)

#Region "Trad: Properties"
    Private traduced As Boolean = False
    ''' <summary>
    ''' Marks source text not yet captured; once captured it is never replaced, so every
    ''' retranslation starts from the first text.
    ''' </summary>
    Private originalText As String = "zzzzz"
    Private toolTipExt As New System.Windows.Forms.ToolTip
    Private owner As Control
#End Region

    Public Sub New()
    End Sub

#Region "Trad: Public Methods"
    Public Sub Translate(ByVal cnt As Control)

        If Env.LanguageUsed = "IT" Then Exit Sub

        If originalText = "zzzzz" Then originalText = cnt.Text

        If Not traduced Then
            cnt.Text = Shortcut.Traduci(originalText)
            toolTipExt.SetToolTip(cnt, cnt.Text)
            AddHandler FdLanguageForm.LanguageChanged, AddressOf ReTranslate
            AddHandler cnt.Disposed, AddressOf OwnerDisposed
            owner = cnt
            traduced = True
        End If

    End Sub
#End Region

#Region "Trad: Private Methods"
    Private Sub ReTranslate(ByVal sender As Object, ByVal e As EventArgs)

        owner.Text = Vellelio.Shortcut.Traduci(originalText)
        toolTipExt.SetToolTip(owner, owner.Text)

    End Sub

    Private Sub OwnerDisposed(ByVal sender As Object, ByVal e As EventArgs)

        RemoveHandler FdLanguageForm.LanguageChanged, AddressOf ReTranslate
        toolTipExt.Dispose()

    End Sub
#End Region
End Class
