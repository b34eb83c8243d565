Namespace TouchScreen
Partial Class FdTouchScreenKeyboardForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnOK As Vellelio.UI.TouchScreen.TouchScreenMediumButton
    Friend WithEvents btnCancel As Vellelio.UI.TouchScreen.TouchScreenMediumButton
    Friend WithEvents btnBACKSLASH As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btn1 As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btn3 As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btn2 As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btn6 As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btn7 As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btn5 As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btn4 As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btn9 As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btn8 As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnY As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnT As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnE As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnR As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnW As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnQ As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnU As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnO As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnI As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnP As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnG As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnD As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnS As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnH As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnK As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnAPICE As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnL As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnJ As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnF As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnA As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnMINUS As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnB As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnC As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnX As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnN As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnCOMMA As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnPOINT As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnM As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnV As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnZ As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnSPACE As Vellelio.UI.TouchScreen.TouchScreenLargeButton
    Friend WithEvents btn0 As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnSHARP As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnRETURN As Vellelio.UI.TouchScreen.TouchScreenMediumButton
    Friend WithEvents btnPLUS As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents btnDELETE As Vellelio.UI.TouchScreen.TouchScreenButton
    Friend WithEvents lblLabel As Vellelio.UI.FdLabelExt
    Friend WithEvents btnSHIFT As Vellelio.UI.TouchScreen.TouchScreenMediumButton
    Friend WithEvents btnCANC As Vellelio.UI.TouchScreen.TouchScreenButton
    Public WithEvents txtText As System.Windows.Forms.TextBox
    
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdTouchScreenKeyboardForm))
        Me.btnOK = New Vellelio.UI.TouchScreen.TouchScreenMediumButton
        Me.btnCancel = New Vellelio.UI.TouchScreen.TouchScreenMediumButton
        Me.btnBACKSLASH = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btn1 = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btn3 = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btn2 = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btn6 = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btn7 = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btn5 = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btn4 = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btn9 = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btn0 = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btn8 = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnU = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnO = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnI = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnY = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnT = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnE = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnR = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnW = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnP = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnQ = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnSHARP = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnG = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnD = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnS = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnH = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnK = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnAPICE = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnL = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnJ = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnF = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnA = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnMINUS = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnB = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnC = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnX = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnN = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnCOMMA = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnPOINT = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnM = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnV = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnZ = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.btnRETURN = New Vellelio.UI.TouchScreen.TouchScreenMediumButton
        Me.btnSPACE = New Vellelio.UI.TouchScreen.TouchScreenLargeButton
        Me.btnSHIFT = New Vellelio.UI.TouchScreen.TouchScreenMediumButton
        Me.btnPLUS = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.txtText = New System.Windows.Forms.TextBox
        Me.btnDELETE = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.lblLabel = New Vellelio.UI.FdLabelExt
        Me.btnCANC = New Vellelio.UI.TouchScreen.TouchScreenButton
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.Transparent
        Me.btnOK.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.Green
        Me.btnOK.KeyType = Enums.TouchScreenKeyType.ConfirmButton
        Me.btnOK.Location = New System.Drawing.Point(528, 332)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Pushed = False
        Me.btnOK.Size = New System.Drawing.Size(110, 55)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "Conferma"
        Me.btnOK.ToggleButton = False
        Me.btnOK.UpImage = CType(resources.GetObject("btnOK.UpImage"), System.Drawing.Bitmap)
        Me.btnOK.UserValue = ""
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Red
        Me.btnCancel.KeyType = Enums.TouchScreenKeyType.CancelButton
        Me.btnCancel.Location = New System.Drawing.Point(644, 332)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Pushed = False
        Me.btnCancel.Size = New System.Drawing.Size(110, 55)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Annulla"
        Me.btnCancel.ToggleButton = False
        Me.btnCancel.UpImage = CType(resources.GetObject("btnCancel.UpImage"), System.Drawing.Bitmap)
        Me.btnCancel.UserValue = ""
        '
        'btnBACKSLASH
        '
        Me.btnBACKSLASH.BackColor = System.Drawing.Color.Transparent
        Me.btnBACKSLASH.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBACKSLASH.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnBACKSLASH.Location = New System.Drawing.Point(8, 92)
        Me.btnBACKSLASH.Name = "btnBACKSLASH"
        Me.btnBACKSLASH.Pushed = False
        Me.btnBACKSLASH.Size = New System.Drawing.Size(54, 55)
        Me.btnBACKSLASH.TabIndex = 2
        Me.btnBACKSLASH.Text = "\"
        Me.btnBACKSLASH.ToggleButton = False
        Me.btnBACKSLASH.UpImage = CType(resources.GetObject("btnBACKSLASH.UpImage"), System.Drawing.Bitmap)
        Me.btnBACKSLASH.UserValue = "\"
        '
        'btn1
        '
        Me.btn1.BackColor = System.Drawing.Color.Transparent
        Me.btn1.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btn1.Location = New System.Drawing.Point(66, 92)
        Me.btn1.Name = "btn1"
        Me.btn1.Pushed = False
        Me.btn1.Size = New System.Drawing.Size(54, 55)
        Me.btn1.TabIndex = 2
        Me.btn1.Text = "1"
        Me.btn1.ToggleButton = False
        Me.btn1.UpImage = CType(resources.GetObject("btn1.UpImage"), System.Drawing.Bitmap)
        Me.btn1.UserValue = "1"
        '
        'btn3
        '
        Me.btn3.BackColor = System.Drawing.Color.Transparent
        Me.btn3.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btn3.Location = New System.Drawing.Point(182, 92)
        Me.btn3.Name = "btn3"
        Me.btn3.Pushed = False
        Me.btn3.Size = New System.Drawing.Size(54, 55)
        Me.btn3.TabIndex = 2
        Me.btn3.Text = "3"
        Me.btn3.ToggleButton = False
        Me.btn3.UpImage = CType(resources.GetObject("btn3.UpImage"), System.Drawing.Bitmap)
        Me.btn3.UserValue = "3"
        '
        'btn2
        '
        Me.btn2.BackColor = System.Drawing.Color.Transparent
        Me.btn2.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btn2.Location = New System.Drawing.Point(124, 92)
        Me.btn2.Name = "btn2"
        Me.btn2.Pushed = False
        Me.btn2.Size = New System.Drawing.Size(54, 55)
        Me.btn2.TabIndex = 2
        Me.btn2.Text = "2"
        Me.btn2.ToggleButton = False
        Me.btn2.UpImage = CType(resources.GetObject("btn2.UpImage"), System.Drawing.Bitmap)
        Me.btn2.UserValue = "2"
        '
        'btn6
        '
        Me.btn6.BackColor = System.Drawing.Color.Transparent
        Me.btn6.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btn6.Location = New System.Drawing.Point(356, 92)
        Me.btn6.Name = "btn6"
        Me.btn6.Pushed = False
        Me.btn6.Size = New System.Drawing.Size(54, 55)
        Me.btn6.TabIndex = 2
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
        Me.btn7.Location = New System.Drawing.Point(414, 92)
        Me.btn7.Name = "btn7"
        Me.btn7.Pushed = False
        Me.btn7.Size = New System.Drawing.Size(54, 55)
        Me.btn7.TabIndex = 2
        Me.btn7.Text = "7"
        Me.btn7.ToggleButton = False
        Me.btn7.UpImage = CType(resources.GetObject("btn7.UpImage"), System.Drawing.Bitmap)
        Me.btn7.UserValue = "7"
        '
        'btn5
        '
        Me.btn5.BackColor = System.Drawing.Color.Transparent
        Me.btn5.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btn5.Location = New System.Drawing.Point(298, 92)
        Me.btn5.Name = "btn5"
        Me.btn5.Pushed = False
        Me.btn5.Size = New System.Drawing.Size(54, 55)
        Me.btn5.TabIndex = 2
        Me.btn5.Text = "5"
        Me.btn5.ToggleButton = False
        Me.btn5.UpImage = CType(resources.GetObject("btn5.UpImage"), System.Drawing.Bitmap)
        Me.btn5.UserValue = "5"
        '
        'btn4
        '
        Me.btn4.BackColor = System.Drawing.Color.Transparent
        Me.btn4.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btn4.Location = New System.Drawing.Point(240, 92)
        Me.btn4.Name = "btn4"
        Me.btn4.Pushed = False
        Me.btn4.Size = New System.Drawing.Size(54, 55)
        Me.btn4.TabIndex = 2
        Me.btn4.Text = "4"
        Me.btn4.ToggleButton = False
        Me.btn4.UpImage = CType(resources.GetObject("btn4.UpImage"), System.Drawing.Bitmap)
        Me.btn4.UserValue = "4"
        '
        'btn9
        '
        Me.btn9.BackColor = System.Drawing.Color.Transparent
        Me.btn9.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btn9.Location = New System.Drawing.Point(530, 92)
        Me.btn9.Name = "btn9"
        Me.btn9.Pushed = False
        Me.btn9.Size = New System.Drawing.Size(54, 55)
        Me.btn9.TabIndex = 2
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
        Me.btn0.Location = New System.Drawing.Point(588, 92)
        Me.btn0.Name = "btn0"
        Me.btn0.Pushed = False
        Me.btn0.Size = New System.Drawing.Size(54, 55)
        Me.btn0.TabIndex = 2
        Me.btn0.Text = "0"
        Me.btn0.ToggleButton = False
        Me.btn0.UpImage = CType(resources.GetObject("btn0.UpImage"), System.Drawing.Bitmap)
        Me.btn0.UserValue = "0"
        '
        'btn8
        '
        Me.btn8.BackColor = System.Drawing.Color.Transparent
        Me.btn8.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btn8.Location = New System.Drawing.Point(472, 92)
        Me.btn8.Name = "btn8"
        Me.btn8.Pushed = False
        Me.btn8.Size = New System.Drawing.Size(54, 55)
        Me.btn8.TabIndex = 2
        Me.btn8.Text = "8"
        Me.btn8.ToggleButton = False
        Me.btn8.UpImage = CType(resources.GetObject("btn8.UpImage"), System.Drawing.Bitmap)
        Me.btn8.UserValue = "8"
        '
        'btnU
        '
        Me.btnU.BackColor = System.Drawing.Color.Transparent
        Me.btnU.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnU.Location = New System.Drawing.Point(388, 152)
        Me.btnU.Name = "btnU"
        Me.btnU.Pushed = False
        Me.btnU.Size = New System.Drawing.Size(54, 55)
        Me.btnU.TabIndex = 2
        Me.btnU.Text = "u"
        Me.btnU.ToggleButton = False
        Me.btnU.UpImage = CType(resources.GetObject("btnU.UpImage"), System.Drawing.Bitmap)
        Me.btnU.UserValue = "u"
        '
        'btnO
        '
        Me.btnO.BackColor = System.Drawing.Color.Transparent
        Me.btnO.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnO.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnO.Location = New System.Drawing.Point(504, 152)
        Me.btnO.Name = "btnO"
        Me.btnO.Pushed = False
        Me.btnO.Size = New System.Drawing.Size(54, 55)
        Me.btnO.TabIndex = 2
        Me.btnO.Text = "o"
        Me.btnO.ToggleButton = False
        Me.btnO.UpImage = CType(resources.GetObject("btnO.UpImage"), System.Drawing.Bitmap)
        Me.btnO.UserValue = "o"
        '
        'btnI
        '
        Me.btnI.BackColor = System.Drawing.Color.Transparent
        Me.btnI.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnI.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnI.Location = New System.Drawing.Point(446, 152)
        Me.btnI.Name = "btnI"
        Me.btnI.Pushed = False
        Me.btnI.Size = New System.Drawing.Size(54, 55)
        Me.btnI.TabIndex = 2
        Me.btnI.Text = "i"
        Me.btnI.ToggleButton = False
        Me.btnI.UpImage = CType(resources.GetObject("btnI.UpImage"), System.Drawing.Bitmap)
        Me.btnI.UserValue = "i"
        '
        'btnY
        '
        Me.btnY.BackColor = System.Drawing.Color.Transparent
        Me.btnY.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnY.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnY.Location = New System.Drawing.Point(330, 152)
        Me.btnY.Name = "btnY"
        Me.btnY.Pushed = False
        Me.btnY.Size = New System.Drawing.Size(54, 55)
        Me.btnY.TabIndex = 2
        Me.btnY.Text = "y"
        Me.btnY.ToggleButton = False
        Me.btnY.UpImage = CType(resources.GetObject("btnY.UpImage"), System.Drawing.Bitmap)
        Me.btnY.UserValue = "y"
        '
        'btnT
        '
        Me.btnT.BackColor = System.Drawing.Color.Transparent
        Me.btnT.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnT.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnT.Location = New System.Drawing.Point(272, 152)
        Me.btnT.Name = "btnT"
        Me.btnT.Pushed = False
        Me.btnT.Size = New System.Drawing.Size(54, 55)
        Me.btnT.TabIndex = 2
        Me.btnT.Text = "t"
        Me.btnT.ToggleButton = False
        Me.btnT.UpImage = CType(resources.GetObject("btnT.UpImage"), System.Drawing.Bitmap)
        Me.btnT.UserValue = "t"
        '
        'btnE
        '
        Me.btnE.BackColor = System.Drawing.Color.Transparent
        Me.btnE.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnE.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnE.Location = New System.Drawing.Point(156, 152)
        Me.btnE.Name = "btnE"
        Me.btnE.Pushed = False
        Me.btnE.Size = New System.Drawing.Size(54, 55)
        Me.btnE.TabIndex = 2
        Me.btnE.Text = "e"
        Me.btnE.ToggleButton = False
        Me.btnE.UpImage = CType(resources.GetObject("btnE.UpImage"), System.Drawing.Bitmap)
        Me.btnE.UserValue = "e"
        '
        'btnR
        '
        Me.btnR.BackColor = System.Drawing.Color.Transparent
        Me.btnR.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnR.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnR.Location = New System.Drawing.Point(214, 152)
        Me.btnR.Name = "btnR"
        Me.btnR.Pushed = False
        Me.btnR.Size = New System.Drawing.Size(54, 55)
        Me.btnR.TabIndex = 2
        Me.btnR.Text = "r"
        Me.btnR.ToggleButton = False
        Me.btnR.UpImage = CType(resources.GetObject("btnR.UpImage"), System.Drawing.Bitmap)
        Me.btnR.UserValue = "r"
        '
        'btnW
        '
        Me.btnW.BackColor = System.Drawing.Color.Transparent
        Me.btnW.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnW.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnW.Location = New System.Drawing.Point(98, 152)
        Me.btnW.Name = "btnW"
        Me.btnW.Pushed = False
        Me.btnW.Size = New System.Drawing.Size(54, 55)
        Me.btnW.TabIndex = 2
        Me.btnW.Text = "w"
        Me.btnW.ToggleButton = False
        Me.btnW.UpImage = CType(resources.GetObject("btnW.UpImage"), System.Drawing.Bitmap)
        Me.btnW.UserValue = "w"
        '
        'btnP
        '
        Me.btnP.BackColor = System.Drawing.Color.Transparent
        Me.btnP.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnP.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnP.Location = New System.Drawing.Point(562, 152)
        Me.btnP.Name = "btnP"
        Me.btnP.Pushed = False
        Me.btnP.Size = New System.Drawing.Size(54, 55)
        Me.btnP.TabIndex = 2
        Me.btnP.Text = "p"
        Me.btnP.ToggleButton = False
        Me.btnP.UpImage = CType(resources.GetObject("btnP.UpImage"), System.Drawing.Bitmap)
        Me.btnP.UserValue = "p"
        '
        'btnQ
        '
        Me.btnQ.BackColor = System.Drawing.Color.Transparent
        Me.btnQ.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQ.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnQ.Location = New System.Drawing.Point(40, 152)
        Me.btnQ.Name = "btnQ"
        Me.btnQ.Pushed = False
        Me.btnQ.Size = New System.Drawing.Size(54, 55)
        Me.btnQ.TabIndex = 2
        Me.btnQ.Text = "q"
        Me.btnQ.ToggleButton = False
        Me.btnQ.UpImage = CType(resources.GetObject("btnQ.UpImage"), System.Drawing.Bitmap)
        Me.btnQ.UserValue = "q"
        '
        'btnSHARP
        '
        Me.btnSHARP.BackColor = System.Drawing.Color.Transparent
        Me.btnSHARP.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSHARP.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnSHARP.Location = New System.Drawing.Point(530, 212)
        Me.btnSHARP.Name = "btnSHARP"
        Me.btnSHARP.Pushed = False
        Me.btnSHARP.Size = New System.Drawing.Size(54, 55)
        Me.btnSHARP.TabIndex = 2
        Me.btnSHARP.Text = "#"
        Me.btnSHARP.ToggleButton = False
        Me.btnSHARP.UpImage = CType(resources.GetObject("btnSHARP.UpImage"), System.Drawing.Bitmap)
        Me.btnSHARP.UserValue = "#"
        '
        'btnG
        '
        Me.btnG.BackColor = System.Drawing.Color.Transparent
        Me.btnG.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnG.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnG.Location = New System.Drawing.Point(240, 212)
        Me.btnG.Name = "btnG"
        Me.btnG.Pushed = False
        Me.btnG.Size = New System.Drawing.Size(54, 55)
        Me.btnG.TabIndex = 2
        Me.btnG.Text = "g"
        Me.btnG.ToggleButton = False
        Me.btnG.UpImage = CType(resources.GetObject("btnG.UpImage"), System.Drawing.Bitmap)
        Me.btnG.UserValue = "g"
        '
        'btnD
        '
        Me.btnD.BackColor = System.Drawing.Color.Transparent
        Me.btnD.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnD.Location = New System.Drawing.Point(124, 212)
        Me.btnD.Name = "btnD"
        Me.btnD.Pushed = False
        Me.btnD.Size = New System.Drawing.Size(54, 55)
        Me.btnD.TabIndex = 2
        Me.btnD.Text = "d"
        Me.btnD.ToggleButton = False
        Me.btnD.UpImage = CType(resources.GetObject("btnD.UpImage"), System.Drawing.Bitmap)
        Me.btnD.UserValue = "d"
        '
        'btnS
        '
        Me.btnS.BackColor = System.Drawing.Color.Transparent
        Me.btnS.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnS.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnS.Location = New System.Drawing.Point(68, 212)
        Me.btnS.Name = "btnS"
        Me.btnS.Pushed = False
        Me.btnS.Size = New System.Drawing.Size(54, 55)
        Me.btnS.TabIndex = 2
        Me.btnS.Text = "s"
        Me.btnS.ToggleButton = False
        Me.btnS.UpImage = CType(resources.GetObject("btnS.UpImage"), System.Drawing.Bitmap)
        Me.btnS.UserValue = "s"
        '
        'btnH
        '
        Me.btnH.BackColor = System.Drawing.Color.Transparent
        Me.btnH.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnH.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnH.Location = New System.Drawing.Point(298, 212)
        Me.btnH.Name = "btnH"
        Me.btnH.Pushed = False
        Me.btnH.Size = New System.Drawing.Size(54, 55)
        Me.btnH.TabIndex = 2
        Me.btnH.Text = "h"
        Me.btnH.ToggleButton = False
        Me.btnH.UpImage = CType(resources.GetObject("btnH.UpImage"), System.Drawing.Bitmap)
        Me.btnH.UserValue = "h"
        '
        'btnK
        '
        Me.btnK.BackColor = System.Drawing.Color.Transparent
        Me.btnK.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnK.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnK.Location = New System.Drawing.Point(414, 212)
        Me.btnK.Name = "btnK"
        Me.btnK.Pushed = False
        Me.btnK.Size = New System.Drawing.Size(54, 55)
        Me.btnK.TabIndex = 2
        Me.btnK.Text = "k"
        Me.btnK.ToggleButton = False
        Me.btnK.UpImage = CType(resources.GetObject("btnK.UpImage"), System.Drawing.Bitmap)
        Me.btnK.UserValue = "k"
        '
        'btnAPICE
        '
        Me.btnAPICE.BackColor = System.Drawing.Color.Transparent
        Me.btnAPICE.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAPICE.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnAPICE.Location = New System.Drawing.Point(588, 212)
        Me.btnAPICE.Name = "btnAPICE"
        Me.btnAPICE.Pushed = False
        Me.btnAPICE.Size = New System.Drawing.Size(54, 55)
        Me.btnAPICE.TabIndex = 2
        Me.btnAPICE.Text = "'"
        Me.btnAPICE.ToggleButton = False
        Me.btnAPICE.UpImage = CType(resources.GetObject("btnAPICE.UpImage"), System.Drawing.Bitmap)
        Me.btnAPICE.UserValue = "'"
        '
        'btnL
        '
        Me.btnL.BackColor = System.Drawing.Color.Transparent
        Me.btnL.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnL.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnL.Location = New System.Drawing.Point(472, 212)
        Me.btnL.Name = "btnL"
        Me.btnL.Pushed = False
        Me.btnL.Size = New System.Drawing.Size(54, 55)
        Me.btnL.TabIndex = 2
        Me.btnL.Text = "l"
        Me.btnL.ToggleButton = False
        Me.btnL.UpImage = CType(resources.GetObject("btnL.UpImage"), System.Drawing.Bitmap)
        Me.btnL.UserValue = "l"
        '
        'btnJ
        '
        Me.btnJ.BackColor = System.Drawing.Color.Transparent
        Me.btnJ.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJ.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnJ.Location = New System.Drawing.Point(356, 212)
        Me.btnJ.Name = "btnJ"
        Me.btnJ.Pushed = False
        Me.btnJ.Size = New System.Drawing.Size(54, 55)
        Me.btnJ.TabIndex = 2
        Me.btnJ.Text = "j"
        Me.btnJ.ToggleButton = False
        Me.btnJ.UpImage = CType(resources.GetObject("btnJ.UpImage"), System.Drawing.Bitmap)
        Me.btnJ.UserValue = "j"
        '
        'btnF
        '
        Me.btnF.BackColor = System.Drawing.Color.Transparent
        Me.btnF.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnF.Location = New System.Drawing.Point(182, 212)
        Me.btnF.Name = "btnF"
        Me.btnF.Pushed = False
        Me.btnF.Size = New System.Drawing.Size(54, 55)
        Me.btnF.TabIndex = 2
        Me.btnF.Text = "f"
        Me.btnF.ToggleButton = False
        Me.btnF.UpImage = CType(resources.GetObject("btnF.UpImage"), System.Drawing.Bitmap)
        Me.btnF.UserValue = "f"
        '
        'btnA
        '
        Me.btnA.BackColor = System.Drawing.Color.Transparent
        Me.btnA.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnA.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnA.Location = New System.Drawing.Point(8, 212)
        Me.btnA.Name = "btnA"
        Me.btnA.Pushed = False
        Me.btnA.Size = New System.Drawing.Size(54, 55)
        Me.btnA.TabIndex = 2
        Me.btnA.Text = "a"
        Me.btnA.ToggleButton = False
        Me.btnA.UpImage = CType(resources.GetObject("btnA.UpImage"), System.Drawing.Bitmap)
        Me.btnA.UserValue = "a"
        '
        'btnMINUS
        '
        Me.btnMINUS.BackColor = System.Drawing.Color.Transparent
        Me.btnMINUS.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMINUS.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnMINUS.Location = New System.Drawing.Point(562, 272)
        Me.btnMINUS.Name = "btnMINUS"
        Me.btnMINUS.Pushed = False
        Me.btnMINUS.Size = New System.Drawing.Size(54, 55)
        Me.btnMINUS.TabIndex = 2
        Me.btnMINUS.Text = "-"
        Me.btnMINUS.ToggleButton = False
        Me.btnMINUS.UpImage = CType(resources.GetObject("btnMINUS.UpImage"), System.Drawing.Bitmap)
        Me.btnMINUS.UserValue = "-"
        '
        'btnB
        '
        Me.btnB.BackColor = System.Drawing.Color.Transparent
        Me.btnB.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnB.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnB.Location = New System.Drawing.Point(272, 272)
        Me.btnB.Name = "btnB"
        Me.btnB.Pushed = False
        Me.btnB.Size = New System.Drawing.Size(54, 55)
        Me.btnB.TabIndex = 2
        Me.btnB.Text = "b"
        Me.btnB.ToggleButton = False
        Me.btnB.UpImage = CType(resources.GetObject("btnB.UpImage"), System.Drawing.Bitmap)
        Me.btnB.UserValue = "b"
        '
        'btnC
        '
        Me.btnC.BackColor = System.Drawing.Color.Transparent
        Me.btnC.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnC.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnC.Location = New System.Drawing.Point(156, 272)
        Me.btnC.Name = "btnC"
        Me.btnC.Pushed = False
        Me.btnC.Size = New System.Drawing.Size(54, 55)
        Me.btnC.TabIndex = 2
        Me.btnC.Text = "c"
        Me.btnC.ToggleButton = False
        Me.btnC.UpImage = CType(resources.GetObject("btnC.UpImage"), System.Drawing.Bitmap)
        Me.btnC.UserValue = "c"
        '
        'btnX
        '
        Me.btnX.BackColor = System.Drawing.Color.Transparent
        Me.btnX.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnX.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnX.Location = New System.Drawing.Point(98, 272)
        Me.btnX.Name = "btnX"
        Me.btnX.Pushed = False
        Me.btnX.Size = New System.Drawing.Size(54, 55)
        Me.btnX.TabIndex = 2
        Me.btnX.Text = "x"
        Me.btnX.ToggleButton = False
        Me.btnX.UpImage = CType(resources.GetObject("btnX.UpImage"), System.Drawing.Bitmap)
        Me.btnX.UserValue = "x"
        '
        'btnN
        '
        Me.btnN.BackColor = System.Drawing.Color.Transparent
        Me.btnN.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnN.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnN.Location = New System.Drawing.Point(330, 272)
        Me.btnN.Name = "btnN"
        Me.btnN.Pushed = False
        Me.btnN.Size = New System.Drawing.Size(54, 55)
        Me.btnN.TabIndex = 2
        Me.btnN.Text = "n"
        Me.btnN.ToggleButton = False
        Me.btnN.UpImage = CType(resources.GetObject("btnN.UpImage"), System.Drawing.Bitmap)
        Me.btnN.UserValue = "n"
        '
        'btnCOMMA
        '
        Me.btnCOMMA.BackColor = System.Drawing.Color.Transparent
        Me.btnCOMMA.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCOMMA.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnCOMMA.Location = New System.Drawing.Point(446, 272)
        Me.btnCOMMA.Name = "btnCOMMA"
        Me.btnCOMMA.Pushed = False
        Me.btnCOMMA.Size = New System.Drawing.Size(54, 55)
        Me.btnCOMMA.TabIndex = 2
        Me.btnCOMMA.Text = ","
        Me.btnCOMMA.ToggleButton = False
        Me.btnCOMMA.UpImage = CType(resources.GetObject("btnCOMMA.UpImage"), System.Drawing.Bitmap)
        Me.btnCOMMA.UserValue = ","
        '
        'btnPOINT
        '
        Me.btnPOINT.BackColor = System.Drawing.Color.Transparent
        Me.btnPOINT.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPOINT.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnPOINT.Location = New System.Drawing.Point(504, 272)
        Me.btnPOINT.Name = "btnPOINT"
        Me.btnPOINT.Pushed = False
        Me.btnPOINT.Size = New System.Drawing.Size(54, 55)
        Me.btnPOINT.TabIndex = 2
        Me.btnPOINT.Text = "."
        Me.btnPOINT.ToggleButton = False
        Me.btnPOINT.UpImage = CType(resources.GetObject("btnPOINT.UpImage"), System.Drawing.Bitmap)
        Me.btnPOINT.UserValue = "."
        '
        'btnM
        '
        Me.btnM.BackColor = System.Drawing.Color.Transparent
        Me.btnM.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnM.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnM.Location = New System.Drawing.Point(388, 272)
        Me.btnM.Name = "btnM"
        Me.btnM.Pushed = False
        Me.btnM.Size = New System.Drawing.Size(54, 55)
        Me.btnM.TabIndex = 2
        Me.btnM.Text = "m"
        Me.btnM.ToggleButton = False
        Me.btnM.UpImage = CType(resources.GetObject("btnM.UpImage"), System.Drawing.Bitmap)
        Me.btnM.UserValue = "m"
        '
        'btnV
        '
        Me.btnV.BackColor = System.Drawing.Color.Transparent
        Me.btnV.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnV.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnV.Location = New System.Drawing.Point(214, 272)
        Me.btnV.Name = "btnV"
        Me.btnV.Pushed = False
        Me.btnV.Size = New System.Drawing.Size(54, 55)
        Me.btnV.TabIndex = 2
        Me.btnV.Text = "v"
        Me.btnV.ToggleButton = False
        Me.btnV.UpImage = CType(resources.GetObject("btnV.UpImage"), System.Drawing.Bitmap)
        Me.btnV.UserValue = "v"
        '
        'btnZ
        '
        Me.btnZ.BackColor = System.Drawing.Color.Transparent
        Me.btnZ.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZ.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnZ.Location = New System.Drawing.Point(40, 272)
        Me.btnZ.Name = "btnZ"
        Me.btnZ.Pushed = False
        Me.btnZ.Size = New System.Drawing.Size(54, 55)
        Me.btnZ.TabIndex = 2
        Me.btnZ.Text = "z"
        Me.btnZ.ToggleButton = False
        Me.btnZ.UpImage = CType(resources.GetObject("btnZ.UpImage"), System.Drawing.Bitmap)
        Me.btnZ.UserValue = "z"
        '
        'btnRETURN
        '
        Me.btnRETURN.BackColor = System.Drawing.Color.Transparent
        Me.btnRETURN.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRETURN.KeyType = Enums.TouchScreenKeyType.Enter
        Me.btnRETURN.Location = New System.Drawing.Point(646, 212)
        Me.btnRETURN.Name = "btnRETURN"
        Me.btnRETURN.Pushed = False
        Me.btnRETURN.Size = New System.Drawing.Size(110, 55)
        Me.btnRETURN.TabIndex = 3
        Me.btnRETURN.Text = "INVIO"
        Me.btnRETURN.ToggleButton = False
        Me.btnRETURN.UpImage = CType(resources.GetObject("btnRETURN.UpImage"), System.Drawing.Bitmap)
        Me.btnRETURN.UserValue = ""
        '
        'btnSPACE
        '
        Me.btnSPACE.BackColor = System.Drawing.Color.Transparent
        Me.btnSPACE.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSPACE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSPACE.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnSPACE.Location = New System.Drawing.Point(302, 332)
        Me.btnSPACE.Name = "btnSPACE"
        Me.btnSPACE.Pushed = False
        Me.btnSPACE.Size = New System.Drawing.Size(165, 55)
        Me.btnSPACE.TabIndex = 4
        Me.btnSPACE.Text = "SPAZIO"
        Me.btnSPACE.ToggleButton = False
        Me.btnSPACE.UpImage = CType(resources.GetObject("btnSPACE.UpImage"), System.Drawing.Bitmap)
        Me.btnSPACE.UserValue = ""
        '
        'btnSHIFT
        '
        Me.btnSHIFT.BackColor = System.Drawing.Color.Transparent
        Me.btnSHIFT.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSHIFT.KeyType = Enums.TouchScreenKeyType.ShiftKey
        Me.btnSHIFT.Location = New System.Drawing.Point(620, 272)
        Me.btnSHIFT.Name = "btnSHIFT"
        Me.btnSHIFT.Pushed = False
        Me.btnSHIFT.Size = New System.Drawing.Size(110, 55)
        Me.btnSHIFT.TabIndex = 3
        Me.btnSHIFT.Text = "SHIFT"
        Me.btnSHIFT.ToggleButton = True
        Me.btnSHIFT.UpImage = CType(resources.GetObject("btnSHIFT.UpImage"), System.Drawing.Bitmap)
        Me.btnSHIFT.UserValue = ""
        '
        'btnPLUS
        '
        Me.btnPLUS.BackColor = System.Drawing.Color.Transparent
        Me.btnPLUS.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPLUS.KeyType = Enums.TouchScreenKeyType.UserDefined
        Me.btnPLUS.Location = New System.Drawing.Point(620, 152)
        Me.btnPLUS.Name = "btnPLUS"
        Me.btnPLUS.Pushed = False
        Me.btnPLUS.Size = New System.Drawing.Size(54, 55)
        Me.btnPLUS.TabIndex = 2
        Me.btnPLUS.Text = "+"
        Me.btnPLUS.ToggleButton = False
        Me.btnPLUS.UpImage = CType(resources.GetObject("btnPLUS.UpImage"), System.Drawing.Bitmap)
        Me.btnPLUS.UserValue = "+"
        '
        'txtText
        '
        Me.txtText.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.txtText.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtText.Location = New System.Drawing.Point(8, 28)
        Me.txtText.Multiline = True
        Me.txtText.Name = "txtText"
        Me.txtText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtText.Size = New System.Drawing.Size(748, 56)
        Me.txtText.TabIndex = 5
        Me.txtText.Text = ""
        Me.txtText.WordWrap = False
        '
        'btnDELETE
        '
        Me.btnDELETE.BackColor = System.Drawing.Color.Transparent
        Me.btnDELETE.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDELETE.KeyType = Enums.TouchScreenKeyType.Back
        Me.btnDELETE.Location = New System.Drawing.Point(648, 92)
        Me.btnDELETE.Name = "btnDELETE"
        Me.btnDELETE.Pushed = False
        Me.btnDELETE.Size = New System.Drawing.Size(54, 55)
        Me.btnDELETE.TabIndex = 2
        Me.btnDELETE.Text = "<--"
        Me.btnDELETE.ToggleButton = False
        Me.btnDELETE.UpImage = CType(resources.GetObject("btnDELETE.UpImage"), System.Drawing.Bitmap)
        Me.btnDELETE.UserValue = ""
        '
        'lblLabel
        '
        Me.lblLabel.BackColor = System.Drawing.Color.Transparent
        Me.lblLabel.FdTranslate = True
        Me.lblLabel.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabel.Location = New System.Drawing.Point(8, 4)
        Me.lblLabel.Name = "lblLabel"
        Me.lblLabel.Size = New System.Drawing.Size(748, 24)
        Me.lblLabel.TabIndex = 6
        Me.lblLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCANC
        '
        Me.btnCANC.BackColor = System.Drawing.Color.Transparent
        Me.btnCANC.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCANC.KeyType = Enums.TouchScreenKeyType.Delete
        Me.btnCANC.Location = New System.Drawing.Point(708, 92)
        Me.btnCANC.Name = "btnCANC"
        Me.btnCANC.Pushed = False
        Me.btnCANC.Size = New System.Drawing.Size(54, 55)
        Me.btnCANC.TabIndex = 7
        Me.btnCANC.Text = "DEL"
        Me.btnCANC.ToggleButton = False
        Me.btnCANC.UpImage = CType(resources.GetObject("btnCANC.UpImage"), System.Drawing.Bitmap)
        Me.btnCANC.UserValue = ""
        '
        'FdTouchScreenKeyboardForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(764, 394)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCANC)
        Me.Controls.Add(Me.lblLabel)
        Me.Controls.Add(Me.txtText)
        Me.Controls.Add(Me.btnSPACE)
        Me.Controls.Add(Me.btnRETURN)
        Me.Controls.Add(Me.btnBACKSLASH)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn6)
        Me.Controls.Add(Me.btn7)
        Me.Controls.Add(Me.btn5)
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.btn9)
        Me.Controls.Add(Me.btn0)
        Me.Controls.Add(Me.btn8)
        Me.Controls.Add(Me.btnU)
        Me.Controls.Add(Me.btnO)
        Me.Controls.Add(Me.btnI)
        Me.Controls.Add(Me.btnY)
        Me.Controls.Add(Me.btnT)
        Me.Controls.Add(Me.btnE)
        Me.Controls.Add(Me.btnR)
        Me.Controls.Add(Me.btnW)
        Me.Controls.Add(Me.btnP)
        Me.Controls.Add(Me.btnQ)
        Me.Controls.Add(Me.btnSHARP)
        Me.Controls.Add(Me.btnG)
        Me.Controls.Add(Me.btnD)
        Me.Controls.Add(Me.btnS)
        Me.Controls.Add(Me.btnH)
        Me.Controls.Add(Me.btnK)
        Me.Controls.Add(Me.btnAPICE)
        Me.Controls.Add(Me.btnL)
        Me.Controls.Add(Me.btnJ)
        Me.Controls.Add(Me.btnF)
        Me.Controls.Add(Me.btnA)
        Me.Controls.Add(Me.btnMINUS)
        Me.Controls.Add(Me.btnB)
        Me.Controls.Add(Me.btnC)
        Me.Controls.Add(Me.btnX)
        Me.Controls.Add(Me.btnN)
        Me.Controls.Add(Me.btnCOMMA)
        Me.Controls.Add(Me.btnPOINT)
        Me.Controls.Add(Me.btnM)
        Me.Controls.Add(Me.btnV)
        Me.Controls.Add(Me.btnZ)
        Me.Controls.Add(Me.btnSHIFT)
        Me.Controls.Add(Me.btnPLUS)
        Me.Controls.Add(Me.btnDELETE)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FdTouchScreenKeyboardForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
