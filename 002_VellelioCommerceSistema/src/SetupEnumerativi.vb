' Holds the fixed text values used as enumerations across the program. Each nested class groups
' the allowed strings of one field, so anything that stores or compares them depends on exact
' spelling and case. TipoDocumentiDaGenerareInViaggi is the only class with logic:
' GetInsiemeCliente runs a query through FdQuery from Vellelio.Data and returns a description.
' QuadroIrpef is the one real Enum, and its Description attributes mirror the texts of
' TributoSottoTipoIrpef.
Imports Vellelio.Data

Public Class SetupEnumerativi

    ''' <summary>
    ''' Every coded constant's value equals its own name, so the identifier and the stored text can
    ''' be used interchangeably; No is the only value outside that pattern. The eight customer codes
    ''' here end in 001.
    ''' </summary>
    Public Class ElencoClientiImponibileColonna

        Public Const No As String = "No"
        Public Const CL004001 As String = "CL004001"
        Public Const CL005001 As String = "CL005001"
        Public Const CL006001 As String = "CL006001"
        Public Const CL007001 As String = "CL007001"
        Public Const CL008001 As String = "CL008001"
        Public Const CL009001 As String = "CL009001"
        Public Const CL010001 As String = "CL010001"
        Public Const CL011001 As String = "CL011001"

    End Class

    ''' <summary>
    ''' Each code shares its first six characters with an entry of ElencoClientiImponibileColonna,
    ''' for example CL004002 with CL004001, and ends in 002 instead.
    ''' </summary>
    Public Class ElencoClientiIvaColonna

        Public Const No As String = "No"
        Public Const CL004002 As String = "CL004002"
        Public Const CL008002 As String = "CL008002"

    End Class

    ''' <summary>
    ''' Same layout as the customer classes, with the FR prefix and ten coded columns from FR004001
    ''' to FR013001.
    ''' </summary>
    Public Class ElencoFornitoriImponibileColonna

        Public Const No As String = "No"
        Public Const FR004001 As String = "FR004001"
        Public Const FR005001 As String = "FR005001"
        Public Const FR006001 As String = "FR006001"
        Public Const FR007001 As String = "FR007001"
        Public Const FR008001 As String = "FR008001"
        Public Const FR009001 As String = "FR009001"
        Public Const FR010001 As String = "FR010001"
        Public Const FR011001 As String = "FR011001"
        Public Const FR012001 As String = "FR012001"
        Public Const FR013001 As String = "FR013001"

    End Class

    ''' <summary>
    ''' Pairs by prefix with FR004001 and FR009001 of ElencoFornitoriImponibileColonna.
    ''' </summary>
    Public Class ElencoFornitoriIvaColonna

        Public Const No As String = "No"
        Public Const FR004002 As String = "FR004002"
        Public Const FR009002 As String = "FR009002"

    End Class

    ''' <summary>
    ''' The four StatusContabilitaPartite classes hold identical texts, so a value taken from one
    ''' compares equal to the same-named constant of another.
    ''' </summary>
    Public Class StatusContabilitaPartiteVendita
        Public Const Attivo As String = "Attivo"
        Public Const Bloccato As String = "Bloccato"
    End Class

    Public Class StatusContabilitaPartiteVenditaScadenze
        Public Const Attivo As String = "Attivo"
        Public Const Bloccato As String = "Bloccato"
    End Class

    Public Class StatusContabilitaPartiteAcquisto
        Public Const Attivo As String = "Attivo"
        Public Const Bloccato As String = "Bloccato"
    End Class

    Public Class StatusContabilitaPartiteAcquistoScadenze
        Public Const Attivo As String = "Attivo"
        Public Const Bloccato As String = "Bloccato"
    End Class

    Public Class StatusMovimenti
        Public Const Attivo As String = "Attivo"
        Public Const Definitivo As String = "Definitivo"
    End Class

    Public Class TipoMastroContabilitaMastri
        Public Const NonAssegnato As String = ""
        Public Const Statopatrimoniale As String = "Stato patrimoniale"
        Public Const ProfittiePerdite As String = "Profitti e perdite"
    End Class

    Public Class TipoContoContabilitaMastri
        Public Const Clienti As String = "Clienti"
        Public Const Fornitori As String = "Fornitori"
        Public Const Contabilita As String = "Contabilita"
    End Class

    Public Class DareAvereEntrambiContabilitaCodiciOperazioni
        Public Const Dare As String = "Dare"
        Public Const Avere As String = "Avere"
        Public Const Entrambi As String = "Entrambi"
    End Class

    Public Class StatusContabilitaMastri
        Public Const Attivo As String = "Attivo"
        Public Const NonAttivo As String = "Non attivo"
    End Class

    Public Class StatusContabilitaConti
        Public Const Attivo As String = "Attivo"
        Public Const NonAttivo As String = "Non attivo"
    End Class

    ''' <summary>
    ''' Values are whole descriptive phrases rather than codes, so rewording any of them means text
    ''' already stored under the old wording no longer matches.
    ''' </summary>
    Public Class OperazioneSpecialeContabilitaCodiciOperazioni
        Public Const GeneraRIBAdaRD As String = "Genera RIBA con saldo rimessa diretta"
        Public Const GeneraRDdaRIBA As String = "Genera rimessa diretta da RIBA"
        Public Const DetrazionePartiteNegativeDaEffetto As String = "Detrazione partite negative da effetto"
        Public Const MovimentoSenzaPartite As String = "Movimento senza partite"
        Public Const MovimentoApertura As String = "Movimento di apertura"
        Public Const MovimentoChiusura As String = "Movimento di chiusura"
    End Class

    Public Class StatusCassaCampagnePremi
        Public Const Attivo As String = "Attivo"
        Public Const NonAttivo As String = "Non attivo"
    End Class

    Public Class StatusCassaClienti
        Public Const Attivo As String = "Attivo"
        Public Const NonAttivo As String = "Non attivo"
    End Class

    Public Class DocumentiCassaClienti
        Public Const CartaIdentita As String = "Carta identita"
        Public Const Patente As String = "Patente"
        Public Const Passaporto As String = "Passaporto"
        Public Const TesseraSanitaria As String = "Tessera sanitaria"
        Public Const Altro As String = "Altro"
    End Class

    Public Class DocumentiTrasportiAMezzo
        Public Const Mittente As String = "Mittente"
        Public Const Destinatario As String = "Destinatario"
        Public Const Vettore As String = "Vettore"
    End Class

    ''' <summary>
    ''' Two groups share this class: Bolla, Fattura and BollaeFattura name a document kind, while
    ''' NonGenerato and Generato give a generation state. BollaeFattura has an upper-case F, unlike
    ''' BollaEFattura in TipoDocumentiDaGenerareInViaggi, so a case-sensitive comparison treats them
    ''' as different.
    ''' </summary>
    Public Class TipoDocumentoGeneratoDaOrdine

        Public Const Bolla As String = "Bolla"
        Public Const Fattura As String = "Fattura"
        Public Const BollaeFattura As String = "Bolla e Fattura"

        Public Const NonGenerato As String = "Non Generato"
        Public Const Generato As String = "Generato"

    End Class

    Public Class TipoDocumentiDaGenerareInViaggi

        ''' <summary>
        ''' IDDescizione and IDValore describe the set itself, not a selectable value;
        ''' Browsable(False) hides them from reflection-based tools that honour BrowsableAttribute.
        ''' </summary>
        <System.ComponentModel.Browsable(False)>
        Public Const IDDescizione As String = "Tipo documenti da generare in viaggi"
        <System.ComponentModel.Browsable(False)>
        Public Const IDValore As Integer = 51

        Public Const Bolla As String = "Bolla"
        Public Const Fattura As String = "Fattura"
        Public Const BollaEFattura As String = "Bolla e fattura"

        Public Const NonGenerato As String = "Non Generato"
        Public Const Generato As String = "Generato"

        ''' <summary>
        ''' Returns the Descrizione of a row in the view matching all three IDs, or an empty string
        ''' when none match. Each integer is joined into the SQL as a bare number, so IDRadice 3,
        ''' cliente 120, contatto 0 gives WHERE IDRadice = 3 AND Cliente = 120 AND Contatto = 0;
        ''' every appended piece starts with a space, which keeps the keywords apart.
        ''' </summary>
        Public Shared Function GetInsiemeCliente(ByVal db As FdDatabase, _
                                                 ByVal cliente As Integer, _
                                                 ByVal contatto As Integer, _
                                                 ByVal IDRadice As Integer) As String
            Dim q As New FdQuery(db)

            q.CommandText = "SELECT * FROM vwClienti_ClientiInsiemiStruttureJoinClientiInsiemiStrutture "
            q.CommandText = q.CommandText & " WHERE IDRadice = " & IDRadice.ToString()
            q.CommandText = q.CommandText & " AND Cliente = " & cliente.ToString()
            q.CommandText = q.CommandText & " AND Contatto = " & contatto.ToString()
            q.Execute()

            ' The query has no ORDER BY, so when several rows match, the database decides which
            ' one becomes row 0.
            If q.Count = 0 Then
                Return ""
            Else
                ' Positions on the first row before Row reads the column from it.
                q.MoveAt(0)
                Return q.Row("Descrizione").ToString()
            End If

        End Function

    End Class


    Public Class TipoDocumento
        Public Const OrdiniVendita As String = "Ordini vendita"
        Public Const BolleVendita As String = "Bolle vendita"
        Public Const FattureVendita As String = "Fatture vendita"

        Public Const OrdiniAcquisto As String = "Ordini acquisto"
        Public Const BolleAcquisto As String = "Bolle acquisto"
        Public Const FattureAcquisto As String = "Fatture acquisto"

    End Class

    Public Class BudgetCostoRicavoAnaliticaOperazioni
        Public Const Budget As String = "Budget"
        Public Const Costo As String = "Costo"
        Public Const Ricavo As String = "Ricavo"
    End Class

    Public Class TributoSottoTipoEnasarco
        Public Const Enasarco As String = "Enasarco"
        Public Const NonSoggetto As String = "Non soggetto"
    End Class

    Public Class TributoSottoTipoInail
        Public Const Inail As String = "Inail"
        Public Const NonSoggetto As String = "Non soggetto"
    End Class

    Public Class TributoSottoTipoInps
        Public Const Inps As String = "Inps"
        Public Const NonSoggetto As String = "Non soggetto"
    End Class

    Public Class TributoSottoTipoIrpef
        Public Const SetteSettanta_D As String = "770D"
        Public Const SetteSettanta_D1 As String = "770D1"
        Public Const SetteSettanta_D1A As String = "770D1_A"
        Public Const NonSoggetto As String = "Non soggetto"
    End Class

    '30112015: aggiunti per integrazione con VellelioModelli
    Public Enum QuadroIrpef

        ''' <summary>
        ''' Each Description carries the member's text form. The first three match
        ''' TributoSottoTipoIrpef, but NonSoggetto's is upper case (NON SOGGETTO against Non
        ''' soggetto), so a text-based mapping must ignore case for that member. With no explicit
        ''' values, the members are numbered 0 to 3 in declaration order.
        ''' </summary>
        <System.ComponentModel.Description("770D")>
        SettesettantaD

        <System.ComponentModel.Description("770D1")>
        SettesettantaD1

        <System.ComponentModel.Description("770D1_A")>
        SettesettantaD1A

        <System.ComponentModel.Description("NON SOGGETTO")>
        NonSoggetto

    End Enum

End Class
