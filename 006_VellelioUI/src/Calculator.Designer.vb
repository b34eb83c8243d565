Partial Class Calculator
    Inherits System.Windows.Forms.UserControl

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents tltMain As System.Windows.Forms.ToolTip
    Protected WithEvents cmdSign As System.Windows.Forms.Button
    Protected WithEvents cmdInverse As System.Windows.Forms.Button
    Protected WithEvents cmdSqrRoot As System.Windows.Forms.Button
    Protected WithEvents cmdPowerOf As System.Windows.Forms.Button
    Protected WithEvents cmdEqual As System.Windows.Forms.Button
    Protected WithEvents cmdAdd As System.Windows.Forms.Button
    Protected WithEvents cmdDecimal As System.Windows.Forms.Button
    Protected WithEvents cmdSubtract As System.Windows.Forms.Button
    Protected WithEvents cmd8 As System.Windows.Forms.Button
    Protected WithEvents cmd9 As System.Windows.Forms.Button
    Protected WithEvents cmd4 As System.Windows.Forms.Button
    Protected WithEvents cmd5 As System.Windows.Forms.Button
    Protected WithEvents cmd6 As System.Windows.Forms.Button
    Protected WithEvents cmd1 As System.Windows.Forms.Button
    Protected WithEvents cmd2 As System.Windows.Forms.Button
    Protected WithEvents cmd3 As System.Windows.Forms.Button
    Protected WithEvents cmd0 As System.Windows.Forms.Button
    Protected WithEvents cmdMultiply As System.Windows.Forms.Button
    Protected WithEvents cmdDivide As System.Windows.Forms.Button
    Protected WithEvents cmd7 As System.Windows.Forms.Button
    Protected WithEvents cmdClearAll As System.Windows.Forms.Button
    Protected WithEvents cmdClearEntry As System.Windows.Forms.Button
    Protected WithEvents cmdBackspace As System.Windows.Forms.Button
    Protected WithEvents txtPreviousInput As System.Windows.Forms.TextBox
    Protected WithEvents grbBottom As System.Windows.Forms.GroupBox
    Protected WithEvents grbTop As System.Windows.Forms.GroupBox
    Protected WithEvents pnlInput As System.Windows.Forms.Panel
    Protected WithEvents pnlPreviousInput As System.Windows.Forms.Panel
    Protected WithEvents lblInputFormattato As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.grbBottom = New System.Windows.Forms.GroupBox
        Me.cmdSign = New System.Windows.Forms.Button
        Me.cmdInverse = New System.Windows.Forms.Button
        Me.cmdSqrRoot = New System.Windows.Forms.Button
        Me.cmdPowerOf = New System.Windows.Forms.Button
        Me.cmdEqual = New System.Windows.Forms.Button
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.cmdDecimal = New System.Windows.Forms.Button
        Me.cmdSubtract = New System.Windows.Forms.Button
        Me.cmd8 = New System.Windows.Forms.Button
        Me.cmd9 = New System.Windows.Forms.Button
        Me.cmd4 = New System.Windows.Forms.Button
        Me.cmd5 = New System.Windows.Forms.Button
        Me.cmd6 = New System.Windows.Forms.Button
        Me.cmd1 = New System.Windows.Forms.Button
        Me.cmd2 = New System.Windows.Forms.Button
        Me.cmd3 = New System.Windows.Forms.Button
        Me.cmd0 = New System.Windows.Forms.Button
        Me.cmdMultiply = New System.Windows.Forms.Button
        Me.cmdDivide = New System.Windows.Forms.Button
        Me.cmd7 = New System.Windows.Forms.Button
        Me.cmdClearAll = New System.Windows.Forms.Button
        Me.cmdClearEntry = New System.Windows.Forms.Button
        Me.cmdBackspace = New System.Windows.Forms.Button
        Me.grbTop = New System.Windows.Forms.GroupBox
        Me.pnlPreviousInput = New System.Windows.Forms.Panel
        Me.txtPreviousInput = New System.Windows.Forms.TextBox
        Me.pnlInput = New System.Windows.Forms.Panel
        Me.lblInputFormattato = New System.Windows.Forms.Label
        Me.tltMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.grbBottom.SuspendLayout()
        Me.grbTop.SuspendLayout()
        Me.pnlPreviousInput.SuspendLayout()
        Me.pnlInput.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbBottom
        '
        Me.grbBottom.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.grbBottom.Controls.Add(Me.cmdSign)
        Me.grbBottom.Controls.Add(Me.cmdInverse)
        Me.grbBottom.Controls.Add(Me.cmdSqrRoot)
        Me.grbBottom.Controls.Add(Me.cmdPowerOf)
        Me.grbBottom.Controls.Add(Me.cmdEqual)
        Me.grbBottom.Controls.Add(Me.cmdAdd)
        Me.grbBottom.Controls.Add(Me.cmdDecimal)
        Me.grbBottom.Controls.Add(Me.cmdSubtract)
        Me.grbBottom.Controls.Add(Me.cmd8)
        Me.grbBottom.Controls.Add(Me.cmd9)
        Me.grbBottom.Controls.Add(Me.cmd4)
        Me.grbBottom.Controls.Add(Me.cmd5)
        Me.grbBottom.Controls.Add(Me.cmd6)
        Me.grbBottom.Controls.Add(Me.cmd1)
        Me.grbBottom.Controls.Add(Me.cmd2)
        Me.grbBottom.Controls.Add(Me.cmd3)
        Me.grbBottom.Controls.Add(Me.cmd0)
        Me.grbBottom.Controls.Add(Me.cmdMultiply)
        Me.grbBottom.Controls.Add(Me.cmdDivide)
        Me.grbBottom.Controls.Add(Me.cmd7)
        Me.grbBottom.Controls.Add(Me.cmdClearAll)
        Me.grbBottom.Controls.Add(Me.cmdClearEntry)
        Me.grbBottom.Controls.Add(Me.cmdBackspace)
        Me.grbBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grbBottom.Location = New System.Drawing.Point(0, 136)
        Me.grbBottom.Name = "grbBottom"
        Me.grbBottom.Size = New System.Drawing.Size(268, 212)
        Me.grbBottom.TabIndex = 7
        Me.grbBottom.TabStop = False
        '
        'cmdSign
        '
        Me.cmdSign.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSign.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSign.Location = New System.Drawing.Point(56, 168)
        Me.cmdSign.Name = "cmdSign"
        Me.cmdSign.Size = New System.Drawing.Size(44, 32)
        Me.cmdSign.TabIndex = 26
        Me.cmdSign.Text = "+/-"
        Me.tltMain.SetToolTip(Me.cmdSign, "CTRL + -")
        '
        'cmdInverse
        '
        Me.cmdInverse.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdInverse.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInverse.Location = New System.Drawing.Point(213, 132)
        Me.cmdInverse.Name = "cmdInverse"
        Me.cmdInverse.Size = New System.Drawing.Size(44, 32)
        Me.cmdInverse.TabIndex = 25
        Me.cmdInverse.Text = "1/x"
        Me.tltMain.SetToolTip(Me.cmdInverse, "SHIFT + /")
        '
        'cmdSqrRoot
        '
        Me.cmdSqrRoot.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSqrRoot.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.cmdSqrRoot.Location = New System.Drawing.Point(213, 96)
        Me.cmdSqrRoot.Name = "cmdSqrRoot"
        Me.cmdSqrRoot.Size = New System.Drawing.Size(44, 32)
        Me.cmdSqrRoot.TabIndex = 24
        Me.cmdSqrRoot.Text = "Ö`"
        Me.tltMain.SetToolTip(Me.cmdSqrRoot, "CTRL + /")
        '
        'cmdPowerOf
        '
        Me.cmdPowerOf.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdPowerOf.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPowerOf.Location = New System.Drawing.Point(213, 60)
        Me.cmdPowerOf.Name = "cmdPowerOf"
        Me.cmdPowerOf.Size = New System.Drawing.Size(44, 32)
        Me.cmdPowerOf.TabIndex = 23
        Me.cmdPowerOf.Text = "x ^"
        Me.tltMain.SetToolTip(Me.cmdPowerOf, "CTRL + *")
        '
        'cmdEqual
        '
        Me.cmdEqual.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdEqual.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEqual.Location = New System.Drawing.Point(213, 168)
        Me.cmdEqual.Name = "cmdEqual"
        Me.cmdEqual.Size = New System.Drawing.Size(44, 32)
        Me.cmdEqual.TabIndex = 22
        Me.cmdEqual.Text = "="
        '
        'cmdAdd
        '
        Me.cmdAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdAdd.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.Location = New System.Drawing.Point(164, 168)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(44, 32)
        Me.cmdAdd.TabIndex = 21
        Me.cmdAdd.Text = "+"
        '
        'cmdDecimal
        '
        Me.cmdDecimal.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdDecimal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDecimal.Location = New System.Drawing.Point(105, 168)
        Me.cmdDecimal.Name = "cmdDecimal"
        Me.cmdDecimal.Size = New System.Drawing.Size(44, 32)
        Me.cmdDecimal.TabIndex = 20
        Me.cmdDecimal.Text = "."
        '
        'cmdSubtract
        '
        Me.cmdSubtract.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSubtract.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSubtract.Location = New System.Drawing.Point(164, 132)
        Me.cmdSubtract.Name = "cmdSubtract"
        Me.cmdSubtract.Size = New System.Drawing.Size(44, 32)
        Me.cmdSubtract.TabIndex = 19
        Me.cmdSubtract.Text = "-"
        '
        'cmd8
        '
        Me.cmd8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmd8.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd8.Location = New System.Drawing.Point(56, 60)
        Me.cmd8.Name = "cmd8"
        Me.cmd8.Size = New System.Drawing.Size(44, 32)
        Me.cmd8.TabIndex = 18
        Me.cmd8.Text = "8"
        '
        'cmd9
        '
        Me.cmd9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmd9.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd9.Location = New System.Drawing.Point(105, 60)
        Me.cmd9.Name = "cmd9"
        Me.cmd9.Size = New System.Drawing.Size(44, 32)
        Me.cmd9.TabIndex = 17
        Me.cmd9.Text = "9"
        '
        'cmd4
        '
        Me.cmd4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmd4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd4.Location = New System.Drawing.Point(7, 96)
        Me.cmd4.Name = "cmd4"
        Me.cmd4.Size = New System.Drawing.Size(44, 32)
        Me.cmd4.TabIndex = 16
        Me.cmd4.Text = "4"
        '
        'cmd5
        '
        Me.cmd5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmd5.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd5.Location = New System.Drawing.Point(56, 96)
        Me.cmd5.Name = "cmd5"
        Me.cmd5.Size = New System.Drawing.Size(44, 32)
        Me.cmd5.TabIndex = 15
        Me.cmd5.Text = "5"
        '
        'cmd6
        '
        Me.cmd6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmd6.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd6.Location = New System.Drawing.Point(105, 96)
        Me.cmd6.Name = "cmd6"
        Me.cmd6.Size = New System.Drawing.Size(44, 32)
        Me.cmd6.TabIndex = 14
        Me.cmd6.Text = "6"
        '
        'cmd1
        '
        Me.cmd1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmd1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd1.Location = New System.Drawing.Point(7, 132)
        Me.cmd1.Name = "cmd1"
        Me.cmd1.Size = New System.Drawing.Size(44, 32)
        Me.cmd1.TabIndex = 13
        Me.cmd1.Text = "1"
        '
        'cmd2
        '
        Me.cmd2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmd2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd2.Location = New System.Drawing.Point(56, 132)
        Me.cmd2.Name = "cmd2"
        Me.cmd2.Size = New System.Drawing.Size(44, 32)
        Me.cmd2.TabIndex = 12
        Me.cmd2.Text = "2"
        '
        'cmd3
        '
        Me.cmd3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmd3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd3.Location = New System.Drawing.Point(105, 132)
        Me.cmd3.Name = "cmd3"
        Me.cmd3.Size = New System.Drawing.Size(44, 32)
        Me.cmd3.TabIndex = 11
        Me.cmd3.Text = "3"
        '
        'cmd0
        '
        Me.cmd0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmd0.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd0.Location = New System.Drawing.Point(7, 168)
        Me.cmd0.Name = "cmd0"
        Me.cmd0.Size = New System.Drawing.Size(44, 32)
        Me.cmd0.TabIndex = 10
        Me.cmd0.Text = "0"
        '
        'cmdMultiply
        '
        Me.cmdMultiply.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdMultiply.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMultiply.Location = New System.Drawing.Point(164, 96)
        Me.cmdMultiply.Name = "cmdMultiply"
        Me.cmdMultiply.Size = New System.Drawing.Size(44, 32)
        Me.cmdMultiply.TabIndex = 9
        Me.cmdMultiply.Text = "*"
        '
        'cmdDivide
        '
        Me.cmdDivide.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdDivide.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDivide.Location = New System.Drawing.Point(164, 60)
        Me.cmdDivide.Name = "cmdDivide"
        Me.cmdDivide.Size = New System.Drawing.Size(44, 32)
        Me.cmdDivide.TabIndex = 8
        Me.cmdDivide.Text = "/"
        '
        'cmd7
        '
        Me.cmd7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmd7.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd7.Location = New System.Drawing.Point(7, 60)
        Me.cmd7.Name = "cmd7"
        Me.cmd7.Size = New System.Drawing.Size(44, 32)
        Me.cmd7.TabIndex = 7
        Me.cmd7.Text = "7"
        '
        'cmdClearAll
        '
        Me.cmdClearAll.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClearAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdClearAll.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClearAll.Location = New System.Drawing.Point(213, 12)
        Me.cmdClearAll.Name = "cmdClearAll"
        Me.cmdClearAll.Size = New System.Drawing.Size(44, 32)
        Me.cmdClearAll.TabIndex = 6
        Me.cmdClearAll.Text = "C"
        Me.tltMain.SetToolTip(Me.cmdClearAll, "CTRL + Canc")
        '
        'cmdClearEntry
        '
        Me.cmdClearEntry.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClearEntry.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdClearEntry.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClearEntry.Location = New System.Drawing.Point(148, 12)
        Me.cmdClearEntry.Name = "cmdClearEntry"
        Me.cmdClearEntry.Size = New System.Drawing.Size(60, 32)
        Me.cmdClearEntry.TabIndex = 5
        Me.cmdClearEntry.Text = "CE"
        Me.tltMain.SetToolTip(Me.cmdClearEntry, "Canc")
        '
        'cmdBackspace
        '
        Me.cmdBackspace.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdBackspace.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBackspace.Location = New System.Drawing.Point(8, 12)
        Me.cmdBackspace.Name = "cmdBackspace"
        Me.cmdBackspace.Size = New System.Drawing.Size(107, 32)
        Me.cmdBackspace.TabIndex = 4
        Me.cmdBackspace.Text = "Backspace"
        '
        'grbTop
        '
        Me.grbTop.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.grbTop.Controls.Add(Me.pnlPreviousInput)
        Me.grbTop.Controls.Add(Me.pnlInput)
        Me.grbTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grbTop.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbTop.Location = New System.Drawing.Point(0, 0)
        Me.grbTop.Name = "grbTop"
        Me.grbTop.Size = New System.Drawing.Size(268, 136)
        Me.grbTop.TabIndex = 6
        Me.grbTop.TabStop = False
        '
        'pnlPreviousInput
        '
        Me.pnlPreviousInput.Controls.Add(Me.txtPreviousInput)
        Me.pnlPreviousInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPreviousInput.Location = New System.Drawing.Point(3, 16)
        Me.pnlPreviousInput.Name = "pnlPreviousInput"
        Me.pnlPreviousInput.Size = New System.Drawing.Size(262, 85)
        Me.pnlPreviousInput.TabIndex = 3
        '
        'txtPreviousInput
        '
        Me.txtPreviousInput.BackColor = System.Drawing.Color.Lavender
        Me.txtPreviousInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPreviousInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPreviousInput.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPreviousInput.Location = New System.Drawing.Point(0, 0)
        Me.txtPreviousInput.Multiline = True
        Me.txtPreviousInput.Name = "txtPreviousInput"
        Me.txtPreviousInput.ReadOnly = True
        Me.txtPreviousInput.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtPreviousInput.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPreviousInput.Size = New System.Drawing.Size(262, 85)
        Me.txtPreviousInput.TabIndex = 1
        Me.txtPreviousInput.TabStop = False
        Me.txtPreviousInput.Text = ""
        '
        'pnlInput
        '
        Me.pnlInput.Controls.Add(Me.lblInputFormattato)
        Me.pnlInput.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlInput.DockPadding.Top = 3
        Me.pnlInput.Location = New System.Drawing.Point(3, 101)
        Me.pnlInput.Name = "pnlInput"
        Me.pnlInput.Size = New System.Drawing.Size(262, 32)
        Me.pnlInput.TabIndex = 2
        '
        'lblInputFormattato
        '
        Me.lblInputFormattato.BackColor = System.Drawing.SystemColors.HighlightText
        Me.lblInputFormattato.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInputFormattato.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInputFormattato.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInputFormattato.Location = New System.Drawing.Point(0, 3)
        Me.lblInputFormattato.Name = "lblInputFormattato"
        Me.lblInputFormattato.Size = New System.Drawing.Size(262, 29)
        Me.lblInputFormattato.TabIndex = 0
        Me.lblInputFormattato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Calculator
        '
        Me.Controls.Add(Me.grbTop)
        Me.Controls.Add(Me.grbBottom)
        Me.Name = "Calculator"
        Me.Size = New System.Drawing.Size(268, 348)
        Me.grbBottom.ResumeLayout(False)
        Me.grbTop.ResumeLayout(False)
        Me.pnlPreviousInput.ResumeLayout(False)
        Me.pnlInput.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
