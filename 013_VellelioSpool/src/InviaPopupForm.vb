' Lets a user compose a popup message and queue it for one or more other users of the same
' database. On load the sender defaults to the current user, the recipient list is filled from the
' configured user names minus the sender, and any preset recipient, title, subject, text and
' colour are applied. Sending validates the fields, then for each checked recipient checks the
' spool-server table and queues one popup. The DB property must be assigned before the form is
' shown, because loading, sending and queueing all read it.
Imports System.Windows.Forms
Imports Vellelio.UI
Imports Vellelio.UI.PopupManagementClass
Imports System.Linq
Imports Vellelio.Data
Imports Vellelio.Drawing
Imports Vellelio.Configuration
Imports System.ComponentModel
Imports Vellelio.MailFax

Public Class InviaPopupForm
    Inherits FdExtensionBaseForm


#Region " Components "

    Private _clbDestinatarioContextMenu As New ContextMenu

#End Region


#Region " Fields "

    Private _mittente As String = ""
    Private _destinatario As String = ""
    Private _titolo As String = ""
    Private _oggetto As String = ""
    Private _testo As String = ""
    Private _colore As FdColoriPopUpEnum = Nothing
    ''' <summary>
    ''' Used by the user query, the spool-server check and each queued popup's connection string;
    ''' the DB property reads and writes this same field.
    ''' </summary>
    Public _db As SelveLia.DB.AdDBSelveLia

#End Region


#Region " Constructor "

    Public Sub New()
        InitializeComponent()
    End Sub

#End Region


#Region " Properties "

    ''' <summary>
    ''' If still empty in OnLoad, it takes the current user's name. It is shown in the caption, left
    ''' out of the recipient list and stamped on every queued popup.
    ''' </summary>
    Public Property Mittente() As String
        Get
            Return _mittente
        End Get
        Set(ByVal value As String)
            _mittente = value
        End Set
    End Property

    ''' <summary>
    ''' It preselects a recipient only when it exactly matches a listed name, so a value equal to
    ''' the sender or not among the configured users is ignored.
    ''' </summary>
    Public Property Destinatario() As String
        Get
            Return _destinatario
        End Get
        Set(ByVal value As String)
            _destinatario = value
        End Set
    End Property

    Public Property Titolo() As String
        Get
            Return _titolo
        End Get
        Set(ByVal value As String)
            _titolo = value
        End Set
    End Property

    Public Property Oggetto() As String
        Get
            Return _oggetto
        End Get
        Set(ByVal value As String)
            _oggetto = value
        End Set
    End Property

    Public Property Testo() As String
        Get
            Return _testo
        End Get
        Set(ByVal value As String)
            _testo = value
        End Set
    End Property

    Public Property Colore() As FdColoriPopUpEnum
        Get
            Return _colore
        End Get
        Set(ByVal value As FdColoriPopUpEnum)
            _colore = value
        End Set
    End Property

    Public Property DB() As SelveLia.DB.AdDBSelveLia
        Get
            Return _db
        End Get
        Set(ByVal value As SelveLia.DB.AdDBSelveLia)
            _db = value
        End Set
    End Property

#End Region


