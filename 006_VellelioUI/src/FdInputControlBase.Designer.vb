Partial Class FdInputControlBase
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdInputControlBase))
        Me.lblDescription = New Vellelio.UI.FdLabelExt
        Me.btnSearch = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(0, 0)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(176, 24)
        Me.lblDescription.TabIndex = 0
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSearch
        '
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnSearch.Location = New System.Drawing.Point(176, 1)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(24, 23)
        Me.btnSearch.TabIndex = 1
        '
        'FdInputControlBase
        '
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.lblDescription)
        Me.Name = "FdInputControlBase"
        Me.Size = New System.Drawing.Size(412, 24)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblDescription As Vellelio.UI.FdLabelExt
    Friend WithEvents btnSearch As System.Windows.Forms.Button

End Class
