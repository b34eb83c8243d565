Partial Public Class DatabaseListControl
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
    Friend WithEvents pnlSource As System.Windows.Forms.Panel
    Public WithEvents lsvElencoDatabase As System.Windows.Forms.ListView
    Public WithEvents cntDatabaseConnection As Vellelio.DBComparer.DatabaseConnectionControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lsvElencoDatabase = New System.Windows.Forms.ListView
        Me.cntDatabaseConnection = New DatabaseConnectionControl
        Me.pnlSource = New System.Windows.Forms.Panel
        Me.pnlSource.SuspendLayout()
        Me.SuspendLayout()
        '
        'lsvElencoDatabase
        '
        Me.lsvElencoDatabase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lsvElencoDatabase.CheckBoxes = True
        Me.lsvElencoDatabase.Location = New System.Drawing.Point(68, 142)
        Me.lsvElencoDatabase.Name = "lsvElencoDatabase"
        Me.lsvElencoDatabase.Size = New System.Drawing.Size(268, 240)
        Me.lsvElencoDatabase.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lsvElencoDatabase.TabIndex = 1
        Me.lsvElencoDatabase.View = System.Windows.Forms.View.List
        '
        'cntDatabaseConnection
        '
        Me.cntDatabaseConnection.AdInitializeOnLoad = True
        Me.cntDatabaseConnection.AdSilentMode = False
        Me.cntDatabaseConnection.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cntDatabaseConnection.DockPadding.All = 1
        Me.cntDatabaseConnection.Location = New System.Drawing.Point(6, 0)
        Me.cntDatabaseConnection.Name = "cntDatabaseConnection"
        Me.cntDatabaseConnection.Size = New System.Drawing.Size(332, 168)
        Me.cntDatabaseConnection.TabIndex = 0
        '
        'pnlSource
        '
        Me.pnlSource.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSource.Controls.Add(Me.lsvElencoDatabase)
        Me.pnlSource.Controls.Add(Me.cntDatabaseConnection)
        Me.pnlSource.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSource.Location = New System.Drawing.Point(0, 0)
        Me.pnlSource.Name = "pnlSource"
        Me.pnlSource.Size = New System.Drawing.Size(344, 388)
        Me.pnlSource.TabIndex = 0
        '
        'DatabaseListControl
        '
        Me.Controls.Add(Me.pnlSource)
        Me.Name = "DatabaseListControl"
        Me.Size = New System.Drawing.Size(344, 388)
        Me.pnlSource.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
