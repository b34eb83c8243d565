' A modal dialog for setting or changing a password: it checks the user's input and, once every
' check passes, hands the new value to Parameters.SetStringEncrypted along with the storage
' location the caller supplied. Callers open it through the ShowDialog overload, which stores the
' old password and that location in fields before the form opens. OnLoad and the confirm handler
' then read those fields. An empty old password switches the form to first-time setup mode. After
' an OK result, PasswordNew holds the accepted password.
Imports Vellelio.Framework

Public Class SicurezzaPasswordCambiaForm
    Inherits UI.FdExtensionBaseForm

    ''' <summary>
    ''' Shared, so a change applies to every instance. The length is counted in characters: with the
    ''' default of 8, a 7-character password is rejected.
    ''' </summary>
    Public Shared PasswordLunghezzaMinima As Integer = 8

    Private _passwordOld As String
    Private _database As Data.FdDatabase
    Private _tabellaParametri As DataTable
    Private _categoria As String
    Private _parametro As String
    Private _deposito As Integer
    Private _postazione As String

    Private _passwordNew As String
    Public ReadOnly Property PasswordNew() As String
        Get
            Return _passwordNew
        End Get
    End Property

    ''' -----------------------------------------------------------------------------
    '''<summary>
    ''' Event Load del form
    '''</summary>
    ''' -----------------------------------------------------------------------------
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        ' An empty old password means none is set yet. The old-password group is hidden and the
        ' form shrinks by the vertical gap between the two groups. For example, group tops at 10
        ' and 90 remove 80 pixels.
        If _passwordOld = "" Then
            Me.Text = "Impostazione password"
            grbVecchiaPassword.Visible = False
            Me.Height = Me.Height - (grbNuovaPassword.Top - grbVecchiaPassword.Top)
        End If
    End Sub

    ''' -----------------------------------------------------------------------------
    '''<summary>
    ''' Event Click dei bottoni
    '''</summary>
    ''' -----------------------------------------------------------------------------
    Private Sub btnConferma_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConferma.Click
        ' Checks run in order, and the first failure shows a warning and exits with the dialog
        ' still open. In setup mode, the hidden old-password box must still match the empty stored
        ' value for this check to pass.
        If txtPasswordOld.Text <> _passwordOld Then
            MsgBox_Fatto.AutoSize = True
            MsgBox.Warning(Me, "Attenzione!" & CrLf() & "La vecchia password inserita non è corretta!", False)
            Exit Sub
        End If
        If txtRipetiNuovaPassword.Text <> txtNuovaPassword.Text Then
            MsgBox_Fatto.AutoSize = True
            MsgBox.Warning(Me, "Attenzione!" & CrLf() & "Le password inserite non coincidono!", False)
            Exit Sub
        End If
        If txtPasswordOld.Text = txtNuovaPassword.Text Then
            MsgBox_Fatto.AutoSize = True
            MsgBox.Warning(Me, "Attenzione!" & CrLf() & "La nuova password è uguale a quella vecchia!", False)
            Exit Sub
        End If
        If txtNuovaPassword.Text.Length < PasswordLunghezzaMinima Then
            MsgBox_Fatto.AutoSize = True
            MsgBox.Warning(Me, "Attenzione!" & CrLf() & "La nuova password deve essere lunga almeno " & PasswordLunghezzaMinima.ToString & " caratteri!", False)
            Exit Sub
        End If
        ' The field is set before saving, so PasswordNew is available to the caller once the
        ' dialog returns.
        _passwordNew = txtNuovaPassword.Text
        Parameters.SetStringEncrypted(_database, _tabellaParametri, _categoria, _parametro, _deposito, _postazione, txtNuovaPassword.Text, True)
        ' Setting DialogResult closes the modal form, and ShowDialog returns OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Public Overloads Function ShowDialog(ByVal owner As System.Windows.Forms.IWin32Window, ByVal passwordOld As String, ByVal database As Data.FdDatabase, ByVal tabellaParametri As DataTable, ByVal categoria As String, ByVal parametro As String, ByVal deposito As Integer, ByVal postazione As String) As System.Windows.Forms.DialogResult
        _passwordOld = passwordOld
        _database = database
        _tabellaParametri = tabellaParametri
        _categoria = categoria
        _parametro = parametro
        _deposito = deposito
        _postazione = postazione
        ' The fields are filled before this call, so OnLoad and the confirm handler see the
        ' caller's values once the form opens.
        Return ShowDialog(owner)
    End Function

End Class
