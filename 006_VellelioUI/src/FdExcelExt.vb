Imports System.IO
Imports System.Runtime.InteropServices
Imports Vellelio.Configuration
Imports Vellelio.UI.Common
Imports System.Windows.Forms

Public Class FdExcelExt

  ''' <summary>
  ''' Converte l'etichetta di colonna di Excel in numero
  ''' </summary>
  ''' <param name="etichettaColonna">Etichetta della colonna</param>
  Public Shared Function ConvertiEtichettaColonnaInNumero(ByVal etichettaColonna As String) As Integer
    Dim Lettera As String
    Dim Codice As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
    Dim Numero As Integer = 0
    ' Zero-based: "A" gives 0 and "AB" gives 1 + 26 = 27; an empty label also gives 0.
    For i As Integer = 0 To etichettaColonna.Length - 1
      Lettera = etichettaColonna.ToUpper.Substring(etichettaColonna.Length - 1 - i, 1)
      Numero += (Codice.IndexOf(Lettera) + If(i = 0, 0, 1)) * CInt(Codice.Length ^ i)
    Next
    Return Numero
  End Function

  ''' <summary>
  ''' Converte il numero di colonna di Excel in etichetta
  ''' Start at 1, not 0
  ''' </summary>
  Public Shared Function ConvertiNumeroColonnaInEtichetta(ByVal numeroColonna As Integer) As String
    ' One-based, valid from 1 ("A") to 702 ("ZZ"); at most two letters are produced.
    Dim Codice As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
    Dim Colonna As String = ""
    If CDbl(numeroColonna) / CDbl(Codice.Length) > 1 Then
      If numeroColonna Mod Codice.Length = 0 Then
        ' A multiple of 26 ends in Z, so the first letter is one lower: 52 gives index 2 - 2 =
        ' 0, so "AZ".
        Colonna = Codice.Substring(CInt(Math.Floor(CDbl(numeroColonna) / CDbl(Codice.Length))) - 2, 1)
        numeroColonna = Codice.Length
      Else
        Colonna = Codice.Substring(CInt(Math.Floor(CDbl(numeroColonna) / CDbl(Codice.Length))) - 1, 1)
        numeroColonna = numeroColonna Mod Codice.Length
      End If
    End If
    Colonna &= Codice.Substring(numeroColonna - 1, 1)
    Return Colonna
  End Function

  ''' <summary>
  ''' Verifica se il file è aperto o meno.
  ''' </summary>
  ''' <param name="frm">Form dando limite di creazione MessageBox</param>
  ''' <param name="nomeFile">File da verificare</param>
  ''' <returns>Ritorna 'True' in caso di funzione andata a buon fine, richiesto per utilizzare la funzione</returns>
  Public Shared Function ControllaSeFileGiaAperto(ByVal frm As Form, ByVal nomeFile As String) As Boolean
    Dim fi As New IO.FileInfo(nomeFile)
    Dim f As System.IO.FileStream = Nothing
    Try
      ' FileShare.None fails if any process holds the file; every failure, a missing file too,
      ' shows the error and returns False.
      f = fi.Open(IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None)
      f.Close()
      Return True
    Catch ex As Exception
      MsgBox_Fatto.Information(frm, ex.Message)
      Return False
    End Try
  End Function

  ''' <summary>
  ''' Togliere dalla memoria oggetti di Office
  ''' </summary>
  ''' <param name="oggetto">Passare Oggetti Excel</param>
  Public Shared Sub FreeMemoryMarshalReleaseComObject(ByRef oggetto As Object)
    Dim counter As Integer
    If oggetto Is Nothing Then Exit Sub
    Do
      ' Loops until the wrapper's reference count, returned by ReleaseComObject, reaches 0.
      counter = System.Runtime.InteropServices.Marshal.ReleaseComObject(oggetto)
    Loop While counter > 0
  End Sub

  ''' <summary>
  ''' Chiude tutti gli 'excel aperti' senza salvare.
  ''' </summary>
  Public Shared Function ChiudiExcelAperti(ByVal silenzioso As Boolean) As Boolean
    If Env.ContaProcessiNellaSessione("EXCEL.EXE") > 0 Then
      If Not silenzioso Then
        If MsgBox_Fatto.Question(Nothing, Shortcut.Traduci("Per proseguire tutti i processi 'Excel' verranno chiusi (senza salvare).") & Shortcut.CrLfDoppio & Shortcut.Traduci("Sei certo di voler proseguire?"), MsgBox_Fatto.QuestionBoxDefaultButton.No) = DialogResult.No Then Return False
      End If
      ' Unsaved work in every excel process of this session is lost; False comes only when the user declines.
      Dim processi As Process() = Process.GetProcessesByName("excel")
      For Each proc As Process In processi
        If proc.SessionId = Process.GetCurrentProcess().SessionId Then proc.Kill()
      Next
    End If
    Return True
  End Function

  ''' <summary>
  ''' Legge il file excel impostato e ne restituisce il dataset.
  ''' </summary>
  Public Shared Function LeggiFileExcel(ByVal file As String, ByVal foglio As String) As DataSet
    Try
      Dim ds As New DataSet
      Dim strConnectionString As String
      strConnectionString = Configuration.Excel.GetConnectionString(file)
      ' No connection string gives an empty DataSet; an error gives Nothing.
      If strConnectionString = "" Then
        Return ds
      End If
      ' step 1: create connection and data adapter
      Dim conn As New OleDb.OleDbConnection(strConnectionString)
      ' ']' is stripped so the name cannot end the bracketed identifier; '$' addresses the whole
      ' sheet.
      Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM [" & Replace(foglio, "]", "") & "$]", conn)
      ' Names the filled table after the sheet instead of "Table".
      da.TableMappings.Add("Table", foglio)
      ' step 2: fill the dataset
      da.Fill(ds)
      conn.Close()
      Return ds
    Catch ex As Exception
      MsgBox.Warning(Nothing, Shortcut.Traduci("Si è verificato il seguente errore in lettura o elaborazione del file Excel:") & Shortcut.CrLf & ex.Message, Shortcut.Traduci("Attenzione"), False)
    End Try
    Return Nothing
  End Function

  ''' <summary>
  ''' Trasforma il foglio Excel passato in un Datatable.
  ''' </summary>
  ''' <param name="foglio">Foglio da trasformare</param>
  ''' <param name="primaCella">Prima cella dell'intervallo da importare</param>
  ''' <param name="ultimaCella">Ultima cella dell'intervallo da importare</param>
  ''' <param name="indiceRigaNomiColonne">Indice prima riga nomi colonne, di default = 1</param>
  ''' <param name="indicePrimaRigaDati">Indice prima riga dati, di default = 2</param>
  ''' <returns>Restituisce un Datatable</returns>
  Public Shared Function TrasformaWorksheetInTabella(ByVal foglio As Excel.Worksheet, Optional ByVal primaCella As String = "", Optional ByVal ultimaCella As String = "", Optional ByVal indiceRigaNomiColonne As Integer = 1, Optional ByVal indicePrimaRigaDati As Integer = 2) As DataTable
    Dim x As Array
    Dim rngImport As Excel.Range
    If (primaCella = "" OrElse ultimaCella = "") = False Then
      rngImport = foglio.Range(primaCella, ultimaCella)
    Else
      ' A blank in an empty A1 anchors UsedRange at A1, so array indices equal sheet rows and
      ' columns; this writes to unprotected sheets.
      If foglio.Range("A1").Text.ToString() = "" Then
        If foglio.ProtectContents = False Then foglio.Range("A1").Value = " "
      End If
      rngImport = foglio.UsedRange
    End If
    ' Only the blank was found, so the sheet has no data.
    If rngImport.Formula.ToString() = " " Then
      x = Array.CreateInstance(GetType(Object), 0, 0)
    Else
      ' Formulas, not computed values, come back as a one-based 2D array.
      x = rngImport.Formula
    End If
    Return TrasformaArrayInTabella(x, indiceRigaNomiColonne, indicePrimaRigaDati)
  End Function

  ''' <summary>
  ''' Trasforma l'Array passato in un Datable.
  ''' </summary>
  ''' <param name="myArray">Array da transformare</param>
  ''' <param name="indiceRigaNomiColonne">Indice prima riga nomi colonne</param>
  ''' <param name="indicePrimaRigaDati">Indice prima riga dati</param>
  ''' <returns>Restituisce un Datatable</returns>
  Public Shared Function TrasformaArrayInTabella(ByVal myArray As Array, ByVal indiceRigaNomiColonne As Integer, ByVal indicePrimaRigaDati As Integer) As DataTable
    Dim myTable As New DataTable
    Try
      ' Expects the one-based 2D array Excel returns; indices are sheet row and column numbers.
      ' Columns with an empty header are skipped.
      For j As Integer = 1 To myArray.GetLength(1)
        If myArray.GetValue(indiceRigaNomiColonne, j).ToString() <> "" Then
          If Not myTable.Columns.Contains(myArray.GetValue(indiceRigaNomiColonne, j).ToString()) Then
            myTable.Columns.Add(myArray.GetValue(indiceRigaNomiColonne, j).ToString(), GetType(String))
          Else
            MsgBox.Warning(Nothing, "La tabella contiene 2 colonne con lo stesso nome" & Shortcut.CrLfDoppio & myArray.GetValue(indiceRigaNomiColonne, j).ToString, False)
          End If
        End If
      Next
      ' With a one-based array the last index equals GetLength(0).
      For i As Integer = indicePrimaRigaDati To myArray.GetLength(0)
        Dim newRow As DataRow = myTable.NewRow()
        For j As Integer = 1 To myArray.GetLength(1)
          For k As Integer = 0 To myTable.Columns.Count - 1
            ' Values go to the column with the header's name, so for a duplicate header the
            ' rightmost value wins.
            If Not myArray.GetValue(indiceRigaNomiColonne, j).ToString() = myTable.Columns(k).ColumnName Then Continue For
            newRow(k) = myArray.GetValue(i, j).ToString()
            Exit For
          Next k
        Next j
        myTable.Rows.Add(newRow)
      Next
    Catch ex As Exception
      MsgBox.Warning(Nothing, "Si è verificato il seguente errore:" & Shortcut.CrLfDoppio & ex.Message, False)
    End Try
    ' After an error the rows added so far are returned.
    Return myTable
  End Function

  ''' <summary>
  ''' Trasforma il datatable in array
  ''' </summary>
  ''' <param name="tabella">Tabella da trasformare in Array</param>
  ''' <returns>Ritorna un array dal Datatable passato</returns>
  Public Shared Function TrasformaTabellaInArray(ByVal tabella As DataTable) As Array
    ' Zero-based and holding data rows only, with no header row; DBNull becomes an empty string.
    Dim myArray As Array = Array.CreateInstance(GetType(Object), tabella.Rows.Count, tabella.Columns.Count)
    For a As Integer = 0 To myArray.GetLength(0) - 1
      For b As Integer = 0 To myArray.GetLength(1) - 1
        myArray.SetValue(tabella.Rows(a).Item(b).ToString(), a, b)
      Next
    Next
    Return myArray
  End Function

End Class
