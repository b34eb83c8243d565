Imports Vellelio.Commerce.Sistema
Imports Xunit

''' <summary>The check digits of Italian bank coordinates (CIN, IBAN), tax codes and VAT numbers.</summary>
Public Class CodiciTests

    <Fact>
    Public Sub CalcoloIBANGivesTheCinAndTheIbanOfBankCoordinates()
        ' The account is padded to its 12 digits: CIN X and check digits 60.
        Assert.Equal("IT60X0542811101000000123456", CalcoloIBANClass.CalcolaIBAN("05428", "11101", "123456"))
        Assert.Equal("X", CalcoloIBANClass.cin)
        Assert.Equal("60", CalcoloIBANClass.cinIBAN)

        ' ABI and CAB given without their leading zeros.
        Assert.Equal("Q", CalcoloIBANClass.CalcolaCin("3069", "9606", "123456789012"))
        Assert.Equal("IT93Q0306909606123456789012", CalcoloIBANClass.IBAN)

        ' Any empty field: no check, every code empty.
        Assert.True(CalcoloIBANClass.CalcolaTutti("", "11101", "123456"))
        Assert.Equal("", CalcoloIBANClass.IBAN)
    End Sub

    <Fact>
    Public Sub CheckCodiceFiscaleAcceptsValidCodesAndRefusesInvalidOnes()
        Dim messaggio As String = ""
        Assert.True(Utilities.CheckCodiceFiscale("RSSMRA85T10A562S", messaggio))
        Assert.Equal("Il Codice Fiscale è corretto", messaggio)
        Assert.True(Utilities.CheckCodiceFiscale("rssmra85t10a562s"))

        Assert.False(Utilities.CheckCodiceFiscale("RSSMRA85T10A562T"))
        Assert.False(Utilities.CheckCodiceFiscale("RSSMRA85T10A562", messaggio))
        Assert.Equal("Il Codice Fiscale non è lungo 16 caratteri", messaggio)
        ' No code is no error.
        Assert.True(Utilities.CheckCodiceFiscale("", messaggio))
        Assert.Equal("Non è stato inserito nessun Codice Fiscale", messaggio)
    End Sub

    <Fact>
    Public Sub CheckPartitaIvaAcceptsValidNumbersAndRefusesInvalidOnes()
        Dim messaggio As String = ""
        Assert.True(Utilities.CheckPartitaIva("12345678903", messaggio))
        Assert.Equal("La Partita IVA è corretta", messaggio)

        Assert.False(Utilities.CheckPartitaIva("12345678901", messaggio))
        Assert.Equal("La Partita IVA non è corretta", messaggio)
        Assert.False(Utilities.CheckPartitaIva("1234567890", messaggio))
        Assert.Equal("La Partita IVA non è lunga 11 caratteri", messaggio)
        Assert.False(Utilities.CheckPartitaIva("1234567890A", messaggio))
        Assert.Equal("La Partita IVA non contiene solamente numeri", messaggio)
    End Sub

End Class
