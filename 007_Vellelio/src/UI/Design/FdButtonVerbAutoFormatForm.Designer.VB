Namespace UI.Design

Partial Public Class FdButtonVerbAutoFormatForm
    Inherits Form

#Region " Distruzione "

    'Overrides a Dispose per pulire la lista dei componenti.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region " Windows Form Designer generated code "

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblPreview As System.Windows.Forms.Label
    Friend WithEvents btnPreview As FdButton
    Friend WithEvents lblStyles As System.Windows.Forms.Label
    Friend WithEvents lstStyle As System.Windows.Forms.ListBox
    Friend WithEvents lblImages As System.Windows.Forms.Label
    Friend WithEvents cmbImage As System.Windows.Forms.ComboBox
    Friend WithEvents lblTexts As System.Windows.Forms.Label
    Friend WithEvents cmbText As System.Windows.Forms.ComboBox
    Friend WithEvents dstMain As System.Data.DataSet
    Friend WithEvents dtbTexts As System.Data.DataTable
    Friend WithEvents dclDisplay As System.Data.DataColumn
    Friend WithEvents dclValue As System.Data.DataColumn
    Friend WithEvents chkCausesValidation As System.Windows.Forms.CheckBox
    Friend WithEvents chkTabStop As System.Windows.Forms.CheckBox

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblStyles = New System.Windows.Forms.Label
        Me.lstStyle = New System.Windows.Forms.ListBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblPreview = New System.Windows.Forms.Label
        Me.btnPreview = New FdButton
        Me.lblImages = New System.Windows.Forms.Label
        Me.cmbImage = New System.Windows.Forms.ComboBox
        Me.lblTexts = New System.Windows.Forms.Label
        Me.cmbText = New System.Windows.Forms.ComboBox
        Me.dstMain = New System.Data.DataSet
        Me.dtbTexts = New System.Data.DataTable
        Me.dclValue = New System.Data.DataColumn
        Me.dclDisplay = New System.Data.DataColumn
        Me.chkCausesValidation = New System.Windows.Forms.CheckBox
        Me.chkTabStop = New System.Windows.Forms.CheckBox
        CType(Me.dstMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtbTexts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblStyles
        '
        Me.lblStyles.Location = New System.Drawing.Point(8, 56)
        Me.lblStyles.Name = "lblStyles"
        Me.lblStyles.TabIndex = 0
        Me.lblStyles.Text = "Styles:"
        Me.lblStyles.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lstStyle
        '
        Me.lstStyle.Items.AddRange(New Object() {"Default", "Image", "ImageText", "Search", "Archive"})
        Me.lstStyle.Location = New System.Drawing.Point(8, 84)
        Me.lstStyle.Name = "lstStyle"
        Me.lstStyle.Size = New System.Drawing.Size(100, 134)
        Me.lstStyle.TabIndex = 1
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(132, 236)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(212, 236)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        '
        'lblPreview
        '
        Me.lblPreview.Location = New System.Drawing.Point(8, 16)
        Me.lblPreview.Name = "lblPreview"
        Me.lblPreview.TabIndex = 10
        Me.lblPreview.Text = "Preview:"
        '
        'btnPreview
        '
        Me.btnPreview.Location = New System.Drawing.Point(116, 16)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.TabIndex = 11
        Me.btnPreview.Text = "Text"
        '
        'lblImages
        '
        Me.lblImages.Location = New System.Drawing.Point(116, 112)
        Me.lblImages.Name = "lblImages"
        Me.lblImages.Size = New System.Drawing.Size(120, 23)
        Me.lblImages.TabIndex = 4
        Me.lblImages.Text = "Image:"
        Me.lblImages.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbImage
        '
        Me.cmbImage.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbImage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbImage.Location = New System.Drawing.Point(116, 140)
        Me.cmbImage.Name = "cmbImage"
        Me.cmbImage.Size = New System.Drawing.Size(120, 21)
        Me.cmbImage.TabIndex = 5
        '
        'lblTexts
        '
        Me.lblTexts.Location = New System.Drawing.Point(116, 56)
        Me.lblTexts.Name = "lblTexts"
        Me.lblTexts.Size = New System.Drawing.Size(120, 23)
        Me.lblTexts.TabIndex = 2
        Me.lblTexts.Text = "Text:"
        Me.lblTexts.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbText
        '
        Me.cmbText.DataSource = Me.dstMain
        Me.cmbText.DisplayMember = "Texts.Display"
        Me.cmbText.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbText.Location = New System.Drawing.Point(116, 84)
        Me.cmbText.Name = "cmbText"
        Me.cmbText.Size = New System.Drawing.Size(120, 21)
        Me.cmbText.TabIndex = 3
        Me.cmbText.ValueMember = "Texts.Value"
        '
        'dstMain
        '
        Me.dstMain.DataSetName = "NewDataSet"
        Me.dstMain.Locale = New System.Globalization.CultureInfo("it-IT")
        Me.dstMain.Tables.AddRange(New System.Data.DataTable() {Me.dtbTexts})
        '
        'dtbTexts
        '
        Me.dtbTexts.Columns.AddRange(New System.Data.DataColumn() {Me.dclValue, Me.dclDisplay})
        Me.dtbTexts.Constraints.AddRange(New System.Data.Constraint() {New System.Data.UniqueConstraint("Constraint1", New String() {"Value"}, True)})
        Me.dtbTexts.PrimaryKey = New System.Data.DataColumn() {Me.dclValue}
        Me.dtbTexts.TableName = "Texts"
        '
        'dclValue
        '
        Me.dclValue.AllowDBNull = False
        Me.dclValue.ColumnName = "Value"
        '
        'dclDisplay
        '
        Me.dclDisplay.ColumnName = "Display"
        '
        'chkCausesValidation
        '
        Me.chkCausesValidation.Location = New System.Drawing.Point(116, 168)
        Me.chkCausesValidation.Name = "chkCausesValidation"
        Me.chkCausesValidation.Size = New System.Drawing.Size(120, 24)
        Me.chkCausesValidation.TabIndex = 6
        Me.chkCausesValidation.Text = "CausesValidation"
        '
        'chkTabStop
        '
        Me.chkTabStop.Location = New System.Drawing.Point(116, 196)
        Me.chkTabStop.Name = "chkTabStop"
        Me.chkTabStop.Size = New System.Drawing.Size(120, 24)
        Me.chkTabStop.TabIndex = 7
        Me.chkTabStop.Text = "TabStop"
        '
        'FdButtonVerbAutoFormatForm
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(294, 268)
        Me.Controls.Add(Me.chkTabStop)
        Me.Controls.Add(Me.chkCausesValidation)
        Me.Controls.Add(Me.cmbText)
        Me.Controls.Add(Me.lblTexts)
        Me.Controls.Add(Me.cmbImage)
        Me.Controls.Add(Me.lblImages)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.lblPreview)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lstStyle)
        Me.Controls.Add(Me.lblStyles)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FdButtonVerbAutoFormatForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Auto Format"
        CType(Me.dstMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtbTexts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class

End Namespace
