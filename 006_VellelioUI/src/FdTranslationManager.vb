' Manages the text of the one control given to the constructor. Translate captures that text once,
' replaces it with the result of Shortcut.Traduci, sets the same string as the tooltip, and
' subscribes ReTranslate to FdLanguageForm.LanguageChanged so each change re-runs on the captured
' text. Dispose detaches that handler only if Translate marked the control as handled, drops the
' control and disposes the tooltip.
Option Strict On
Option Explicit On
Imports System.Drawing
Imports Vellelio.Configuration

Public Class FdTranslationManager
    Implements IDisposable

    Public Sub New(ByVal cnt As Control)
        _cnt = cnt
        _traduced = False
        _originalText = "zzzzz"
        _toolTipExt = New System.Windows.Forms.ToolTip
    End Sub

    'produce una sola traduzione

    Public Sub Translate()

        If Not Env.LanguageUsed = "IT" Then

            ' "zzzzz" marks text not yet captured, so the first call's text stays the source for
            ' every retranslation.
            If _originalText = "zzzzz" Then _originalText = _cnt.Text

            If Not _traduced Then

                ' Empty text is still marked as handled but gets no tooltip or handler, so
                ' language changes leave it alone.
                If Not _originalText = "" Then
                    _cnt.Text = Shortcut.Traduci(_originalText)
                    _toolTipExt.SetToolTip(_cnt, _cnt.Text)

                    AddHandler FdLanguageForm.LanguageChanged, AddressOf ReTranslate
                End If
                _traduced = True
            End If
        End If
    End Sub
#Region "Trad: Private Methods"
    'switcha la lingua in seguito ad un cambio lingua
    Private Sub ReTranslate(ByVal sender As Object, ByVal e As EventArgs)
        _cnt.Text = Vellelio.Shortcut.Traduci(_originalText)
        _toolTipExt.SetToolTip(_cnt, _cnt.Text)
    End Sub
#End Region

#Region "IDisposable Support"

    Public ReadOnly Property IsDisposed() As Boolean
        Get
            Return Me._isDisposed
        End Get
    End Property
    Public Overloads Sub Dispose() Implements IDisposable.Dispose

        Dispose(True)
        GC.SuppressFinalize(Me)

    End Sub

    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)

        If disposing Then
            If Not Me._isDisposed Then

                If _traduced Then RemoveHandler FdLanguageForm.LanguageChanged, AddressOf ReTranslate

                _cnt = Nothing

                _toolTipExt.Dispose()
                _toolTipExt = Nothing

                Me._isDisposed = True
            End If
        End If
    End Sub

#End Region


    Private _traduced As Boolean
    Private _originalText As String
    Private _toolTipExt As System.Windows.Forms.ToolTip
    Private _cnt As Control
    Private _isDisposed As Boolean

End Class
