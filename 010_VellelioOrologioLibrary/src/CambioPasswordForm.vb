' Changes the SQL Server login password of the user named in the open connection string, then ends
' the program. Confirm checks that both new-password fields match, takes the user name from the
' connection string, runs ALTER LOGIN and ends the process, while Cancel just closes the dialog.
Imports Vellelio.Framework

Public Class CambioPasswordForm

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        ' The Cancel result tells a caller that showed this form modally that nothing was changed.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnConferma_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConferma.Click
        If Me.txtNuovaPassword.Text <> Me.txtNuovaPassword2.Text Then
            Interaction.MsgBox("Le due password inserite non coincidono", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim Lunghezza As Integer
        ' Searching an upper-cased copy matches any casing of the key, but only the exact form
        ' with no spaces around the equals sign.
        Dim InizioUtente As Integer = Globale.db.Database.ConnectionString.ToUpper().IndexOf("USER ID=")
        If InizioUtente = -1 Then
            Interaction.MsgBox("La stringa di connessione non contiene un utente", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Lunghezza = Globale.db.Database.ConnectionString.ToUpper().Substring(InizioUtente).IndexOf(";")
        ' When the user entry is last and has no trailing semicolon, the length runs to the end of
        ' the string.
        If Lunghezza = -1 Then Lunghezza = Globale.db.Database.ConnectionString.Length - InizioUtente
        ' The name starts 8 characters after "USER ID=" and ends at the next semicolon or at the end of the string, so "User
        ' ID=sa;" gives Lunghezza 10 and the name "sa".
        Dim User As String = Globale.db.Database.ConnectionString.Substring(InizioUtente + 8, Lunghezza - 8)
        Dim q As Data.FdNonQuery = New Data.FdNonQuery(Globale.db.Database, 30)
        ' Any closing bracket in the login name is doubled so it stays inside the bracket quoting,
        ' and the new password is passed to Shortcut.TraApici with single quotes as delimiters.
        q.CommandText = "ALTER LOGIN [" & User.Replace("]", "]]") & "] WITH PASSWORD=" & Shortcut.TraApici(Me.txtNuovaPassword.Text, "'", "'", True)
        q.Execute()
        MsgBox_Fatto.AutoSize = True
        MsgBox_Fatto.Information(Me, "Il programma verrà chiuso per poterlo riavviare utilizzando la nuova password")
        ' Success ends the whole process, so a caller never receives a DialogResult in that case.
        Environment.Exit(0)
    End Sub

End Class
