Imports Xunit

''' <summary>
''' OR16's gate: 009 and 011 started as processes (StartProgram "009"/"011": their own Main) in a
''' folder without licence file stop at the licence question; declining it ends them with the exit
''' code the code gives (Environment.Exit(-1), 255 as a process exit status).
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

End Class
