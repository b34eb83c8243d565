Imports System.Windows.Forms
Imports Vellelio.Configuration.Common
Imports Vellelio.Data
Imports VellelioCommerce.DB
Imports Vellelio.Utilities
Imports Vellelio.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArticoloImmaginiControl
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pcbImmagine As System.Windows.Forms.PictureBox
    Friend WithEvents btnImmagine As FdButtonExt
    Friend WithEvents cntForwardAndBackControl As ForwardAndBackControl

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pcbImmagine = New System.Windows.Forms.PictureBox
        Me.btnImmagine = New Vellelio.UI.FdButtonExt
        Me.cntForwardAndBackControl = New Vellelio.Commerce.UI.ForwardAndBackControl
        Me.SuspendLayout()
        '
        'pcbImmagine
        '
        Me.pcbImmagine.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pcbImmagine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbImmagine.Location = New System.Drawing.Point(4, 32)
        Me.pcbImmagine.Name = "pcbImmagine"
        Me.pcbImmagine.Size = New System.Drawing.Size(916, 596)
        Me.pcbImmagine.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcbImmagine.TabIndex = 0
        Me.pcbImmagine.TabStop = False
        '
        'btnImmagine
        '
        Me.btnImmagine.FdTranslate = True
        Me.btnImmagine.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnImmagine.Location = New System.Drawing.Point(8, 4)
        Me.btnImmagine.Name = "btnImmagine"
        Me.btnImmagine.Size = New System.Drawing.Size(432, 23)
        Me.btnImmagine.TabIndex = 1
        Me.btnImmagine.Text = "Visualizza immagine a pieno schermo con strumento predefinito di Windows"
        '
        'cntForwardAndBackControl
        '
        Me.cntForwardAndBackControl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cntForwardAndBackControl.FdNumeroDiRecord = -1
        Me.cntForwardAndBackControl.FdRecord = -1
        Me.cntForwardAndBackControl.Location = New System.Drawing.Point(700, 4)
        Me.cntForwardAndBackControl.Name = "cntForwardAndBackControl"
        Me.cntForwardAndBackControl.Size = New System.Drawing.Size(220, 28)
        Me.cntForwardAndBackControl.TabIndex = 2
        '
        'ArticoloImmaginiControl
        '
        Me.Controls.Add(Me.btnImmagine)
        Me.Controls.Add(Me.pcbImmagine)
        Me.Controls.Add(Me.cntForwardAndBackControl)
        Me.Name = "ArticoloImmaginiControl"
        Me.Size = New System.Drawing.Size(922, 632)
        Me.ResumeLayout(False)

    End Sub

End Class
