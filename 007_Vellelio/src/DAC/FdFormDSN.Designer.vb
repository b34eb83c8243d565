Namespace DAC

    Partial Friend Class FdFormDSN
        Inherits System.Windows.Forms.Form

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

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        Friend WithEvents lblFileDSN As System.Windows.Forms.Label
        Friend WithEvents btnBrowseFileDSN As System.Windows.Forms.Button
        Friend WithEvents btnAdminODBC As System.Windows.Forms.Button
        Friend WithEvents btnOK As System.Windows.Forms.Button
        Friend WithEvents btnCancel As System.Windows.Forms.Button
        Friend WithEvents ofdFileDSN As System.Windows.Forms.OpenFileDialog
        Friend WithEvents txtFileDSN As System.Windows.Forms.TextBox
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FdFormDSN))
            Me.txtFileDSN = New System.Windows.Forms.TextBox
            Me.btnAdminODBC = New System.Windows.Forms.Button
            Me.lblFileDSN = New System.Windows.Forms.Label
            Me.btnBrowseFileDSN = New System.Windows.Forms.Button
            Me.btnOK = New System.Windows.Forms.Button
            Me.btnCancel = New System.Windows.Forms.Button
            Me.ofdFileDSN = New System.Windows.Forms.OpenFileDialog
            Me.SuspendLayout()
            '
            'txtFileDSN
            '
            Me.txtFileDSN.Location = New System.Drawing.Point(128, 16)
            Me.txtFileDSN.Name = "txtFileDSN"
            Me.txtFileDSN.ReadOnly = True
            Me.txtFileDSN.Size = New System.Drawing.Size(400, 20)
            Me.txtFileDSN.TabIndex = 2
            Me.txtFileDSN.Text = ""
            '
            'btnAdminODBC
            '
            Me.btnAdminODBC.Location = New System.Drawing.Point(248, 60)
            Me.btnAdminODBC.Name = "btnAdminODBC"
            Me.btnAdminODBC.Size = New System.Drawing.Size(200, 23)
            Me.btnAdminODBC.TabIndex = 5
            Me.btnAdminODBC.Text = "Amministrazione origine dati ODBC"
            '
            'lblFileDSN
            '
            Me.lblFileDSN.Location = New System.Drawing.Point(16, 16)
            Me.lblFileDSN.Name = "lblFileDSN"
            Me.lblFileDSN.TabIndex = 1
            Me.lblFileDSN.Text = "File DSN:"
            '
            'btnBrowseFileDSN
            '
            Me.btnBrowseFileDSN.Location = New System.Drawing.Point(540, 15)
            Me.btnBrowseFileDSN.Name = "btnBrowseFileDSN"
            Me.btnBrowseFileDSN.TabIndex = 0
            Me.btnBrowseFileDSN.Text = "Sfoglia ..."
            '
            'btnOK
            '
            Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.btnOK.Enabled = False
            Me.btnOK.Location = New System.Drawing.Point(456, 60)
            Me.btnOK.Name = "btnOK"
            Me.btnOK.TabIndex = 3
            Me.btnOK.Text = "OK"
            '
            'btnCancel
            '
            Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.btnCancel.Location = New System.Drawing.Point(541, 60)
            Me.btnCancel.Name = "btnCancel"
            Me.btnCancel.TabIndex = 4
            Me.btnCancel.Text = "Annulla"
            '
            'ofdFileDSN
            '
            Me.ofdFileDSN.DefaultExt = "dsn"
            Me.ofdFileDSN.Filter = "dsn files|*.dsn"
            Me.ofdFileDSN.Title = "Apri File DSN"
            '
            'FdFormDSN
            '
            Me.AcceptButton = Me.btnOK
            Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
            Me.CancelButton = Me.btnCancel
            Me.ClientSize = New System.Drawing.Size(632, 99)
            Me.Controls.Add(Me.btnCancel)
            Me.Controls.Add(Me.btnOK)
            Me.Controls.Add(Me.btnBrowseFileDSN)
            Me.Controls.Add(Me.lblFileDSN)
            Me.Controls.Add(Me.btnAdminODBC)
            Me.Controls.Add(Me.txtFileDSN)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "FdFormDSN"
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "DSN"
            Me.ResumeLayout(False)

        End Sub

    End Class

End Namespace
