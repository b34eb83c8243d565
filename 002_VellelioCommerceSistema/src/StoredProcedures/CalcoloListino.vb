Imports Vellelio.Data

Namespace StoredProcedures
    Public Class CalcoloListino
        ''' <summary>
        ''' Fills Prezzo, Sconti (five slots), Provvigione and PrezzoDiRiferimento from a price-list
        ''' row. Outputs are reset first, so a missing row leaves price 0 and five zero discounts.
        ''' </summary>
        Public Shared Sub GetValues(ByVal database As FdDatabase, ByVal dataset As System.Data.DataSet, ByVal row As StoredProceduresSchema.ListiniOutRow)

            Prezzo = 0
            Sconti = New Decimal(4) {}
            Provvigione = 0
            PrezzoDiRiferimento = 0

            ' Inizializza gli array degli sconti.
            ScontiVettoreOF = New Decimal(4) {}
            ScontiVettorePE = New Decimal(4) {}
            ScontiVettoreLI = New Decimal(4) {}
            ScontiVettoreGR = New Decimal(4) {}

            If row Is Nothing Then
                MsgBox_Fatto.Warning(Nothing, "Non esiste una riga di listino per la combinazione Articolo/Listino/Date", False)
                Exit Sub
            End If

            ' Prezzo e provvigione in Originale e Copia Fattura hanno la priorita'.
            ' Nell'ordine successivo cerca Preventivo ed in ultimo in Listino di Listino.
            If row.OF_Prezzo <> -1 Then
                Prezzo = row.OF_Prezzo
            ElseIf row.PE_Prezzo <> -1 Then
                Prezzo = row.PE_Prezzo
            ElseIf row.LI_Prezzo <> -1 Then
                Prezzo = row.LI_Prezzo
            End If
            If row.OF_Provvigione <> -1 Then
                Provvigione = row.OF_Provvigione
            ElseIf row.PE_Provvigione <> -1 Then
                Provvigione = row.PE_Provvigione
            ElseIf row.LI_Provvigione <> -1 Then
                Provvigione = row.LI_Provvigione
            End If

            ' Se il prezzo e lo sconto in Originale e Copia Fattura
            ' non sono impostati allora cerca nel Preventivo, nella tabella Listino_Personalizzato.
            If (row.OF_Prezzo = -1 And row.OF_Sconto1 = 0 And row.OF_Sconto2 = 0 And row.OF_Sconto3 = 0) Or (row.OF_ScontiComplementari) Then

                ' OF discounts feed the cascade only as gap fillers after the five PE discounts.
                ScontiVettoreOF(0) = row.OF_Sconto1
                ScontiVettoreOF(1) = row.OF_Sconto2
                ScontiVettoreOF(2) = row.OF_Sconto3
                ScontiVettoreOF(3) = 0
                ScontiVettoreOF(4) = 0

                Dim rowPE As DataRow = database.Read(dataset.Tables("Listini"), row.ListinoPersonalizzato)
                ' rowPE is only checked for existence; the PE discounts are taken from row.
                If rowPE Is Nothing Then MsgBox.Error(Nothing, "Nell'archivio listini manca il listino personalizzato: " & row.ListinoPersonalizzato.ToString, True)

                ScontiVettorePE(0) = row.PE_Sconto1
                ScontiVettorePE(1) = row.PE_Sconto2
                ScontiVettorePE(2) = row.PE_Sconto3
                ScontiVettorePE(3) = row.PE_Sconto4
                ScontiVettorePE(4) = row.PE_Sconto5

                ' Effettua la cascata degli sconti.
                Sconti = CascataSconti(ScontiVettorePE, ScontiVettoreOF)
            Else
                ' Se esiste uno sconto maggiore di 0 su Originale e Copia Fattura
                ' allora esso viene immediatamente ritornato senza ulteriori calcoli.
                ' (Gli sconti non si sommano).
                Sconti(0) = row.OF_Sconto1
                Sconti(1) = row.OF_Sconto2
                Sconti(2) = row.OF_Sconto3
                Sconti(3) = 0
                Sconti(4) = 0
            End If

            ' Se l'articolo appartiene ad almeno un gruppo
            ' allora si controllano gli sconti associati.
            ' in base all'attributo ScontiComplementari
            If row.GR_Sconto1 = 0 And row.GR_Sconto2 = 0 And row.GR_Sconto3 = 0 Then
            Else

                ScontiVettoreGR(0) = row.GR_Sconto1
                ScontiVettoreGR(1) = row.GR_Sconto2
                ScontiVettoreGR(2) = row.GR_Sconto3
                ScontiVettoreGR(3) = 0
                ScontiVettoreGR(4) = 0

                ' Se gli sconti sono complementari recupera anche 
                ' quelli del livello precedente per poter effettuare
                ' tutti e 5 gli sconti.
                If row.GR_ScontiComplementari Then
                    ' Group discounts come first, and the discounts computed above fill the empty
                    ' slots.
                    Sconti = CascataSconti(ScontiVettoreGR, Sconti)

                ElseIf row.OF_ScontiComplementari Then
                    ' Here only the OF discounts fill the gaps, so the PE discounts found earlier
                    ' are dropped. With neither flag set, the group discounts are ignored.
                    Sconti = CascataSconti(ScontiVettoreGR, ScontiVettoreOF)

                End If

            End If

            ' ***************************************************************************************************************************
            ' Inizio capriccio.
            PrezzoDiRiferimento = Prezzo
            ' Fine capriccio.
            ' ***************************************************************************************************************************

        End Sub

        ''' <summary>
        ''' Returns a new 5-slot array; the input arrays are not modified. A zero slot counts as
        ''' empty. Each non-zero value of sconti2 goes into the first empty slot, and values left
        ''' over once all slots are full are dropped. For example, {10,0,5,0,0} with {3,2} gives
        ''' {10,3,5,2,0}. sconti1 must have at least 5 elements.
        ''' </summary>
        Private Shared Function CascataSconti(ByVal sconti1() As Decimal, Optional ByVal sconti2() As Decimal = Nothing) As Decimal()
            Dim sconti3 As Decimal() = New Decimal(4) {}

            ' Ricopia il primo array.
            sconti3(0) = sconti1(0)
            sconti3(1) = sconti1(1)
            sconti3(2) = sconti1(2)
            sconti3(3) = sconti1(3)
            sconti3(4) = sconti1(4)

            ' Se esiste il secondo array
            ' lo sovrappone al primo.
            If sconti2 IsNot Nothing Then

                ' Ricopia il secondo array.
                For i As Int32 = 0 To 4
                    If sconti2(i) <> 0 Then
                        For j As Int32 = 0 To 4
                            If sconti3(j) = 0 Then
                                sconti3(j) = sconti2(i)
                                Exit For
                            End If

                        Next
                    End If
                Next

            End If

            Return sconti3

        End Function

        Public Shared Prezzo As Decimal
        ''' <summary>
        ''' This always holds five discounts, from the most recent GetValues call.
        ''' </summary>
        Public Shared Sconti() As Decimal = New Decimal(4) {}
        Public Shared Provvigione As Decimal
        Public Shared PrezzoDiRiferimento As Decimal

        Private Shared ScontiVettoreOF() As Decimal = New Decimal(4) {}
        Private Shared ScontiVettorePE() As Decimal = New Decimal(4) {}
        Private Shared ScontiVettoreLI() As Decimal = New Decimal(4) {}
        Private Shared ScontiVettoreGR() As Decimal = New Decimal(4) {}

    End Class
End Namespace
