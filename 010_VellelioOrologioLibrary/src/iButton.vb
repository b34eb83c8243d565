' Opens the iButton search form as a maximized modal dialog over a parent form, passing a SQL
' filter, optional context and either an FdDatabase or an AdDBOrologioFULL connection, then
' disposes the form once the dialog returns.
Imports Vellelio.Data

Public Class iButton

#Region " Lancio "

Public Shared Sub Lancio( _
ByVal database As FdDatabase, _
ByVal parentForm As System.Windows.Forms.Form, _
Optional ByVal sqlFilter As String = "", _
Optional ByVal context As String = "" _
)

Dim myFrmDoc As New iButtonSearchForm

myFrmDoc.WindowState = FormWindowState.Maximized
' An empty context leaves the form's own AdContext value untouched.
If context <> "" Then myFrmDoc.AdContext = context
myFrmDoc.AdSqlFilter = sqlFilter
myFrmDoc.AdDatabase = database

myFrmDoc.CausesValidation = False
myFrmDoc.ShowDialog(parentForm)

' A form closed after ShowDialog is hidden rather than disposed, so it is disposed here.
If Not myFrmDoc.IsDisposed Then
myFrmDoc.Dispose()
myFrmDoc = Nothing
End If

End Sub

Public Shared Sub Lancio( _
ByVal DB As OrologioFULL.DB.AdDBOrologioFULL, _
ByVal parentForm As System.Windows.Forms.Form, _
Optional ByVal sqlFilter As String = "", _
Optional ByVal context As String = "" _
)

Dim myFrmDoc As New iButtonSearchForm

 myFrmDoc.WindowState = FormWindowState.Maximized
 If context <> "" Then myFrmDoc.AdContext = context
 myFrmDoc.AdSqlFilter = sqlFilter
 myFrmDoc.AdDBOrologio = DB

 myFrmDoc.CausesValidation = False
 myFrmDoc.ShowDialog(parentForm)

If Not myFrmDoc.IsDisposed Then
 myFrmDoc.Dispose()
 myFrmDoc = Nothing
End If

End Sub


Public Shared Sub Lancio( _
ByVal parentForm As System.Windows.Forms.Form, _
Optional ByVal sqlFilter As String = "", _
Optional ByVal context As String = "" _
)

 ' The form receives Nothing as its database.
 Dim database As FdDatabase = Nothing
 Lancio(database, parentForm, sqlFilter, context)

End Sub

#End Region

End Class
