' Extends the shared Parameters class with a type lookup for forty customizable settings, a helper
' that reports unknown names, and a separate class of fixed text constants. GetParameterType takes
' a setting name and compares it against the paired Descrizione and Valore name constants numbered
' 01 to 20. It answers String for each of them. Any other name falls to the Else branch, which
' passes the name to ErrorMessage.Errore so the user sees which name is not handled. The Costanti
' class shares no state with the parameter code and only exposes literal labels.
Partial Public Class Parameters
    Inherits Vellelio.Utilities.Parameters

#Region "ZPersonalizzati"
    Partial Public Class ZPersonalizzati

        ' Parametri personalizzabili e memorizzabili nel DB

        Public Shared Function GetParameterType(ByVal parameterName As String) As Vellelio.Utilities.Parameters.ParameterTypes
            ' Declared without an initializer, so when no Case matches it still holds the default
            ' value of the ParameterTypes enumeration, and that value is what gets returned after
            ' the error message.
            Dim ParameterType As Vellelio.Utilities.Parameters.ParameterTypes
            ' Each of the forty names has its own Case, and every one yields String; for example,
            ' Valore07ParameterName matches the fourteenth Case. A new customizable setting needs
            ' its own Case here, otherwise looking it up reaches the Else branch and shows the
            ' error.
            Select Case parameterName
                Case ZPersonalizzati.Descrizione01ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Valore01ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Descrizione02ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Valore02ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Descrizione03ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Valore03ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Descrizione04ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Valore04ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Descrizione05ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Valore05ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Descrizione06ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Valore06ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Descrizione07ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Valore07ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Descrizione08ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Valore08ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Descrizione09ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Valore09ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Descrizione10ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Valore10ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Descrizione11ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Valore11ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Descrizione12ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Valore12ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Descrizione13ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Valore13ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Descrizione14ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Valore14ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Descrizione15ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Valore15ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Descrizione16ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Valore16ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Descrizione17ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Valore17ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Descrizione18ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Valore18ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Descrizione19ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Valore19ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Descrizione20ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ZPersonalizzati.Valore20ParameterName : ParameterType = Vellelio.Utilities.Parameters.ParameterTypes.String
                ' Shows the message but raises nothing here, so execution continues to the Return
                ' below with the unassigned variable.
                Case Else : Parameters.ErrorMessage.Errore(parameterName)
            End Select
            Return ParameterType
        End Function

    End Class
#End Region

    ''' <summary>
    ''' Holds the message shown when a name reaches the Else branch of GetParameterType.
    ''' </summary>
    Public Class ErrorMessage
        Public Shared Sub Errore(ByVal parameterName As String)
            ' Builds the text from translated fragments via Shortcut.Traduci, with the unknown
            ' name and the function name each wrapped in single quotes by Shortcut.TraApici. Given
            ' the name Valore21, the parts appear in this order: the translated "Parametro", the
            ' quoted Valore21, "non gestito nella funzione", the quoted GetParameterType, and
            ' "(Sistema parametri)".
            MsgBox_Fatto.Stop(Nothing, _
                Shortcut.Traduci("Parametro") & _
                Shortcut.TraApici(parameterName, "'", "'", True) & _
                Shortcut.Traduci("non gestito nella funzione") & _
                Shortcut.TraApici("GetParameterType", "'", "'", True) & _
                Shortcut.Traduci("(Sistema parametri)"), True)
        End Sub
    End Class
End Class

''' <summary>
''' Holds fixed literal labels. As Public Const values they are embedded at compile time into the
''' code that references them, so changing one also requires rebuilding that code.
''' </summary>
Public Class Costanti
    ''' <summary>
    ''' Label for a supplier detail record type; the literal text itself is the value.
    ''' </summary>
    Public Const FornitoriDettaglioTipoRecordClienteReverse As String = "Codice cliente Reverse Charge"

    ''' <summary>
    ''' This label and the two below are article detail record labels about statistics. The two "Non
    ''' sommare" texts differ only in "valore" versus "quant", so keep them distinct when editing.
    ''' </summary>
    Public Const ArticoliDettaglioTipoRecordEscludiDaStatistiche As String = "Escludi da statistiche"
    Public Const ArticoliDettaglioTipoRecordNonSommareATotaleValoreInStatistica As String = "Non sommare a Tot valore (ST.)"
    Public Const ArticoliDettaglioTipoRecordNonSommareATotaleQuantitaInStatistica As String = "Non sommare a Tot quant (ST.)"
End Class
