' Lets the user pick one of their active execution environments and, where that environment allows
' it, an alternate identity to run under. The caller may set FdSelectedExecutionEnvironment before
' showing the form so that Load preselects the matching row. Each change of the list selection
' updates the chosen environment and identity, querying the configuration database for the active
' user names tied to that environment. Committing a combo choice writes the in-use name back to
' the configuration table. OK requires a selection, while Annulla terminates the whole process.
#Region " Option "

Option Strict On
Option Explicit On 
Option Infer Off

#End Region

#Region " Imports "

Imports Vellelio.Configuration
Imports Vellelio.Data

#End Region


Namespace Configuration
''' <summary>
''' Form per la richiesta in input dell'ambiente di esecuzione all'avvio dell'applicazione
''' </summary>
Public Class SelectExecutionEnvironmentForm
    Inherits System.Windows.Forms.Form

#Region " Membri "

    ''' <summary>
    ''' Chosen environment name; an initial value set by the caller drives preselection in Load,
    ''' selection changes overwrite it, and the identity query filters on it.
    ''' </summary>
    Private _selectExecutionEnvironment As String = String.Empty
    ''' <summary>
    ''' Defaults to the logged-in user so FdSelectedIdentity returns that name when no alternate
    ''' identity is chosen.
    ''' </summary>
    Private _selectedIdentity As String = Env.User.Name

#End Region

#Region " Costruttori "

    ''' <summary>
    ''' Costruttore principale
    ''' </summary>
    Public Sub New()

        ' Chiamata necessaria per il supporto della finestra di progettazione.
        InitializeComponent()

    End Sub

#End Region

#Region " Proprietà "

    Public Property FdSelectedExecutionEnvironment() As String
        Get
            Return _selectExecutionEnvironment
        End Get
        Set(ByVal Value As String)
            _selectExecutionEnvironment = Value
        End Set
    End Property

    Public ReadOnly Property FdSelectedIdentity() As String
        Get
            Return _selectedIdentity
        End Get
    End Property

#End Region

