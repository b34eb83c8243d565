Imports Vellelio.Utilities

Public Class RiceviCodiciDalLettoreDaAltraApplicazioneForm

    Public Argomenti As String

    Private WithEvents Decodifica As New AltraApplicazioneCodificaDecodificaStringaPerInvio
    Private WithEvents timer As New Timer
    Private WithEvents timerAvvioBottone As New Timer

    Public Enum lettoreOIButtonEnum
        Lettore
        iButton
    End Enum


    Private RisultatoDialog As DialogResult

    Public Sub SetArgomenti(ByVal chi As lettoreOIButtonEnum, _
                            ByVal tempoAttesaSecondi As Integer, _
                            ByVal testoFormCheRiceveIlCodice As String)
        Argomenti = ""
        If chi = lettoreOIButtonEnum.Lettore Then
            Argomenti &= "0"
        Else
            Argomenti &= "1"
        End If
        Argomenti &= " " & tempoAttesaSecondi.ToString
        ' Quotes keep text with spaces as one argument. Example: Lettore, 30, "Badge" gives: 0 30
        ' "Badge".
        Argomenti &= " " & Chr(34) & testoFormCheRiceveIlCodice & Chr(34)
    End Sub

    Private Sub RiceviCodiciDalLettoreDaAltraApplicazioneForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        timerAvvioBottone.Interval = 500
        timerAvvioBottone.Enabled = True
    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg

            'messaggio che ricevo
            Case 1024

                ' 1024 is WM_USER, the message the helper uses to send codes.
                Decodifica.BuildString(m.LParam)
            Case Else
                ' Qualsiasi altro messaggio, lo passo in base  
                MyBase.WndProc(m)
        End Select
    End Sub

    Private Sub Decodifica_StringOK(Result As String) Handles Decodifica.StringOK
        Me.txtTestoRicevente.AppendText(Result & vbCrLf)
    End Sub

    Private Sub btnAvviaRicezione_Click(sender As Object, e As EventArgs) Handles btnAvviaRicezione.Click
        ' Detached while the helper runs so a second click cannot start another helper; timer_Tick
        ' attaches it again.
        RemoveHandler btnAvviaRicezione.Click, AddressOf btnAvviaRicezione_Click

        Dim GetCodicePath As String            'variabile che conterrà il path e nome file dell'eseguibile che riceverà il codice iButton/lettore

        '----ottengo il path dell'applicazione corrente-----------------------------
        Dim PathCorrente = Application.StartupPath

        'ora ho come esempio del path di Applications.GestionePresenze = Y:\Vellelio__2015.Orologio\Applications\Vellelio.Orologio.GestionePresenze\Bin\
        '                 di Bin.Applications                          = Y:\Vellelio__2015.Orologio\Bin.Applications

        'se mi trovo in Y:\Vellelio__2015.Orologio\Applications\Vellelio.Orologio.GestionePresenze\Bin
        'allora PathCorrente deve essere Y:\Vellelio__2015.Orologio\Bin.Applications

        If PathCorrente = "Y:\Vellelio__2015.Orologio\Applications\Vellelio.Orologio.GestionePresenze\Bin" Then
            ' In this build folder the helpers are found under Bin.Applications instead.
            PathCorrente = "Y:\Vellelio__2015.Orologio\Bin.Applications"
        End If

        '-------Aggiungo al path corrente la directory e il nome dell'assembly che devo chiamare per ricevere codice iButtonLettore---------
        If System.Environment.Is64BitProcess = True Then
            'sono su un ambiente 64 bit, quindi aggiungo il path per la versione a 64 bit
            GetCodicePath = System.IO.Path.Combine(PathCorrente, "Bin.Applications_64Bit\" & "Vellelio.Orologio.GetCodici_64Bit.exe")

            ' If the helper is missing, the form closes without setting a DialogResult.
            If System.IO.File.Exists(GetCodicePath) = False Then
                MsgBox_Fatto.AutoSize = True
                MsgBox_Fatto.Error(Me, "L'applicazione per la comunicazione con l'iButton non è stata trovata" & crLfDoppio() & GetCodicePath, False)
                Me.Close()
                Exit Sub
            End If
        Else
            'sono su ambiente a 32 bit, quindi aggiungo il path per la versione a 32 bit
            GetCodicePath = System.IO.Path.Combine(PathCorrente, "Bin.Applications_32Bit\" & "Vellelio.Orologio.GetCodici_32Bit.exe")

            If System.IO.File.Exists(GetCodicePath) = False Then
                MsgBox_Fatto.AutoSize = True
                MsgBox_Fatto.Error(Me, "L'applicazione per la comunicazione con l'iButton non è stata trovata" & crLfDoppio() & GetCodicePath, False)
                Me.Close()
                Exit Sub
            End If
        End If

        '-----------Chiamo il programma che riceverà dal lettore-----------------
        Dim GetCodice As New Process
        GetCodice.StartInfo.FileName = GetCodicePath

        'request the process to run
        GetCodice.StartInfo.WorkingDirectory = System.IO.Path.GetDirectoryName(GetCodicePath)
        GetCodice.StartInfo.Arguments = Argomenti
        GetCodice.StartInfo.UseShellExecute = False
        GetCodice.Start()

        ' Polls every 500 ms until the helper exits. The loop pumps no messages, so the helper's
        ' codes are handled only after this handler returns.
        While (Not GetCodice.HasExited)
            System.Threading.Thread.Sleep(500)
        End While
        ' Exit code 0 gives OK; any other code gives Cancel.
        If GetCodice.ExitCode = 0 Then
            RisultatoDialog = DialogResult.OK
        Else
            RisultatoDialog = DialogResult.Cancel
        End If
        GetCodice.Dispose()

        ' The result is applied after a 500 ms tick rather than here, so messages already queued
        ' from the helper are shown before the window closes.
        Me.timer.Interval = 500
        Me.timer.Enabled = True

    End Sub

    ''' <summary>
    ''' Started from Load so the form is on screen before the blocking wait begins.
    ''' </summary>
    Private Sub timerAvvioBottone_Tick(sender As Object, e As EventArgs) Handles timerAvvioBottone.Tick
        Me.timerAvvioBottone.Enabled = False
        Me.btnAvviaRicezione.PerformClick()
    End Sub

    Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
        Me.timer.Enabled = False
        AddHandler btnAvviaRicezione.Click, AddressOf btnAvviaRicezione_Click
        ' On a modal form, setting DialogResult closes it and hands this value to the caller.
        Me.DialogResult = RisultatoDialog

    End Sub
End Class