#Region " Methods "

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

        ' This runs before MyBase.OnLoad raises Load, so the sender is already known when
        ' ReadVellelioUsers drops it from the list. Moving it after that call would list the sender
        ' as a recipient.
        If _mittente = "" Then
            _mittente = Env.User.Name
        End If
        ' The caption is extended once per load, e.g. a base text "Invia popup" with sender
        ' "rossi" becomes "Invia popup da rossi".
        Me.Text = Me.Text & " da " & Mittente

        MyBase.OnLoad(e)
    End Sub

    Private Sub InviaPopupForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        ' Binding comes before the colour is selected further down, so SelectedValue has list
        ' values to match.
        Common.Base.ComboBoxBindToEnum(cmbColore, GetType(FdColoriPopUpEnum), Common.Base.ComboBoxEnumBindType.BindToValue, True)
        ' Users must be listed before the preset recipient is looked up, or IndexOf would always
        ' return -1.
        ReadVellelioUsers()

        Dim indice As Integer
        If _destinatario <> "" Then
            ' IndexOf compares item strings exactly, so a difference in case or spacing leaves the
            ' recipient unchecked.
            indice = clbDestinatario.Items.IndexOf(_destinatario)
            If indice <> -1 Then
                clbDestinatario.SetItemChecked(indice, True)
            End If
        End If
        ' Preset texts replace a box's content only when they are non-empty, so otherwise the box
        ' keeps the text it already has.
        If _titolo <> "" Then
            txtTitolo.Text = _titolo
        End If
        If _oggetto <> "" Then
            txtOggetto.Text = _oggetto
        End If
        If _testo <> "" Then
            txtTesto.Text = _testo
        End If

        ' When left unset, _colore is the enum's zero value. Setting SelectedValue can raise
        ' SelectedIndexChanged, which recolours the window.
        ' The list holds the colours' numbers (BindToValue): Mono's combo matches the value by Equals,
        ' which an enum never is to an Integer.
        cmbColore.SelectedValue = CInt(_colore)

        ' dichiaro un menu popup e lo assegnamo alla proprietà.

        clbDestinatario.ContextMenu = New ContextMenu
        ' Both entries act on every listed item through clbDestinatarioCheckAllItems.
        clbDestinatario.ContextMenu.MenuItems.Add("Seleziona tutto", AddressOf SelectAllRecipients)
        clbDestinatario.ContextMenu.MenuItems.Add("Deseleziona tutto", AddressOf DeselectAllRecipients)

    End Sub

    Private Sub ReadVellelioUsers()

        Try

            ' Any failure here is caught and shown as a warning, including a DB left unassigned.
            Dim UtentiVellelioDT As New Data.FdQuery(_db.Database)

            UtentiVellelioDT.CommandText = "SELECT DISTINCT NomeUtente "
            UtentiVellelioDT.CommandText &= " FROM CfgNomiUtenti_AmbientiDiEsecuzione "
            ' Users with the system personality are left out. DISTINCT turns a name that appears
            ' on several rows into a single row.
            UtentiVellelioDT.CommandText &= " WHERE Personalita <> " & Shortcut.TraApici(Configuration.Enums.PersonalitaEnum.Sistema.ToString)

            UtentiVellelioDT.Execute()

            ' The list is cleared only after the query has run, so a failed reload keeps the
            ' previous items.
            clbDestinatario.Items.Clear()

            For i As Integer = 0 To UtentiVellelioDT.Count - 1
                UtentiVellelioDT.MoveAt(i)
                ' The first column holds the user name. It is compared with the sender exactly and
                ' case-sensitively.
                If UtentiVellelioDT.Row(0).ToString <> _mittente Then
                    clbDestinatario.Items.Add(UtentiVellelioDT.Row(0).ToString)
                End If
            Next

        Catch ex As Exception
            MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Impossibile leggere gli utenti Vellelio") & Shortcut.CrLfDoppio() & ex.Message)
        End Try

    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    Private Sub btnInvia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInvia.Click

        MsgBox_Fatto.AutoSize = True

        ' The checks run in this order and stop at the first failure, focusing that field. Nothing
        ' is queued until all of them pass.
        If clbDestinatario.CheckedItems.Count = 0 Then
            MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Non è stato selezionato nessun destinatario."), False)
            clbDestinatario.Focus()
            Exit Sub
        End If

        If cmbColore.Text = "" Then
            MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & Shortcut.TraApici(lblColore.Text, "'", "'", True) & Shortcut.Traduci("non può essere vuoto."), False)
            cmbColore.Focus()
            Exit Sub
        End If

        If txtTitolo.Text = "" Then
            MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & Shortcut.TraApici(lblTitolo.Text, "'", "'", True) & Shortcut.Traduci("non può essere vuoto."), False)
            txtTitolo.Focus()
            Exit Sub
        End If

        If txtOggetto.Text = "" Then
            MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & Shortcut.TraApici(lblOggetto.Text, "'", "'", True) & Shortcut.Traduci("non può essere vuoto."), False)
            txtOggetto.Focus()
            Exit Sub
        End If

        If txtTesto.Text = "" Then
            MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Il campo") & Shortcut.TraApici(lblTesto.Text, "'", "'", True) & Shortcut.Traduci("non può essere vuoto."), False)
            txtTesto.Focus()
            Exit Sub
        End If
        Dim DestinatariPopupOffline As String = ""
        For i As Integer = 0 To clbDestinatario.CheckedItems.Count - 1

            ' Clearing first makes Load's row count reflect only this recipient, not rows left
            ' over from the previous pass.
            _db.SpoolServer.Table.Clear()

            Dim Where As String = ""
            Where &= Shortcut.CrLf & _db.SpoolServer.ServerColumn.ColumnName & " = " & Shortcut.TraApici(clbDestinatario.CheckedItems(i).ToString, "'", "'", True) & Shortcut.CrLf
            Where &= " AND " & _db.SpoolServer.OperativitaTipoColumn.ColumnName & " = " & Shortcut.TraApici(AccodamentoClass.SpoolServerOperativitaTipoEnum.NonDefinito.ToString, "'", "'", True)

            ' A recipient is reported as not set up for popups only when exactly one spool-server
            ' row with the undefined operating type is found; zero or several rows are not
            ' reported. The popup is queued in every case.
            If _db.SpoolServer.Load(Where) = RowsFound.One Then
                DestinatariPopupOffline = DestinatariPopupOffline & clbDestinatario.CheckedItems(i).ToString() & Shortcut.CrLf
            End If

            ' Each checked recipient gets its own queued popup. SelectedValue holds the colour's
            ' number and is cast back to the enum.
            SendPopUp(clbDestinatario.CheckedItems(i).ToString, txtTitolo.Text, txtOggetto.Text, txtTesto.Text, CType(cmbColore.SelectedValue, FdColoriPopUpEnum))

        Next

        ' The form stays open after sending, with all fields and checks unchanged.
        If DestinatariPopupOffline = "" Then
            MsgBox_Fatto.Information(Me, Shortcut.Traduci("Messaggio accodato correttamente per l'invio ai destinatari selezionati."))
        Else
            MsgBox_Fatto.Warning(Me, Shortcut.Traduci("ATTENZIONE! Messaggio accodato correttamente per l'invio, ma i destinatari:") & Shortcut.CrLfDoppio() & DestinatariPopupOffline & Shortcut.CrLf() & Shortcut.Traduci("non sono configurati per la ricezione dei popup."), False)
        End If

    End Sub

    Private Sub SelectAllRecipients(ByVal sender As Object, ByVal e As System.EventArgs)

        clbDestinatarioCheckAllItems(True)

    End Sub

    Private Sub DeselectAllRecipients(ByVal sender As Object, ByVal e As System.EventArgs)

        clbDestinatarioCheckAllItems(False)

    End Sub

    Private Sub cmbColore_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbColore.SelectedIndexChanged

        Dim backColoreFinestra, backColoreControlli As System.Drawing.Color

        ' With no colour, the window and the input fields take the standard system colours.
        ' Otherwise only the window colour is picked, e.g. Verde gives RGB 192,255,192, a pale
        ' green.
        If cmbColore.Text = "" Then
            backColoreControlli = SystemColors.Window
            backColoreFinestra = SystemColors.Control
        Else
            Select Case CType(cmbColore.SelectedValue, FdColoriPopUpEnum)
                Case FdColoriPopUpEnum.Verde
                    backColoreFinestra = System.Drawing.Color.FromArgb(192, 255, 192)
                Case FdColoriPopUpEnum.Rosso
                    backColoreFinestra = System.Drawing.Color.FromArgb(255, 192, 192)
                Case FdColoriPopUpEnum.Giallo
                    backColoreFinestra = System.Drawing.Color.LemonChiffon
            End Select
        End If
        ' When a colour is chosen, backColoreControlli stays Color.Empty, and assigning Empty
        ' resets each control's BackColor to its default. A value matching no case leaves
        ' backColoreFinestra Empty as well.
        Me.BackColor = backColoreFinestra
        clbDestinatario.BackColor = backColoreControlli
        cmbColore.BackColor = backColoreControlli
        txtOggetto.BackColor = backColoreControlli
        txtTesto.BackColor = backColoreControlli
        txtTitolo.BackColor = backColoreControlli
        clbDestinatario.BackColor = backColoreControlli
    End Sub

    Private Sub clbDestinatarioCheckAllItems(ByVal check As Boolean)
        ' SetItemChecked raises ItemCheck once for each item whose state it sets.
        For i As Integer = 0 To clbDestinatario.Items.Count - 1
            clbDestinatario.SetItemChecked(i, check)
        Next
    End Sub

    ''' <summary>
    ''' Builds one queue entry per call with replies enabled, manual closing, and no earlier process
    ''' killed. The send time is read here, so each recipient's entry gets its own timestamp.
    ''' </summary>
    Private Sub SendPopUp(ByVal destinatario As String, ByVal titolo As String, ByVal oggetto As String, ByVal testo As String, ByVal colore As FdColoriPopUpEnum)

        Dim PopUpStruct As New FdPopUpStruttura

        PopUpStruct.destinatario = destinatario
        PopUpStruct.mittente = _mittente
        PopUpStruct.titolo = titolo
        PopUpStruct.oggetto = oggetto
        PopUpStruct.testo = testo
        PopUpStruct.colore = colore
        PopUpStruct.rispostaAbilitata = True
        PopUpStruct.processPrecedenteKill = False
        PopUpStruct.chiusuraManuale = True
        PopUpStruct.inviato = Now
        ' The form's connection string goes with the entry, tying the popup to the database that
        ' the recipients were read from.
        PopUpStruct.stringaDiConnessione = _db.Database.ConnectionString

        MailFax.AccodamentoPopUpClass.Accoda(PopUpStruct)

    End Sub

#End Region

End Class
