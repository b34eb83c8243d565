Partial Public Class FdBooleanSearchControl
	Inherits Vellelio.UI.FdSearchControlBase

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

		Friend WithEvents rdbFalse As Vellelio.UI.FdRadioButtonExt
		Friend WithEvents rdbNull As Vellelio.UI.FdRadioButtonExt
		Friend WithEvents rdbNotNull As Vellelio.UI.FdRadioButtonExt
		Friend WithEvents rdbAll As Vellelio.UI.FdRadioButtonExt
		Friend WithEvents rdbTrue As Vellelio.UI.FdRadioButtonExt
    Public WithEvents lblRigaRossa As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.rdbTrue = New Vellelio.UI.FdRadioButtonExt
        Me.rdbFalse = New Vellelio.UI.FdRadioButtonExt
        Me.rdbNull = New Vellelio.UI.FdRadioButtonExt
        Me.rdbNotNull = New Vellelio.UI.FdRadioButtonExt
        Me.rdbAll = New Vellelio.UI.FdRadioButtonExt
        Me.lblRigaRossa = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'rdbTrue
        '
        Me.rdbTrue.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rdbTrue.FdTranslate = True
        Me.rdbTrue.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbTrue.Location = New System.Drawing.Point(268, 4)
        Me.rdbTrue.Name = "rdbTrue"
        Me.rdbTrue.Size = New System.Drawing.Size(56, 16)
        Me.rdbTrue.TabIndex = 1
        Me.rdbTrue.Text = "Vero"
        '
        'rdbFalse
        '
        Me.rdbFalse.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rdbFalse.FdTranslate = True
        Me.rdbFalse.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbFalse.Location = New System.Drawing.Point(332, 4)
        Me.rdbFalse.Name = "rdbFalse"
        Me.rdbFalse.Size = New System.Drawing.Size(56, 16)
        Me.rdbFalse.TabIndex = 1
        Me.rdbFalse.Text = "Falso"
        '
        'rdbNull
        '
        Me.rdbNull.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rdbNull.FdTranslate = True
        Me.rdbNull.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbNull.Location = New System.Drawing.Point(396, 4)
        Me.rdbNull.Name = "rdbNull"
        Me.rdbNull.Size = New System.Drawing.Size(56, 16)
        Me.rdbNull.TabIndex = 1
        Me.rdbNull.Text = "NULL"
        '
        'rdbNotNull
        '
        Me.rdbNotNull.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rdbNotNull.FdTranslate = True
        Me.rdbNotNull.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbNotNull.Location = New System.Drawing.Point(460, 4)
        Me.rdbNotNull.Name = "rdbNotNull"
        Me.rdbNotNull.Size = New System.Drawing.Size(76, 16)
        Me.rdbNotNull.TabIndex = 1
        Me.rdbNotNull.Text = "NOT NULL"
        '
        'rdbAll
        '
        Me.rdbAll.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rdbAll.FdTranslate = True
        Me.rdbAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbAll.Location = New System.Drawing.Point(204, 4)
        Me.rdbAll.Name = "rdbAll"
        Me.rdbAll.Size = New System.Drawing.Size(56, 16)
        Me.rdbAll.TabIndex = 2
        Me.rdbAll.Text = "Tutti"
        '
        'lblRigaRossa
        '
        Me.lblRigaRossa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRigaRossa.BackColor = System.Drawing.Color.Red
        Me.lblRigaRossa.Location = New System.Drawing.Point(0, 22)
        Me.lblRigaRossa.Name = "lblRigaRossa"
        Me.lblRigaRossa.Size = New System.Drawing.Size(544, 1)
        Me.lblRigaRossa.TabIndex = 3
        '
        'FdBooleanSearchControl
        '
        Me.Controls.Add(Me.lblRigaRossa)
        Me.Controls.Add(Me.rdbAll)
        Me.Controls.Add(Me.rdbTrue)
        Me.Controls.Add(Me.rdbFalse)
        Me.Controls.Add(Me.rdbNull)
        Me.Controls.Add(Me.rdbNotNull)
        Me.Name = "FdBooleanSearchControl"
        Me.Size = New System.Drawing.Size(544, 24)
        Me.Controls.SetChildIndex(Me.rdbNotNull, 0)
        Me.Controls.SetChildIndex(Me.rdbNull, 0)
        Me.Controls.SetChildIndex(Me.rdbFalse, 0)
        Me.Controls.SetChildIndex(Me.rdbTrue, 0)
        Me.Controls.SetChildIndex(Me.rdbAll, 0)
        Me.Controls.SetChildIndex(Me.lblRigaRossa, 0)
        Me.ResumeLayout(False)

    End Sub

End Class
