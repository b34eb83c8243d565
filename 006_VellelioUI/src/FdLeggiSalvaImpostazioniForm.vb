Imports System.IO
Imports System.Xml.Serialization

''' <summary>
''' The search layouts saved for a table (SearchXML in the system database): every user and
''' context that has one is listed, and "Leggi" takes the chosen layout (destinationObject, OK).
''' "Cancella", when enabled, drops the current layout for the defaults (Abort).
''' </summary>
Public Class FdLeggiSalvaImpostazioniForm
    Inherits Form

    ''' <summary>
    ''' The NomeTabella value the SearchXML rows are filtered on. FdSearch fills it, but it can also
    ''' be set directly before the form is shown.
    ''' </summary>
    Public tabella As String = ""
    ''' <summary>
    ''' Each listed row whose Contesto equals this value is marked selected when the form loads.
    ''' </summary>
    Public contesto As String = ""
    ''' <summary>
    ''' OnLoad reads this flag, so it must be set before the dialog is shown.
    ''' </summary>
    Public abilitaIlTastoCancella As Boolean = True
    ''' <summary>The layout read (an FdSearchConfiguration) after OK.</summary>
    Public destinationObject As Object

    Private _search As FdSearchControl
    Private WithEvents lsvImpostazioni As ListView
    Private WithEvents btnLeggi As FdButtonExt
    Private WithEvents btnCancella As FdButtonExt
    Private WithEvents btnAnnulla As FdButtonExt

    Public Sub New()
        MyBase.New()
        lsvImpostazioni = New ListView With {.View = View.Details, .FullRowSelect = True, .MultiSelect = False, .HideSelection = False, .Location = New Point(12, 12), .Size = New Size(480, 240)}
        lsvImpostazioni.Columns.Add("Utente", 160)
        lsvImpostazioni.Columns.Add("Contesto", 300)
        btnLeggi = New FdButtonExt With {.Text = "Leggi", .Location = New Point(255, 262), .Size = New Size(75, 23)}
        ' Cancella has no handler. It only closes the dialog with Abort, and the caller decides
        ' what Abort does.
        btnCancella = New FdButtonExt With {.Text = "Cancella", .DialogResult = DialogResult.Abort, .Location = New Point(12, 262), .Size = New Size(75, 23)}
        btnAnnulla = New FdButtonExt With {.Text = "Annulla", .DialogResult = DialogResult.Cancel, .Location = New Point(417, 262), .Size = New Size(75, 23)}
        Me.Controls.AddRange(New Control() {lsvImpostazioni, btnLeggi, btnCancella, btnAnnulla})
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(504, 296)
        Me.Text = "Impostazioni della ricerca salvate"
        ' No AcceptButton is set, so Enter does not read a layout.
        Me.CancelButton = btnAnnulla
    End Sub

    ''' <summary>The search whose table and context are listed.</summary>
    Public Property FdSearch() As FdSearchControl
        Get
            Return _search
        End Get
        Set(ByVal value As FdSearchControl)
            ' Assigning Nothing stores Nothing but leaves tabella and contesto with their previous
            ' values.
            _search = value
            If value IsNot Nothing Then
                tabella = value.FdConfiguration.XMLNomeTabella
                contesto = value.FdConfiguration.XMLContesto
                ' When the configuration names no table, the search's own table name is used. For
                ' example, XMLNomeTabella "" with FdTableName "Orders" gives tabella "Orders".
                If tabella = "" Then tabella = value.FdTableName
            End If
        End Set
    End Property

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        btnCancella.Enabled = abilitaIlTastoCancella
        ' Connects to the system database before DbLocale is used for the query.
        Common.Base.ConnettiDBLocale()
        Using query As New Vellelio.Data.FdQuery(Common.Base.DbLocale.Database)
            ' Rows of every user are listed, not only the current user's. They are filtered by
            ' table and database use, and sorted by user, then context.
            query.CommandText = "SELECT Utente, Contesto, Dati FROM SearchXML WHERE NomeTabella = @tabella AND UtilizzoDatabase = @uso ORDER BY Utente, Contesto"
            query.CreateParameter("@tabella", tabella)
            query.CreateParameter("@uso", Vellelio.Configuration.Env.ApplicationDatabaseUse)
            ' A failed query leaves the list empty, and Leggi is then disabled below.
            If query.Execute() Then
                For Each row As DataRow In query.Table.Rows
                    Dim item As ListViewItem = lsvImpostazioni.Items.Add(row("Utente").ToString)
                    item.SubItems.Add(row("Contesto").ToString)
                    ' The layout XML is kept in the item's Tag and is deserialized only when that
                    ' row is chosen.
                    item.Tag = row("Dati").ToString
                    If row("Contesto").ToString = contesto Then item.Selected = True
                Next
            End If
        End Using
        ' Leggi is disabled when no saved layout exists for the table.
        btnLeggi.Enabled = lsvImpostazioni.Items.Count > 0
    End Sub

    Private Sub btnLeggi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLeggi.Click, lsvImpostazioni.DoubleClick
        ' Leggi, or a double-click, with no row selected does nothing.
        If lsvImpostazioni.SelectedItems.Count = 0 Then Exit Sub
        Try
            Dim serializer As New XmlSerializer(GetType(FdSearchConfiguration))
            ' destinationObject is assigned, and OK set, only when deserialization succeeds.
            destinationObject = serializer.Deserialize(New StringReader(CStr(lsvImpostazioni.SelectedItems(0).Tag)))
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            ' On unreadable XML a warning is shown and the dialog stays open, so another row can
            ' be chosen. destinationObject keeps its earlier value.
            MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Impostazioni non leggibili") & Shortcut.CrLfDoppio & ex.Message, False)
        End Try
    End Sub

End Class
