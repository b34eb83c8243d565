Namespace Global

    ''' <summary>
    ''' Picks which history table of a search (FdSearchControl's history menu) to show:
    ''' FdReturnValue is the chosen table name, "" when cancelled.
    ''' </summary>
    Public Class FdHistorySelectTableForm
        Inherits Form

        ''' <summary>
        ''' The names shown in the list, in this order. Nothing leaves the list empty. OnLoad reads
        ''' the array once, so it must be set before the dialog is shown.
        ''' </summary>
        Public FdHistoryTablesNames As String()
        Public FdDatabase As Vellelio.Data.FdDatabase
        Public FdOwnerDataSet As DataSet
        ''' <summary>
        ''' Only the OK handler changes this value. Cancelling, or pressing OK with no selection,
        ''' leaves it as it was.
        ''' </summary>
        Public FdReturnValue As String = ""

        Private WithEvents lstTabelle As ListBox
        Private WithEvents btnOK As Vellelio.UI.FdButtonExt
        Private WithEvents btnCancel As Vellelio.UI.FdButtonExt

        Public Sub New()
            MyBase.New()
            lstTabelle = New ListBox With {.Location = New Point(12, 12), .Size = New Size(300, 160)}
            btnOK = New Vellelio.UI.FdButtonExt With {.Text = "OK", .Location = New Point(156, 180), .Size = New Size(75, 23)}
            ' Annulla has no handler. Its DialogResult alone closes the dialog, so FdReturnValue
            ' is not touched.
            btnCancel = New Vellelio.UI.FdButtonExt With {.Text = "Annulla", .DialogResult = DialogResult.Cancel, .Location = New Point(237, 180), .Size = New Size(75, 23)}
            Me.Controls.AddRange(New Control() {lstTabelle, btnOK, btnCancel})
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.ShowInTaskbar = False
            Me.StartPosition = FormStartPosition.CenterParent
            Me.ClientSize = New Size(324, 214)
            Me.Text = "Storico: scelta della tabella"
            ' Enter runs the same handler as the OK button, which closes the dialog only when a
            ' name is selected.
            Me.AcceptButton = btnOK
            Me.CancelButton = btnCancel
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
            MyBase.OnLoad(e)
            If FdHistoryTablesNames IsNot Nothing Then lstTabelle.Items.AddRange(FdHistoryTablesNames)
            ' The first name is preselected, so Enter accepts it straight away. An empty list
            ' leaves SelectedIndex at -1.
            If lstTabelle.Items.Count > 0 Then lstTabelle.SelectedIndex = 0
        End Sub

        ''' <summary>
        ''' A double-click on the list works like OK. btnOK sets no DialogResult of its own, so the
        ''' form closes only when this handler sets OK.
        ''' </summary>
        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click, lstTabelle.DoubleClick
            ' With no selection nothing happens and the dialog stays open.
            If lstTabelle.SelectedItem Is Nothing Then Exit Sub
            FdReturnValue = lstTabelle.SelectedItem.ToString
            Me.DialogResult = DialogResult.OK
        End Sub

    End Class

End Namespace
