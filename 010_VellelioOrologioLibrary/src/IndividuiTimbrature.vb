' Opens IndividuiTimbratureSearchForm maximized as a modal dialog over a parent form. It is set up
' with a filter, an optional context, and either a database or a ready wrapper, and it is disposed
' once it closes. A helper moves focus forward past controls that are not tab stops.
Imports OrologioFULL.DB
Imports Vellelio.Data

Public Class IndividuiTimbrature
    Public Shared Sub Lancio(database As FdDatabase, parentForm As Form, Optional sqlFilter As String = "", Optional context As String = "")
        Dim frm As IndividuiTimbratureSearchForm = New IndividuiTimbratureSearchForm
        frm.WindowState = FormWindowState.Maximized
        ' An empty context leaves the form's own default in place.
        If context <> "" Then
            frm.AdContext = context
        End If
        frm.AdSqlFilter = sqlFilter
        frm.AdDatabase = database
        frm.CausesValidation = False
        frm.ShowDialog(parentForm)
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        If Not frm.IsDisposed Then frm.Dispose() : frm = Nothing
    End Sub

    Public Shared Sub Lancio(DB As AdDBOrologioFULL, parentForm As Form, Optional sqlFilter As String = "", Optional context As String = "")
        Dim frm As IndividuiTimbratureSearchForm = New IndividuiTimbratureSearchForm
        frm.WindowState = FormWindowState.Maximized
        If context <> "" Then
            frm.AdContext = context
        End If
        frm.AdSqlFilter = sqlFilter
        frm.AdDBOrologio = DB
        frm.CausesValidation = False
        frm.ShowDialog(parentForm)
        If Not frm.IsDisposed Then frm.Dispose() : frm = Nothing
    End Sub
    Public Shared Sub Lancio(parentForm As Form, Optional sqlFilter As String = "", Optional context As String = "")
        ' A typed null variable selects the FdDatabase overload; a bare Nothing would fit both
        ' overloads.
        Dim db As FdDatabase = Nothing
        Lancio(db, parentForm, sqlFilter, context)
    End Sub
    Public Enum EntrataUscitaEnum
        E
        U
    End Enum
    ''' <summary>
    ''' Walks forward in tab order by recursion, skipping controls whose TabStop is False, and stops
    ''' quietly when no control follows.
    ''' </summary>
    Public Shared Sub SetFocusOnNextControl(currentControl As Control, frm As Form)

        Dim nextControl As Control = frm.GetNextControl(currentControl, True)
        If nextControl Is Nothing Then Exit Sub
        If nextControl.TabStop Then
            nextControl.Focus()
        Else
            SetFocusOnNextControl(nextControl, frm)
        End If
    End Sub
End Class
