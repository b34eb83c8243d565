Partial Public Class Parameters
    Inherits Utilities.Parameters

#Region "ZPersonalizzati"
    Partial Public Class ZPersonalizzati

        ' Parametri personalizzabili e memorizzabili nel DB

        ''' <summary>
        ''' Maps a parameter name to where it is stored. Every one of the forty names declared
        ''' above resolves to DB. There are twenty pairs, each a description followed by a value
        ''' with the same two-digit number, for example Descrizione07 and Valore07. Any other
        ''' string falls through to the error message.
        ''' </summary>
        Public Shared Function GetParameterType(ByVal parameterName As String) As Utilities.Parameters.ParameterTypes
            Dim ParameterType As Utilities.Parameters.ParameterTypes
            ' The match is made against the constants themselves, not against copies of their
            ' text. Changing a constant's string therefore changes which incoming name is
            ' accepted, and no Case needs editing.
            Select Case parameterName
                Case ZPersonalizzati.Descrizione01ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Valore01ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Descrizione02ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Valore02ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Descrizione03ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Valore03ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Descrizione04ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Valore04ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Descrizione05ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Valore05ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Descrizione06ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Valore06ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Descrizione07ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Valore07ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Descrizione08ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Valore08ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Descrizione09ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Valore09ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Descrizione10ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Valore10ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Descrizione11ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Valore11ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Descrizione12ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Valore12ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Descrizione13ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Valore13ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Descrizione14ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Valore14ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Descrizione15ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Valore15ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Descrizione16ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Valore16ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Descrizione17ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Valore17ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Descrizione18ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Valore18ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Descrizione19ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Valore19ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Descrizione20ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                Case ZPersonalizzati.Valore20ParameterName : ParameterType = Utilities.Parameters.ParameterTypes.DB
                ' Any name without a Case here only raises the stop message. So a new
                ' Descrizione/Valore pair added above needs its own Case line, or it will
                ' never resolve to DB.
                Case Else : Parameters.ErrorMessage.Errore(parameterName)
            End Select
            ' On the Case Else path no value is assigned, so the function returns the enum's
            ' default (zero) value after the message rather than throwing. Callers get a
            ' result either way.
            Return ParameterType
        End Function

    End Class
#End Region

    ''' <summary>
    ''' Shared by the parameter classes to report a name that GetParameterType does not handle.
    ''' </summary>
    Public Class ErrorMessage
        ''' <summary>
        ''' The message names both the rejected parameter and GetParameterType, so the gap can
        ''' be traced to the missing Case. The fixed words go through Traduci, while the
        ''' parameter name is only quoted and never translated.
        ''' </summary>
        Public Shared Sub Errore(ByVal parameterName As String)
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
''' Labels for detail record types. Suppliers have one, for the reverse charge customer code.
''' Articles have three, which control how the article is treated in statistics.
''' </summary>
Public Class Costanti
    Public Const FornitoriDettaglioTipoRecordClienteReverse As String = "Codice cliente Reverse Charge"

    ''' <summary>
    ''' Three separate article flags. One excludes the article from statistics entirely. The
    ''' other two skip only the value total or only the quantity total, so an article can still
    ''' count in one total but not the other.
    ''' </summary>
    Public Const ArticoliDettaglioTipoRecordEscludiDaStatistiche As String = "Escludi da statistiche"
    Public Const ArticoliDettaglioTipoRecordNonSommareATotaleValoreInStatistica As String = "Non sommare a Tot valore (ST.)"
    Public Const ArticoliDettaglioTipoRecordNonSommareATotaleQuantitaInStatistica As String = "Non sommare a Tot quant (ST.)"
End Class
