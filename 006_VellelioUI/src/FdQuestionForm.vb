' Shows a message in a label, with a checkbox and OK and Cancel buttons, and reports the choice
' through DialogResult. The properties read and write the controls directly, so the checkbox state
' can still be read after the form closes.
Imports DB.SelveLia
Imports Vellelio.Configuration

Public Class FdQuestionForm

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Holds no value of its own; it passes straight through to the checkbox.
    ''' </summary>
    Public Property FdChecked() As Boolean
        Get
            Return chkDontAskAgain.Checked
        End Get
        Set(ByVal value As Boolean)
            chkDontAskAgain.Checked = value
        End Set
    End Property

    Public Property FdMessage() As String
        Get
            Return lblMessage.Text
        End Get
        Set(ByVal value As String)
            lblMessage.Text = value
        End Set
    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' DialogResult is set before Close, so the closed form reports OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Set before closing, so the form reports Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
