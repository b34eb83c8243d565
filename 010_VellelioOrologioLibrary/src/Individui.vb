''' <summary>
''' Opens the individuals search form as a maximized modal dialog over a parent form. It passes the
''' form an optional SQL filter, an optional configuration context and a database, given either as a
''' connection object or as a clock database wrapper. Each overload sets up, shows and then disposes
''' its own form.
''' </summary>
Public Class Individui

#Region "Interface"
    Public Shared Sub Lancio(ByVal database As Data.FdDatabase, ByVal parentForm As System.Windows.Forms.Form, Optional ByVal sqlFilter As String = "", Optional ByVal context As String = "")
        Dim frm As IndividuiSearchForm

        frm = New IndividuiSearchForm
        frm.WindowState = FormWindowState.Maximized

        If context <> "" Then
            frm.AdContext = context
        End If
        frm.AdSqlFilter = sqlFilter
        frm.AdDatabase = database

        frm.CausesValidation = False
        frm.ShowDialog(parentForm)
        ' ShowDialog does not dispose a form when it closes, so the form is released explicitly
        ' once the dialog returns.
        If Not frm.IsDisposed Then
            frm.Dispose()
            frm = Nothing
        End If
    End Sub

    Public Shared Sub Lancio(ByVal DB As OrologioFULL.DB.AdDBOrologioFULL, ByVal parentForm As System.Windows.Forms.Form, Optional ByVal sqlFilter As String = "", Optional ByVal context As String = "")
        Dim frm As IndividuiSearchForm

        frm = New IndividuiSearchForm
        frm.WindowState = FormWindowState.Maximized

        If context <> "" Then
            frm.AdContext = context
        End If
        frm.AdSqlFilter = sqlFilter
        frm.AdDBOrologio = DB

        frm.CausesValidation = False
        frm.ShowDialog(parentForm)
        If Not frm.IsDisposed Then
            frm.Dispose()
            frm = Nothing
        End If
    End Sub

    Public Shared Sub Lancio(ByVal parentForm As System.Windows.Forms.Form, Optional ByVal sqlFilter As String = "", Optional ByVal context As String = "")
        ' A typed Nothing variable is needed, because a bare Nothing literal would match both
        ' two-argument overloads and the call would be ambiguous.
        Dim database As Data.FdDatabase = Nothing
        Lancio(database, parentForm, sqlFilter, context)
    End Sub
#End Region
End Class
