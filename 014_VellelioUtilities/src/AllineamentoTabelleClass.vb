Option Explicit On

Imports Vellelio.Configuration

Public Class AllineamentoTabelleClass

    Public Shared Function CopiaIdatiDaUnaTabellaInUnAltraConIdenticaStruttura(ByRef TabellaInput As DataTable, ByRef TabellaOutput As DataTable, _
    ByVal colonneSfalsateDiX As Integer, _
    ByVal aggiornaConNuovoUtenteEData As Boolean, ByVal cancellaIRecordInPiuNellaDestinazione As Boolean, _
    Optional ByVal sostituisciLaVirgolaDecimaleConQuestoCarattere As String = "", _
    Optional ByVal soloIPrimiXXCampi As Integer = 999) As Boolean
        Dim IndiceRighe As Integer

        Dim comandoSelect As String
        Dim righeTrovate As DataRow()
        Dim IndiceCampi As Integer
        Dim IndiceCampiEcolonne As Integer

        Dim FineCampi As Integer

        Dim Riga As DataRow
        Dim rigaNuova As DataRow
        Dim rigaTrovata As DataRow

        ' inizializzo contatori
        quantiNuovi = 0
        quantiEsistenti = 0
        quantiEsistentiUguali = 0
        quantiEsistentiDiversi = 0
        quantiInpiuCancellati = 0

        ' --------------------------------------------
        ' aggiungo alla tabella di output le colonne di servizio
        ' quando copio una tabella in un'altra che esegue gli stessi identici compiti
        ' utilizzo un colonna di output che specifica cosa è successo con i dati della riga
        ' Nuova (I)
        ' Uguale (=)
        ' Un campo, alcuni campi, o tutti i campi sono Stati aggiornati con nuovi dati (U)
        TabellaOutput.Columns.Add(New DataColumn("@@@###Aggiornamento", Type.GetType("System.String")))

        ' di parteza azzero tutta la colonna che specifica cosa è successo con il record
        For IndiceRighe = 0 To TabellaOutput.Rows.Count - 1
            TabellaOutput.Rows(IndiceRighe)("@@@###Aggiornamento") = "E" ' (E = esistente)
        Next
        TabellaOutput.AcceptChanges()

        ' uso la tabella "appoggio" per effettuare le dovute somme prima di copiare i risultati
        ' nella tabella di Output con la quale si popola la CheckList
        Dim TabellaAppoggio As New DataTable
        TabellaAppoggio = TabellaOutput.Clone

        ' ----------------------------------------------------------
        ' SuperTrovaControllaESovrascrivi
        ' ----------------------------------------------------------
        FineCampi = TabellaInput.Columns.Count

        ' mi serve un modo per fermare qua la funzione
        If soloIPrimiXXCampi <> 999 Then
            FineCampi = soloIPrimiXXCampi
        End If
        ' --------------------------------------------------------------------------------------------------

        ' ciclo attraverso le righe della tabella Input
        For IndiceRighe = 0 To TabellaInput.Rows.Count - 1

            ' mi salvo il riferimento
            rigaNuova = TabellaInput.Rows(IndiceRighe)

            ' costruisco il comando SELECT di SqlServer
            comandoSelect = CostruisciComandoSelect(TabellaOutput, rigaNuova, sostituisciLaVirgolaDecimaleConQuestoCarattere)

            ' cerco se la riga gira esiste
            Try
                righeTrovate = TabellaOutput.Select(comandoSelect)
            Catch ex As Exception
                Dim pippo As Integer

                pippo = 89
                ' A filter the table cannot evaluate (e.g. a date key in a form it does not read) stops
                ' the copy, instead of taking the previous row's matches for this row.
                Throw
            End Try

            ' -------------------------------------------------
            ' ESISTE SINGOLO
            ' -------------------------------------------------

            ' se esiste una e una sola riga nella tabella di output
            ' la riga trovata è EsistenteSingolo

            ' esiste singolo:
            ' appare nella tabella di output
            ' una e una sola volta

            If righeTrovate.Length = 1 Then

                ' -------------------------------------------------
                ' allineo il valore
                ' -------------------------------------------------

                ' mi salvo il riferimento
                rigaTrovata = righeTrovate(0)

                ' verifico se ci sono tutti gli OutPut
                ' nella riga in Input ovviamente ci saranno poichè sto facendo una INSERT
                Dim idiversa As Boolean = False

                For IndiceCampi = 0 To FineCampi - 1

                    ' ------------------------------------------------
                    ' aggiornamento di dati negli Output
                    ' modifica o nuova inserimento >>>
                    ' la riga è aggiornata nella tabella di output
                    ' ------------------------------------------------
                    IndiceCampiEcolonne = IndiceCampi + colonneSfalsateDiX

                    ' se le righe hanno il campo uguale non faccio nulla
                    If rigaTrovata(IndiceCampiEcolonne) Is DBNull.Value And rigaNuova(IndiceCampi) Is DBNull.Value Then
                        ' non faccio nulla
                    Else
                        ' ho un DbNull in una e valori nell'altra
                        If rigaTrovata(IndiceCampiEcolonne) Is DBNull.Value Or rigaNuova(IndiceCampi) Is DBNull.Value Then
                            idiversa = True
                            Exit For
                        Else
                            ' entrambi non sono "DBNull"
                            ' alcuni campi sono uguali
                            ' almeno uno è diverso
                            If Not Object.Equals(rigaTrovata(IndiceCampiEcolonne), rigaNuova(IndiceCampi)) Then
                                idiversa = True
                                Exit For
                            End If

                        End If

                    End If

                Next

                ' ------------------------------------------------------------------------
                ' ************************************************************************
                '           COPIO I DATI
                ' ************************************************************************
                ' ------------------------------------------------------------------------

                'Quando si importa la tabella i record identici non aggiornano la data di inserimento 
                'e non prendono l'ultimo utente cui ha apportato modifiche al prodotto

                'Se i record della tabella "Input" sono identici a quelli della tabella "Output"
                'non li tocco

                ' ------------------------------------------------------------------------
                ' aggiorno le sole colonne che sono in input
                ' ------------------------------------------------------------------------
                If Not idiversa Then

                    ' se i campi delle due righe sono esattamente uguali
                    ' non faccio il copia incolla, allineano a TUTTI i livelli
                    ' questa non era prevista prima
                    rigaTrovata("@@@###Aggiornamento") = "="
                    rigaTrovata.AcceptChanges()

                    ' non conto il record aggiornato
                    ' altrimenti poi falsa le statistiche
                    quantiEsistentiUguali += 1
                Else

                    ' justin case copia tutto

                    ' ogni record in più della tabella destinazione lo devo lasciare li perchè
                    ' è della tabella destinazione (es:prodotti)
                    For IndiceCampi = 0 To rigaNuova.ItemArray.Length - 1

                        IndiceCampiEcolonne = IndiceCampi + colonneSfalsateDiX

                        Dim idiversaPippo As Boolean
                        idiversaPippo = False

                        ' se le righe hanno il campo uguale non faccio nulla
                        If rigaTrovata(IndiceCampiEcolonne) Is DBNull.Value And rigaNuova(IndiceCampi) Is DBNull.Value Then
                            ' non faccio nulla
                        Else
                            ' ho un DbNull in una e valori nell'altra
                            If rigaTrovata(IndiceCampiEcolonne) Is DBNull.Value Or rigaNuova(IndiceCampi) Is DBNull.Value Then
                                idiversaPippo = True
                            Else
                                ' entrambi non sono "DBNull"
                                ' alcuni campi sono uguali
                                ' almeno uno è diverso
                                If Not Object.Equals(rigaTrovata(IndiceCampiEcolonne), rigaNuova(IndiceCampi)) Then
                                    idiversaPippo = True
                                End If

                            End If

                        End If

                        If idiversaPippo Then
                            ' sovrascrivo il valore della riga esistente
                            rigaTrovata(IndiceCampiEcolonne) = rigaNuova(IndiceCampi)
                        End If

                    Next


                    If aggiornaConNuovoUtenteEData Then
                        rigaTrovata("UtenteModifica") = Env.User.Name
                        rigaTrovata("DataModifica") = Now
                    End If

                    ' scrivo l'operazione che è stata fatta nella riga
                    rigaTrovata("@@@###Aggiornamento") = "U"

                    ' <<<< --------------------------------------------------------

                    quantiEsistentiDiversi += 1

                    ' <<<< --------------------------------------------------------


                    ' conto il numero di record della tabella che GIA'
                    ' erano presenti nella tabella di Output
                End If

                quantiEsistenti += 1


                ' -------------------------------------------------
                ' il record non esiste nell'output INSERT
                ' -------------------------------------------------


            ElseIf righeTrovate.Length = 0 Then

                ' mi salvo il riferimento
                Riga = TabellaOutput.NewRow

                For IndiceCampi = 0 To rigaNuova.ItemArray.Length - 1
                    IndiceCampiEcolonne = IndiceCampi + colonneSfalsateDiX
                    Riga(IndiceCampiEcolonne) = rigaNuova(IndiceCampi)
                Next

                If aggiornaConNuovoUtenteEData Then
                    ' il record è NUOVO
                    Riga("UtenteCreazione") = Env.User.Name
                    Riga("DataCreazione") = Now
                End If

                ' scrivo l'operazione che è stata fatta nella riga
                Riga("@@@###Aggiornamento") = "I"

                ' aggiungo la riga + i campi alla tabella di output
                TabellaOutput.Rows.Add(Riga)

                ' conto il numero di record della tabella che
                ' NON erano presenti nella tabella di Output
                quantiNuovi += 1

                ' -------------------------------------------------
                ' più di un record nella select
                ' esiste mnultiplo <<< <<< <<< <<< <<<
                ' -------------------------------------------------

            Else
                MsgBox.Warning(Nothing, "Nell'esecuzione del comando SELECT della funzione 'CopiaTabelleUguali' ad una riga di input corripondono più righe nell'output", False)
            End If

        Next

        ' se richiesto cancello le righe nella destinazione che non ci sono nella sorgente
        If cancellaIRecordInPiuNellaDestinazione Then
            For IndiceRighe = 0 To TabellaOutput.Rows.Count - 1
                rigaTrovata = TabellaOutput.Rows(IndiceRighe)
                If rigaTrovata.RowState <> DataRowState.Deleted Then
                    If CStr(rigaTrovata("@@@###Aggiornamento")) = "E" Then
                        TabellaOutput.Rows(IndiceRighe).Delete()
                        quantiInpiuCancellati += 1
                    End If
                End If
            Next
        End If

        TabellaOutput.Columns.Remove("@@@###Aggiornamento")

    End Function


    'Costruisce la stringa per eseguire la SELECT sulla tabella di output
    Private Shared Function CostruisciComandoSelect(ByRef Tabella As DataTable, Riga As DataRow, sostituisciLaVirgolaDecimaleConQuestoCarattere As String) As String

        Dim Chiavi() As DataColumn
        Dim comandoSelect As String = ""
        Dim data As DateTime
        Dim IndiceChiavi As Integer
        Dim valoredellachiave As String = ""


        Chiavi = Tabella.PrimaryKey

        For IndiceChiavi = 0 To Chiavi.Length - 1

            If IndiceChiavi = 0 Then
                comandoSelect = Chiavi(IndiceChiavi).ColumnName + " = "
            Else
                comandoSelect = comandoSelect + " AND " + Chiavi(IndiceChiavi).ColumnName + " = "
            End If

            If Chiavi(IndiceChiavi).DataType.Name.ToUpper = "STRING" Then
                valoredellachiave = "'" & Riga(Chiavi(IndiceChiavi).ColumnName).ToString.Replace("'", "''") & "'" ' gestir ogli apici

            ElseIf Chiavi(IndiceChiavi).DataType.Name.ToUpper = "INT32" Then
                valoredellachiave = Riga(Chiavi(IndiceChiavi).ColumnName).ToString

            ElseIf Chiavi(IndiceChiavi).DataType.Name.ToUpper = "FLOAT" Then
                valoredellachiave = Riga(Chiavi(IndiceChiavi).ColumnName).ToString
                If sostituisciLaVirgolaDecimaleConQuestoCarattere <> "" Then
                    valoredellachiave = valoredellachiave.Replace(",", sostituisciLaVirgolaDecimaleConQuestoCarattere)
                End If

            ElseIf Chiavi(IndiceChiavi).DataType.Name.ToUpper = "DOUBLE" Then
                valoredellachiave = Riga(Chiavi(IndiceChiavi).ColumnName).ToString
                If sostituisciLaVirgolaDecimaleConQuestoCarattere <> "" Then
                    valoredellachiave = valoredellachiave.Replace(",", sostituisciLaVirgolaDecimaleConQuestoCarattere)
                End If

            ElseIf Chiavi(IndiceChiavi).DataType.Name.ToUpper = "DECIMAL" Then
                valoredellachiave = Riga(Chiavi(IndiceChiavi).ColumnName).ToString
                If sostituisciLaVirgolaDecimaleConQuestoCarattere <> "" Then
                    valoredellachiave = valoredellachiave.Replace(",", sostituisciLaVirgolaDecimaleConQuestoCarattere)
                End If

            ElseIf Chiavi(IndiceChiavi).DataType.Name.ToUpper = "DATETIME" Then
                comandoSelect = comandoSelect.Substring(0, comandoSelect.Length - 2)
                data = CDate(Riga(Chiavi(IndiceChiavi).ColumnName))
                valoredellachiave = " >= '" & data.ToString("dd-MM-yyyy HH.mm.ss") & "' "
                valoredellachiave = valoredellachiave & " AND " & _
                Chiavi(IndiceChiavi).ColumnName & " <= '" & data.AddSeconds(1).ToString("dd-MM-yyyy HH.mm.ss") & "' "

            Else
                MsgBox.Stop(Nothing, "Nella costruzione del comando SELECT della funzione 'CopiaTabelleUguali' un campo della chive e' di tipo non previsto" & vbCrLf & vbCrLf & Chiavi(IndiceChiavi).DataType.Name.ToUpper, True)
            End If

            comandoSelect = comandoSelect + valoredellachiave

        Next

        Return comandoSelect

    End Function


    Public Shared quantiNuovi As Integer
    Public Shared quantiEsistenti As Integer
    Public Shared quantiEsistentiUguali As Integer
    Public Shared quantiEsistentiDiversi As Integer
    Public Shared quantiInpiuCancellati As Integer

End Class
