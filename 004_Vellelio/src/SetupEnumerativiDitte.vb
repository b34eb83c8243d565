''' <summary>
''' Holds, in the nested DitteAbilitate class, ten string constants, each naming a company, most
''' starting with a four-digit code; the classes carry no logic and only group these fixed values
''' under one qualified name.
''' </summary>
Public Class SetupEnumerativiDitte

    Public Class DitteAbilitate
        Public Const Vellelio As String = "Vellelio Srl"
        Public Const Prova As String = "PROVA Vellelio Srl"
        Public Const Life As String = "0209 Life Srl"
        Public Const Garleren As String = "0601 Garleren Spa"
        Public Const VellelioSrl As String = "1001 Vellelio Srl"
        Public Const Albevia As String = "1002 Albevia Snc"
        Public Const DObreto As String = "1003 D’Obreto Sas"
        Public Const Elbetro As String = "1004 Elbetro Spa"
        Public Const BririTro As String = "8001 BririTro Sas"
        Public Const Lorlatia As String = "9001 Lorlatia Srl"

    End Class

End Class
