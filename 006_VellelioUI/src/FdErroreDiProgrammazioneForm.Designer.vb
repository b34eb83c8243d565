Option Explicit On
Option Strict On
Partial Friend Class FdErroreDiProgrammazioneForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtMessaggio As System.Windows.Forms.TextBox
    Friend WithEvents txtFunzione As System.Windows.Forms.TextBox
    Friend WithEvents txtStack As System.Windows.Forms.TextBox
    Friend WithEvents lblAvvertire As System.Windows.Forms.Label
    Friend WithEvents lblMessaggio As System.Windows.Forms.Label
    Friend WithEvents lblFunzione As System.Windows.Forms.Label
    Friend WithEvents lblStack As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdErroreDiProgrammazioneForm))
        Me.lblAvvertire = New System.Windows.Forms.Label
        Me.lblMessaggio = New System.Windows.Forms.Label
        Me.lblFunzione = New System.Windows.Forms.Label
        Me.lblStack = New System.Windows.Forms.Label
        Me.txtMessaggio = New System.Windows.Forms.TextBox
        Me.txtFunzione = New System.Windows.Forms.TextBox
        Me.txtStack = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'lblAvvertire
        '
        Me.lblAvvertire.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAvvertire.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvvertire.Location = New System.Drawing.Point(8, 0)
        Me.lblAvvertire.Name = "lblAvvertire"
        Me.lblAvvertire.Size = New System.Drawing.Size(1004, 24)
        Me.lblAvvertire.TabIndex = 2
        Me.lblAvvertire.Text = "Avvertire il responsabile della programmazione"
        Me.lblAvvertire.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMessaggio
        '
        Me.lblMessaggio.Location = New System.Drawing.Point(4, 28)
        Me.lblMessaggio.Name = "lblMessaggio"
        Me.lblMessaggio.Size = New System.Drawing.Size(88, 16)
        Me.lblMessaggio.TabIndex = 3
        Me.lblMessaggio.Text = "Messaggio"
        '
        'lblFunzione
        '
        Me.lblFunzione.Location = New System.Drawing.Point(4, 140)
        Me.lblFunzione.Name = "lblFunzione"
        Me.lblFunzione.Size = New System.Drawing.Size(88, 16)
        Me.lblFunzione.TabIndex = 5
        Me.lblFunzione.Text = "Funzione"
        '
        'lblStack
        '
        Me.lblStack.Location = New System.Drawing.Point(4, 252)
        Me.lblStack.Name = "lblStack"
        Me.lblStack.Size = New System.Drawing.Size(88, 16)
        Me.lblStack.TabIndex = 7
        Me.lblStack.Text = "Stack"
        '
        'txtMessaggio
        '
        Me.txtMessaggio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMessaggio.Location = New System.Drawing.Point(4, 44)
        Me.txtMessaggio.Multiline = True
        Me.txtMessaggio.Name = "txtMessaggio"
        Me.txtMessaggio.ReadOnly = True
        Me.txtMessaggio.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMessaggio.Size = New System.Drawing.Size(1008, 88)
        Me.txtMessaggio.TabIndex = 9
        Me.txtMessaggio.Text = ""
        '
        'txtFunzione
        '
        Me.txtFunzione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFunzione.Location = New System.Drawing.Point(4, 156)
        Me.txtFunzione.Multiline = True
        Me.txtFunzione.Name = "txtFunzione"
        Me.txtFunzione.ReadOnly = True
        Me.txtFunzione.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtFunzione.Size = New System.Drawing.Size(1008, 88)
        Me.txtFunzione.TabIndex = 10
        Me.txtFunzione.Text = ""
        '
        'txtStack
        '
        Me.txtStack.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStack.Location = New System.Drawing.Point(4, 268)
        Me.txtStack.Multiline = True
        Me.txtStack.Name = "txtStack"
        Me.txtStack.ReadOnly = True
        Me.txtStack.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtStack.Size = New System.Drawing.Size(1008, 440)
        Me.txtStack.TabIndex = 11
        Me.txtStack.Text = ""
        '
        'FdErroreDiProgrammazioneForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 713)
        Me.Controls.Add(Me.txtStack)
        Me.Controls.Add(Me.txtFunzione)
        Me.Controls.Add(Me.txtMessaggio)
        Me.Controls.Add(Me.lblStack)
        Me.Controls.Add(Me.lblFunzione)
        Me.Controls.Add(Me.lblMessaggio)
        Me.Controls.Add(Me.lblAvvertire)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FdErroreDiProgrammazioneForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Errore di programmazione"
        Me.ResumeLayout(False)

    End Sub

End Class
