' Opens a modal, maximized search form that lists the detail records of one client or supplier,
' picked by the conto and contatto of a selected row. It also adds a record context-menu action
' that composes an email, opens a web page or opens a file, depending on the detail type.
' VisualizeInfo stores the selected row and the type-record table name in shared fields before
' showing the form. The editor-initialization handler and both menu handlers read those fields, so
' a new call overwrites what an open form relies on. When the dialog closes, the handlers are
' detached and the search control's settings are saved back.
Imports Vellelio.Data
Imports Vellelio.UI
Imports VellelioCommerce.DB
Imports VellelioCommerce.DB.FdVellelioCommerceDB
Imports Vellelio.UI.Common

Namespace Info
''' <summary>
''' Classe contenente metodi Shared che permettono di istanziare la gestione delle Informazioni connesse a Soggetti
''' </summary>
Public Class SoggettiInformazioniManager


#Region "Gestione Indagini soggetti (ClientiFornitori)"


    ''' <summary>
    ''' Nome della tabella che contiene la definizione dei tipi di informazioni relative ai conti contatti
    ''' </summary>
    Private Shared _soggettiDettaglioTipoRecordTableName As String

    ''' <summary>
    ''' The same text serves as the label when the item is registered and as the fallback label the
    ''' popup handler restores for types it does not recognize.
    ''' </summary>
    Private Const AzioneSpecificaText As String = "Esegui azione specifica"

    ''' <summary>
    ''' Schema della Tabella che contiene la definizione dei tipi delle informazioni dei conti contatti 
    ''' </summary>
    Private Shared _schContiContattiDettaglioTipoRecord As FdvwClientiDettaglioTipoRecordSchema

    ''' <summary>
    ''' Schema della tabella che contiene le istanze  delle informazioni relative ai conti contatti 
    ''' </summary>
    Private Shared _schContiContattiDettaglio As FdvwClientiDettaglioSchema

    ''' <summary>
    ''' Set by VisualizeInfo before the dialog opens, and read by SearchForm_FdInitializeEditorForm
    ''' each time an editor form is initialized.
    ''' </summary>
    Private Shared _rowSelected As DataRow


    ''' <summary>
    ''' CInt needs a numeric, non-null Contatto. For example, Contatto = 0 reads
    ''' vwFornitoriDettaglio (conto-level details), while Contatto = 3 reads
    ''' vwFornitoriContattiDettaglio. Both cases share the same type-record table.
    ''' </summary>
    Public Shared Sub VisualizeInfoFornitore(ByVal database As FdDatabase, ByVal dataset As DataSet, ByVal rowSelected As DataRow, ByVal context As String, Optional ByVal [readOnly] As Boolean = True)
        If CInt(rowSelected("Contatto")) = 0 Then
            VisualizeInfo(database, dataset, rowSelected, "vwFornitoriDettaglio", "Conto", "Contatto", "vwFornitoriDettaglioTipoRecord", context, [readOnly])
        Else
            VisualizeInfo(database, dataset, rowSelected, "vwFornitoriContattiDettaglio", "Conto", "Contatto", "vwFornitoriDettaglioTipoRecord", context, [readOnly])
        End If
    End Sub

    ''' <summary>
    ''' Same choice as for suppliers, using the client views: Contatto = 0 selects
    ''' vwClientiDettaglio, and any other value selects vwClientiContattiDettaglio.
    ''' </summary>
    Public Shared Sub VisualizeInfoCliente(ByVal database As FdDatabase, ByVal dataset As DataSet, ByVal rowSelected As DataRow, ByVal context As String, Optional ByVal [readOnly] As Boolean = True)
        If CInt(rowSelected("Contatto")) = 0 Then
            VisualizeInfo(database, dataset, rowSelected, "vwClientiDettaglio", "conto", "contatto", "vwClientiDettaglioTipoRecord", context, [readOnly])
        Else
            VisualizeInfo(database, dataset, rowSelected, "vwClientiContattiDettaglio", "conto", "contatto", "vwClientiDettaglioTipoRecord", context, [readOnly])
        End If
    End Sub

    Public Shared Sub VisualizeInfo(ByVal database As FdDatabase, ByVal dataset As DataSet, ByVal rowSelected As DataRow, ByVal soggettoDettaglioTableName As String, ByVal contoColumnName As String, ByVal contattoColumnName As String, ByVal soggettiDettaglioTipoRecordTableName As String, ByVal context As String, ByVal [readOnly] As Boolean)

        Dim form As FdSearchForm = New FdSearchForm


        ' The handler must be attached before ShowDialog so that every editor opened from the grid
        ' receives the shared row and table name. It is removed after the dialog returns.
        AddHandler form.FdInitializeEditorForm, AddressOf SearchForm_FdInitializeEditorForm

        ' Must be assigned before ShowDialog, because the editor-initialization handler reads it
        ' while the dialog is running.
        _rowSelected = rowSelected
        form.FdTableName = soggettoDettaglioTableName

        form.Text = String.Format("Informazioni relative al conto '{0}' - contatto '{1}'", rowSelected(contoColumnName).ToString, rowSelected(contattoColumnName).ToString)
        form.FdRecordEditorFormFullTypeName = GetType(SoggettiInformazioniEditorBaseForm).FullName
        form.FdDatabase = database
        form.FdDataset = dataset
        form.FdShowCancelButton = True
        form.FdCancelButtonText = "Chiudi"
        form.FdShowConfirmButton = False
        form.FdRecordEditorFormOpenMode = FdEditorBaseForm.OpenMode.View
        form.WindowState = FormWindowState.Maximized
        ' The configuration is read under the detail table name and context, the same keys used by
        ' WriteToDocumentsAndSettings after the dialog closes.
        form.FdConfiguration = Base.ReadFromDocumentsAndSettings(soggettoDettaglioTableName, context, "", Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)
        ' Together with the next line this builds an equality filter on both keys. For example,
        ' conto 100 and contatto 2 give "Conto=100 AND Contatto=2".
        form.FdSQLFilter = String.Format("{0}={1} AND ", contoColumnName, rowSelected(contoColumnName))
        form.FdSQLFilter &= String.Format("{0}={1}", contattoColumnName, rowSelected(contattoColumnName))
        form.FdForcePerformSearchOnLoad = True

        ' With the default readOnly = True, new, duplicate, modify and delete are all turned off.
        ' The record editor also opens in View mode regardless.
        form.FdAllowNew = Not [readOnly]
        form.FdAllowDuplicate = Not [readOnly]
        form.FdAllowModify = Not [readOnly]
        form.FdAllowDelete = Not [readOnly]

        ' Registers the context-menu item and stores the type-record table name in the shared
        ' field that the handlers and the editor initialization read.
        AddAzioneSpecificaManagement(form.cntSearch, soggettiDettaglioTipoRecordTableName)


        form.ShowDialog(Nothing)

        ' Runs only after the modal dialog has closed, so the handlers stay attached for the
        ' form's whole lifetime.
        RemoveHandler form.FdInitializeEditorForm, AddressOf SearchForm_FdInitializeEditorForm
        RemoveAzioneSpecificaManagement(form.cntSearch)
        Base.WriteToDocumentsAndSettings(form.cntSearch, soggettoDettaglioTableName, context, "", False, False)
        form.Dispose()
        form = Nothing
    End Sub

    ''' <summary>
    ''' The DirectCast works because FdRecordEditorFormFullTypeName names
    ''' SoggettiInformazioniEditorBaseForm as the editor type to create.
    ''' </summary>
    Private Shared Sub SearchForm_FdInitializeEditorForm(ByVal sender As Object, ByVal e As EventArgs)
        Dim FdRecordEditorForm As SoggettiInformazioniEditorBaseForm = DirectCast(sender, SoggettiInformazioniEditorBaseForm)

        FdRecordEditorForm.AdDettaglioTipoRecordTableName = _soggettiDettaglioTipoRecordTableName

        FdRecordEditorForm.AdSoggettoRow = _rowSelected
    End Sub

    Public Shared Sub AddAzioneSpecificaManagement(ByVal cntSearch As FdSearchControl, ByVal contiContattiDettaglioTipoRecordTableName As String)
        ' Adds the record menu item. RemoveAzioneSpecificaManagement detaches only the popup
        ' handler, not this item.
        cntSearch.FdAddRecordMenuItem(AzioneSpecificaText, AddressOf EseguiAzioneSpecifica_ClickEventHandler)
        _soggettiDettaglioTipoRecordTableName = contiContattiDettaglioTipoRecordTableName
        ' The popup handler relabels the last menu item, so this item is expected to be the last
        ' one in the context menu.
        AddHandler cntSearch.FdItemsContextMenuPopup, AddressOf ItemContextMenuPopup_EventHandler
    End Sub
    Public Shared Sub RemoveAzioneSpecificaManagement(ByVal cntsearch As FdSearchControl)
        RemoveHandler cntsearch.FdItemsContextMenuPopup, AddressOf ItemContextMenuPopup_EventHandler
    End Sub

#Region "Voci specifiche di menu dei record della gestione Soggetti Informazioni"

    ''' <summary>
    ''' Works on the first selected row. It splits the stored string value, finds the row's detail
    ''' type, and dispatches to email, web or file opening. Unknown types and missing type rows do
    ''' nothing.
    ''' </summary>
    Private Shared Sub EseguiAzioneSpecifica_ClickEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim infoSelezionato As String
        Dim contextMenuSender As ContextMenu
        Dim cntSearch As FdSearchControl
        Dim ds As DataSet

        Dim subPath As String

        Dim idx As Integer
        Dim row As DataRow
        subPath = ""

        ' Reaches the search control through the menu item's parent ContextMenu and that menu's
        ' SourceControl, whose Parent is the FdSearchControl.
        contextMenuSender = DirectCast(DirectCast(sender, MenuItem).Parent, ContextMenu)
        cntSearch = DirectCast(contextMenuSender.SourceControl.Parent, FdSearchControl)
        row = cntSearch.FdSelectedRowAt(0)
        ds = cntSearch.FdDataset

        infoSelezionato = row(FdvwClientiDettaglioSchema.GetDatoStringaColumnName()).ToString

        'Nel caso del Conto contatto l'infoSelezionato può essere solo un percorso 
        idx = infoSelezionato.IndexOf(CrLf)
        If idx > -1 Then
            subPath = infoSelezionato.Substring(idx + 2)
            infoSelezionato = infoSelezionato.Substring(0, idx)
        End If

        ' Looks up the detail type in the dataset's type-record table. The row's type value is
        ' quoted through TraApici and compared with the type column using DataTable.Select.
        Dim tipoRecordRows As DataRow() = _
               ds.Tables(_soggettiDettaglioTipoRecordTableName).Select(FdvwClientiDettaglioTipoRecordSchema.GetDettaglioTipoRecordColumnName() & "=" & _
                            TraApici(row(FdvwClientiDettaglioSchema.GetDettaglioTipoRecordColumnName()).ToString, "'", "'", True))
        Dim tipoRecordRow As DataRow = Nothing
        ' Only the first match is used. With no match, tipoRecordRow stays Nothing and the click
        ' has no effect.
        If tipoRecordRows.Length > 0 Then tipoRecordRow = tipoRecordRows(0)

        If Not tipoRecordRow Is Nothing Then
            Dim tipoInfoSelezionato As String = tipoRecordRow(FdvwClientiDettaglioTipoRecordSchema.GetTipoColumnName()).ToString

            If tipoInfoSelezionato = "Indirizzo email" Then
                FdMailExt.NewMail(infoSelezionato, subPath)
            ElseIf tipoInfoSelezionato = "Indirizzo web" Then
                ' Unlike the email branch, this passes the full unsplit string value, including
                ' any text after a CrLf.
                FdWWWExt.OpenPage(row(FdvwClientiDettaglioSchema.GetDatoStringaColumnName()).ToString, True)
            ElseIf tipoInfoSelezionato = "Immagine" OrElse tipoInfoSelezionato = "File" Then
                Try

                    Dim fileToLoad As String = row(FdvwClientiDettaglioSchema.GetDatoStringaColumnName()).ToString

                    ' A missing path produces a warning. Any exception raised while opening is
                    ' caught and shown with its message, so the click never propagates an error.
                    If System.IO.File.Exists(fileToLoad) Then

                        'Apertura del programma associato al tipo di file 
                        Vellelio.UI.Common.Base.FdShellOpen(fileToLoad)

                    Else
                        MsgBox_Fatto.Warning(cntSearch.FindForm, Traduci("File inesistente al percorso specificato"), False)
                    End If
                Catch ex As Exception
                    MsgBox_Fatto.Warning(cntSearch.FindForm, Traduci("Si è verificato un errore durante l'apertura del file.") & CrLfDoppio & ex.Message, False)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Relabels and enables or disables the last context-menu item to match the selected row's
    ''' detail type before the menu is shown.
    ''' </summary>
    Private Shared Sub ItemContextMenuPopup_EventHandler(ByVal sender As Object, ByVal e As FdRowContextMenuPopupEventArgs)

        Dim Cntl As FdSearchControl = DirectCast(e.ContextMenu.SourceControl.Parent, FdSearchControl)
        Dim row As DataRow = Cntl.FdSelectedRowAt(0)
        Dim DS As DataSet = Cntl.FdDataset

        ' This lookup goes through Sistema.Globals.ApplicationDatabase, not the database passed to
        ' VisualizeInfo. The click handler instead uses DataTable.Select on the dataset.
        Dim tipoRecordRow As DataRow = Sistema.Globals.ApplicationDatabase.Read(DS.Tables(_soggettiDettaglioTipoRecordTableName), row(FdvwClientiDettaglioSchema.GetDettaglioTipoRecordColumnName()))
        ''Imposto il nome del Menu 
        If Not tipoRecordRow Is Nothing Then

            ' Enabled first, so only the fallback branch below disables it. When no type row is
            ' found, the item keeps the text and state from the previous popup.
            e.ContextMenu.MenuItems(e.ContextMenu.MenuItems.Count - 1).Enabled = True
            Dim tipoInfoSelezionato As String = tipoRecordRow(FdvwClientiDettaglioTipoRecordSchema.GetTipoColumnName()).ToString

            If tipoInfoSelezionato = "Indirizzo email" Then
                e.ContextMenu.MenuItems(e.ContextMenu.MenuItems.Count - 1).Text = Traduci("Invia mail")
            ElseIf tipoInfoSelezionato = "Indirizzo web" Then
                e.ContextMenu.MenuItems(e.ContextMenu.MenuItems.Count - 1).Text = Traduci("Apri pagina Web")
            ElseIf tipoInfoSelezionato = "Immagine" Then
                e.ContextMenu.MenuItems(e.ContextMenu.MenuItems.Count - 1).Text = "Visualizza immagine"
            ElseIf tipoInfoSelezionato = "File" Then
                e.ContextMenu.MenuItems(e.ContextMenu.MenuItems.Count - 1).Text = "Apri File"
            Else
                ' An unrecognized type restores the generic text and disables the item. This
                ' matches the click handler, which has no branch for such types.
                e.ContextMenu.MenuItems(e.ContextMenu.MenuItems.Count - 1).Text = AzioneSpecificaText
                e.ContextMenu.MenuItems(e.ContextMenu.MenuItems.Count - 1).Enabled = False
            End If

        End If
    End Sub

#End Region

#End Region

End Class

End Namespace
