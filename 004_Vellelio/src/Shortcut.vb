' Shared helpers that share no state: translation overloads forward a phrase and its arguments to
' Language.Translate with an empty trailing argument, string helpers build quoted text, line
' breaks, tab runs and second counts, and one routine sets tab stops in a Windows Forms TextBox
' through the user32 SendMessage call declared here.
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Public Module Shortcut

    Private Const EM_SETTABSTOPS As Long = &HCB

    ''' <summary>
    ''' The tab-stop positions are passed as an Integer array, so the marshaller hands the native
    ''' call a pointer to the first element.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SendMessage", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Function SendMessage(ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As Integer, ByVal lParam() As Integer) As IntPtr
    End Function

#Region " Traduzioni "

    ''' <summary>
    ''' The Extension attribute also allows the call form "text".Traduci() on any string.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> _
    Public Function Traduci(ByVal frase As String) As String
        Return Language.Translate(frase, "")
    End Function

    Public Function Traduci(ByVal phrase As String, ByVal arg0 As Object) As String
        Return Language.Translate(phrase, arg0, "")
    End Function

    Public Function Traduci(ByVal phrase As String, ByVal arg0 As Object, ByVal arg1 As Object) As String
        Return Language.Translate(phrase, arg0, arg1, "")
    End Function

    Public Function Traduci(ByVal phrase As String, ByVal arg0 As Object, ByVal arg1 As Object, ByVal arg2 As Object) As String
        Return Language.Translate(phrase, arg0, arg1, arg2, "")
    End Function

    Public Function Traduci(ByVal phrase As String, ByVal arg0 As Object, ByVal arg1 As Object, ByVal arg2 As Object, ByVal arg3 As Object) As String
        Return Language.Translate(phrase, arg0, arg1, arg2, arg3, "")
    End Function

    Public Function Traduci(ByVal phrase As String, ByVal arg0 As Object, ByVal arg1 As Object, ByVal arg2 As Object, ByVal arg3 As Object, ByVal arg4 As Object) As String
        Return Language.Translate(phrase, arg0, arg1, arg2, arg3, arg4, "")
    End Function

    Public Function Traduci(ByVal phrase As String, ByVal args() As Object) As String
        Return Language.Translate(phrase, args, "")
    End Function

#End Region

#Region " Stringhe "

    ''' <summary>
    ''' TraApici("abc") returns " 'abc' ", and with spaziPrePost False it returns "'abc'"; embedded
    ''' quotes are not escaped, so SQL callers such as LoadData double them first.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> _
    Public Function TraApici(ByVal frase As String, _
                             Optional ByVal carattere1 As String = "'", _
                             Optional ByVal carattere2 As String = "'", _
                             Optional ByVal spaziPrePost As Boolean = True) As String

        Dim spazio As String = " "

        If spaziPrePost = False Then
            spazio = ""
        End If

        Return spazio & carattere1 & frase & carattere2 & spazio

    End Function

    Public Function CrLf() As String
        Return vbCrLf
    End Function

    Public Function CrLfDoppio() As String
        Return vbCrLf & vbCrLf
    End Function

    ''' <summary>
    ''' Seconds in the given minutes, for timeouts given in seconds: Minuti(50) is 3000.
    ''' </summary>
    Public Function Minuti(ByVal numero As Integer) As Integer
        Return numero * 60
    End Function

    ''' <summary>
    ''' Builds numero tab characters, so TabulazioneAggiungi(3) gives three tabs, and zero or a
    ''' negative count gives an empty string because the loop never runs.
    ''' </summary>
    Public Function TabulazioneAggiungi(ByVal numero As Integer) As String

        Dim tabulazioni As String = ""
        Dim i As Integer

        For i = 0 To numero - 1
            tabulazioni &= vbTab
        Next

        Return tabulazioni

    End Function

    ''' <summary>
    ''' The array length is sent as the count of stops; Invalidate and Refresh force a repaint so
    ''' the new stops show at once.
    ''' </summary>
    Public Sub TabulazioniImpostaInTextBox(ByVal txt As TextBox, ByVal posizioniTabulazioni() As Integer)
        SendMessage(txt.Handle, EM_SETTABSTOPS, posizioniTabulazioni.Length, posizioniTabulazioni)
        txt.Invalidate()
        txt.Refresh()
    End Sub

#End Region

End Module
