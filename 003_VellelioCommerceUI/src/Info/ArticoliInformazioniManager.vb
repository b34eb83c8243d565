' Opens a maximized search dialog listing the detail rows of one article, filtered on its producer
' and article columns and read-only unless asked otherwise. It also adds a context-menu action
' whose label and effect follow the row's type: send mail, open a web page, or open an image or
' file. The shared field _rowSelected carries the article row from VisualizeInfo to the handler
' that initializes each editor form, so every call overwrites it for all dialogs. The popup
' handler relabels the action item, and the click handler runs the matching operation for the
' first selected row. Grid settings are read before the dialog opens and written back after it
' closes.
Imports VellelioCommerce.DB
Imports Vellelio.Configuration.Common
Imports Vellelio.Data
Imports System.Windows.Forms
Imports Vellelio.Utilities.Support
Imports Vellelio.UI

Namespace Info

    Public Class ArticoliInformazioniManager

#Region "Members"

        ''' <summary>
        ''' Article row set by VisualizeInfo and handed to each editor form by
        ''' SearchForm_FdInitializeEditorForm.
        ''' </summary>
        Private Shared _rowSelected As DataRow
        ''' <summary>
        ''' Label of the added menu item; the popup handler also uses it as the fallback text for
        ''' types it does not recognize.
        ''' </summary>
        Private Const AzioneSpecificaText As String = "Esegui azione specifica"
        Private Shared _schVwArticoliDettaglio As FdvwArticoliDettaglioSchema
        Private Shared _schVwArticoliDettaglioTipoRecord As FdvwArticoliDettaglioTipoRecordSchema

#End Region

#Region "Public shared Methods"

        Public Shared Sub VisualizeInfoArticolo(ByVal database As FdDatabase, ByVal dataset As DataSet, ByVal rowSelected As DataRow, ByVal context As String, Optional ByVal [readOnly] As Boolean = True)
            ' Wrapper with the fixed view and column names for articles, read-only by default.
            VisualizeInfo(database, dataset, rowSelected, "vwArticoliDettaglio", "Produttore", "Articolo", "vwArticoliDettaglioTipoRecord", context, [readOnly])
        End Sub

        Public Shared Sub VisualizeInfo(ByVal database As FdDatabase, ByVal dataset As DataSet, ByVal rowSelected As DataRow, ByVal articoloDettaglioTableName As String, ByVal produttoreColumnName As String, ByVal articoloColumnName As String, ByVal articolidttaglioTipoRecordTableName As String, ByVal context As String, ByVal infoIsReadOnly As Boolean)
            Dim fdSearchForm As New FdSearchForm
            AddHandler fdSearchForm.FdInitializeEditorForm, AddressOf SearchForm_FdInitializeEditorForm
            _rowSelected = rowSelected

            fdSearchForm.FdTableName = articoloDettaglioTableName
            fdSearchForm.Text = String.Format("Informazioni relative al produttore '{0}' - articolo '{1}'", rowSelected(produttoreColumnName).ToString(), rowSelected(articoloColumnName).ToString())
            ' The editor type named here must match the DirectCast in
            ' SearchForm_FdInitializeEditorForm.
            fdSearchForm.FdRecordEditorFormFullTypeName = GetType(Commerce.UI.Info.ArticoliInformazioniEditorBaseForm).FullName

            fdSearchForm.FdDatabase = database
            fdSearchForm.FdDataset = dataset

            fdSearchForm.FdShowCancelButton = True
            fdSearchForm.FdCancelButtonText = "Chiudi"
            fdSearchForm.FdShowConfirmButton = False
            fdSearchForm.FdRecordEditorFormOpenMode = FdEditorBaseForm.OpenMode.None
            fdSearchForm.WindowState = FormWindowState.Maximized

            fdSearchForm.FdConfiguration = Vellelio.UI.Common.Base.ReadFromDocumentsAndSettings(articoloDettaglioTableName, context, "", Vellelio.UI.Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)
            ' Single quotes are doubled so the values fit inside SQL literals. Producer "O'Neil"
            ' and article "X1" give "Produttore='O''Neil' AND Articolo='X1'".
            fdSearchForm.FdSQLFilter = String.Format("{0}='{1}' AND ", produttoreColumnName, rowSelected(produttoreColumnName).ToString().Replace("'", "''"))
            fdSearchForm.FdSQLFilter += String.Format("{0}='{1}'", articoloColumnName, rowSelected(articoloColumnName).ToString().Replace("'", "''"))
            fdSearchForm.FdForcePerformSearchOnLoad = True

            ' All four edit permissions follow one flag, so read-only mode blocks new, duplicate,
            ' modify and delete together.
            fdSearchForm.FdAllowNew = Not infoIsReadOnly
            fdSearchForm.FdAllowDuplicate = Not infoIsReadOnly
            fdSearchForm.FdAllowModify = Not infoIsReadOnly
            fdSearchForm.FdAllowDelete = Not infoIsReadOnly

            AddAzioneSpecificaManagement(fdSearchForm.cntSearch)
            ' ShowDialog blocks until the dialog closes; only then are the handlers detached and
            ' the layout saved.
            fdSearchForm.ShowDialog()
            RemoveHandler fdSearchForm.FdInitializeEditorForm, AddressOf SearchForm_FdInitializeEditorForm
            ' Only the popup handler is detached here; the menu item added at setup stays on the
            ' control, which is disposed below.
            RemoveAzioneSpecificaManagement(fdSearchForm.cntSearch)
            ' Uses the same table name and context as the read at setup, so the next read for this
            ' context gets these settings.
            Vellelio.UI.Common.Base.WriteToDocumentsAndSettings(fdSearchForm.cntSearch, articoloDettaglioTableName, context, "", False, False)
            fdSearchForm.Dispose()
            fdSearchForm = Nothing
        End Sub

