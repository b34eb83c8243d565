''' <summary>
''' DataGrid column of dates (FdDataGridTableStyleExt's column types): shown and edited as the short
''' date of the current culture; the text typed goes through the date shortcuts of FdDateBoxExt
''' (Common.Extension.FdParseDate) before it is stored.
''' </summary>
Public Class FdDataGridDateBoxColumnExt
    Inherits DataGridTextBoxColumn

    Public Sub New()
        MyBase.New()
        Me.Format = "d"
    End Sub

    Protected Overrides Function Commit(ByVal dataSource As CurrencyManager, ByVal rowNum As Integer) As Boolean
        Dim parsed As String = Common.Extension.FdParseDate(Me.TextBox.Text, False)
        If Me.TextBox.Text <> "" AndAlso parsed <> "" Then Me.TextBox.Text = parsed
        Return MyBase.Commit(dataSource, rowNum)
    End Function

End Class
