<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DatabaseConnectionControl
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
    Friend WithEvents lblServerSource As System.Windows.Forms.Label
    Friend WithEvents lblPasswordSource As System.Windows.Forms.Label
    Friend WithEvents lblDataBaseSource As System.Windows.Forms.Label
    Friend WithEvents lblUserSource As System.Windows.Forms.Label
    Public WithEvents cmbServerSource As System.Windows.Forms.ComboBox
    Public WithEvents cmbDatabaseSource As System.Windows.Forms.ComboBox
    Public WithEvents rdbSQLAutSource As System.Windows.Forms.RadioButton
    Public WithEvents rdbWinAutSource As System.Windows.Forms.RadioButton
    Public WithEvents txtPasswordSource As System.Windows.Forms.TextBox
    Public WithEvents btnConnectionVerifySource As Vellelio.UI.FdButton
    Public WithEvents txtUserSource As System.Windows.Forms.TextBox
    Public WithEvents btnDisconnectSource As Vellelio.UI.FdButton
    Public WithEvents pnlSource As System.Windows.Forms.Panel
    Public WithEvents lblHeaderSource As System.Windows.Forms.Label
    Public WithEvents lblConnectionTypeSource As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.rdbSQLAutSource = New System.Windows.Forms.RadioButton()
        Me.rdbWinAutSource = New System.Windows.Forms.RadioButton()
        Me.lblServerSource = New System.Windows.Forms.Label()
        Me.cmbServerSource = New System.Windows.Forms.ComboBox()
        Me.lblPasswordSource = New System.Windows.Forms.Label()
        Me.txtPasswordSource = New System.Windows.Forms.TextBox()
        Me.lblDataBaseSource = New System.Windows.Forms.Label()
        Me.cmbDatabaseSource = New System.Windows.Forms.ComboBox()
        Me.lblUserSource = New System.Windows.Forms.Label()
        Me.txtUserSource = New System.Windows.Forms.TextBox()
        Me.btnConnectionVerifySource = New Vellelio.UI.FdButton()
        Me.lblHeaderSource = New System.Windows.Forms.Label()
        Me.pnlSource = New System.Windows.Forms.Panel()
        Me.lblConnectionTypeSource = New System.Windows.Forms.Label()
        Me.btnDisconnectSource = New Vellelio.UI.FdButton()
        Me.pnlSource.SuspendLayout()
        Me.SuspendLayout()
        '
        'rdbSQLAutSource
        '
        Me.rdbSQLAutSource.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbSQLAutSource.Location = New System.Drawing.Point(189, 32)
        Me.rdbSQLAutSource.Name = "rdbSQLAutSource"
        Me.rdbSQLAutSource.Size = New System.Drawing.Size(88, 20)
        Me.rdbSQLAutSource.TabIndex = 27
        Me.rdbSQLAutSource.Text = "SQL Server"
        '
        'rdbWinAutSource
        '
        Me.rdbWinAutSource.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbWinAutSource.Location = New System.Drawing.Point(113, 32)
        Me.rdbWinAutSource.Name = "rdbWinAutSource"
        Me.rdbWinAutSource.Size = New System.Drawing.Size(76, 20)
        Me.rdbWinAutSource.TabIndex = 28
        Me.rdbWinAutSource.Text = "Windows"
        '
        'lblServerSource
        '
        Me.lblServerSource.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServerSource.Location = New System.Drawing.Point(0, 116)
        Me.lblServerSource.Name = "lblServerSource"
        Me.lblServerSource.Size = New System.Drawing.Size(56, 16)
        Me.lblServerSource.TabIndex = 22
        Me.lblServerSource.Text = "Server"
        Me.lblServerSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbServerSource
        '
        Me.cmbServerSource.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbServerSource.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbServerSource.Location = New System.Drawing.Point(61, 112)
        Me.cmbServerSource.MaxDropDownItems = 40
        Me.cmbServerSource.Name = "cmbServerSource"
        Me.cmbServerSource.Size = New System.Drawing.Size(246, 21)
        Me.cmbServerSource.TabIndex = 23
        '
        'lblPasswordSource
        '
        Me.lblPasswordSource.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPasswordSource.Location = New System.Drawing.Point(0, 88)
        Me.lblPasswordSource.Name = "lblPasswordSource"
        Me.lblPasswordSource.Size = New System.Drawing.Size(56, 16)
        Me.lblPasswordSource.TabIndex = 20
        Me.lblPasswordSource.Text = "Password"
        Me.lblPasswordSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPasswordSource
        '
        Me.txtPasswordSource.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPasswordSource.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPasswordSource.Location = New System.Drawing.Point(61, 84)
        Me.txtPasswordSource.Name = "txtPasswordSource"
        Me.txtPasswordSource.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordSource.Size = New System.Drawing.Size(246, 21)
        Me.txtPasswordSource.TabIndex = 21
        Me.txtPasswordSource.Text = ""
        '
        'lblDataBaseSource
        '
        Me.lblDataBaseSource.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataBaseSource.Location = New System.Drawing.Point(0, 144)
        Me.lblDataBaseSource.Name = "lblDataBaseSource"
        Me.lblDataBaseSource.Size = New System.Drawing.Size(56, 16)
        Me.lblDataBaseSource.TabIndex = 24
        Me.lblDataBaseSource.Text = "Database"
        Me.lblDataBaseSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbDatabaseSource
        '
        Me.cmbDatabaseSource.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbDatabaseSource.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDatabaseSource.Location = New System.Drawing.Point(61, 140)
        Me.cmbDatabaseSource.MaxDropDownItems = 40
        Me.cmbDatabaseSource.Name = "cmbDatabaseSource"
        Me.cmbDatabaseSource.Size = New System.Drawing.Size(246, 21)
        Me.cmbDatabaseSource.TabIndex = 25
        '
        'lblUserSource
        '
        Me.lblUserSource.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserSource.Location = New System.Drawing.Point(0, 64)
        Me.lblUserSource.Name = "lblUserSource"
        Me.lblUserSource.Size = New System.Drawing.Size(56, 16)
        Me.lblUserSource.TabIndex = 18
        Me.lblUserSource.Text = "User"
        Me.lblUserSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserSource
        '
        Me.txtUserSource.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUserSource.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserSource.Location = New System.Drawing.Point(61, 60)
        Me.txtUserSource.Name = "txtUserSource"
        Me.txtUserSource.Size = New System.Drawing.Size(246, 21)
        Me.txtUserSource.TabIndex = 19
        Me.txtUserSource.Text = ""
        '
        'btnConnectionVerifySource
        '
        Me.btnConnectionVerifySource.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConnectionVerifySource.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConnectionVerifySource.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConnectionVerifySource.Location = New System.Drawing.Point(180, 168)
        Me.btnConnectionVerifySource.Name = "btnConnectionVerifySource"
        Me.btnConnectionVerifySource.Size = New System.Drawing.Size(130, 24)
        Me.btnConnectionVerifySource.TabIndex = 29
        Me.btnConnectionVerifySource.Text = "Connection Verify"
        '
        'lblHeaderSource
        '
        Me.lblHeaderSource.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHeaderSource.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHeaderSource.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderSource.Location = New System.Drawing.Point(0, 0)
        Me.lblHeaderSource.Name = "lblHeaderSource"
        Me.lblHeaderSource.Size = New System.Drawing.Size(308, 23)
        Me.lblHeaderSource.TabIndex = 7
        Me.lblHeaderSource.Text = "Database connection"
        Me.lblHeaderSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSource
        '
        Me.pnlSource.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSource.Controls.Add(Me.rdbSQLAutSource)
        Me.pnlSource.Controls.Add(Me.rdbWinAutSource)
        Me.pnlSource.Controls.Add(Me.lblConnectionTypeSource)
        Me.pnlSource.Controls.Add(Me.lblServerSource)
        Me.pnlSource.Controls.Add(Me.cmbServerSource)
        Me.pnlSource.Controls.Add(Me.lblPasswordSource)
        Me.pnlSource.Controls.Add(Me.txtPasswordSource)
        Me.pnlSource.Controls.Add(Me.lblDataBaseSource)
        Me.pnlSource.Controls.Add(Me.cmbDatabaseSource)
        Me.pnlSource.Controls.Add(Me.lblUserSource)
        Me.pnlSource.Controls.Add(Me.txtUserSource)
        Me.pnlSource.Controls.Add(Me.btnConnectionVerifySource)
        Me.pnlSource.Controls.Add(Me.lblHeaderSource)
        Me.pnlSource.Controls.Add(Me.btnDisconnectSource)
        Me.pnlSource.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSource.Location = New System.Drawing.Point(1, 1)
        Me.pnlSource.Name = "pnlSource"
        Me.pnlSource.Size = New System.Drawing.Size(310, 194)
        Me.pnlSource.TabIndex = 0
        '
        'lblConnectionTypeSource
        '
        Me.lblConnectionTypeSource.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConnectionTypeSource.Location = New System.Drawing.Point(0, 32)
        Me.lblConnectionTypeSource.Name = "lblConnectionTypeSource"
        Me.lblConnectionTypeSource.Size = New System.Drawing.Size(112, 16)
        Me.lblConnectionTypeSource.TabIndex = 26
        Me.lblConnectionTypeSource.Text = "Connection Type:"
        Me.lblConnectionTypeSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDisconnectSource
        '
        Me.btnDisconnectSource.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDisconnectSource.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDisconnectSource.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisconnectSource.Location = New System.Drawing.Point(0, 168)
        Me.btnDisconnectSource.Name = "btnDisconnectSource"
        Me.btnDisconnectSource.Size = New System.Drawing.Size(130, 24)
        Me.btnDisconnectSource.TabIndex = 29
        Me.btnDisconnectSource.Text = "Disconnect"
        '
        'DatabaseConnectionControl
        '
        Me.Controls.Add(Me.pnlSource)
        Me.DockPadding.All = 1
        Me.Name = "DatabaseConnectionControl"
        Me.Size = New System.Drawing.Size(312, 196)
        Me.pnlSource.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
