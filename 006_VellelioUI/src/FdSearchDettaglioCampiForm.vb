''' <summary>
''' "Show fields" of FdSearchControl: the columns of one row of the list, one
''' FdSearchDettaglioCampiControl (name, value) each, with buttons to move to the previous and next
''' row. tutti shows every column of the result, otherwise only the visible ones; posizione is the
''' row shown, and after OK the row to select.
''' </summary>
Public Class FdSearchDettaglioCampiForm
    Inherits Form

    ''' <summary>
    ''' Must be set before the form is shown: Mostra takes the rows, the row count and the column
    ''' configuration from it, and leaves the panel empty while it is Nothing.
    ''' </summary>
    Public SearchControl As FdSearchControl
    ''' <summary>
    ''' Read by Mostra on load and after each arrow click; a value below 0 or at or above
    ''' FdRowsCount gives an empty panel and leaves the buttons and title as they were.
    ''' </summary>
    Public posizione As Integer
    Public tutti As Boolean

    Private pnlCampi As Panel
    Private WithEvents btnPrecedente As FdButtonExt
    Private WithEvents btnSuccessivo As FdButtonExt
    Private WithEvents btnOK As FdButtonExt

    Public Sub New()
        MyBase.New()
        pnlCampi = New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True}
        Dim pnlButtons As New Panel With {.Dock = DockStyle.Bottom, .Height = 34}
        btnPrecedente = New FdButtonExt With {.Text = "<", .Location = New Point(8, 5), .Size = New Size(40, 23)}
        btnSuccessivo = New FdButtonExt With {.Text = ">", .Location = New Point(52, 5), .Size = New Size(40, 23)}
        btnOK = New FdButtonExt With {.Text = "OK", .DialogResult = DialogResult.OK, .Anchor = AnchorStyles.Top Or AnchorStyles.Right, .Size = New Size(75, 23)}
        pnlButtons.Controls.AddRange(New Control() {btnPrecedente, btnSuccessivo, btnOK})
        Me.Controls.Add(pnlCampi)
        Me.Controls.Add(pnlButtons)
        Me.ClientSize = New Size(520, 420)
        ' Set after ClientSize so the bottom-docked panel already has its final width: with 520
        ' the button sits at x 437, and the right anchor keeps it there when the form is resized.
        btnOK.Location = New Point(pnlButtons.Width - 83, 5)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ShowInTaskbar = False
        Me.Text = "Dettaglio campi"
        Me.AcceptButton = btnOK
        ' Enter and Esc both close with OK, so the caller gets back the row last shown either way.
        Me.CancelButton = btnOK
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Mostra()
    End Sub

    Private Sub Mostra()
        pnlCampi.Controls.Clear()
        If SearchControl Is Nothing OrElse posizione < 0 OrElse posizione >= SearchControl.FdRowsCount Then Exit Sub
        Dim row As DataRow = SearchControl.FdRowAt(posizione)
        Dim y As Integer = 0
        ' A column with a configuration is skipped unless tutti is set or it is Checked, and its
        ' non-empty Text replaces the column name. A column without one is shown only when tutti
        ' is set.
        For Each col As DataColumn In row.Table.Columns
            Dim testo As String = col.ColumnName
            Dim config As FdSearchConfiguration.ColumnConfig = SearchControl.FdConfiguration.ColumnConfigs.FindByColumnName(col.ColumnName)
            If config IsNot Nothing Then
                If Not tutti AndAlso Not config.Checked Then Continue For
                If config.Text <> "" Then testo = config.Text
            ElseIf Not tutti Then
                Continue For
            End If
            Dim campo As New FdSearchDettaglioCampiControl
            campo.lblCampo.Text = testo
            campo.txtValore.Text = row(col).ToString
            ' Each field goes under the previous one, because y grows by the height of each
            ' control added.
            campo.Top = y
            campo.Width = pnlCampi.ClientSize.Width
            campo.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            pnlCampi.Controls.Add(campo)
            y += campo.Height
        Next
        ' The arrows are enabled only where there is a row to move to: with 5 rows and posizione
        ' 4, ">" is disabled and the title ends in "5/5".
        btnPrecedente.Enabled = posizione > 0
        btnSuccessivo.Enabled = posizione < SearchControl.FdRowsCount - 1
        Me.Text = Shortcut.Traduci("Dettaglio campi") & " - " & (posizione + 1).ToString & "/" & SearchControl.FdRowsCount.ToString
    End Sub

    Private Sub btnPrecedente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrecedente.Click
        ' Nothing checks the bounds here; the arrows stay in range only because Mostra disables
        ' them at the first and last row.
        posizione -= 1
        Mostra()
    End Sub

    Private Sub btnSuccessivo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSuccessivo.Click
        posizione += 1
        Mostra()
    End Sub

End Class
