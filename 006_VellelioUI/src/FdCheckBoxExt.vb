' A checkbox drawn with the system flat style that translates its text once it becomes visible
' with non-empty text, and stores a designer flag for disabling the restore of saved user data.
Imports System.Windows.Forms
Imports System.ComponentModel

Public Class FdCheckBoxExt
    Inherits Windows.Forms.CheckBox

    Private _disableRestoreSavedData As Boolean = False
    Private _fdTranslate As Boolean = True
    Private _translationManager As FdTranslationManager

    <System.ComponentModel.Description("Disabilitazione ripristino dati salvati dall'utente"), _
   System.ComponentModel.DefaultValue(False), ComponentModel.FdCategoryAttribute()> Public Property FdDisableRestoreSavedData() As Boolean
        Get
            Return _disableRestoreSavedData
        End Get
        Set(ByVal value As Boolean)
            _disableRestoreSavedData = value
        End Set
    End Property

    <System.ComponentModel.Description("Abilita la traduzione"), System.ComponentModel.Category("VellelioTranslate")> _
Public Property FdTranslate() As Boolean
        Get
            Return _fdTranslate
        End Get
        Set(ByVal value As Boolean)
            _fdTranslate = value
        End Set
    End Property

    Protected Overrides Sub OnVisibleChanged(ByVal e As System.EventArgs)
        MyBase.OnVisibleChanged(e)
        ' OnVisibleChanged fires on both showing and hiding; translation waits for non-empty Text,
        ' and the Nothing check allows a single manager, so text set after the first translation
        ' is not translated again.
        If Me.Text <> "" Then
            If _translationManager Is Nothing Then
                _translationManager = New FdTranslationManager(Me)
                If _fdTranslate Then
                    _translationManager.Translate()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The translation manager is released only on explicit disposal, before the base checkbox
    ''' cleans up.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If _translationManager IsNot Nothing Then
                _translationManager.Dispose()
                _translationManager = Nothing
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Public Sub New()
        MyBase.New()
        MyBase.FlatStyle = FlatStyle.System
    End Sub

End Class
