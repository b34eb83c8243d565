''' <summary>
''' Opens the shop-group search form as a maximized modal dialog over parentForm, handing it an SQL
''' filter, a database and, only when non-empty, a context, so an empty context keeps the form's own
''' default. One overload passes a plain FdDatabase, another an AdDBOrologioFULL, and the
''' parameterless one forwards Nothing as the FdDatabase. Each overload blocks until the dialog
''' closes, then disposes the form unless it is already disposed.
''' </summary>
Public Class GruppiDiNegozi

    Public Shared Sub Lancio(ByVal database As Vellelio.Data.FdDatabase, ByVal parentForm As Form, Optional ByVal sqlFilter As String = "", Optional ByVal context As String = "")
        Dim frm As New GruppiDiNegoziSearchForm()
        frm.WindowState = FormWindowState.Maximized
        If (context <> "") Then frm.AdContext = context
        frm.AdSqlFilter = sqlFilter
        frm.AdDatabase = database
        frm.CausesValidation = False
        frm.ShowDialog(parentForm)
        If (Not frm.IsDisposed) Then
            frm.Dispose()
            frm = Nothing
        End If
    End Sub

    Public Shared Sub Lancio(ByVal DB As OrologioFULL.DB.AdDBOrologioFULL, ByVal parentForm As Form, Optional ByVal sqlFilter As String = "", Optional ByVal context As String = "")
        Dim frm As New GruppiDiNegoziSearchForm()
        frm.WindowState = FormWindowState.Maximized
        If (context <> "") Then frm.AdContext = context
        frm.AdSqlFilter = sqlFilter
        frm.AdDBOrologio = DB
        frm.CausesValidation = False
        frm.ShowDialog(parentForm)
        If (Not frm.IsDisposed) Then
            frm.Dispose()
            frm = Nothing
        End If
    End Sub

    Public Shared Sub Lancio(ByVal parentForm As Form, Optional ByVal sqlFilter As String = "", Optional ByVal context As String = "")
        Dim database As Vellelio.Data.FdDatabase = Nothing
        Lancio(database, parentForm, sqlFilter, context)
    End Sub

End Class
