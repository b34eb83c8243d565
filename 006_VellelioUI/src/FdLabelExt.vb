Imports System.ComponentModel

''' <summary>
''' Label with translation of its caption and a translated tooltip, like FdButtonExt.
''' </summary>
Public Class FdLabelExt
    Inherits Label

    ''' <summary>
    ''' Created once per label, when the handle is first created outside the designer, and released
    ''' in Dispose.
    ''' </summary>
    Private _translationManager As FdTranslationManager
    Private _fdTranslate As Boolean = True
    Private _fdTooltipText As String = ""
    ''' <summary>
    ''' Created on the first hover that has tooltip text, then reused for every later hover.
    ''' </summary>
    Private _tooltip As ToolTip

    <System.ComponentModel.Description("Abilita la traduzione"), Category("VellelioTranslate")> _
    Public Property FdTranslate() As Boolean
        Get
            Return _fdTranslate
        End Get
        Set(ByVal value As Boolean)
            _fdTranslate = value
        End Set
    End Property

    <System.ComponentModel.Description("Testo Tooltip"), Category("Vellelio"), DefaultValue("")> _
    Public Property FdTooltipText() As String
        Get
            Return _fdTooltipText
        End Get
        Set(ByVal value As String)
            _fdTooltipText = value
        End Set
    End Property

    ''' <summary>
    ''' The caption is translated once, when the handle is first created.
    ''' </summary>
    Protected Overrides Sub OnHandleCreated(ByVal e As System.EventArgs)
        MyBase.OnHandleCreated(e)
        ' A manager that already exists is what stops a recreated handle from translating the
        ' caption a second time. The manager is also created when FdTranslate is False.
        If Not Me.DesignMode AndAlso _translationManager Is Nothing Then
            _translationManager = New FdTranslationManager(Me)
            If _fdTranslate Then _translationManager.Translate()
        End If
    End Sub

    Protected Overrides Sub OnMouseHover(ByVal e As System.EventArgs)
        MyBase.OnMouseHover(e)
        ' In the designer, or with no tooltip text, no tooltip object is created.
        If Not Me.DesignMode AndAlso _fdTooltipText <> "" Then
            If _tooltip Is Nothing Then
                _tooltip = New ToolTip
                ' The tooltip shows after a quarter of a second and stays for up to twenty
                ' seconds.
                _tooltip.InitialDelay = 250
                _tooltip.AutoPopDelay = 20000
            End If
            ' The tooltip text is translated again on each hover, so a changed FdTooltipText is
            ' picked up at the next hover.
            _tooltip.SetToolTip(Me, Shortcut.Traduci(_fdTooltipText))
        End If
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The manager and tooltip are released only on explicit disposal. Setting them to Nothing
        ' makes a second Dispose skip them.
        If disposing Then
            If _translationManager IsNot Nothing Then
                _translationManager.Dispose()
                _translationManager = Nothing
            End If
            If _tooltip IsNot Nothing Then
                _tooltip.Dispose()
                _tooltip = Nothing
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
