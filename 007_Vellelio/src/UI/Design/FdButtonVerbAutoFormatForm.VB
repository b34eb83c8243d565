Imports Vellelio.Constants
Imports System.ComponentModel
Imports System.ComponentModel.Design

Namespace UI.Design

Partial Public Class FdButtonVerbAutoFormatForm
    Inherits Form

#Region " Costruttore "

    Public Sub New()

        MyBase.New()

        'Chiamata a procedura richiesta da Progettazione Windows Form
        InitializeComponent()

    End Sub

#End Region

#Region " Dichiarazioni "

    Private _FdButton As FdButton
    Private _FdButtonDefault As New Button

    Private Enum FdStyles
        [Default] = 0
        Image = 1
        ImageText = 2
        Search = 3
        Archive = 4
    End Enum

#End Region

#Region " Proprietà "

    Public WriteOnly Property FdButton() As FdButton
        Set(ByVal Value As FdButton)
            _FdButton = Value
        End Set
    End Property

#End Region

#Region " Eventi "

    Private Sub FdDialogDesignerButtonAutoFormatVerb_HandleCreated( _
        ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.HandleCreated

        Dim i As Integer
        Dim intTexts As Integer
        Dim drwTexts As DataRow

        '*** carico i testi dalle "Enums"

        intTexts = System.Enum.GetNames(GetType(FdButton.FdTexts)).Length
        For i = 0 To intTexts - 1
            drwTexts = dtbTexts.NewRow
            drwTexts("Display") = System.Enum.GetName(GetType(FdButton.FdTexts), i)
            drwTexts("Value") = Vellelio.UI.FdButton.FdGetText(CType(i, FdButton.FdTexts))
            dtbTexts.Rows.Add(drwTexts)
        Next i

    End Sub

    Private Sub FdDialogDesignerButtonAutoFormatVerb_Load( _
        ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim drwTexts As DataRow
        Dim i As Integer

        '*** dispongo i valori iniziali nei controlli

        btnPreview.Text = _FdButton.Text
        btnPreview.ImageList = _FdButton.ImageList
        btnPreview.ImageIndex = _FdButton.ImageIndex
        btnPreview.Width = _FdButton.Width
        btnPreview.TextAlign = _FdButton.TextAlign
        btnPreview.ImageAlign = _FdButton.ImageAlign
        btnPreview.CausesValidation = _FdButton.CausesValidation
        btnPreview.TabStop = _FdButton.TabStop

        drwTexts = dtbTexts.Rows.Find(New Object() {btnPreview.Text})
        If drwTexts Is Nothing Then
            cmbText.SelectedIndex = -1
        Else
            cmbText.SelectedValue = btnPreview.Text
        End If

        lstStyle.SelectedIndex = -1

        cmbImage.Items.Add("(none)")
        For i = 0 To btnPreview.ImageList.Images.Count - 1
            cmbImage.Items.Add(i.ToString)
        Next i
        cmbImage.SelectedIndex = btnPreview.ImageIndex + 1

        chkCausesValidation.Checked = btnPreview.CausesValidation
        chkTabStop.Checked = btnPreview.TabStop

    End Sub

    Private Sub FdDialogDesignerButtonAutoFormatVerb_Closing( _
        ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        '*** libero gli oggetti allocati

        _FdButtonDefault.Dispose()

    End Sub

    Private Sub lstStyle_SelectedIndexChanged( _
        ByVal sender As Object, ByVal e As System.EventArgs) Handles lstStyle.SelectedIndexChanged

        Select Case lstStyle.SelectedIndex

            Case FdStyles.Default
                btnPreview.Width = _FdButtonDefault.Width
                btnPreview.ImageAlign = _FdButtonDefault.ImageAlign
                btnPreview.TextAlign = _FdButtonDefault.TextAlign
                If cmbText.SelectedIndex >= 0 Then btnPreview.Text = cmbText.SelectedValue.ToString
                btnPreview.CausesValidation = True
                chkCausesValidation.Checked = btnPreview.CausesValidation
                btnPreview.TabStop = True
                chkTabStop.Checked = btnPreview.TabStop

            Case FdStyles.Image
                btnPreview.Height = _FdButtonDefault.Height
                btnPreview.Width = btnPreview.Height
                btnPreview.ImageAlign = ContentAlignment.MiddleCenter
                btnPreview.TextAlign = _FdButtonDefault.TextAlign
                btnPreview.ResetText()
                btnPreview.CausesValidation = True
                chkCausesValidation.Checked = btnPreview.CausesValidation
                btnPreview.TabStop = True
                chkTabStop.Checked = btnPreview.TabStop

            Case FdStyles.ImageText
                btnPreview.Width = _FdButtonDefault.Width
                btnPreview.ImageAlign = ContentAlignment.MiddleLeft
                btnPreview.TextAlign = ContentAlignment.MiddleRight
                If cmbText.SelectedIndex >= 0 Then btnPreview.Text = cmbText.SelectedValue.ToString
                btnPreview.CausesValidation = True
                chkCausesValidation.Checked = btnPreview.CausesValidation
                btnPreview.TabStop = True
                chkTabStop.Checked = btnPreview.TabStop

            Case FdStyles.Search, FdStyles.Archive
                btnPreview.Height = _FdButtonDefault.Height
                btnPreview.Width = btnPreview.Height
                btnPreview.ImageAlign = ContentAlignment.MiddleCenter
                btnPreview.TextAlign = _FdButtonDefault.TextAlign
                btnPreview.ResetText()
                cmbText.SelectedIndex = -1
                If lstStyle.SelectedIndex = FdStyles.Search Then
                    btnPreview.ImageIndex = btnPreview.FdSearchImageIndex
                ElseIf lstStyle.SelectedIndex = FdStyles.Archive Then
                    btnPreview.ImageIndex = btnPreview.FdArchiveImageIndex
                End If
                cmbImage.SelectedIndex = btnPreview.ImageIndex + 1
                btnPreview.CausesValidation = False
                chkCausesValidation.Checked = btnPreview.CausesValidation
                btnPreview.TabStop = False
                chkTabStop.Checked = btnPreview.TabStop

        End Select

    End Sub

    Private Sub cmbText_SelectedIndexChanged( _
        ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbText.SelectedIndexChanged

        If cmbText.SelectedIndex >= 0 AndAlso lstStyle.SelectedIndex <> FdStyles.Image Then _
            btnPreview.Text = cmbText.SelectedValue.ToString

    End Sub

    Private Sub cmbImage_DrawItem( _
        ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cmbImage.DrawItem

        Dim sbrForeColor As New SolidBrush(e.ForeColor)

        e.DrawBackground()
        If e.Index = 0 Then
            e.Graphics.DrawString(cmbImage.Items(e.Index).ToString, cmbImage.Font, sbrForeColor, e.Bounds.X, e.Bounds.Y)
        End If
        If e.Index > 0 Then
            btnPreview.ImageList.Draw(e.Graphics, e.Bounds.X, e.Bounds.Y, e.Index - 1)
        End If
        e.DrawFocusRectangle()
        sbrForeColor.Dispose()
        sbrForeColor = Nothing

    End Sub

    Private Sub cmbImage_SelectedIndexChanged( _
        ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbImage.SelectedIndexChanged

        If cmbImage.SelectedIndex = 0 Then
            btnPreview.ImageIndex = -1
        Else
            btnPreview.ImageIndex = cmbImage.SelectedIndex - 1
        End If

    End Sub

    Private Sub btnOK_Click( _
        ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click

        FdDesigner.SetPropertyValue(_FdButton, FdDesigner.Properties.Text, _
            btnPreview.Text)
        FdDesigner.SetPropertyValue(_FdButton, FdDesigner.Properties.ImageIndex, _
            btnPreview.ImageIndex)
        FdDesigner.SetPropertyValue(_FdButton, FdDesigner.Properties.Width, _
            btnPreview.Width)
        FdDesigner.SetPropertyValue(_FdButton, FdDesigner.Properties.TextAlign, _
            btnPreview.TextAlign)
        FdDesigner.SetPropertyValue(_FdButton, FdDesigner.Properties.ImageAlign, _
            btnPreview.ImageAlign)
        FdDesigner.SetPropertyValue(_FdButton, FdDesigner.Properties.CausesValidation, _
            btnPreview.CausesValidation)
        FdDesigner.SetPropertyValue(_FdButton, FdDesigner.Properties.TabStop, _
            btnPreview.TabStop)

    End Sub

    Private Sub chkCausesValidation_CheckedChanged( _
        ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCausesValidation.CheckedChanged

        btnPreview.CausesValidation = chkCausesValidation.Checked

    End Sub

    Private Sub chkTabStop_CheckedChanged( _
        ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTabStop.CheckedChanged

        btnPreview.TabStop = chkTabStop.Checked

    End Sub

#End Region

End Class

End Namespace
