Partial Public Class FdProcessiEnumerazioneForm

    Public Overloads Sub Dispose()
        MyBase.Dispose()
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.Container
    Private WithEvents lvwThreads As System.Windows.Forms.ListView
    Private WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents lvwProcs As System.Windows.Forms.ListView
    Friend WithEvents btnEnumera As System.Windows.Forms.Button
    Friend WithEvents btnEnumera2 As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.lvwThreads = New System.Windows.Forms.ListView
        Me.lvwProcs = New System.Windows.Forms.ListView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnEnumera = New System.Windows.Forms.Button
        Me.btnEnumera2 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvwThreads
        '
        Me.lvwThreads.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lvwThreads.FullRowSelect = True
        Me.lvwThreads.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwThreads.LabelWrap = False
        Me.lvwThreads.Location = New System.Drawing.Point(12, 16)
        Me.lvwThreads.MultiSelect = False
        Me.lvwThreads.Name = "lvwThreads"
        Me.lvwThreads.Size = New System.Drawing.Size(823, 176)
        Me.lvwThreads.TabIndex = 0
        Me.lvwThreads.View = System.Windows.Forms.View.Details
        '
        'lvwProcs
        '
        Me.lvwProcs.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lvwProcs.FullRowSelect = True
        Me.lvwProcs.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwProcs.LabelWrap = False
        Me.lvwProcs.Location = New System.Drawing.Point(12, 12)
        Me.lvwProcs.MultiSelect = False
        Me.lvwProcs.Name = "lvwProcs"
        Me.lvwProcs.Size = New System.Drawing.Size(840, 468)
        Me.lvwProcs.TabIndex = 0
        Me.lvwProcs.View = System.Windows.Forms.View.Details
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lvwThreads)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 488)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(842, 199)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Threads:"
        '
        'btnEnumera
        '
        Me.btnEnumera.Location = New System.Drawing.Point(4, 696)
        Me.btnEnumera.Name = "btnEnumera"
        Me.btnEnumera.Size = New System.Drawing.Size(96, 23)
        Me.btnEnumera.TabIndex = 2
        Me.btnEnumera.Text = "enumera 1"
        '
        'btnEnumera2
        '
        Me.btnEnumera2.Location = New System.Drawing.Point(112, 696)
        Me.btnEnumera2.Name = "btnEnumera2"
        Me.btnEnumera2.Size = New System.Drawing.Size(188, 23)
        Me.btnEnumera2.TabIndex = 3
        Me.btnEnumera2.Text = "enumera 2 e cancella"
        '
        'FdProcessiEnumerazioneForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1018, 736)
        Me.Controls.Add(Me.btnEnumera2)
        Me.Controls.Add(Me.btnEnumera)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lvwProcs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Enumera processi"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
