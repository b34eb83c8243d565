Namespace TouchScreen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FdTouchScreenNumericPad
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btn1 As TouchScreenButton
    Friend WithEvents btn2 As TouchScreenButton
    Friend WithEvents btn3 As TouchScreenButton
    Friend WithEvents btn4 As TouchScreenButton
    Friend WithEvents btn5 As TouchScreenButton
    Friend WithEvents btn6 As TouchScreenButton
    Friend WithEvents btn7 As TouchScreenButton
    Friend WithEvents btn8 As TouchScreenButton
    Friend WithEvents btn9 As TouchScreenButton
    Friend WithEvents btn0 As TouchScreenButton
    Friend WithEvents btnComma As TouchScreenButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents btnDelete As TouchScreenButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents lblLabel As FdLabelExt
    Public WithEvents txtText As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdTouchScreenNumericPad))
        Me.btn1 = New TouchScreenButton()
        Me.btn2 = New TouchScreenButton()
        Me.btn3 = New TouchScreenButton()
        Me.btn4 = New TouchScreenButton()
        Me.btn5 = New TouchScreenButton()
        Me.btn6 = New TouchScreenButton()
        Me.btn7 = New TouchScreenButton()
        Me.btn8 = New TouchScreenButton()
        Me.btn9 = New TouchScreenButton()
        Me.btn0 = New TouchScreenButton()
        Me.btnComma = New TouchScreenButton()
        Me.btnDelete = New TouchScreenButton()
        Me.txtText = New System.Windows.Forms.TextBox()
        Me.lblLabel = New FdLabelExt()
        Me.SuspendLayout()
        '
        'btn1
        '
        Me.btn1.BackColor = System.Drawing.Color.Transparent
        Me.btn1.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btn1.Location = New System.Drawing.Point(8, 100)
        Me.btn1.Name = "btn1"
        Me.btn1.Pushed = False
        Me.btn1.Size = New System.Drawing.Size(54, 55)
        Me.btn1.TabIndex = 0
        Me.btn1.Text = "1"
        Me.btn1.ToggleButton = False
        Me.btn1.UpImage = CType(resources.GetObject("btn1.UpImage"), System.Drawing.Bitmap)
        Me.btn1.UserValue = "1"
        '
        'btn2
        '
        Me.btn2.BackColor = System.Drawing.Color.Transparent
        Me.btn2.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btn2.Location = New System.Drawing.Point(76, 100)
        Me.btn2.Name = "btn2"
        Me.btn2.Pushed = False
        Me.btn2.Size = New System.Drawing.Size(54, 55)
        Me.btn2.TabIndex = 0
        Me.btn2.Text = "2"
        Me.btn2.ToggleButton = False
        Me.btn2.UpImage = CType(resources.GetObject("btn2.UpImage"), System.Drawing.Bitmap)
        Me.btn2.UserValue = "2"
        '
        'btn3
        '
        Me.btn3.BackColor = System.Drawing.Color.Transparent
        Me.btn3.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btn3.Location = New System.Drawing.Point(144, 100)
        Me.btn3.Name = "btn3"
        Me.btn3.Pushed = False
        Me.btn3.Size = New System.Drawing.Size(54, 55)
        Me.btn3.TabIndex = 0
        Me.btn3.Text = "3"
        Me.btn3.ToggleButton = False
        Me.btn3.UpImage = CType(resources.GetObject("btn3.UpImage"), System.Drawing.Bitmap)
        Me.btn3.UserValue = "3"
        '
        'btn4
        '
        Me.btn4.BackColor = System.Drawing.Color.Transparent
        Me.btn4.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btn4.Location = New System.Drawing.Point(8, 164)
        Me.btn4.Name = "btn4"
        Me.btn4.Pushed = False
        Me.btn4.Size = New System.Drawing.Size(54, 55)
        Me.btn4.TabIndex = 0
        Me.btn4.Text = "4"
        Me.btn4.ToggleButton = False
        Me.btn4.UpImage = CType(resources.GetObject("btn4.UpImage"), System.Drawing.Bitmap)
        Me.btn4.UserValue = "4"
        '
        'btn5
        '
        Me.btn5.BackColor = System.Drawing.Color.Transparent
        Me.btn5.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btn5.Location = New System.Drawing.Point(76, 164)
        Me.btn5.Name = "btn5"
        Me.btn5.Pushed = False
        Me.btn5.Size = New System.Drawing.Size(54, 55)
        Me.btn5.TabIndex = 0
        Me.btn5.Text = "5"
        Me.btn5.ToggleButton = False
        Me.btn5.UpImage = CType(resources.GetObject("btn5.UpImage"), System.Drawing.Bitmap)
        Me.btn5.UserValue = "5"
        '
        'btn6
        '
        Me.btn6.BackColor = System.Drawing.Color.Transparent
        Me.btn6.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btn6.Location = New System.Drawing.Point(144, 164)
        Me.btn6.Name = "btn6"
        Me.btn6.Pushed = False
        Me.btn6.Size = New System.Drawing.Size(54, 55)
        Me.btn6.TabIndex = 0
        Me.btn6.Text = "6"
        Me.btn6.ToggleButton = False
        Me.btn6.UpImage = CType(resources.GetObject("btn6.UpImage"), System.Drawing.Bitmap)
        Me.btn6.UserValue = "6"
        '
        'btn7
        '
        Me.btn7.BackColor = System.Drawing.Color.Transparent
        Me.btn7.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btn7.Location = New System.Drawing.Point(8, 228)
        Me.btn7.Name = "btn7"
        Me.btn7.Pushed = False
        Me.btn7.Size = New System.Drawing.Size(54, 55)
        Me.btn7.TabIndex = 0
        Me.btn7.Text = "7"
        Me.btn7.ToggleButton = False
        Me.btn7.UpImage = CType(resources.GetObject("btn7.UpImage"), System.Drawing.Bitmap)
        Me.btn7.UserValue = "7"
        '
        'btn8
        '
        Me.btn8.BackColor = System.Drawing.Color.Transparent
        Me.btn8.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btn8.Location = New System.Drawing.Point(76, 228)
        Me.btn8.Name = "btn8"
        Me.btn8.Pushed = False
        Me.btn8.Size = New System.Drawing.Size(54, 55)
        Me.btn8.TabIndex = 0
        Me.btn8.Text = "8"
        Me.btn8.ToggleButton = False
        Me.btn8.UpImage = CType(resources.GetObject("btn8.UpImage"), System.Drawing.Bitmap)
        Me.btn8.UserValue = "8"
        '
        'btn9
        '
        Me.btn9.BackColor = System.Drawing.Color.Transparent
        Me.btn9.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btn9.Location = New System.Drawing.Point(144, 228)
        Me.btn9.Name = "btn9"
        Me.btn9.Pushed = False
        Me.btn9.Size = New System.Drawing.Size(54, 55)
        Me.btn9.TabIndex = 0
        Me.btn9.Text = "9"
        Me.btn9.ToggleButton = False
        Me.btn9.UpImage = CType(resources.GetObject("btn9.UpImage"), System.Drawing.Bitmap)
        Me.btn9.UserValue = "9"
        '
        'btn0
        '
        Me.btn0.BackColor = System.Drawing.Color.Transparent
        Me.btn0.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn0.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btn0.Location = New System.Drawing.Point(8, 292)
        Me.btn0.Name = "btn0"
        Me.btn0.Pushed = False
        Me.btn0.Size = New System.Drawing.Size(54, 55)
        Me.btn0.TabIndex = 0
        Me.btn0.Text = "0"
        Me.btn0.ToggleButton = False
        Me.btn0.UpImage = CType(resources.GetObject("btn0.UpImage"), System.Drawing.Bitmap)
        Me.btn0.UserValue = "0"
        '
        'btnComma
        '
        Me.btnComma.BackColor = System.Drawing.Color.Transparent
        Me.btnComma.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComma.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnComma.Location = New System.Drawing.Point(76, 292)
        Me.btnComma.Name = "btnComma"
        Me.btnComma.Pushed = False
        Me.btnComma.Size = New System.Drawing.Size(54, 55)
        Me.btnComma.TabIndex = 0
        Me.btnComma.Text = ","
        Me.btnComma.ToggleButton = False
        Me.btnComma.UpImage = CType(resources.GetObject("btnComma.UpImage"), System.Drawing.Bitmap)
        Me.btnComma.UserValue = ","
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.Transparent
        Me.btnDelete.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.KeyType = Enums.TouchScreenKeyType.Delete
        Me.btnDelete.Location = New System.Drawing.Point(144, 292)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Pushed = False
        Me.btnDelete.Size = New System.Drawing.Size(54, 55)
        Me.btnDelete.TabIndex = 0
        Me.btnDelete.Text = "C"
        Me.btnDelete.ToggleButton = False
        Me.btnDelete.UpImage = CType(resources.GetObject("btnDelete.UpImage"), System.Drawing.Bitmap)
        Me.btnDelete.UserValue = ""
        '
        'txtText
        '
        Me.txtText.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.txtText.Font = New System.Drawing.Font("Verdana", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtText.Location = New System.Drawing.Point(8, 44)
        Me.txtText.Name = "txtText"
        Me.txtText.ReadOnly = True
        Me.txtText.Size = New System.Drawing.Size(192, 46)
        Me.txtText.TabIndex = 1
        Me.txtText.Text = ""
        Me.txtText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblLabel
        '
        Me.lblLabel.BackColor = System.Drawing.Color.Transparent
        Me.lblLabel.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabel.Location = New System.Drawing.Point(0, 0)
        Me.lblLabel.Name = "lblLabel"
        Me.lblLabel.Size = New System.Drawing.Size(208, 40)
        Me.lblLabel.TabIndex = 2
        Me.lblLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FdTouchScreenNumericPad
        '
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.Controls.Add(Me.lblLabel)
        Me.Controls.Add(Me.txtText)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.btn5)
        Me.Controls.Add(Me.btn6)
        Me.Controls.Add(Me.btn7)
        Me.Controls.Add(Me.btn8)
        Me.Controls.Add(Me.btn9)
        Me.Controls.Add(Me.btn0)
        Me.Controls.Add(Me.btnComma)
        Me.Controls.Add(Me.btnDelete)
        Me.Name = "FdTouchScreenNumericPad"
        Me.Size = New System.Drawing.Size(208, 356)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
