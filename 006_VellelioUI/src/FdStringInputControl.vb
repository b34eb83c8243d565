''' <summary>
''' A labelled one-line text input that sizes its text box to fit beside the label and the optional
''' search button. It tints the box while focused and darkens it when disabled, and reads or writes
''' its text as the value. The base control's FdUpdateUI decides button visibility, and the layout
''' override then places the box. A click raises the touch-screen event so a handler can replace the
''' text.
''' </summary>
Friend Class FdStringInputControl

#Region " core code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub FdStringInputControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FdUpdateUI(sender)
    End Sub

    Private Sub txtValue_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValue.TextChanged
        FdUpdateUI(sender)
    End Sub

    Private Sub txtValue_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValue.GotFocus
        txtValue.BackColor = System.Drawing.SystemColors.Info
    End Sub
    Private Sub txtValue_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValue.LostFocus
        txtValue.BackColor = System.Drawing.SystemColors.Window
    End Sub

    Private Sub FdStringInputControl_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        FdUpdateUI(sender)
    End Sub

    Protected Overrides Sub FdUpdateUI(ByVal sender As Object)
        ' The base call must run first, because the branch below reads the search button
        ' visibility that it sets.
        MyBase.FdUpdateUI(sender)

        If Me.btnSearch.Visible Then
            ' For example, Width 300, label 100 and button 24 give a box 300 - 100 - 24 - 4 = 172
            ' wide, placed 4 pixels right of the button.
            Me.txtValue.Width = Me.Width - Me.lblDescription.Width - Me.btnSearch.Width - 4
            Me.txtValue.Left = Me.btnSearch.Right + 4
        Else
            Me.txtValue.Width = Me.Width - Me.lblDescription.Width - 4
            Me.txtValue.Left = Me.lblDescription.Right + 4
        End If
    End Sub

    Public Overrides Property FdValue() As Object
        Get
            Return Me.txtValue.Text
        End Get

        Set(ByVal Value As Object)
            ' A Nothing value throws here, and DBNull becomes an empty string.
            Me.txtValue.Text = Value.ToString
        End Set
    End Property

    Public Overrides Property Enabled() As Boolean
        Get
            Return MyBase.Enabled
        End Get

        Set(ByVal Value As Boolean)
            MyBase.Enabled = Value
            If Value Then
                txtValue.BackColor = SystemColors.Window
            Else
                txtValue.BackColor = SystemColors.ControlDark
            End If
        End Set
    End Property

    Private Sub txtValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValue.Click
        Dim senderControl As Control = CType(sender, Control)
        Dim title As String = Me.lblDescription.Text
        Dim evt As FdTouchScreenEventArgs = New FdTouchScreenEventArgs(title, senderControl.Text, Me.GetType)
        OnFdTouchScreenClick(sender, evt)
        ' Handlers run synchronously during the raise, so evt.Value already holds any reply, and
        ' Nothing keeps the current text.
        If Not (evt.Value Is Nothing) Then senderControl.Text = evt.Value.ToString
    End Sub
#End Region
End Class
