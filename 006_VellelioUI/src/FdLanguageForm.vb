Imports Vellelio.Configuration
Imports SelveLia.DB
Imports Vellelio.Language


Partial Public Class FdLanguageForm

    ''' <summary>
    ''' Shared, so every subscriber hears changes from any instance and stays referenced until it
    ''' removes its handler.
    ''' </summary>
    Public Shared Event LanguageChanged( _
                                         ByVal sender As Object, _
                                         ByVal e As System.EventArgs)

    ''' <summary>
    ''' Stays False until Load has bound the list and picked the current language, so that setup
    ''' never triggers Language.Change.
    ''' </summary>
    Private selectedIndexChangedEnabled As Boolean = False
    Private linguaDiEntrata As String

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form
        InitializeComponent()
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Try


            ' A null SelectedValue throws here; the error is logged, nothing changes and the
            ' dialog stays open.
            Env.LanguageUsed = cmbLanguage.SelectedValue.ToString


            'se viene richiesta non solo la modifica in memoria ma anche la 
            'modifica persistente del linguaggio predefinito
            Language.Change(Env.LanguageUsed, chkModificaPersistente.Checked)

            RaiseEvent LanguageChanged(Me, EventArgs.Empty)

        Catch ex As Exception
            'se qualcosa va storto registriamo l'errore e il dialogo resta aperto
            System.Diagnostics.Trace.TraceError(ex.ToString())
            Me.DialogResult = System.Windows.Forms.DialogResult.None

        End Try
    End Sub


    Private Sub FdLanguageForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblUsedLanguage.Text = Shortcut.Traduci("Lingua in uso")
        chkModificaPersistente.Text = Shortcut.Traduci("Modifica persistente")

        'Carico le lingue anche se in teoria non è necessario
        cmbLanguage.DataSource = Language.lingue.Table.Copy
        cmbLanguage.DisplayMember = FdLingueSchema.GetDescrizioneColumnName()
        cmbLanguage.ValueMember = FdLingueSchema.GetLinguaColumnName()

        'Seleziono la lingua attualmente in uso
        cmbLanguage.SelectedValue = Env.LanguageUsed

        linguaDiEntrata = Env.LanguageUsed

        selectedIndexChangedEnabled = True
    End Sub

    Private Sub cmbLanguage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLanguage.SelectedIndexChanged
        If selectedIndexChangedEnabled AndAlso Not cmbLanguage.SelectedValue Is Nothing Then
            If Env.LanguageUsed <> cmbLanguage.SelectedValue.ToString Then

                Env.LanguageUsed = cmbLanguage.SelectedValue.ToString

                Language.Change(cmbLanguage.SelectedValue.ToString, False)

                lblUsedLanguage.Text = Shortcut.Traduci("Lingua in uso")
                chkModificaPersistente.Text = Shortcut.Traduci("Modifica persistente")

                ' Any re-entry from this assignment stops at the inequality check above, because
                ' Env.LanguageUsed already matches.
                cmbLanguage.SelectedValue = Env.LanguageUsed
            End If
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            ' Selection changes apply immediately, so Cancel must restore the language captured in
            ' Load.
            Env.LanguageUsed = linguaDiEntrata
            Language.Change(linguaDiEntrata, False)
        Catch ex As Exception
            'nulla da fare se qualcosa va storto
        End Try
    End Sub
End Class
