' Opens the rich-text description search form as a maximized modal dialog, after building its SQL
' filter from an optional caller filter and a list of suggested categories. The single-category
' overloads wrap the string in a one-element array and forward to the array overloads. The
' overload without a database passes Nothing, so the form must find a connection itself when it
' loads. The two array overloads differ only in whether the form receives an FdDatabase or an
' AdDBVellelioCommerce, and both dispose the form once the dialog returns.
Imports DB = VellelioCommerce.DB

Public Class VellelioDescrizioniRichTextLancio


#Region " Lancio "


    ''' <summary>
    ''' Lancio con database
    ''' </summary>
    Public Overloads Shared Sub Lancio(ByVal database As Vellelio.Data.FdDatabase, ByVal parentForm As Form, ByVal categorieSuggerite As String, Optional ByVal nomeSuggerito As String = "", Optional ByVal sqlFilter As String = "", Optional ByVal context As String = "")
        ' A one-element array means even an empty category string still produces a one-entry IN
        ' list, so it does not switch off the category condition.
        Lancio(database, parentForm, New String() {categorieSuggerite}, nomeSuggerito, sqlFilter, context)
    End Sub

    ''' <summary>
    ''' Lancio con database
    ''' </summary>
    Public Overloads Shared Sub Lancio(ByVal DB As DB.AdDBVellelioCommerce, ByVal parentForm As Form, ByVal categorieSuggerite As String, Optional ByVal nomeSuggerito As String = "", Optional ByVal sqlFilter As String = "", Optional ByVal context As String = "")
        Lancio(DB, parentForm, New String() {categorieSuggerite}, nomeSuggerito, sqlFilter, context)
    End Sub

    ''' <summary>
    ''' Lancio senza database (viene supposto uno default connesso ad Globals.ApplicationDatabase)
    ''' </summary>
    Public Overloads Shared Sub Lancio(ByVal parentForm As Form, ByVal categorieSuggerite As String, Optional ByVal nomeSuggerito As String = "", Optional ByVal sqlFilter As String = "", Optional ByVal context As String = "")
        ' Forwards to the array overload without a database, which in turn passes a Nothing
        ' FdDatabase.
        Lancio(parentForm, New String() {categorieSuggerite}, nomeSuggerito, sqlFilter, context)
    End Sub

    ''' <summary>
    ''' Lancio con database
    ''' </summary>
    Public Overloads Shared Sub Lancio(ByVal database As Vellelio.Data.FdDatabase, ByVal parentForm As Form, ByVal categorieSuggerite() As String, Optional ByVal nomeSuggerito As String = "", Optional ByVal sqlFilter As String = "", Optional ByVal context As String = "")
        Dim frm As New VellelioDescrizioniRichTextSearchForm

        frm.WindowState = FormWindowState.Maximized
        ' The form's own default context is overridden only by a non-empty value; the context keys
        ' the saved list configuration the form reads and writes.
        If context <> "" Then
            frm.AdContext = context
        End If
        frm.AdSqlFilter = GetSQLFilter(categorieSuggerite, sqlFilter)
        ' The database may be Nothing when reached from the overload without a database; the
        ' form's Load handler then falls back to Globals.ApplicationDatabase or throws.
        frm.AdDatabase = database
        frm.CausesValidation = False
        frm.AdCategorieSuggerite = categorieSuggerite
        ' A non-empty suggested name makes the form search for that exact name and go straight to
        ' the editor, instead of leaving the plain search list open.
        If nomeSuggerito <> "" Then
            frm.AdNomeSuggerito = nomeSuggerito
        End If
        ' A form shown with ShowDialog is hidden, not disposed, when it closes, so it is disposed
        ' explicitly below unless that already happened.
        frm.ShowDialog(parentForm)
        If Not (frm.IsDisposed) Then
            frm.Dispose()
            frm = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Lancio con database
    ''' </summary>
    Public Overloads Shared Sub Lancio(ByVal DB As DB.AdDBVellelioCommerce, ByVal parentForm As Form, ByVal categorieSuggerite() As String, Optional ByVal nomeSuggerito As String = "", Optional ByVal sqlFilter As String = "", Optional ByVal context As String = "")
        Dim frm As New VellelioDescrizioniRichTextSearchForm

        frm.WindowState = FormWindowState.Maximized
        If context <> "" Then
            frm.AdContext = context
        End If
        frm.AdSqlFilter = GetSQLFilter(categorieSuggerite, sqlFilter)
        ' Because the form receives an existing commerce DB, it neither creates nor disposes its
        ' own, and the caller keeps ownership of this instance.
        frm.AdDBCommerce = DB
        frm.CausesValidation = False
        frm.AdCategorieSuggerite = categorieSuggerite
        If nomeSuggerito <> "" Then
            frm.AdNomeSuggerito = nomeSuggerito
        End If
        frm.ShowDialog(parentForm)
        If Not (frm.IsDisposed) Then
            frm.Dispose()
            frm = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Lancio senza database (viene supposto uno default connesso ad Globals.ApplicationDatabase)
    ''' </summary>
    Public Overloads Shared Sub Lancio(ByVal parentForm As Form, ByVal categorieSuggerite() As String, Optional ByVal nomeSuggerito As String = "", Optional ByVal sqlFilter As String = "", Optional ByVal context As String = "")
        ' A typed Nothing variable picks the FdDatabase overload, whereas a bare Nothing would fit
        ' both database overloads.
        Dim database As Vellelio.Data.FdDatabase = Nothing
        Lancio(database, parentForm, categorieSuggerite, nomeSuggerito, sqlFilter, context)
    End Sub

    ''' <summary>
    ''' Ritorna  un filtro SQL per individuare le sole note testuali appartenenti a certe categorie
    ''' </summary>
    Private Shared Function GetSQLFilter(ByVal categorieSuggerite() As String, Optional ByVal sqlFilter As String = "") As String
        ' The always-true ' 1 = 1 ' lets every later condition be appended with ' AND ' without
        ' checking whether one came first; with no filter and no categories the result is just ' 1
        ' = 1 '.
        Dim filtro As String = " 1 = 1 "
        Dim filtroLocale As String
        Dim i As Integer

        If sqlFilter <> "" Then
            filtro &= " AND " & sqlFilter
        End If

        ' An empty array adds no category condition, so every category matches. For two entries
        ' the clause takes the form '<categoria column> IN ( x , y ) ', where each entry goes
        ' through Shortcut.TraApici with single-quote delimiters.
        If categorieSuggerite.Length > 0 Then
            filtroLocale = VellelioCommerce.DB.FdVellelioDescrizioniRichtextSchema.GetCategoriaColumnName() & " IN ( "
            For i = 0 To categorieSuggerite.Length - 1
                filtroLocale &= Shortcut.TraApici(categorieSuggerite(i), "'", "'", True)
                ' ' , ' separates the entries and ' ) ' closes the list after the last one only.
                If i <> (categorieSuggerite.Length - 1) Then
                    filtroLocale &= " , "
                Else
                    filtroLocale &= " ) "
                End If
            Next
            If filtroLocale <> "" Then
                filtro &= " AND " & filtroLocale
            End If
        End If

        Return filtro
    End Function

#End Region

End Class
