''' <summary>
''' Asks for the article to add to the favourite articles of SearchProduttoreArticolo_ArticoliPreferitiForm
''' (its new-record button): the article entry control on the parent's database, OK only with a
''' validated article. The parent reads cntSearchProduttoreArticolo.AdTextBoxArticle.
''' </summary>
Public Class ArticoliPreferiti_AggiungiNuovoArticoloForm
    Inherits Vellelio.UI.FdExtensionBaseForm

    ''' <summary>
    ''' Must be set before ShowDialog. Load takes the entry control's database and data set from its
    ''' Database. When it is Nothing, the control gets neither.
    ''' </summary>
    Public frmParent As SearchProduttoreArticolo_ArticoliPreferitiForm

    Friend WithEvents cntSearchProduttoreArticolo As SearchProduttoreArticoloControl
    Friend WithEvents btnOK As Vellelio.UI.FdButtonExt
    Friend WithEvents btnCancel As Vellelio.UI.FdButtonExt

    Public Sub New()
        MyBase.New()
        Me.cntSearchProduttoreArticolo = New SearchProduttoreArticoloControl
        Me.btnOK = New Vellelio.UI.FdButtonExt
        Me.btnCancel = New Vellelio.UI.FdButtonExt
        Me.SuspendLayout()
        Me.cntSearchProduttoreArticolo.Location = New System.Drawing.Point(8, 12)
        Me.cntSearchProduttoreArticolo.Width = 560
        Me.cntSearchProduttoreArticolo.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Me.cntSearchProduttoreArticolo.Name = "cntSearchProduttoreArticolo"
        Me.cntSearchProduttoreArticolo.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.Location = New System.Drawing.Point(412, 70)
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Me.btnOK.Name = "btnOK"
        Me.btnOK.TabIndex = 1
        Me.btnCancel.Text = "Annulla"
        Me.btnCancel.Location = New System.Drawing.Point(493, 70)
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.TabIndex = 2
        ' The entry control cancels Validating on a refused article. Without this, Annulla could
        ' not leave the field, and the form could not close.
        Me.btnCancel.CausesValidation = False
        ' With CancelButton below, Escape or Annulla closes the dialog with Cancel and needs no
        ' Click handler.
        Me.btnCancel.DialogResult = DialogResult.Cancel
        Me.Controls.Add(Me.cntSearchProduttoreArticolo)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(576, 130)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Name = "ArticoliPreferiti_AggiungiNuovoArticoloForm"
        Me.Text = "Aggiungi articolo preferito"
        Me.ResumeLayout(False)
    End Sub

    Private Sub ArticoliPreferiti_AggiungiNuovoArticoloForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' In the designer, or with no parent, the control is left without a database, so no lookup
        ' runs.
        If Me.DesignMode OrElse frmParent Is Nothing Then Exit Sub
        Me.cntSearchProduttoreArticolo.AdDatabase = frmParent.Database.Database
        Me.cntSearchProduttoreArticolo.AdDataset = frmParent.Database.DataSet
        ' The control's first-entry timer puts the cursor on the article field instead of the
        ' producer.
        Me.cntSearchProduttoreArticolo.AdSetFocusOnArticle = True
        Me.cntSearchProduttoreArticolo.Visible = True
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        ' AdArticleRow is the copy kept by the last accepted article validation. An emptied field
        ' clears it, so OK is refused until an article is found or chosen.
        If Me.cntSearchProduttoreArticolo.AdArticleRow Is Nothing Then
            MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Inserire produttore e articolo validi"), False)
            Exit Sub
        End If
        ' Setting OK before Close is what the parent tests. It then reads the article from
        ' cntSearchProduttoreArticolo.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
