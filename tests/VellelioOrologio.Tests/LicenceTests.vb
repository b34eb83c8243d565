Imports Xunit

''' <summary>
''' 009 and 011 started as processes (StartProgram "009"/"011": their own Main) in a
''' folder without licence file stop at the licence question; declining it ends them with the exit
''' code the code gives (Environment.Exit(-1), 255 as a process exit status). Accepting it imports the
''' file picked (FunzioniSharedClass.ImportazioneDellaLicenza), which refuses a file that is no licence.
''' </summary>
<Collection("Forms")>
Public Class LicenceTests

    <Theory>
    <InlineData("009", "FdMessageBoxForm_Fatto Su questa postazione non è stata trovata una licenza valida per eseguire questo programma")>
    <InlineData("011", "FdMessageBoxForm_Fatto Manca il file della licenza 'Vellelio' per avere il diritto di eseguire questo programma")>
    Public Sub WithoutLicenceFileTheProgramStopsAtTheLicence(ByVal program As String, ByVal question As String)
        Dim folder = NewFolder("licenza")
        Using run As New Child(folder, program)
            Assert.Equal(255, run.ExitCode(60))
            Assert.Single(run.Output)
            Assert.StartsWith(question, run.Output(0))
        End Using
        Assert.Empty(IO.Directory.GetFiles(folder))
    End Sub

    ''' <summary>"Sì" to the question: the file picked is read as a licence; one that is not is refused and nothing is installed.</summary>
    <Fact>
    Public Sub AFileThatIsNotALicenceIsRefusedAndNothingIsInstalled()
        Dim folder = NewFolder("licenza")
        Dim file = IO.Path.Combine(folder, "VellelioLicenzaTimbrature_prova.txt")
        IO.File.WriteAllText(file, String.Join(vbCrLf, {"QUJD", "REVG", "R0hJ", "TE1O"}))
        Dim importata As Boolean = True
        Dim visti As List(Of String) = Nothing
        OnUiThread(Sub()
                       Using risposte As New Risposte
                           ' Mono's open-file dialog: the file name typed, then "Open".
                           risposte.Altri("DialogForm") =
                               Sub(f)
                                   Dim nome = f.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle <> ComboBoxStyle.DropDownList)
                                   If nome Is Nothing Then
                                       f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Cancel").PerformClick()
                                   Else
                                       nome.Text = file
                                       f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                                   End If
                               End Sub
                           importata = Vellelio.Orologio.Library.FunzioniSharedClass.ImportazioneDellaLicenza(Vellelio.Orologio.Library.Globale.MessaggioApplicazioneIButton)
                           visti = risposte.Seen
                       End Using
                   End Sub)
        Assert.False(importata)
        Assert.Equal({"Quello selezionato non è un file di licenza valido, è stato manomesso oppure è corrotto"}, visti)
        Assert.Equal({file}, IO.Directory.GetFiles(folder))
        Assert.False(IO.File.Exists(IO.Path.Combine(IO.Directory.GetCurrentDirectory(), "Connessione.txt_Criptato")))
    End Sub

End Class
