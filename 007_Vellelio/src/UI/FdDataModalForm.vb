' Modal counterpart of the data form that implements IFdCheck and wires the Chiudi and OK click
' events to overridable handlers. Both handlers are empty here, so neither button acts in this
' class unless a derived form overrides its handler.
Namespace UI
Public Class FdDataModalForm
    Inherits UI.FdModalForm : Implements UI.IFdCheck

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
    ''' Accepts every sender; a derived form overrides this to veto.
    ''' </summary>
    Protected Overridable Function FdCheck(ByVal sender As Object) As Boolean Implements IFdCheck.FdCheck
        FdCheck = True
    End Function

#End Region

#Region " Pulsante Chiudi "

    Protected Overridable Sub FdButtonChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
    End Sub

#End Region

#Region " Pulsante OK "

    Protected Overridable Sub FdButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
    End Sub

#End Region
End Class
End Namespace
