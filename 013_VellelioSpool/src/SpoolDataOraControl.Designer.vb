Imports system.Windows.Forms

Partial Class SpoolDataOraControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    Public WithEvents dtpData As Vellelio.UI.FdDateBoxExt
    Public WithEvents dtpOra As Vellelio.UI.FdTimeBoxExt
    Public WithEvents chkStampaOra As Vellelio.UI.FdCheckBoxExt
    Public WithEvents chkStampaData As Vellelio.UI.FdCheckBoxExt

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dtpData = New Vellelio.UI.FdDateBoxExt
        Me.dtpOra = New Vellelio.UI.FdTimeBoxExt
        Me.chkStampaOra = New Vellelio.UI.FdCheckBoxExt
        Me.chkStampaData = New Vellelio.UI.FdCheckBoxExt
        Me.SuspendLayout()
        '
        'dtpData
        '
        Me.dtpData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpData.FdDescrizione = ""
        Me.dtpData.FdMaxLengthManualSet = False
        Me.dtpData.FdValue = New Date(CType(0, Long))
        Me.dtpData.Location = New System.Drawing.Point(96, 1)
        Me.dtpData.Name = "dtpData"
        Me.dtpData.Size = New System.Drawing.Size(80, 20)
        Me.dtpData.TabIndex = 14
        Me.dtpData.Text = ""
        '
        'dtpOra
        '
        Me.dtpOra.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpOra.FdDescrizione = ""
        Me.dtpOra.FdMaxLengthManualSet = False
        Me.dtpOra.FdValue = New Date(CType(0, Long))
        Me.dtpOra.FdVisualizeSeconds = True
        Me.dtpOra.Location = New System.Drawing.Point(96, 25)
        Me.dtpOra.Name = "dtpOra"
        Me.dtpOra.Size = New System.Drawing.Size(80, 20)
        Me.dtpOra.TabIndex = 16
        Me.dtpOra.Text = ""
        '
        'chkStampaOra
        '
        Me.chkStampaOra.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkStampaOra.Location = New System.Drawing.Point(0, 25)
        Me.chkStampaOra.Name = "chkStampaOra"
        Me.chkStampaOra.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkStampaOra.Size = New System.Drawing.Size(92, 20)
        Me.chkStampaOra.TabIndex = 15
        Me.chkStampaOra.Text = "Stampa l'ora"
        Me.chkStampaOra.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkStampaData
        '
        Me.chkStampaData.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkStampaData.Location = New System.Drawing.Point(0, 1)
        Me.chkStampaData.Name = "chkStampaData"
        Me.chkStampaData.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkStampaData.Size = New System.Drawing.Size(92, 20)
        Me.chkStampaData.TabIndex = 13
        Me.chkStampaData.Text = "Stampa la data"
        Me.chkStampaData.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SpoolDataOraControl
        '
        Me.Controls.Add(Me.dtpData)
        Me.Controls.Add(Me.dtpOra)
        Me.Controls.Add(Me.chkStampaOra)
        Me.Controls.Add(Me.chkStampaData)
        Me.Name = "SpoolDataOraControl"
        Me.Size = New System.Drawing.Size(180, 46)
        Me.ResumeLayout(False)

    End Sub

End Class
