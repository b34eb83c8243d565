<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DatabaseComparerControl
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblHederdestination As System.Windows.Forms.Label
    Friend WithEvents lblServerDestination As System.Windows.Forms.Label
    Friend WithEvents lblPasswordDestination As System.Windows.Forms.Label
    Friend WithEvents lblDataBaseDestination As System.Windows.Forms.Label
    Friend WithEvents lblUserDestination As System.Windows.Forms.Label
    Friend WithEvents lblConnectionTypeDestination As System.Windows.Forms.Label

    Friend WithEvents lblServerSource As System.Windows.Forms.Label
    Friend WithEvents lblPasswordSource As System.Windows.Forms.Label
    Friend WithEvents lblDataBaseSource As System.Windows.Forms.Label
    Friend WithEvents lblHeaderSource As System.Windows.Forms.Label
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents dstChanges As Vellelio.DBComparer.AdChangesList
    Friend WithEvents lblUserSource As System.Windows.Forms.Label
    Friend WithEvents lblConnectionTypeSource As System.Windows.Forms.Label

    'NOTA: la procedura che segue è richiesta da Progettazione componenti
    'Può essere modificata in Progettazione componenti.
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.pnlDestination = New System.Windows.Forms.Panel
        Me.btnDisconnectDestination = New Vellelio.UI.FdButton
        Me.btnConnectionVerifyDestination = New Vellelio.UI.FdButton
        Me.lblServerDestination = New System.Windows.Forms.Label
        Me.cmbServerDestination = New System.Windows.Forms.ComboBox
        Me.lblPasswordDestination = New System.Windows.Forms.Label
        Me.txtPasswordDestination = New System.Windows.Forms.TextBox
        Me.lblDataBaseDestination = New System.Windows.Forms.Label
        Me.cmbDataBaseDestination = New System.Windows.Forms.ComboBox
        Me.lblUserDestination = New System.Windows.Forms.Label
        Me.txtUserDestination = New System.Windows.Forms.TextBox
        Me.rdbSQLAutDestination = New System.Windows.Forms.RadioButton
        Me.rdbWinAutDestination = New System.Windows.Forms.RadioButton
        Me.lblConnectionTypeDestination = New System.Windows.Forms.Label
        Me.lblHederdestination = New System.Windows.Forms.Label
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.pnlFilter = New System.Windows.Forms.Panel
        Me.chkNonControllareLaCollation = New System.Windows.Forms.CheckBox
        Me.txtFilterObjects = New System.Windows.Forms.TextBox
        Me.chkColumnsPosition = New System.Windows.Forms.CheckBox
        Me.chkReplicaTriggerEDefaultAutonodo = New System.Windows.Forms.CheckBox
        Me.lblFilterObjects = New System.Windows.Forms.Label
        Me.chkStoricoTrigger = New System.Windows.Forms.CheckBox
        Me.pnlObjectsToCompare = New System.Windows.Forms.Panel
        Me.lblObjectList = New System.Windows.Forms.Label
        Me.cmbObjectList = New System.Windows.Forms.ComboBox
        Me.btnCompareDB = New Vellelio.UI.FdButton
        Me.rdbSQLAutSource = New System.Windows.Forms.RadioButton
        Me.rdbWinAutSource = New System.Windows.Forms.RadioButton
        Me.lblServerSource = New System.Windows.Forms.Label
        Me.cmbServerSource = New System.Windows.Forms.ComboBox
        Me.lblPasswordSource = New System.Windows.Forms.Label
        Me.txtPasswordSource = New System.Windows.Forms.TextBox
        Me.lblDataBaseSource = New System.Windows.Forms.Label
        Me.cmbDatabaseSource = New System.Windows.Forms.ComboBox
        Me.lblUserSource = New System.Windows.Forms.Label
        Me.txtUserSource = New System.Windows.Forms.TextBox
        Me.btnConnectionVerifySource = New Vellelio.UI.FdButton
        Me.lblHeaderSource = New System.Windows.Forms.Label
        Me.pnlSource = New System.Windows.Forms.Panel
        Me.lblConnectionTypeSource = New System.Windows.Forms.Label
        Me.btnDisconnectSource = New Vellelio.UI.FdButton
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.dstChanges = New Vellelio.DBComparer.AdChangesList
        Me.dstObjectList = New Vellelio.DBComparer.AdCompareObjectList
        Me.pnlDestination.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.pnlFilter.SuspendLayout()
        Me.pnlObjectsToCompare.SuspendLayout()
        Me.pnlSource.SuspendLayout()
        CType(Me.dstChanges, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dstObjectList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlDestination
        '
        Me.pnlDestination.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDestination.Controls.Add(Me.btnDisconnectDestination)
        Me.pnlDestination.Controls.Add(Me.btnConnectionVerifyDestination)
        Me.pnlDestination.Controls.Add(Me.lblServerDestination)
        Me.pnlDestination.Controls.Add(Me.cmbServerDestination)
        Me.pnlDestination.Controls.Add(Me.lblPasswordDestination)
        Me.pnlDestination.Controls.Add(Me.txtPasswordDestination)
        Me.pnlDestination.Controls.Add(Me.lblDataBaseDestination)
        Me.pnlDestination.Controls.Add(Me.cmbDataBaseDestination)
        Me.pnlDestination.Controls.Add(Me.lblUserDestination)
        Me.pnlDestination.Controls.Add(Me.txtUserDestination)
        Me.pnlDestination.Controls.Add(Me.rdbSQLAutDestination)
        Me.pnlDestination.Controls.Add(Me.rdbWinAutDestination)
        Me.pnlDestination.Controls.Add(Me.lblConnectionTypeDestination)
        Me.pnlDestination.Controls.Add(Me.lblHederdestination)
        Me.pnlDestination.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDestination.Location = New System.Drawing.Point(1, 200)
        Me.pnlDestination.Name = "pnlDestination"
        Me.pnlDestination.Size = New System.Drawing.Size(310, 191)
        Me.pnlDestination.TabIndex = 1
        '
        'btnDisconnectDestination
        '
        Me.btnDisconnectDestination.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDisconnectDestination.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDisconnectDestination.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisconnectDestination.Location = New System.Drawing.Point(0, 165)
        Me.btnDisconnectDestination.Name = "btnDisconnectDestination"
        Me.btnDisconnectDestination.Size = New System.Drawing.Size(130, 24)
        Me.btnDisconnectDestination.TabIndex = 40
        Me.btnDisconnectDestination.Text = "Disconnect"
        '
        'btnConnectionVerifyDestination
        '
        Me.btnConnectionVerifyDestination.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConnectionVerifyDestination.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConnectionVerifyDestination.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConnectionVerifyDestination.Location = New System.Drawing.Point(180, 165)
        Me.btnConnectionVerifyDestination.Name = "btnConnectionVerifyDestination"
        Me.btnConnectionVerifyDestination.Size = New System.Drawing.Size(128, 24)
        Me.btnConnectionVerifyDestination.TabIndex = 39
        Me.btnConnectionVerifyDestination.Text = "Connection Verify"
        '
        'lblServerDestination
        '
        Me.lblServerDestination.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServerDestination.Location = New System.Drawing.Point(0, 112)
        Me.lblServerDestination.Name = "lblServerDestination"
        Me.lblServerDestination.Size = New System.Drawing.Size(56, 16)
        Me.lblServerDestination.TabIndex = 35
        Me.lblServerDestination.Text = "Server"
        Me.lblServerDestination.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbServerDestination
        '
        Me.cmbServerDestination.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbServerDestination.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbServerDestination.Location = New System.Drawing.Point(63, 108)
        Me.cmbServerDestination.MaxDropDownItems = 40
        Me.cmbServerDestination.Name = "cmbServerDestination"
        Me.cmbServerDestination.Size = New System.Drawing.Size(244, 21)
        Me.cmbServerDestination.TabIndex = 36
        '
        'lblPasswordDestination
        '
        Me.lblPasswordDestination.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPasswordDestination.Location = New System.Drawing.Point(0, 84)
        Me.lblPasswordDestination.Name = "lblPasswordDestination"
        Me.lblPasswordDestination.Size = New System.Drawing.Size(56, 16)
        Me.lblPasswordDestination.TabIndex = 33
        Me.lblPasswordDestination.Text = "Password"
        Me.lblPasswordDestination.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPasswordDestination
        '
        Me.txtPasswordDestination.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPasswordDestination.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPasswordDestination.Location = New System.Drawing.Point(63, 80)
        Me.txtPasswordDestination.Name = "txtPasswordDestination"
        Me.txtPasswordDestination.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordDestination.Size = New System.Drawing.Size(244, 21)
        Me.txtPasswordDestination.TabIndex = 34
        Me.txtPasswordDestination.Text = ""
        '
        'lblDataBaseDestination
        '
        Me.lblDataBaseDestination.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataBaseDestination.Location = New System.Drawing.Point(0, 140)
        Me.lblDataBaseDestination.Name = "lblDataBaseDestination"
        Me.lblDataBaseDestination.Size = New System.Drawing.Size(56, 16)
        Me.lblDataBaseDestination.TabIndex = 37
        Me.lblDataBaseDestination.Text = "Database"
        Me.lblDataBaseDestination.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbDataBaseDestination
        '
        Me.cmbDataBaseDestination.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbDataBaseDestination.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDataBaseDestination.Location = New System.Drawing.Point(63, 136)
        Me.cmbDataBaseDestination.MaxDropDownItems = 40
        Me.cmbDataBaseDestination.Name = "cmbDataBaseDestination"
        Me.cmbDataBaseDestination.Size = New System.Drawing.Size(244, 21)
        Me.cmbDataBaseDestination.TabIndex = 38
        '
        'lblUserDestination
        '
        Me.lblUserDestination.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDestination.Location = New System.Drawing.Point(0, 60)
        Me.lblUserDestination.Name = "lblUserDestination"
        Me.lblUserDestination.Size = New System.Drawing.Size(56, 16)
        Me.lblUserDestination.TabIndex = 31
        Me.lblUserDestination.Text = "User"
        Me.lblUserDestination.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserDestination
        '
        Me.txtUserDestination.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUserDestination.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDestination.Location = New System.Drawing.Point(63, 56)
        Me.txtUserDestination.Name = "txtUserDestination"
        Me.txtUserDestination.Size = New System.Drawing.Size(244, 21)
        Me.txtUserDestination.TabIndex = 32
        Me.txtUserDestination.Text = ""
        '
        'rdbSQLAutDestination
        '
        Me.rdbSQLAutDestination.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbSQLAutDestination.Location = New System.Drawing.Point(189, 32)
        Me.rdbSQLAutDestination.Name = "rdbSQLAutDestination"
        Me.rdbSQLAutDestination.Size = New System.Drawing.Size(88, 20)
        Me.rdbSQLAutDestination.TabIndex = 29
        Me.rdbSQLAutDestination.Text = "SQL Server"
        '
        'rdbWinAutDestination
        '
        Me.rdbWinAutDestination.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbWinAutDestination.Location = New System.Drawing.Point(113, 32)
        Me.rdbWinAutDestination.Name = "rdbWinAutDestination"
        Me.rdbWinAutDestination.Size = New System.Drawing.Size(76, 20)
        Me.rdbWinAutDestination.TabIndex = 30
        Me.rdbWinAutDestination.Text = "Windows"
        '
        'lblConnectionTypeDestination
        '
        Me.lblConnectionTypeDestination.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConnectionTypeDestination.Location = New System.Drawing.Point(0, 32)
        Me.lblConnectionTypeDestination.Name = "lblConnectionTypeDestination"
        Me.lblConnectionTypeDestination.Size = New System.Drawing.Size(112, 20)
        Me.lblConnectionTypeDestination.TabIndex = 28
        Me.lblConnectionTypeDestination.Text = "Connection Type:"
        Me.lblConnectionTypeDestination.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHederdestination
        '
        Me.lblHederdestination.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHederdestination.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHederdestination.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHederdestination.Location = New System.Drawing.Point(0, 0)
        Me.lblHederdestination.Name = "lblHederdestination"
        Me.lblHederdestination.Size = New System.Drawing.Size(308, 23)
        Me.lblHederdestination.TabIndex = 8
        Me.lblHederdestination.Text = "Database Destination"
        Me.lblHederdestination.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBottom
        '
        Me.pnlBottom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBottom.Controls.Add(Me.pnlFilter)
        Me.pnlBottom.Controls.Add(Me.pnlObjectsToCompare)
        Me.pnlBottom.Controls.Add(Me.btnCompareDB)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBottom.Location = New System.Drawing.Point(1, 398)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(310, 137)
        Me.pnlBottom.TabIndex = 2
        '
        'pnlFilter
        '
        Me.pnlFilter.Controls.Add(Me.chkNonControllareLaCollation)
        Me.pnlFilter.Controls.Add(Me.txtFilterObjects)
        Me.pnlFilter.Controls.Add(Me.chkColumnsPosition)
        Me.pnlFilter.Controls.Add(Me.chkReplicaTriggerEDefaultAutonodo)
        Me.pnlFilter.Controls.Add(Me.lblFilterObjects)
        Me.pnlFilter.Controls.Add(Me.chkStoricoTrigger)
        Me.pnlFilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFilter.Location = New System.Drawing.Point(0, 28)
        Me.pnlFilter.Name = "pnlFilter"
        Me.pnlFilter.Size = New System.Drawing.Size(308, 83)
        Me.pnlFilter.TabIndex = 34
        '
        'chkNonControllareLaCollation
        '
        Me.chkNonControllareLaCollation.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNonControllareLaCollation.Location = New System.Drawing.Point(164, 64)
        Me.chkNonControllareLaCollation.Name = "chkNonControllareLaCollation"
        Me.chkNonControllareLaCollation.Size = New System.Drawing.Size(140, 16)
        Me.chkNonControllareLaCollation.TabIndex = 35
        Me.chkNonControllareLaCollation.Text = "Non controllare la Collation"
        '
        'txtFilterObjects
        '
        Me.txtFilterObjects.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFilterObjects.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFilterObjects.Location = New System.Drawing.Point(4, 24)
        Me.txtFilterObjects.Name = "txtFilterObjects"
        Me.txtFilterObjects.Size = New System.Drawing.Size(300, 21)
        Me.txtFilterObjects.TabIndex = 34
        Me.txtFilterObjects.Text = ""
        '
        'chkColumnsPosition
        '
        Me.chkColumnsPosition.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkColumnsPosition.Location = New System.Drawing.Point(196, 48)
        Me.chkColumnsPosition.Name = "chkColumnsPosition"
        Me.chkColumnsPosition.Size = New System.Drawing.Size(116, 16)
        Me.chkColumnsPosition.TabIndex = 32
        Me.chkColumnsPosition.Text = "Check column position"
        '
        'chkReplicaTriggerEDefaultAutonodo
        '
        Me.chkReplicaTriggerEDefaultAutonodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReplicaTriggerEDefaultAutonodo.Location = New System.Drawing.Point(4, 48)
        Me.chkReplicaTriggerEDefaultAutonodo.Name = "chkReplicaTriggerEDefaultAutonodo"
        Me.chkReplicaTriggerEDefaultAutonodo.Size = New System.Drawing.Size(192, 16)
        Me.chkReplicaTriggerEDefaultAutonodo.TabIndex = 33
        Me.chkReplicaTriggerEDefaultAutonodo.Text = "Check replica triggers e default autonodo"
        '
        'lblFilterObjects
        '
        Me.lblFilterObjects.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilterObjects.Location = New System.Drawing.Point(4, 0)
        Me.lblFilterObjects.Name = "lblFilterObjects"
        Me.lblFilterObjects.Size = New System.Drawing.Size(304, 28)
        Me.lblFilterObjects.TabIndex = 29
        Me.lblFilterObjects.Text = "Exclude objects starting with: (example:  sp_,  fn_  ). If content start with *Va" & _
            "lue the system replace with:  _Value, _vwValue "
        Me.lblFilterObjects.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkStoricoTrigger
        '
        Me.chkStoricoTrigger.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStoricoTrigger.Location = New System.Drawing.Point(4, 64)
        Me.chkStoricoTrigger.Name = "chkStoricoTrigger"
        Me.chkStoricoTrigger.Size = New System.Drawing.Size(132, 16)
        Me.chkStoricoTrigger.TabIndex = 33
        Me.chkStoricoTrigger.Text = "Check storico triggers"
        '
        'pnlObjectsToCompare
        '
        Me.pnlObjectsToCompare.Controls.Add(Me.lblObjectList)
        Me.pnlObjectsToCompare.Controls.Add(Me.cmbObjectList)
        Me.pnlObjectsToCompare.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlObjectsToCompare.Location = New System.Drawing.Point(0, 0)
        Me.pnlObjectsToCompare.Name = "pnlObjectsToCompare"
        Me.pnlObjectsToCompare.Size = New System.Drawing.Size(308, 28)
        Me.pnlObjectsToCompare.TabIndex = 33
        '
        'lblObjectList
        '
        Me.lblObjectList.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObjectList.Location = New System.Drawing.Point(4, 4)
        Me.lblObjectList.Name = "lblObjectList"
        Me.lblObjectList.Size = New System.Drawing.Size(136, 21)
        Me.lblObjectList.TabIndex = 29
        Me.lblObjectList.Text = "Compare only objects in list"
        Me.lblObjectList.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbObjectList
        '
        Me.cmbObjectList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbObjectList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbObjectList.Location = New System.Drawing.Point(140, 4)
        Me.cmbObjectList.MaxDropDownItems = 40
        Me.cmbObjectList.Name = "cmbObjectList"
        Me.cmbObjectList.Size = New System.Drawing.Size(168, 21)
        Me.cmbObjectList.TabIndex = 31
        '
        'btnCompareDB
        '
        Me.btnCompareDB.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnCompareDB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCompareDB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCompareDB.Location = New System.Drawing.Point(0, 111)
        Me.btnCompareDB.Name = "btnCompareDB"
        Me.btnCompareDB.Size = New System.Drawing.Size(308, 24)
        Me.btnCompareDB.TabIndex = 10
        Me.btnCompareDB.Text = "Compare Databases"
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
        Me.lblServerSource.Location = New System.Drawing.Point(0, 112)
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
        Me.cmbServerSource.Location = New System.Drawing.Point(61, 108)
        Me.cmbServerSource.MaxDropDownItems = 40
        Me.cmbServerSource.Name = "cmbServerSource"
        Me.cmbServerSource.Size = New System.Drawing.Size(246, 21)
        Me.cmbServerSource.TabIndex = 23
        '
        'lblPasswordSource
        '
        Me.lblPasswordSource.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPasswordSource.Location = New System.Drawing.Point(0, 84)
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
        Me.txtPasswordSource.Location = New System.Drawing.Point(61, 80)
        Me.txtPasswordSource.Name = "txtPasswordSource"
        Me.txtPasswordSource.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordSource.Size = New System.Drawing.Size(246, 21)
        Me.txtPasswordSource.TabIndex = 21
        Me.txtPasswordSource.Text = ""
        '
        'lblDataBaseSource
        '
        Me.lblDataBaseSource.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataBaseSource.Location = New System.Drawing.Point(0, 140)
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
        Me.cmbDatabaseSource.Location = New System.Drawing.Point(61, 136)
        Me.cmbDatabaseSource.MaxDropDownItems = 40
        Me.cmbDatabaseSource.Name = "cmbDatabaseSource"
        Me.cmbDatabaseSource.Size = New System.Drawing.Size(246, 21)
        Me.cmbDatabaseSource.TabIndex = 25
        '
        'lblUserSource
        '
        Me.lblUserSource.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserSource.Location = New System.Drawing.Point(0, 60)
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
        Me.txtUserSource.Location = New System.Drawing.Point(61, 56)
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
        Me.btnConnectionVerifySource.Location = New System.Drawing.Point(180, 166)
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
        Me.lblHeaderSource.Text = "Database Source"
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
        Me.pnlSource.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSource.Location = New System.Drawing.Point(1, 1)
        Me.pnlSource.Name = "pnlSource"
        Me.pnlSource.Size = New System.Drawing.Size(310, 192)
        Me.pnlSource.TabIndex = 0
        '
        'lblConnectionTypeSource
        '
        Me.lblConnectionTypeSource.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConnectionTypeSource.Location = New System.Drawing.Point(0, 32)
        Me.lblConnectionTypeSource.Name = "lblConnectionTypeSource"
        Me.lblConnectionTypeSource.Size = New System.Drawing.Size(112, 20)
        Me.lblConnectionTypeSource.TabIndex = 26
        Me.lblConnectionTypeSource.Text = "Connection Type:"
        Me.lblConnectionTypeSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDisconnectSource
        '
        Me.btnDisconnectSource.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDisconnectSource.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDisconnectSource.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisconnectSource.Location = New System.Drawing.Point(0, 166)
        Me.btnDisconnectSource.Name = "btnDisconnectSource"
        Me.btnDisconnectSource.Size = New System.Drawing.Size(130, 24)
        Me.btnDisconnectSource.TabIndex = 29
        Me.btnDisconnectSource.Text = "Disconnect"
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(1, 193)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(310, 7)
        Me.Splitter1.TabIndex = 3
        Me.Splitter1.TabStop = False
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(1, 391)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(310, 7)
        Me.Splitter2.TabIndex = 4
        Me.Splitter2.TabStop = False
        '
        'dstChanges
        '
        Me.dstChanges.DataSetName = "dstChanges"
        Me.dstChanges.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'dstObjectList
        '
        Me.dstObjectList.DataSetName = "dstObjectList"
        Me.dstObjectList.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'DatabaseComparerControl
        '
        Me.Controls.Add(Me.pnlBottom)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.pnlDestination)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.pnlSource)
        Me.DockPadding.All = 1
        Me.Name = "DatabaseComparerControl"
        Me.Size = New System.Drawing.Size(312, 536)
        Me.pnlDestination.ResumeLayout(False)
        Me.pnlBottom.ResumeLayout(False)
        Me.pnlFilter.ResumeLayout(False)
        Me.pnlObjectsToCompare.ResumeLayout(False)
        Me.pnlSource.ResumeLayout(False)
        CType(Me.dstChanges, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dstObjectList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents cmbServerDestination As System.Windows.Forms.ComboBox
    Public WithEvents cmbDataBaseDestination As System.Windows.Forms.ComboBox
    Public WithEvents cmbServerSource As System.Windows.Forms.ComboBox
    Public WithEvents cmbDatabaseSource As System.Windows.Forms.ComboBox
    Public WithEvents txtPasswordDestination As System.Windows.Forms.TextBox
    Public WithEvents txtUserDestination As System.Windows.Forms.TextBox
    Public WithEvents rdbSQLAutDestination As System.Windows.Forms.RadioButton
    Public WithEvents rdbWinAutDestination As System.Windows.Forms.RadioButton
    Public WithEvents btnCompareDB As Vellelio.UI.FdButton
    Public WithEvents btnConnectionVerifyDestination As Vellelio.UI.FdButton
    Public WithEvents rdbSQLAutSource As System.Windows.Forms.RadioButton
    Public WithEvents rdbWinAutSource As System.Windows.Forms.RadioButton
    Public WithEvents txtPasswordSource As System.Windows.Forms.TextBox
    Public WithEvents btnConnectionVerifySource As Vellelio.UI.FdButton
    Public WithEvents txtUserSource As System.Windows.Forms.TextBox
    Public WithEvents chkColumnsPosition As System.Windows.Forms.CheckBox
    Public WithEvents btnDisconnectSource As Vellelio.UI.FdButton
    Public WithEvents btnDisconnectDestination As Vellelio.UI.FdButton
    Public WithEvents lblFilterObjects As System.Windows.Forms.Label
    Public WithEvents pnlDestination As System.Windows.Forms.Panel
    Public WithEvents pnlSource As System.Windows.Forms.Panel
    Friend WithEvents pnlObjectsToCompare As System.Windows.Forms.Panel
    Friend WithEvents pnlFilter As System.Windows.Forms.Panel
    Public WithEvents lblObjectList As System.Windows.Forms.Label
    Public WithEvents cmbObjectList As System.Windows.Forms.ComboBox
    Public WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents dstObjectList As Vellelio.DBComparer.AdCompareObjectList
    Public WithEvents chkReplicaTriggerEDefaultAutonodo As System.Windows.Forms.CheckBox
    Public WithEvents chkStoricoTrigger As System.Windows.Forms.CheckBox
    Public WithEvents txtFilterObjects As System.Windows.Forms.TextBox
    Public WithEvents chkNonControllareLaCollation As System.Windows.Forms.CheckBox

End Class
