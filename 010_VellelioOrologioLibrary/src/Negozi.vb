''' <summary>
''' Shared helpers that open NegoziSearchForm maximized as a modal dialog over parentForm, pass the
''' filter, context and data source, and dispose the form once the dialog returns. A separate helper
''' moves the focus to the next control in tab order that can take it.
''' </summary>
Public Class Negozi

    Public Shared Sub Lancio(ByVal database As Vellelio.Data.FdDatabase, ByVal parentForm As Form, Optional ByVal sqlFilter As String = "", Optional ByVal context As String = "")
        Dim frmSearch As New NegoziSearchForm
        frmSearch.WindowState = FormWindowState.Maximized
        ' An empty context leaves the form's own default in place.
        If context <> "" Then frmSearch.AdContext = context
        frmSearch.AdSqlFilter = sqlFilter
        frmSearch.AdDatabase = database
        frmSearch.CausesValidation = False
        frmSearch.ShowDialog(parentForm)
        ' A form shown with ShowDialog is hidden, not disposed, when it closes, so it is disposed
        ' here.
        If Not frmSearch.IsDisposed Then
            frmSearch.Dispose()
            frmSearch = Nothing
        End If
    End Sub
    Public Shared Sub Lancio(ByVal DB As OrologioFULL.DB.AdDBOrologioFULL, ByVal parentForm As Form, Optional ByVal sqlFilter As String = "", Optional ByVal context As String = "")
        Dim frmSearch As New NegoziSearchForm
        frmSearch.WindowState = FormWindowState.Maximized
        If context <> "" Then frmSearch.AdContext = context
        frmSearch.AdSqlFilter = sqlFilter
        frmSearch.AdDBOrologio = DB
        frmSearch.CausesValidation = False
        frmSearch.ShowDialog(parentForm)
        If Not frmSearch.IsDisposed Then
            frmSearch.Dispose()
            frmSearch = Nothing
        End If
    End Sub
    Public Shared Sub Lancio(ByVal parentForm As Form, Optional ByVal sqlFilter As String = "", Optional ByVal context As String = "")
        ' The cast makes the call pick the FdDatabase overload, since a bare Nothing fits both
        ' overloads.
        Lancio(CType(Nothing, Vellelio.Data.FdDatabase), parentForm, sqlFilter, context)
    End Sub

    '<va alla successiva casella in tab order>
    Public Shared Sub SetFocusOnNextControl(ByVal currentControl As Control, ByVal frm As Form)
        ' Recurses past controls with TabStop off and stops silently when GetNextControl returns
        ' Nothing.
        Dim nextControl As Control = frm.GetNextControl(currentControl, True)
        If nextControl Is Nothing Then Exit Sub
        If nextControl.TabStop Then
            nextControl.Focus()
        Else
            SetFocusOnNextControl(nextControl, frm)
        End If
    End Sub
    '</va alla successiva casella in tab order>
End Class
