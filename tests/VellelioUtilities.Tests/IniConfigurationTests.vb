Imports System.IO
Imports Vellelio.IOFile
Imports Vellelio.Utilities
Imports Xunit
Imports A = Vellelio.Utilities.AllineamentoConfigurazioniClass

''' <summary>
''' The agent's installation settings (Allineamenti_Configurazioni.ini), signed with 015's
''' IOFileClass, are checked and read into AllineamentoConfigurazioniClass.
''' </summary>
Public Class IniConfigurationTests

    <Fact>
    Public Sub TheSignedInstallationIniIsCheckedAndRead()
        Dim folder = Path.Combine(Path.GetTempPath(), StandIn.NewName("ini014"))
        Directory.CreateDirectory(folder)
        Dim lines As New List(Of String)
        lines.Add("[" & A.Section_DatiAgente & "]")
        For Each key In {A.Key_DatiAgente_Codice, A.Key_DatiAgente_FornitoreCodice, A.Key_DatiAgente_OrdiniNumerazione, A.Key_DatiAgente_PathDesinenza,
                         A.Key_DatiAgente_SQLIstanza, A.Key_DatiAgente_SQLDatabaseCommerceName, A.Key_DatiAgente_SQLDatabaseSystemName,
                         A.Key_DatiAgente_SQLConnectionType, A.Key_DatiAgente_SQLUser, A.Key_DatiAgente_SQLPassword, A.Key_DatiAgente_VPNNome}
            ' Agent keys are written in lower case with spaces around '=', yet the reads expect
            ' "valore AGENTE_CODICE". The reader must therefore match keys without regard to case
            ' and trim around the sign.
            lines.Add(key.ToLower() & " = valore " & key)
        Next
        ' A comment line, which the reader must skip. The temporary-database keys are absent, so
        ' their fields are expected to read as "".
        lines.Add("; temporary databases left out: they are optional")
        ' A lower-case section name, so sections also have to match without regard to case.
        lines.Add("[" & A.Section_DatiServer.ToLower() & "]")
        For Each key In {A.Key_DatiServer_IP, A.Key_DatiServer_AccessEncrypted, A.Key_DatiServer_User, A.Key_DatiServer_Password,
                         A.Key_DatiServer_SQLConnectionType, A.Key_DatiServer_SQLUser, A.Key_DatiServer_SQLPassword, A.Key_DatiServer_SQLIstanza,
                         A.Key_DatiServer_SQLCommerceDatabaseName, A.Key_DatiServer_SQLSystemDatabaseName}
            lines.Add(key & "=valore " & key)
        Next
        lines.Add("[" & A.Section_OrdiniTrasferiti & "]")
        lines.Add(A.Key_OrdiniTrasferiti_StatusServer & "=S")
        lines.Add(A.Key_OrdiniTrasferiti_StatusAgente & "=A")
        lines.Add("[" & A.Section_ScortaMinima & "]")
        lines.Add(A.Key_ScortaMinima_ImportazioneSerieMagazzino & "=MAG")
        lines.Add("[" & A.Section_Path & "]")
        For Each key In {A.Key_Path_ServerMaster, A.Key_Path_ServerOrdini, A.Key_Path_ServerAggiornamento, A.Key_Path_ServerComunicazioni,
                         A.Key_Path_LocaleMaster, A.Key_Path_LocaleOrdini, A.Key_Path_LocaleComunicazioni}
            ' Path values are the lower-cased keys, so the local master path reads back as
            ' "localemaster".
            lines.Add(key & "=" & key.ToLower())
        Next
        Dim plain = Path.Combine(folder, "chiaro.ini")
        ' CRLF line ends, including one after the last line.
        File.WriteAllText(plain, String.Join(vbCrLf, lines) & vbCrLf)
        ' Signed as the installation signs it: the text, then the Triple DES hash after its marker.
        Dim signer As New IOFileClass
        ' The signed copy is written under NomeFileINI, next to the plain file, which stays as it
        ' is for the negative check at the end.
        signer.ScriviFile(plain, Path.Combine(folder, A.NomeFileINI), IOFileClass.TipoFileEnum.Triplo, "chiave pubblica di prova 0123456789", "chiave privata di prova 9876543210")

        ' directoryFileINI is shared state that ReadFileIni reads from, so it must be set before
        ' the call.
        A.directoryFileINI = folder
        A.ReadFileIni(True)

        Assert.Equal("valore AGENTE_CODICE", A.datiAgente_Codice)
        Assert.Equal("valore AGENTE_VPNNOME", A.datiAgente_VPNNome)
        Assert.Equal("valore SERVER_IP", A.datiServer_IP)
        Assert.Equal("", A.datiServer_SQLDatabaseCommerceNameTemp)
        Assert.Equal("MAG", A.scortaMinima_ImportazioneSerieMagazzino)
        Assert.Equal("localemaster", A.path_LocaleMaster)
        ' The server master path is expected to end with the agent's PathDesinenza value, so the
        ' reader appends it.
        Assert.EndsWith("valore AGENTE_PATHDESINENZA", A.path_ServerMaster)
        ' The signed file passes LeggiFile's check and the plain one, which has no hash, fails it.
        Assert.True(signer.LeggiFile(Path.Combine(folder, A.NomeFileINI), IOFileClass.TipoFileEnum.FileBase64))
        Assert.False(signer.LeggiFile(plain, IOFileClass.TipoFileEnum.FileBase64))
    End Sub

End Class
