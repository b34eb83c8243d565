' Form without database binding that offers Chiudi and OK buttons and a validation hook from
' IFdCheck. The buttons are exposed as read-only properties hidden from the designer's property
' grid. Clicking Chiudi closes the form through FdClose, while the OK handler and the check are
' overridable defaults that derived forms replace.
Namespace UI
'<summary>
' Form con i pulsanti OK e Chiudi
'</summary>
Public Class FdDataForm : Inherits FdForm : Implements IFdCheck

#Region " Constructor "

    Public Sub New()
        MyBase.New()

        '
        ' Required for Windows Form Designer support
        '
        InitializeComponent()
    End Sub

#End Region

#Region " IFdCheck "

    ''' <summary>
    ''' The base check accepts any sender, Nothing included, by returning True; a derived form
    ''' overrides it to reject input.
    ''' </summary>
    Protected Overridable Function FdCheck(ByVal sender As Object) As Boolean Implements IFdCheck.FdCheck
        FdCheck = True
    End Function

#End Region

#Region " Pulsante Chiudi "

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property FdButtonChiudi() As FdButton
        Get
            Return btnChiudi
        End Get
    End Property

    Protected Overridable Sub FdButtonChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        '
        ' Close form
        '
        Me.FdClose(True)
    End Sub

#End Region

#Region " Pulsante OK "

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property FdButtonOK() As FdButton
        Get
            Return btnOK
        End Get
    End Property

    Protected Overridable Sub FdButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
    End Sub

#End Region
End Class
End Namespace
