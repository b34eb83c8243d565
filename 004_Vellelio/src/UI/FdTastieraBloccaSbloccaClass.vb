Namespace UI
Public Class FdTastieraBloccaSbloccaClass
    Private Declare Function BlockInputApi Lib "user32" Alias "BlockInput" (ByVal fBlock As Integer) As Integer

    Public Shared Bloccata As Boolean = False


    ''' <summary>
    ''' Effettua il blocco della tastiera. ATTENZIONE!!! Bisogna per forza riattivare la tastiera con Sblocca() altrimenti la tastiera si ripristina al RiavvioPC
    ''' </summary>
    Public Shared Sub Blocca()
        Bloccata = True
        BlockInputApi(1)
    End Sub

    ''' <summary>
    ''' Effettua lo Sblocca della tastiera precedentemente bloccata
    ''' </summary>
    Public Shared Sub Sblocca()
        Bloccata = False
        BlockInputApi(0)
    End Sub

    ''' <summary>
    ''' Effettua il blocco della tastiera per un numero di millisecondi e poi effettua lo sblocco. 
    ''' Non è necessario effettuare lo Sblocca()
    ''' </summary>
    Public Shared Sub BloccaPerMillisecondi(ByVal millisecondi As Integer)
        If (millisecondi > 10000) Then
            MsgBox_Fatto.Warning(Nothing, Shortcut.Traduci("Funzione") & _
                                 Shortcut.TraApici("FdTastieraBloccaSbloccaClass.BloccaPerMillisecondi", "'", "'", True) & _
                                 Shortcut.Traduci("il valore supera il massimo (10 secondi)"), False)
            Exit Sub
        End If

        BlockInputApi(1)
        Threading.Thread.Sleep(millisecondi)
        BlockInputApi(0)
    End Sub

End Class
End Namespace
