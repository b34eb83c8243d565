''' <summary>
''' Keeps company identifiers as string constants in nested classes: DitteAbilitate lists full
''' company labels, and the three DitteConPassword classes each list the codes of the companies in
''' one subset. The only tie between the two kinds is the shared code text, and no class here offers
''' lookup or validation, so every comparison depends on exact characters.
''' </summary>
Public Class SetupEnumerativiDitte

    ''' <summary>
    ''' Each value is a company label, mostly a four-digit code, a space and the name. Only Vellelio
    ''' and Prova carry no code.
    ''' </summary>
    Public Class DitteAbilitate

        ''' <summary>
        ''' Vellelio Srl without a code and VellelioSrl, 1001 Vellelio Srl, are separate texts and
        ''' never compare equal.
        ''' </summary>
        Public Const Vellelio As String = "Vellelio Srl"
        Public Const Prova As String = "PROVA Vellelio Srl"
        Public Const Seltelin As String = "0101 Seltelin Spa"
        Public Const Tordanex As String = "0102 Tordanex Srl"
        Public Const Ixtaro As String = "0103 Ixtaro Srl"
        Public Const SelrivanGarledor As String = "0106 Selrivan Garledor Srl"
        Public Const SeltelinCereali As String = "0109 Seltelin Cereali Srl"
        Public Const CVJ As String = "0111 ValleVelmedor Coop."

        Public Const Prirarel As String = "0201 PriraRel Spa"
        Public Const Obrinia As String = "0207 Obrinia Sas"
        ''' <summary>
        ''' Constant names and label text differ in several entries, such as Life holding 0209
        ''' Vivida Srl, so find an entry by its constant rather than by the visible company name.
        ''' </summary>
        Public Const Life As String = "0209 Vivida Srl"
        Public Const SalumificioMonregalese As String = "0221 Norcineria Alpina Sas"

        Public Const Garleren As String = "0601 Garleren Spa"
        Public Const Cyvoto As String = "0757 Cyvoto Melvalio Sas"

        ''' <summary>
        ''' DemoSrl and DemoSpa share the code 1000, so the four-character prefix alone cannot tell
        ''' those two apart.
        ''' </summary>
        Public Const DemoSrl As String = "1000 Demo Srl"
        Public Const DemoSpa As String = "1000 Demo Spa"
        Public Const VellelioSrl As String = "1001 Vellelio Srl"
        Public Const Albevia As String = "1002 Albevia Snc"
        Public Const DObreto As String = "1003 D’Obreto Sas"
        Public Const Elbetro As String = "1004 Elbetro Spa"
        Public Const SalumificioTorneLio As String = "1005 Salumificio torneLio Srl"
        Public Const GoloserieDiLanga As String = "1006 Dolcezze Collinari Snc"
        Public Const BrunoGomme As String = "1007 Ruote Esempio Sas"
        Public Const Proteo As String = "1008 Solidale Coop.Soc."
        Public Const Garratia As String = "1009 GarraTia Srl"
        Public Const Zenrara As String = "1010 Zenrara Scrl"
        Public Const Dimensione As String = "1011 Orizzonte Spa"
        Public Const Cisalpino As String = "1012 Pianura Spa"
        Public Const GalvaDex As String = "1013 Galvadex Srl"
        Public Const Bravevik As String = "1014 Bravevik Snc"
        Public Const TelneliaCoop As String = "1015 Telnelia Coop"
        Public Const BiosManagement As String = "1016 Consulenze Esempio"
        '1017 - 1019 ? riassegnabili
        'DEMO ====> 1020 - 1100 DEMO riassegnabili
        Public Const CerealiStandard As String = "1020 Cereali Standard"
        Public Const Alisei As String = "1021 Granaria Nord Srl"

        'PRIVATO
        Public Const BririTro As String = "8001 BririTro Snc"
        Public Const MilaVik As String = "8002 MilaVik Snc"

        'MODELLO LORLATIA
        Public Const Lorlatia As String = "9001 Lorlatia Srl"
    End Class

    ''' <summary>
    ''' These classes hold only the four-digit code, which equals the first four characters of the
    ''' matching DitteAbilitate entry. For example, "0109" matches DitteAbilitate.SeltelinCereali.
    ''' </summary>
    Public Class DitteConPasswordParametri
        Public Const SeltelinCereali As String = "0109"
    End Class

    Public Class DitteConPasswordCutOff
        ''' <summary>
        ''' SeltelinCereali has the same code here and in DitteConPasswordParametri, so that company
        ''' belongs to both sets.
        ''' </summary>
        Public Const SeltelinCereali As String = "0109"
    End Class

    Public Class DitteConPasswordListini
        ''' <summary>
        ''' 1012 is the prefix of DitteAbilitate.Cisalpino, 1012 Pianura Spa.
        ''' </summary>
        Public Const Cisalpino As String = "1012"
    End Class

End Class
