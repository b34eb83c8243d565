''' <summary>
''' Hosts a search control over the CfgNomiUtenti_AmbientiDiEsecuzione table. On load it wires the
''' control to dbSys, and on close it saves the control's layout. Creating a record opens a separate
''' new-user dialog instead, and the results are refreshed afterwards. An extra context-menu item
''' writes the selected user onto the "Administrator"/"Orologio" configuration row and then ends the
''' process, so the change applies on restart.
''' </summary>
Public Class UtentiSearchForm
    Private _contesto As String = "Utenti"

    Private _mniImpostaUtenteAttualeSuXml As MenuItem
    Private _mniImpostaUtenteAttualeSuXmlText As String = "Imposta l'utente selezionato come utente di questa postazione"


    Private Sub PresentiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        cntSearchUtenti.FdAddRecordMenuSeparator()
        ' The item is kept in a field so the popup handler can enable or disable it each time the
        ' menu opens.
        _mniImpostaUtenteAttualeSuXml = cntSearchUtenti.FdAddRecordMenuItem(_mniImpostaUtenteAttualeSuXmlText, New EventHandler(AddressOf ImpostaUtenteAttualeSuXml))

        With cntSearchUtenti
            .FdDatabase = dbSys.Database
            .FdDataset = dbSys.DataSet
            .FdTableName = dbSys.CfgNomiUtenti_AmbientiDiEsecuzione.Table.TableName
            .FdRecordEditorFormFullTypeName = GetType(iButtonEditorForm).FullName
            ' Configuration is read with the same table name and _contesto keys used when writing
            ' it in FormClosing, so the layout persists between sessions.
            .FdConfiguration = Vellelio.UI.Common.Base.ReadFromDocumentsAndSettings(.FdTableName, _contesto, "", Vellelio.UI.Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)
            .Visible = True
        End With

    End Sub

    Private Sub PresentiForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Vellelio.UI.Common.Base.WriteToDocumentsAndSettings(cntSearchUtenti, cntSearchUtenti.FdTableName, _contesto, "", False, False)
    End Sub

    Private Sub cntSearchUtenti_FdCancelRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearchUtenti.FdCancelRequested
        Me.Close()
    End Sub

    Private Sub cntSearchUtenti_FdCreateBefore(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cntSearchUtenti.FdCreateBefore
        ' Cancelling suppresses the control's own creation. The search is re-run only when the
        ' dialog returns OK, so a cancelled dialog leaves the list unchanged.
        e.Cancel = True
        Using frmNuovoUtente As New NuovoUtenteForm
            If frmNuovoUtente.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                cntSearchUtenti.FdPerformSearch(False, False)
            End If
        End Using
    End Sub

    Private Sub cntSearchUtenti_FdItemsContextMenuPopup(ByVal sender As Object, ByVal e As Vellelio.UI.FdRowContextMenuPopupEventArgs) Handles cntSearchUtenti.FdItemsContextMenuPopup
        ' Disabled first so it stays off for zero or several selected rows, or when the selected
        ' row is the current user.
        _mniImpostaUtenteAttualeSuXml.Enabled = False
        If cntSearchUtenti.FdSelectedRowsCount = 1 AndAlso cntSearchUtenti.FdSelectedRowAt(0).Item("NomeUtente").ToString <> Vellelio.Configuration.Env.User.Name Then
            _mniImpostaUtenteAttualeSuXml.Enabled = True
        End If
    End Sub

    Private Sub ImpostaUtenteAttualeSuXml(ByVal sender As Object, ByVal e As System.EventArgs)

        MsgBox_Fatto.AutoSize = True
        If MsgBox_Fatto.Question(Me, "Confermi di voler impostare l'utente selezionato come utente di questa postazione?") = Windows.Forms.DialogResult.Yes Then

            'Salva su CfgNomiUtenti_AmbientiDiEsecuzione l'utente attuale
            If dbSys.CfgNomiUtenti_AmbientiDiEsecuzione.Read("Administrator", "Orologio") Then
                ' Case-insensitive: "administrator" clears NomeUtenteInUso to null instead of
                ' storing the name. If Read returns False, nothing is saved but the program still
                ' exits.
                If cntSearchUtenti.FdSelectedRowAt(0).Item("NomeUtente").ToString.ToUpper = "ADMINISTRATOR" Then
                    dbSys.CfgNomiUtenti_AmbientiDiEsecuzione.Row.SetNomeUtenteInUsoNull()
                Else
                    dbSys.CfgNomiUtenti_AmbientiDiEsecuzione.Row.NomeUtenteInUso = cntSearchUtenti.FdSelectedRowAt(0).Item("NomeUtente").ToString
                End If
                dbSys.CfgNomiUtenti_AmbientiDiEsecuzione.Commit()
            End If

            'Esce dal programma
            MsgBox_Fatto.AutoSize = True
            MsgBox_Fatto.Information(Me, "Il programma verrà chiuso per poterlo riavviare utilizzando il nuovo utente")
            ' Environment.Exit terminates at once, so FormClosing does not run and the layout is
            ' not written.
            Environment.Exit(0): Exit Sub

        End If

    End Sub

End Class
