Namespace TouchScreen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdTouchScreenNumericPadForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cntNumericPad As Vellelio.UI.TouchScreen.FdTouchScreenNumericPad
    Friend WithEvents btnCancel As Vellelio.UI.TouchScreen.TouchScreenMediumButton
    Friend WithEvents btnOK As Vellelio.UI.TouchScreen.TouchScreenMediumButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdTouchScreenNumericPadForm))
        Me.cntNumericPad = New Vellelio.UI.TouchScreen.FdTouchScreenNumericPad
        Me.btnCancel = New Vellelio.UI.TouchScreen.TouchScreenMediumButton
        Me.btnOK = New Vellelio.UI.TouchScreen.TouchScreenMediumButton
        Me.SuspendLayout()
        '
        'cntNumericPad
        '
        Me.cntNumericPad.BackgroundImage = CType(resources.GetObject("cntNumericPad.BackgroundImage"), System.Drawing.Image)
        Me.cntNumericPad.DecimalPlaces = 0
        Me.cntNumericPad.FdDisabilita = False
        Me.cntNumericPad.Location = New System.Drawing.Point(20, 4)
        Me.cntNumericPad.Name = "cntNumericPad"
        Me.cntNumericPad.Size = New System.Drawing.Size(216, 352)
        Me.cntNumericPad.TabIndex = 0
        Me.cntNumericPad.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Red
        Me.btnCancel.KeyType = Vellelio.UI.TouchScreen.Enums.TouchScreenKeyType.CancelButton
        Me.btnCancel.Location = New System.Drawing.Point(128, 360)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Pushed = False
        Me.btnCancel.Size = New System.Drawing.Size(110, 55)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Annulla"
        Me.btnCancel.ToggleButton = False
        Me.btnCancel.UpImage = CType(resources.GetObject("btnCancel.UpImage"), System.Drawing.Bitmap)
        Me.btnCancel.UserValue = ""
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.Transparent
        Me.btnOK.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.Green
        Me.btnOK.KeyType = Vellelio.UI.TouchScreen.Enums.TouchScreenKeyType.ConfirmButton
        Me.btnOK.Location = New System.Drawing.Point(12, 360)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Pushed = False
        Me.btnOK.Size = New System.Drawing.Size(110, 55)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "Conferma"
        Me.btnOK.ToggleButton = False
        Me.btnOK.UpImage = CType(resources.GetObject("btnOK.UpImage"), System.Drawing.Bitmap)
        Me.btnOK.UserValue = ""
        '
        'FdTouchScreenNumericPadForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(248, 426)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.cntNumericPad)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FdTouchScreenNumericPadForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
