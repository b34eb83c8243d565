''' <summary>
''' Shows a maximized LettoriSearchForm as a modal dialog over the parent form, then disposes it
''' when the dialog returns. The three overloads differ only in the data source they hand to the
''' form: a Vellelio FdDatabase, an AdDBOrologioFULL, or nothing at all. The SQL filter is always
''' assigned, but the context only when it is non-empty, so an empty context leaves the form's own
''' default in place.
''' </summary>
Public Class Lettori

    Public Shared Sub Lancio(ByVal database As Vellelio.Data.FdDatabase, _
                             ByVal parentForm As Form, _
                    Optional ByVal sqlFilter As String = "", _
                    Optional ByVal context As String = "")

        'Crea il form e lo visualizza
        Dim searchForm As New LettoriSearchForm
        searchForm.WindowState = FormWindowState.Maximized
        If context <> "" Then searchForm.AdContext = context
        searchForm.AdSqlFilter = sqlFilter
        searchForm.AdDatabase = database
        searchForm.CausesValidation = False
        Call searchForm.ShowDialog(parentForm)

        ' ShowDialog does not dispose the form when it closes, so it is disposed here; the
        ' IsDisposed check skips a form already disposed while the dialog was open.
        If Not searchForm.IsDisposed Then
            searchForm.Dispose()
            searchForm = Nothing
        End If

    End Sub
    Public Shared Sub Lancio(ByVal DB As OrologioFULL.DB.AdDBOrologioFULL, _
                             ByVal parentForm As Form, _
                    Optional ByVal sqlFilter As String = "", _
                    Optional ByVal context As String = "")

        Dim searchForm As New LettoriSearchForm
        searchForm.WindowState = FormWindowState.Maximized
        If context <> "" Then searchForm.AdContext = context
        searchForm.AdSqlFilter = sqlFilter
        searchForm.AdDBOrologio = DB
        searchForm.CausesValidation = False
        Call searchForm.ShowDialog(parentForm)

        If Not searchForm.IsDisposed Then
            searchForm.Dispose()
            searchForm = Nothing
        End If

    End Sub

    Public Shared Sub Lancio(ByVal parentForm As Form, _
                    Optional ByVal sqlFilter As String = "", _
                    Optional ByVal context As String = "")

        Dim database As Vellelio.Data.FdDatabase = Nothing
        ' The typed Nothing variable makes overload resolution choose the FdDatabase overload
        ' rather than the AdDBOrologioFULL one.
        Lancio(database, parentForm, sqlFilter, context)

    End Sub

End Class
