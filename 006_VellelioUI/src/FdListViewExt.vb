Imports System.ComponentModel

''' <summary>
''' List view with translation of its column captions (see FdGroupBoxExt).
''' </summary>
Public Class FdListViewExt
    Inherits FdListView

    Private _fdTranslate As Boolean = True
    Private _translated As Boolean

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
    ''' The column captions are translated once, when the handle is first created.
    ''' </summary>
    Protected Overrides Sub OnHandleCreated(ByVal e As System.EventArgs)
        MyBase.OnHandleCreated(e)
        If Not Me.DesignMode AndAlso _fdTranslate AndAlso Not _translated AndAlso Not Env.LanguageUsed = "IT" Then
            For Each column As ColumnHeader In Me.Columns
                column.Text = Shortcut.Traduci(column.Text)
            Next
            _translated = True
        End If
    End Sub

End Class
