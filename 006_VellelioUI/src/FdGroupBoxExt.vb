Imports System.ComponentModel

''' <summary>
''' Group box with translation of its caption (see FdCheckBoxExt).
''' </summary>
Public Class FdGroupBoxExt
    Inherits GroupBox

    Private _fdTranslate As Boolean = True
    Private _translationManager As FdTranslationManager

    <System.ComponentModel.Description("Abilita la traduzione"), Category("VellelioTranslate")> _
    Public Property FdTranslate() As Boolean
        Get
            Return _fdTranslate
        End Get
        Set(ByVal value As Boolean)
            _fdTranslate = value
        End Set
    End Property

    ''' <summary>
    ''' The caption is translated once, when the handle is first created.
    ''' </summary>
    Protected Overrides Sub OnHandleCreated(ByVal e As System.EventArgs)
        MyBase.OnHandleCreated(e)
        If Not Me.DesignMode AndAlso _translationManager Is Nothing Then
            _translationManager = New FdTranslationManager(Me)
            If _fdTranslate Then _translationManager.Translate()
        End If
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso _translationManager IsNot Nothing Then
            _translationManager.Dispose()
            _translationManager = Nothing
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
