''' <summary>
''' Converts the document record structures to fixed-length string arrays, to a single string, and
''' back from arrays. Each document kind has three shared functions that chain together.
''' StrutturaInVettore puts each field into a fixed array slot. StrutturaInStringa calls it and
''' passes the array to VettoreInStringa. VettoreInStruttura fills a structure only when the array
''' length matches exactly. The slot order written by one direction must match the order read by the
''' other, and the Position constants name those slots for the Fatture and GenericoConPadreFittizio
''' layouts.
''' </summary>
Public Class StruttureClass
    ''' <summary>
    ''' Values are set explicitly and consecutively from 0 to 8, so casting an Integer in that range
    ''' gives a member. None of the conversion functions in this class reads this enum.
    ''' </summary>
    Public Enum DocumentoStrutturaEnum
        OrdiniVendita = 0
        BolleVendita = 1
        FattureVendita = 2
        OrdiniAcquisto = 3
        BolleAcquisto = 4
        FattureAcquisto = 5
        GenericoConPadreFittizio = 6
        Generico2 = 7
        Generico3 = 8
    End Enum

    ''' <summary>
    ''' The four five-field structures share one layout: serie, numero, campo1, campo2 and campo3
    ''' map to array slots 0 to 4, in declaration order.
    ''' </summary>
    Structure OrdiniAcquistoStruttura
        Dim serie As String
        Dim numero As String
        Dim campo1 As String
        Dim campo2 As String
        Dim campo3 As String
    End Structure

    Structure BolleAcquistoStruttura
        Dim serie As String
        Dim numero As String
        Dim campo1 As String
        Dim campo2 As String
        Dim campo3 As String
    End Structure

    Structure BolleVenditaStruttura
        Dim serie As String
        Dim numero As String
        Dim campo1 As String
        Dim campo2 As String
        Dim campo3 As String
    End Structure

    Structure OrdiniVenditaStruttura
        Dim serie As String
        Dim numero As String
        Dim campo1 As String
        Dim campo2 As String
        Dim campo3 As String
    End Structure

    ''' <summary>
    ''' Slots 0 to 6 and 9 match FattureStruttura, so the Documenti constants address both layouts.
    ''' Vuoto1 and Vuoto2 sit in slots 7 and 8, where Fatture keeps NumeroOriginale and
    ''' DataOriginale.
    ''' </summary>
    Structure GenericoConPadreFittizioStruttura
        Dim PathOrigineFile As String
        Dim NomeFileSuSharePoint As String
        Dim NomeFilePadre As String
        Dim Serie As String
        Dim Numero As String
        Dim Anno As String
        Dim DataRegistrazione As String
        Dim Vuoto1 As String
        Dim Vuoto2 As String
        Dim Descrizione As String
    End Structure

    ''' <summary>
    ''' Positions 6, 7 and 8 use the same numbers as FattureDataRegistrazionePosition,
    ''' FattureNumeroOriginalePosition and FattureDataOriginalePosition, so the same slot means a
    ''' different field depending on the layout.
    ''' </summary>
    Public Const GenericoConPadreFittizioDataRegistrazionePosition As Integer = 6
    Public Const GenericoConPadreFittizioVuoto1Position As Integer = 7
    Public Const GenericoConPadreFittizioVuoto2Position As Integer = 8

    Structure FattureStruttura
        Dim PathOrigineFile As String
        Dim NomeFileSuSharePoint As String
        Dim NomeFilePadre As String
        Dim Serie As String
        Dim Numero As String
        Dim Anno As String
        Dim DataRegistrazione As String
        Dim NumeroOriginale As String
        Dim DataOriginale As String
        Dim Descrizione As String
        Dim Annotazioni As String
        Dim Conto As String
        Dim RagioneSociale As String
        Dim Indirizzo As String
        Dim Cap As String
        Dim Citta As String
        Dim Provincia As String
        Dim Paese As String
    End Structure

    ''' <summary>
    ''' These positions, together with DocumentiDescrizionePosition (9), are valid in both the
    ''' 10-slot generic array and the 18-slot Fatture array.
    ''' </summary>
    Public Const DocumentiPathOrigineFilePosition As Integer = 0
    Public Const DocumentiNomeFileSuSharePointPosition As Integer = 1
    Public Const DocumentiNomeFilePadrePosition As Integer = 2
    Public Const DocumentiSeriePosition As Integer = 3
    Public Const DocumentiNumeroPosition As Integer = 4
    Public Const DocumentiAnnoPosition As Integer = 5

    Public Const DocumentiDescrizionePosition As Integer = 9
    Public Const DocumentiDescrizioneName As String = "Descrizione"

    ''' <summary>
    ''' Equals FatturePaesePosition + 1, that is slots 0 to 17. FattureStrutturaInVettore sizes its
    ''' array with it, and FattureVettoreInStruttura requires exactly this length.
    ''' </summary>
    Public Const NumeroCampiFattureStruttura As Integer = 18


    Public Const FattureDataRegistrazionePosition As Integer = 6
    Public Const FattureNumeroOriginalePosition As Integer = 7
    Public Const FattureDataOriginalePosition As Integer = 8

    Public Const FattureAnnotazioniPosition As Integer = 10

    ''' <summary>
    ''' Positions 11 to 17 exist only in Fatture arrays. Using them on a 10-element generic array
    ''' would fail with an out-of-range index.
    ''' </summary>
    Public Const FattureContoPosition As Integer = 11
    Public Const FattureRagioneSocialePosition As Integer = 12
    Public Const FattureIndirizzoPosition As Integer = 13
    Public Const FattureCapPosition As Integer = 14
    Public Const FattureCittaPosition As Integer = 15
    Public Const FattureProvinciaPosition As Integer = 16
    Public Const FatturePaesePosition As Integer = 17

    ''' <summary>
    ''' It sizes the array of GenericoConPadreFittizioStrutturaInVettore and is the exact length
    ''' GenericoConPadreFittizioVettoreInStruttura accepts.
    ''' </summary>
    Public Const NumeroCampiGenericoConPadreFittizioStruttura As Integer = 10

    ''' <summary>
    ''' Returns the five-field structure as one string, by way of OrdiniAcquistoStrutturaInVettore.
    ''' </summary>
    Public Shared Function OrdiniAcquistoStrutturaInStringa(ByVal struttura As OrdiniAcquistoStruttura) As String

        Dim ris As String

        ' The array returned on the next step replaces this 11-element allocation, so the string
        ' is built from exactly five elements.
        Dim vettore(FattureContoPosition - 1) As String

        vettore = OrdiniAcquistoStrutturaInVettore(struttura)

        ' The joining format belongs to VettoreInStringa. Reading the string back into a structure
        ' needs the matching split plus OrdiniAcquistoVettoreInStruttura.
        ris = Vellelio.UI.Common.ParametriInUnicaStringaConSeparatori.VettoreInStringa(vettore)

        Return ris

    End Function
    Public Shared Function OrdiniAcquistoStrutturaInVettore(ByVal struttura As OrdiniAcquistoStruttura) As String()
        Dim ris(4) As String
        ris(0) = struttura.serie
        ris(1) = struttura.numero
        ris(2) = struttura.campo1
        ris(3) = struttura.campo2
        ris(4) = struttura.campo3
        Return ris
    End Function
    ''' <summary>
    ''' Only an array of exactly five elements is copied. For any other length, for example six, the
    ''' result is a structure whose fields are all Nothing, and the caller gets no message. A
    ''' Nothing array throws on the Length access.
    ''' </summary>
    Public Shared Function OrdiniAcquistoVettoreInStruttura(ByVal vettoreCampiStruttura() As String) As OrdiniAcquistoStruttura
        Dim ris As New OrdiniAcquistoStruttura
        If vettoreCampiStruttura.Length = 5 Then
            ris.serie = vettoreCampiStruttura(0)
            ris.numero = vettoreCampiStruttura(1)
            ris.campo1 = vettoreCampiStruttura(2)
            ris.campo2 = vettoreCampiStruttura(3)
            ris.campo3 = vettoreCampiStruttura(4)
        Else
        End If
        Return ris
    End Function

    Public Shared Function BolleAcquistoStrutturaInStringa(ByVal struttura As BolleAcquistoStruttura) As String
        Dim ris As String
        Dim vettore() As String

        vettore = BolleAcquistoStrutturaInVettore(struttura)
        ris = Vellelio.UI.Common.ParametriInUnicaStringaConSeparatori.VettoreInStringa(vettore)

        Return ris
    End Function
    ''' <summary>
    ''' The slot order is the same as in the other five-field conversions, so the array is
    ''' interchangeable between them as far as this class is concerned.
    ''' </summary>
    Public Shared Function BolleAcquistoStrutturaInVettore(ByVal struttura As BolleAcquistoStruttura) As String()
        Dim ris(4) As String
        ris(0) = struttura.serie
        ris(1) = struttura.numero
        ris(2) = struttura.campo1
        ris(3) = struttura.campo2
        ris(4) = struttura.campo3
        Return ris
    End Function
    ''' <summary>
    ''' Like OrdiniAcquistoVettoreInStruttura, a length other than 5 silently yields an all-Nothing
    ''' structure.
    ''' </summary>
    Public Shared Function BolleAcquistoVettoreInStruttura(ByVal vettoreCampiStruttura() As String) As BolleAcquistoStruttura
        Dim ris As New BolleAcquistoStruttura
        If vettoreCampiStruttura.Length = 5 Then
            ris.serie = vettoreCampiStruttura(0)
            ris.numero = vettoreCampiStruttura(1)
            ris.campo1 = vettoreCampiStruttura(2)
            ris.campo2 = vettoreCampiStruttura(3)
            ris.campo3 = vettoreCampiStruttura(4)
        Else
        End If
        Return ris
    End Function

    Public Shared Function FattureStrutturaInStringa(ByVal struttura As FattureStruttura) As String

        Dim ris As String
        Dim vettore() As String

        ' The array has 18 elements, in the slot order set by FattureStrutturaInVettore.
        vettore = FattureStrutturaInVettore(struttura)
        ris = Vellelio.UI.Common.ParametriInUnicaStringaConSeparatori.VettoreInStringa(vettore)

        Return ris

    End Function
    Public Shared Function FattureStrutturaInVettore(ByVal struttura As FattureStruttura) As String()
        ' Upper bound 17, so the array holds 18 elements. Every slot is assigned below, so no
        ' element is left Nothing unless the field itself is Nothing.
        Dim ris(NumeroCampiFattureStruttura - 1) As String
        ris(0) = struttura.PathOrigineFile
        ris(1) = struttura.NomeFileSuSharePoint
        ris(2) = struttura.NomeFilePadre
        ris(3) = struttura.Serie
        ris(4) = struttura.Numero
        ris(5) = struttura.Anno
        ris(6) = struttura.DataRegistrazione
        ris(7) = struttura.NumeroOriginale
        ris(8) = struttura.DataOriginale
        ris(9) = struttura.Descrizione
        ris(10) = struttura.Annotazioni
        ' Slots 0 to 10 use literal indices and slots 11 to 17 use the Fatture constants. A
        ' renumbered constant must stay in step with the literals and with
        ' FattureVettoreInStruttura.
        ris(StruttureClass.FattureContoPosition) = struttura.Conto
        ris(StruttureClass.FattureRagioneSocialePosition) = struttura.RagioneSociale
        ris(StruttureClass.FattureIndirizzoPosition) = struttura.Indirizzo
        ris(StruttureClass.FattureCapPosition) = struttura.Cap
        ris(StruttureClass.FattureCittaPosition) = struttura.Citta
        ris(StruttureClass.FattureProvinciaPosition) = struttura.Provincia
        ris(StruttureClass.FatturePaesePosition) = struttura.Paese
        Return ris
    End Function
    Public Shared Function FattureVettoreInStruttura(ByVal vettoreCampiStruttura() As String) As FattureStruttura
        Dim ris As New FattureStruttura
        ' An exact match on 18 is required. The check is on length only, so an array built for a
        ' different layout but with the same length would be copied field by field.
        If vettoreCampiStruttura.Length = NumeroCampiFattureStruttura Then
            ris.PathOrigineFile = vettoreCampiStruttura(0)
            ris.NomeFileSuSharePoint = vettoreCampiStruttura(1)
            ris.NomeFilePadre = vettoreCampiStruttura(2)
            ris.Serie = vettoreCampiStruttura(3)
            ris.Numero = vettoreCampiStruttura(4)
            ris.Anno = vettoreCampiStruttura(5)
            ris.DataRegistrazione = vettoreCampiStruttura(6)
            ris.NumeroOriginale = vettoreCampiStruttura(7)
            ris.DataOriginale = vettoreCampiStruttura(8)
            ris.Descrizione = vettoreCampiStruttura(9)
            ris.Annotazioni = vettoreCampiStruttura(10)
            ris.Conto = vettoreCampiStruttura(StruttureClass.FattureContoPosition)
            ris.RagioneSociale = vettoreCampiStruttura(StruttureClass.FattureRagioneSocialePosition)
            ris.Indirizzo = vettoreCampiStruttura(StruttureClass.FattureIndirizzoPosition)
            ris.Cap = vettoreCampiStruttura(StruttureClass.FattureCapPosition)
            ris.Citta = vettoreCampiStruttura(StruttureClass.FattureCittaPosition)
            ris.Provincia = vettoreCampiStruttura(StruttureClass.FattureProvinciaPosition)
            ris.Paese = vettoreCampiStruttura(StruttureClass.FatturePaesePosition)
        Else
            ' After the message, execution continues and returns the default structure with every
            ' field Nothing. Callers receive an empty record instead of an exception.
            MsgBox.Error(Nothing, "La lunghezza del vettore non corrisponde a quella della struttura 'Fatture'", False)
        End If
        Return ris
    End Function

    Public Shared Function OrdiniVenditaStrutturaInStringa(ByVal struttura As OrdiniVenditaStruttura) As String
        Dim ris As String
        Dim vettore() As String

        vettore = OrdiniVenditaStrutturaInVettore(struttura)
        ris = Vellelio.UI.Common.ParametriInUnicaStringaConSeparatori.VettoreInStringa(vettore)

        Return ris
    End Function
    ''' <summary>
    ''' Same five-slot layout as the purchase conversions: serie at 0 through campo3 at 4.
    ''' </summary>
    Public Shared Function OrdiniVenditaStrutturaInVettore(ByVal struttura As OrdiniVenditaStruttura) As String()
        Dim ris(4) As String
        ris(0) = struttura.serie
        ris(1) = struttura.numero
        ris(2) = struttura.campo1
        ris(3) = struttura.campo2
        ris(4) = struttura.campo3
        Return ris
    End Function
    ''' <summary>
    ''' A length other than 5 returns an all-Nothing structure with no message.
    ''' </summary>
    Public Shared Function OrdiniVenditaVettoreInStruttura(ByVal vettoreCampiStruttura() As String) As OrdiniVenditaStruttura
        Dim ris As New OrdiniVenditaStruttura
        If vettoreCampiStruttura.Length = 5 Then
            ris.serie = vettoreCampiStruttura(0)
            ris.numero = vettoreCampiStruttura(1)
            ris.campo1 = vettoreCampiStruttura(2)
            ris.campo2 = vettoreCampiStruttura(3)
            ris.campo3 = vettoreCampiStruttura(4)
        Else
        End If
        Return ris
    End Function


    ''' <summary>
    ''' The string comes from the five-element array built by BolleVenditaStrutturaInVettore.
    ''' </summary>
    Public Shared Function BolleVenditaStrutturaInStringa(ByVal struttura As BolleVenditaStruttura) As String
        Dim ris As String
        Dim vettore() As String

        vettore = BolleVenditaStrutturaInVettore(struttura)
        ris = Vellelio.UI.Common.ParametriInUnicaStringaConSeparatori.VettoreInStringa(vettore)

        Return ris
    End Function
    Public Shared Function BolleVenditaStrutturaInVettore(ByVal struttura As BolleVenditaStruttura) As String()
        Dim ris(4) As String
        ris(0) = struttura.serie
        ris(1) = struttura.numero
        ris(2) = struttura.campo1
        ris(3) = struttura.campo2
        ris(4) = struttura.campo3
        Return ris
    End Function
    ''' <summary>
    ''' Only a five-element array is copied. Otherwise every field stays Nothing.
    ''' </summary>
    Public Shared Function BolleVenditaVettoreInStruttura(ByVal vettoreCampiStruttura() As String) As BolleVenditaStruttura
        Dim ris As New BolleVenditaStruttura
        If vettoreCampiStruttura.Length = 5 Then
            ris.serie = vettoreCampiStruttura(0)
            ris.numero = vettoreCampiStruttura(1)
            ris.campo1 = vettoreCampiStruttura(2)
            ris.campo2 = vettoreCampiStruttura(3)
            ris.campo3 = vettoreCampiStruttura(4)
        Else
        End If
        Return ris
    End Function

    ''' <summary>
    ''' Produces the ten-slot generic layout as one string. Its first seven slots and slot 9 line up
    ''' with a Fatture string, while slots 7 and 8 carry Vuoto1 and Vuoto2.
    ''' </summary>
    Public Shared Function GenericoConPadreFittizioStrutturaInStringa(ByVal struttura As GenericoConPadreFittizioStruttura) As String

        Dim ris As String
        Dim vettore() As String

        vettore = GenericoConPadreFittizioStrutturaInVettore(struttura)
        ris = Vellelio.UI.Common.ParametriInUnicaStringaConSeparatori.VettoreInStringa(vettore)

        Return ris

    End Function
    Public Shared Function GenericoConPadreFittizioStrutturaInVettore(ByVal struttura As GenericoConPadreFittizioStruttura) As String()
        ' Upper bound NumeroCampiGenericoConPadreFittizioStruttura - 1 = 9, giving 10 slots that
        ' match the positions the converse function reads.
        Dim ris(NumeroCampiGenericoConPadreFittizioStruttura - 1) As String
        ris(0) = struttura.PathOrigineFile
        ris(1) = struttura.NomeFileSuSharePoint
        ris(2) = struttura.NomeFilePadre
        ris(3) = struttura.Serie
        ris(4) = struttura.Numero
        ris(5) = struttura.Anno
        ris(6) = struttura.DataRegistrazione
        ' The Vuoto fields occupy the slots named by GenericoConPadreFittizioVuoto1Position and
        ' GenericoConPadreFittizioVuoto2Position. They are copied as they are, without being
        ' cleared.
        ris(7) = struttura.Vuoto1
        ris(8) = struttura.Vuoto2
        ris(9) = struttura.Descrizione
        Return ris
    End Function
    Public Shared Function GenericoConPadreFittizioVettoreInStruttura(ByVal vettoreCampiStruttura() As String) As GenericoConPadreFittizioStruttura
        Dim ris As New GenericoConPadreFittizioStruttura
        ' Exactly 10 elements are required. An 18-element Fatture array fails this check rather
        ' than being truncated.
        If vettoreCampiStruttura.Length = NumeroCampiGenericoConPadreFittizioStruttura Then
            ris.PathOrigineFile = vettoreCampiStruttura(0)
            ris.NomeFileSuSharePoint = vettoreCampiStruttura(1)
            ris.NomeFilePadre = vettoreCampiStruttura(2)
            ris.Serie = vettoreCampiStruttura(3)
            ris.Numero = vettoreCampiStruttura(4)
            ris.Anno = vettoreCampiStruttura(5)
            ris.DataRegistrazione = vettoreCampiStruttura(6)
            ris.Vuoto1 = vettoreCampiStruttura(7)
            ris.Vuoto2 = vettoreCampiStruttura(8)
            ris.Descrizione = vettoreCampiStruttura(9)
        Else
            ' As in the Fatture case, the message is shown and an all-Nothing structure is still
            ' returned.
            MsgBox.Error(Nothing, "La lunghezza del vettore non corrisponde a quella della struttura 'GenericoConPadreFittizio'", False)
        End If
        Return ris
    End Function
End Class