#Region " Eventi "

    ''' <summary>
    ''' All'apertura della form vengono caricati i diversi ambienti disponibili per l'utente
    ''' </summary>
    Private Sub SelectExecutionEnvironmentForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Suspends repainting while rows are added; the matching EndUpdate comes at the end of the
        ' handler.
        lsvEnvironments.BeginUpdate()

        Dim newEnvironment As ListViewItem
        For Each environment As UserSchema.UserExecutionEnvironmentsRow In Env.User.ActiveExecutionEnvironments()

            ' Column one holds the name, which SelectedIndexChanged reads back through
            ' clhEnvironment.Index; column two holds the description.
            newEnvironment = New ListViewItem(environment.Name)
            newEnvironment.SubItems.Add(environment.Description)

            'Selezione iniziale 
            If environment.Name = _selectExecutionEnvironment Then newEnvironment.Selected = True

            'Nuova configurazione
            lsvEnvironments.Items.Add(newEnvironment)

        Next

        stbMain.Visible = False
        txtUtente.Text = Env.User.Name
        txtServer.Text = Env.User.Settings.ServerName
        txtDatabaseSelveLia.Text = Env.User.Settings.ConfigurationDatabaseName
        lsvEnvironments.EndUpdate()

    End Sub

    ''' <summary>
    ''' Popolamento della combox con i nomi degli utenti legati all'ambiente scelto
    ''' </summary>
    Private Function FdFillIdentityCombobox() As Integer

        ' Declared outside Try so the final Return can read Count; if construction or execution
        ' throws, Catch shows the message and returns 0 first.
        Dim fdQry As FdQuery
        Try
            fdQry = New FdQuery(Env.ConfigurationDatabase, 30)
            With fdQry
                .CommandText =
                    "SELECT DISTINCT NomeUtente AS Value, NomeUtente AS Display"
                .CommandText &=
                    " FROM   CfgNomiUtenti_AmbientiDiEsecuzione"
                .CommandText &=
                    " WHERE (Attivo = 1) AND (AmbienteDiEsecuzione = '" & Replace(_selectExecutionEnvironment, "'", "''") & "')"
                .Execute()
            End With

            If fdQry.Count > 0 Then
                cmbIdentity.DataSource = fdQry.Table
                cmbIdentity.DisplayMember = "Display"
                cmbIdentity.ValueMember = "Value"
            Else
                ' With no rows the binding is removed, leaving the combo empty.
                cmbIdentity.DataSource = Nothing
            End If

        Catch ex As Exception
            FdMsgBox.ErrorWarning(ex.Message, False)
            Return 0
        End Try

        ' The caller shows the identity panel only when this exceeds 1, so a single returned name
        ' behaves like none.
        Return fdQry.Count

    End Function

    ''' <summary>
    ''' Controllo sull'obbligatorieta' del parametro di connessione prima di confermare
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click

        If lsvEnvironments.SelectedItems.Count = 0 Then
            MessageBox.Show("Devi selezionare un elemento prima di poter procedere", "Avvertimento", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' None keeps the dialog open after the warning instead of closing it.
            Me.DialogResult = DialogResult.None
        Else
            'Interfaccia e visualizzazione di conferma
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Quando la selezione della ListView cambia si aggiorna la variabile membro che contiene 
    ''' l'ambiente di esecuzione prescelto
    ''' </summary>
    Private Sub lsvEnvironments_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvEnvironments.SelectedIndexChanged

        ' Acts only on exactly one selected row; any other count clears both the environment and
        ' the identity.
        If lsvEnvironments.SelectedItems.Count = 1 Then

            _selectExecutionEnvironment = lsvEnvironments.SelectedItems(0).SubItems(clhEnvironment.Index).Text

            ' The row supplies the identity-change flag and the last identity used in this
            ' environment.
            Dim availableEnvironment As UserSchema.UserExecutionEnvironmentsRow = Env.User.FindEnvironment(_selectExecutionEnvironment)

            'Verifica possibilita' di cambio identita'
            If availableEnvironment.IdentityChangeAllowed Then
                Dim len As Integer = FdFillIdentityCombobox()

                'Proposizione dell'ultima identita' in uso
                If len > 1 Then
                    ' With two or more identities the panel is shown and the bottom panel grows
                    ' from 112 to 182 to fit it.
                    pnlIdentity.Visible = True
                    If (Not availableEnvironment.IsLastIdentityNull()) Then
                        cmbIdentity.SelectedValue = availableEnvironment.LastIdentity
                        ' If the combo reports no selected value after the assignment, the
                        ' logged-in user's name is used instead.
                        _selectedIdentity = If(cmbIdentity.SelectedValue Is Nothing, Env.User.Name, cmbIdentity.SelectedValue.ToString())
                    Else
                        ' No stored last identity, so the logged-in user is proposed.
                        cmbIdentity.SelectedValue = Env.User.Name
                        _selectedIdentity = If(cmbIdentity.SelectedValue Is Nothing, Env.User.Name, cmbIdentity.SelectedValue.ToString())
                    End If
                    pnlBottom.Height = 182
                Else
                    pnlIdentity.Visible = False
                    pnlBottom.Height = 112
                    _selectedIdentity = Env.User.Name
                End If
            Else
                pnlIdentity.Visible = False
                pnlBottom.Height = 112
                _selectedIdentity = Env.User.Name
            End If
        Else
            _selectExecutionEnvironment = String.Empty
            _selectedIdentity = String.Empty
        End If

    End Sub

    ''' <summary>
    ''' Dopo un doppio click completo automaticamente l'operazione
    ''' </summary>
    Private Sub lsvEnvironments_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvEnvironments.DoubleClick
        ' Routes through the OK handler so the same selection check applies.
        btnOK.PerformClick()
    End Sub

    ''' <summary>
    ''' Dopo aver cambiato l'identita', viene aggiornata la tabella relativa nel database
    ''' </summary>
    Private Sub cmbIdentity_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbIdentity.SelectionChangeCommitted

        ' Cleared before Read so no rows from earlier reads remain in the table.
        Dim table As New SelveLia.DB.FdCfgNomiUtenti_AmbientiDiEsecuzione(Env.ConfigurationDatabase, Env.ConfigurationDataset.CfgNomiUtenti_AmbientiDiEsecuzione)
        table.Table.Clear()

        If table.Read(Env.User.Name, _selectExecutionEnvironment) Then

            'Check dell'identita' scelta
            If cmbIdentity.SelectedValue.ToString() <> Env.User.Name Then
                table.Row.NomeUtenteInUso = cmbIdentity.SelectedValue.ToString
            Else
                table.Row.SetNomeUtenteInUsoNull()
            End If

            table.Commit()

        End If

        ' Updated even when no row was read, so the returned identity follows the combo whether or
        ' not anything was saved.
        _selectedIdentity = cmbIdentity.SelectedValue.ToString()

    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        ' Cancelling ends the process with exit code 0 rather than returning a dialog result to
        ' the caller.
        Environment.Exit(0)
    End Sub

#End Region

End Class
End Namespace
