Imports System.IO
Imports Vellelio.IOFile
Imports Xunit

Public Class IOFileClassTests
    ''' <summary>
    ''' Both keys go to every Scrivi and ScriviFile call, while Leggi and LeggiFile take neither, so
    ''' reading depends only on the written content and the file type.
    ''' </summary>
    Private Const Pubblica As String = "chiave pubblica di prova lunga abbastanza"
    Private Const Privata As String = "chiave privata di prova lunga abbastanza"
    ''' <summary>
    ''' The marker sits between 60 and 40 filler characters, so the checks below look for it
    ''' mid-text. The file tests also replace the word Centrale in the signed output, and that can
    ''' change the file only if the word is still readable there.
    ''' </summary>
    Private ReadOnly Testo As String = New String("x"c, 60) & " INTESTATARIO=Negozio Centrale§MNEMONICO=OROLOGIO " & New String("y"c, 40)

    <Fact>
    Public Sub ScriviELeggiRestituisconoIlTesto()
        For Each tipo In {IOFileClass.TipoFileEnum.Semplice, IOFileClass.TipoFileEnum.Triplo}
            ' One new instance writes and another new instance reads, so decryption needs no state
            ' left on the writer.
            Dim c As New IOFileClass()
            Dim criptato = c.Scrivi(Testo, tipo, Pubblica, Privata)
            Assert.DoesNotContain("INTESTATARIO", criptato)
            Assert.Equal(Testo, New IOFileClass().Leggi(criptato, tipo))
        Next
    End Sub

    <Fact>
    Public Sub FileFirmatoRisultaIntattoEModificatoNo()
        ' A fresh folder named by a new Guid keeps repeated or concurrent runs apart.
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        ' The out subfolder is not created here, so ScriviFile has to create it for the reads
        ' below to succeed.
        Dim chiaro = Path.Combine(dir, "config.ini"), firmato = Path.Combine(dir, "out", "config.ini")
        File.WriteAllText(chiaro, Testo & vbCrLf)
        Dim c As New IOFileClass()
        c.ScriviFile(chiaro, firmato, IOFileClass.TipoFileEnum.Triplo, Pubblica, Privata)
        Assert.True(c.LeggiFile(firmato, IOFileClass.TipoFileEnum.Triplo))
        File.WriteAllText(firmato, File.ReadAllText(firmato).Replace("Centrale", "Periferia"))
        ' After one word is changed, the same signed file must fail the check.
        Assert.False(c.LeggiFile(firmato, IOFileClass.TipoFileEnum.Triplo))
    End Sub

    <Fact>
    Public Sub FileFirmatoSempliceRisultaIntatto()
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        Dim chiaro = Path.Combine(dir, "config.ini"), firmato = Path.Combine(dir, "out", "config.ini")
        File.WriteAllText(chiaro, Testo & vbCrLf)
        Dim c As New IOFileClass()
        Assert.True(c.ScriviFile(chiaro, firmato, IOFileClass.TipoFileEnum.Semplice, Pubblica, Privata))
        Assert.True(c.LeggiFile(firmato, IOFileClass.TipoFileEnum.Semplice))
    End Sub

    <Fact>
    Public Sub ScriviDirectoryFirmaIFileDelleSottocartelle()
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        Directory.CreateDirectory(Path.Combine(dir, "in", "sub"))
        File.WriteAllText(Path.Combine(dir, "in", "a.ini"), Testo)
        File.WriteAllText(Path.Combine(dir, "in", "sub", "b.ini"), Testo)
        File.WriteAllText(Path.Combine(dir, "in", "sub", "c.txt"), Testo)
        Dim c As New IOFileClass()
        ' Only files matching *.ini are written, each under the same relative path as in the
        ' source tree, including the sub folder.
        c.ScriviDirectory(Path.Combine(dir, "in"), Path.Combine(dir, "out"), "*.ini", IOFileClass.TipoFileEnum.Triplo, Pubblica, Privata)
        Assert.True(c.LeggiFile(Path.Combine(dir, "out", "sub", "b.ini"), IOFileClass.TipoFileEnum.Triplo))
        Assert.True(c.LeggiFile(Path.Combine(dir, "out", "a.ini"), IOFileClass.TipoFileEnum.Triplo))
        Assert.False(File.Exists(Path.Combine(dir, "out", "sub", "c.txt")))
    End Sub
End Class