#End Region

#Region "Private SearchForm events"

        Private Shared Sub SearchForm_FdInitializeEditorForm(ByVal sender As Object, ByVal e As EventArgs)
            ' The sender is the editor form of the type named in FdRecordEditorFormFullTypeName;
            ' it receives the current article row.
            Dim form As ArticoliInformazioniEditorBaseForm = DirectCast(sender, ArticoliInformazioniEditorBaseForm)
            form.AdArticoloRow = _rowSelected
        End Sub

#End Region

#Region "Private generic Methods"

        Public Shared Sub AddAzioneSpecificaManagement(ByVal cntsearch As FdSearchControl)
            ' The item is added last, and ItemContextMenuPopup_EventHandler relies on this by
            ' editing the last menu item.
            cntsearch.FdAddRecordMenuItem(AzioneSpecificaText, AddressOf EseguiAzioneSpecifica_ClickEventHandler)
            AddHandler cntsearch.FdItemsContextMenuPopup, AddressOf ItemContextMenuPopup_EventHandler
        End Sub

        Public Shared Sub RemoveAzioneSpecificaManagement(ByVal cntsearch As FdSearchControl)
            RemoveHandler cntsearch.FdItemsContextMenuPopup, AddressOf ItemContextMenuPopup_EventHandler
        End Sub

        Private Shared Sub EseguiAzioneSpecifica_ClickEventHandler(ByVal sender As Object, ByVal e As EventArgs)
            Dim oggetto As String = ""
            ' The walk goes from menu item to context menu to the control that opened it; that
            ' control's parent must be the FdSearchControl, and the first selected row is used.
            Dim contextMenu As ContextMenu = DirectCast(DirectCast(sender, MenuItem).Parent, ContextMenu)
            Dim searchControl As FdSearchControl = DirectCast(contextMenu.SourceControl.Parent, FdSearchControl)
            Dim rowTipoRecord As DataRow
            Dim rowDettagliArticolo As DataRow = searchControl.FdSelectedRowAt(0)
            Dim dataset As DataSet = searchControl.FdDataset
            Dim datoStringa As String = rowDettagliArticolo(FdvwArticoliDettaglioSchema.GetDatoStringaColumnName()).ToString()
            Dim separatore As Integer = datoStringa.IndexOf(Shortcut.CrLf())
            If (separatore > -1) Then
                oggetto = datoStringa.Substring(separatore + 2)
                datoStringa = datoStringa.Substring(0, separatore)
            End If

            ' The row's type code is looked up in the type table. If no type row matches, the
            ' click does nothing.
            Dim righeTipoRecord As DataRow() = dataset.Tables(FdvwArticoliDettaglioTipoRecordSchema.GetTableName()).Select(FdvwArticoliDettaglioTipoRecordSchema.GetDettaglioTipoRecordColumnName() & "=" & rowDettagliArticolo(FdvwArticoliDettaglioSchema.GetDettaglioTipoRecordColumnName()).ToString.TraApici)
            rowTipoRecord = If(righeTipoRecord.Length > 0, righeTipoRecord(0), Nothing)
            If (Not rowTipoRecord Is Nothing) Then
                Dim tipoRecord As String = rowTipoRecord(FdvwArticoliDettaglioTipoRecordSchema.GetTipoColumnName()).ToString()
                If (tipoRecord = "Indirizzo email") Then
                    FdMailExt.NewMail(datoStringa, oggetto)
                ElseIf (tipoRecord = "Indirizzo web") Then
                    ' The web and file branches use the full DatoStringa value, not the part split
                    ' off above.
                    FdWWWExt.OpenPage(rowDettagliArticolo(FdvwArticoliDettaglioSchema.GetDatoStringaColumnName()).ToString(), True)
                ElseIf (tipoRecord = "Immagine" OrElse tipoRecord = "File") Then
                    Try
                        If (IO.File.Exists(rowDettagliArticolo(FdvwArticoliDettaglioSchema.GetDatoStringaColumnName()).ToString()) = True) Then
                            Vellelio.UI.Common.Base.FdShellOpen(rowDettagliArticolo(FdvwArticoliDettaglioSchema.GetDatoStringaColumnName()).ToString())
                        Else
                            MsgBox_Fatto.Warning(DirectCast(searchControl, Control).FindForm(), "File inesistente al percorso specificato".Traduci(), False)
                        End If
                    Catch ex As Exception
                        ' Failures while opening the file are shown as a warning with the
                        ' exception message rather than raised.
                        MsgBox_Fatto.Warning(DirectCast(searchControl, Control).FindForm(), "Si è verificato un errore durante l'apertura del file.".Traduci & CrLfDoppio() & ex.Message, False)
                    End Try
                End If
            End If
        End Sub

        Private Shared Sub ItemContextMenuPopup_EventHandler(ByVal sender As Object, ByVal e As FdRowContextMenuPopupEventArgs)
            Dim rowTipoRecord As DataRow
            Dim searchControl As FdSearchControl = DirectCast(e.ContextMenu.SourceControl.Parent, FdSearchControl)
            Dim rowDettagliArticolo As DataRow = searchControl.FdSelectedRowAt(0)
            Dim dataset As DataSet = searchControl.FdDataset
            ' The type row here comes from ApplicationDatabase.Read, not from the Select used in
            ' the click handler. If it finds nothing, the menu item keeps its previous text and
            ' state.
            rowTipoRecord = Sistema.Globals.ApplicationDatabase.Read(dataset.Tables(FdvwArticoliDettaglioTipoRecordSchema.GetTableName()), rowDettagliArticolo(FdvwArticoliDettaglioSchema.GetDettaglioTipoRecordColumnName()))
            If (Not rowTipoRecord Is Nothing) Then
                ' The last menu item is taken to be the action item added by
                ' AddAzioneSpecificaManagement; it is re-enabled first because an earlier popup
                ' may have disabled it.
                e.ContextMenu.MenuItems(e.ContextMenu.MenuItems.Count - 1).Enabled = True
                Dim tipoRecord As String = rowTipoRecord(FdvwArticoliDettaglioTipoRecordSchema.GetTipoColumnName()).ToString()
                If (tipoRecord = "Indirizzo email") Then
                    e.ContextMenu.MenuItems(e.ContextMenu.MenuItems.Count - 1).Text = "Invia mail".Traduci
                ElseIf (tipoRecord = "Indirizzo web") Then
                    e.ContextMenu.MenuItems(e.ContextMenu.MenuItems.Count - 1).Text = "Apri pagina Web".Traduci
                ElseIf (tipoRecord = "Immagine") Then
                    e.ContextMenu.MenuItems(e.ContextMenu.MenuItems.Count - 1).Text = "Visualizza immagine"
                ElseIf (tipoRecord = "File") Then
                    e.ContextMenu.MenuItems(e.ContextMenu.MenuItems.Count - 1).Text = "Apri File"
                Else
                    ' Types without an action get the generic label and a disabled item, so a
                    ' click cannot reach EseguiAzioneSpecifica_ClickEventHandler.
                    e.ContextMenu.MenuItems(e.ContextMenu.MenuItems.Count - 1).Text = AzioneSpecificaText
                    e.ContextMenu.MenuItems(e.ContextMenu.MenuItems.Count - 1).Enabled = False
                End If
            End If
        End Sub

#End Region
    End Class

End Namespace
