Imports System.ComponentModel
Imports System.Reflection
''' <summary>
''' Helpers that read enum members by name or by numeric value and return their Description text.
''' </summary>
Public Class Enums
    ''' <summary>
    ''' Controlla se il valore esiste all'interno dell'enumerativo passato
    ''' </summary>
    ''' <param name="enumType">Tipo DI enumerativo da cosiderare per la ricerca</param>
    ''' <param name="valore">Stringa da controllare se esiste all'interno dell'enumerativo passato come primo parametro</param>
    ''' <returns>Boolean</returns>
    Public Shared Function CheckIfValueExist(enumType As Type, valore As String) As Boolean
        ' Matches member names by exact, case-sensitive text. A numeric string such as "1" never
        ' matches, and combined Flags values are not listed here.
        Dim valori = [Enum].GetValues(enumType)
        For i As Integer = 0 To valori.Length - 1
            Dim m As Object = valori.GetValue(i)
            If m.ToString = valore Then
                Return True
            End If
        Next
        Return False
    End Function

    Public Shared Function GetDescrizioneEnumerativo(enumerativoTipo As Type, enumerativoMembro As String) As String
        ' GetField needs the exact public member name. An unknown name gives Nothing, and reading
        ' its attributes then throws.
        Dim membroInfo As FieldInfo = enumerativoTipo.GetField(enumerativoMembro)
        Dim memberAttributes() As DescriptionAttribute = _
            membroInfo.GetCustomAttributes(GetType(DescriptionAttribute), _
            False)

        If (memberAttributes.Length > 0) Then
            Return memberAttributes(0).Description
        End If
        ' Without a Description attribute the member name is returned, e.g. ButtonType.Normale
        ' gives "Normale".
        Return enumerativoMembro
    End Function
    Public Shared Function GetDescrizioneEnumerativoDaValore(enumerativoTipo As Type, enumerativoValore As Integer) As String
        ' Only single defined values have a name. FilterType 3 (Contains Or Equal) has none, so
        ' GetName returns Nothing: a combined Flags value gives the descriptions of its members,
        ' e.g. "Contiene, Uguale a".
        Dim nomeEnumerativoMembro As String = [Enum].GetName(enumerativoTipo, enumerativoValore)
        If nomeEnumerativoMembro Is Nothing Then
            Return String.Join(", ", [Enum].ToObject(enumerativoTipo, enumerativoValore).ToString.Split({", "}, StringSplitOptions.None).Select(Function(nome) GetDescrizioneEnumerativo(enumerativoTipo, nome)))
        End If
        Return GetDescrizioneEnumerativo(enumerativoTipo, nomeEnumerativoMembro)
    End Function
#Region "Enumerativo che servono per il componente FdButton/FdLinkLabel"
    ''' <summary>
    ''' Specifica il Tipo di Pulsante (Normale, Indagine)
    ''' </summary>
    Public Enum ButtonType
        Normale
        Indagine
    End Enum
    ''' <summary>
    ''' Enumerativo che mappa i tre tipi di azioni realizzabili dal FdButton
    ''' </summary>
    Public Enum ButtonAction
        OpenForm
        CloseActiveForm
        ''' <summary>
        ''' Brackets are required because RaiseEvent is a VB keyword.
        ''' </summary>
        [RaiseEvent]
        ''' <summary>
        ''' A toolbar separator: clicking it does nothing (FdMDIContainerForm).
        ''' </summary>
        Separator
    End Enum
    ''' <summary>
    ''' Enumerativo che mappa le possibili scelte per il parametro
    ''' DEFAULTBUTTONLASSIGNMENT della classe PARAMETRO.
    ''' </summary>
    Public Enum DefaultButtons
        ''' <summary>
        ''' Close is 0, so it is the value of any DefaultButtons that is never set.
        ''' </summary>
        Close = 0
    End Enum

#End Region

#Region "Enumerativi per i tool di ricerca"
    ''' <summary>
    ''' Mappatura degli operatori supportati dal componente di Ricerca
    ''' <para><value>Contains</value> = Il valore immesso nella ricerca è contenuto all'interno della(e) colonna(e) da ricercare</para>
    ''' <para><value>Equal</value> = Il valore immesso nella ricerca deve essere uguale al(la) valore della(e) colonna(e) da ricercare</para>
    ''' <para><value>BeginWith</value> = Il valore immesso nella ricerca deve iniziare con il(la) valore della(e) colonna(e) da ricercare</para>
    ''' </summary>
    <Flags()> _
    Public Enum FilterType
        ''' <summary>
        ''' Powers of two so filters can be combined, e.g. Contains Or BeginWith = 5.
        ''' </summary>
        <Description("Contiene")> Contains = 1
        <Description("Uguale a")> Equal = 2
        <Description("Inizia con")> BeginWith = 4
    End Enum
#End Region
    Public Enum ToolbarDisplayMode
        TextOnly
        ImageOnly
        TextAndImage
    End Enum
End Class
