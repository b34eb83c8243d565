Imports System
Imports System.Data
Imports System.Convert
Imports System.IO


Namespace Configuration
Public Class SQLLoginForm

    Dim _chiaveCriptatura As String = "CHIAVE_SEGRETA_PLACEHOLDER"

    ''' <summary>
    ''' If a saved credentials file exists and decrypts to exactly two lines (user, then password),
    ''' the form fills both fields, sets OK and closes itself without waiting for input; otherwise
    ''' it stays open for manual entry.
    ''' </summary>
    Private Sub SQLLoginForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtPassword.PasswordChar = "●"
        Dim passwordCriptata As String
        Dim password As String
        If File.Exists(Env.PasswordCriptataPathEFile) Then
            passwordCriptata = FdLeggiFile(Env.PasswordCriptataPathEFile)
            password = Decrypt(passwordCriptata, _chiaveCriptatura)
            ' CrLf is swapped for a single "§" so Split on one character gives user and password;
            ' a failed Decrypt yields "-1", a single element, so auto-login is skipped, as it is
            ' when either value contains "§" or a line break.
            Dim arrPassword As String() = password.Replace(Shortcut.CrLf, "§").Split("§")
            If arrPassword.Length = 2 Then
                txtUtente.Text = arrPassword(0)
                txtPassword.Text = arrPassword(1)
                DialogResult = Windows.Forms.DialogResult.OK
                ' Sets the same flag as the OK button, so both paths leave the shared state alike.
                Env.User.RichiestiUserPasswordSQLManualmente = True
                Me.Close()
            End If
        End If

        ' Runs even after an automatic Close; focus goes to the user field when it is empty, else
        ' to the password.
        If (txtUtente.Text = "") Then
            txtUtente.Select()
        Else
            txtPassword.Select()
        End If

    End Sub

    ''' <summary>
    ''' An empty password resets DialogResult to None so the form stays open; an empty user name is
    ''' accepted.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If (txtPassword.Text = String.Empty) Then
            FdMsgBox.Exclamation("La password non può essere vuota")
            txtPassword.Focus()
            DialogResult = Windows.Forms.DialogResult.None
            Return
        End If

        If (chkSalvaUserPassword.Checked = True) Then
            'Qua salvo l'utenza codificata.....
            Dim valoreDaCriptare As String = txtUtente.Text & Shortcut.CrLf & txtPassword.Text
            Dim valoreCriptato As String = Encrypt(valoreDaCriptare, _chiaveCriptatura)
            Dim pathFile As String = Path.GetDirectoryName(Env.PasswordCriptataPathEFile)
            ' StreamWriter does not create missing folders, so the directory is made first.
            If Not Directory.Exists(pathFile) Then
                Directory.CreateDirectory(pathFile)
            End If
            ' Overwrites any earlier file, since append defaults to False; a write error shows a
            ' warning and the login still proceeds.
            FdScriviFile(Env.PasswordCriptataPathEFile, valoreCriptato)
        End If
        Env.User.RichiestiUserPasswordSQLManualmente = True
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        ' Cancel ends the whole process with exit code 0 instead of handing a Cancel result to the
        ' caller.
        Environment.Exit(0)
    End Sub

#Region "DLL"

#Region "Encrypt or Decrypt"


    ''' <summary>
    ''' Reverses Encrypt: Base64-decodes the text, runs it through a DES decryptor built from the
    ''' same key derivation and IV, and reads the output as UTF-8; any exception, such as bad Base64
    ''' or a key mismatch, returns the literal "-1".
    ''' </summary>
    Private Function Decrypt(ByVal stringToDecrypt As String, ByVal sEncryptionKey As String) As String
        Dim key() As Byte = {}
        Dim IV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}
        Dim inputByteArray(stringToDecrypt.Length) As Byte

        Try
            ' Only the first 8 characters of the key are used, as UTF-8 bytes; Encrypt derives its
            ' key the same way, so the two stay compatible.
            key = System.Text.Encoding.UTF8.GetBytes(Strings.Left(sEncryptionKey, 8))
            Dim des As New System.Security.Cryptography.DESCryptoServiceProvider
            inputByteArray = Convert.FromBase64String(stringToDecrypt)
            Dim ms As New System.IO.MemoryStream
            Dim cs As New System.Security.Cryptography.CryptoStream(ms, des.CreateDecryptor(key, IV), System.Security.Cryptography.CryptoStreamMode.Write)
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            ' FlushFinalBlock processes the last padded block; without it the final bytes would
            ' never reach the memory stream.
            cs.FlushFinalBlock()
            Dim encoding As System.Text.Encoding = System.Text.Encoding.UTF8
            Return encoding.GetString(ms.ToArray)
        Catch e As Exception
            Return "-1"
        End Try
    End Function


    ''' <summary>
    ''' Encrypts the UTF-8 bytes of the text with DES into a memory stream and returns the
    ''' ciphertext as Base64; on any exception it returns "-1", which btnOK_Click would write to the
    ''' file unchanged.
    ''' </summary>
    Public Function Encrypt(ByVal stringToEncrypt As String, ByVal SEncryptionKey As String) As String

        Try
            Dim key() As Byte = {}
            Dim IV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}

            key = System.Text.Encoding.UTF8.GetBytes(Strings.Left(SEncryptionKey, 8))
            Dim des As New System.Security.Cryptography.DESCryptoServiceProvider
            Dim inputByteArray() As Byte
            inputByteArray = System.Text.Encoding.UTF8.GetBytes(stringToEncrypt)
            Dim ms As New System.IO.MemoryStream
            Dim cs As New System.Security.Cryptography.CryptoStream(ms, des.CreateEncryptor(key, IV), System.Security.Cryptography.CryptoStreamMode.Write)
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            cs.FlushFinalBlock()
            Return Convert.ToBase64String(ms.ToArray)
        Catch e As Exception
            Return "-1"
        End Try
    End Function

#End Region

#Region "Read or Write a text file"

    ''' <summary>
    ''' Reads the whole file as text; on error it shows a warning naming the path and returns an
    ''' empty string, which then gives no two-part split in the Load handler.
    ''' </summary>
    Public Function FdLeggiFile(ByVal pathCompletoFile As String) As String
        Dim str As String = ""
        Try
            Dim sr As New StreamReader(pathCompletoFile)
            str = sr.ReadToEnd()
            sr.Close()
        Catch ex As Exception
            MsgBox.Warning(Nothing, Shortcut.Traduci("Si è verificato il seguente errore durante la lettura del file") & _
                            Shortcut.TraApici(pathCompletoFile, "'", "'", True) & " :" _
                            & Shortcut.CrLfDoppio() & ex.Message, False)
            str = ""
        End Try
        Return str
    End Function

    ''' <summary>
    ''' Returns True after writing, or shows a warning and returns False; append True adds to the
    ''' file instead of replacing it.
    ''' </summary>
    Public Function FdScriviFile(ByVal pathCompletoFile As String, _
                                 ByVal testo As String, _
                                 Optional ByVal append As Boolean = False) As Boolean
        Try
            Dim sw As New StreamWriter(pathCompletoFile, append)
            sw.Write(testo)
            sw.Close()
            Return True
        Catch ex As Exception
            MsgBox.Warning(Nothing, Shortcut.Traduci("Si è verificato il seguente errore durante la scrittura del file") & _
                            Shortcut.TraApici(pathCompletoFile, "'", "'", True) & " :" _
                            & Shortcut.CrLfDoppio() & ex.Message, False)
            Return False
        End Try
    End Function

#End Region

#End Region

End Class 'SQLLoginForm

End Namespace
