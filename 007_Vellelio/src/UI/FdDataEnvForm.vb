' Environment form with Chiudi and OK buttons, built on FdDatabaseEnvForm so it inherits the
' lazily defaulted database and data set along with the commit and rollback dispatch. Clicking
' Chiudi closes the form through FdClose, while the OK handler is empty here, so a derived form
' overrides FdButtonOK_Click to give OK an effect.
Namespace UI
Public Class FdDataEnvForm
    Inherits UI.FdDatabaseEnvForm

#Region " Constructor "

    Public Sub New()
        MyBase.New()

        '
        ' Required for Windows Form Designer support
        '
        InitializeComponent()
    End Sub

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
