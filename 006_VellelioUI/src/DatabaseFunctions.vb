Option Explicit On 

Imports Vellelio.Configuration

''' <summary>
''' Stamps audit columns and collects the changed rows before the commit, then re-reads those rows
''' from the database after it.
''' </summary>
Public Class DatabaseFunctions

  ''' <summary>
  ''' Salva le modifiche su tutte le tabelle cambiate e poi rilegge le tabelle per consentire il caricamento in distribuzione
  ''' </summary>
  ''' <param name="db">Database di tipo Vellelio.Data.FdDatabase (bisogna passae un Object per la gestione dei syncronized object)</param>
  Public Shared Sub CommitDatabase(ByVal db As Object)

    ' Stays Nothing when no table has changes, and the re-read step then does nothing.
    Dim mieTabelleCambiate() As DataTable = Nothing

    ' Changes are stamped and captured before the commit, so the list of rows to re-read exists
    ' whatever the commit does to row states.
    SalvaModifiche(db, mieTabelleCambiate)

    db.Commit()

    RileggiModificati(db, mieTabelleCambiate)

  End Sub

  ''' <summary>
  ''' Salva le modifiche su tutte le tabelle cambiate e poi rilegge le tabelle per consentire il caricamento in distribuzione
  ''' </summary>
  ''' <param name="db">Database di tipo Vellelio.Data.FdDatabase</param>
  ''' <param name="dst">DataSet</param>
  Public Shared Sub CommitDatabase(ByVal db As Vellelio.Data.FdDatabase, ByVal dst As DataSet)

    Dim mieTabelleCambiate() As DataTable = Nothing

    SalvaModifiche(dst, mieTabelleCambiate)

    db.Commit(dst)

    RileggiModificati(db, dst, mieTabelleCambiate)

  End Sub

  ''' <summary>
  ''' Salva le modifiche solo sulla tabella specificata e sulle tabelle slave che hanno modifiche e poi rilegge le tabelle per consentire il caricamento in distribuzione
  ''' </summary>
  ''' <param name="db">Database di tipo Vellelio.Data.FdDatabase</param>
  ''' <param name="tabella">Tabella sulla quale salvare le modifiche</param>
  Public Shared Sub CommitTable(ByVal db As Object, ByVal tabella As Object)

    Dim mieTabelleCambiate() As DataTable = Nothing

    SalvaModifiche(db, mieTabelleCambiate, tabella)

    tabella.Commit()

    RileggiModificati(db, mieTabelleCambiate)

  End Sub

  ''' <summary>
  ''' Salva le modifiche solo sulla tabella specificata e sulle tabelle slave che hanno modifiche e poi rilegge le tabelle per consentire il caricamento in distribuzione
  ''' </summary>
  ''' <param name="db">Database di tipo Vellelio.Data.FdDatabase</param>
  ''' <param name="dst">DataSet</param>
  ''' <param name="tabella">Tabella sulla quale salvare le modifiche</param>
  Public Shared Sub CommitTable(ByVal db As Vellelio.Data.FdDatabase, ByVal dst As DataSet, ByVal tabella As Vellelio.Data.FdTable)

    Dim mieTabelleCambiate() As DataTable = Nothing

    SalvaModifiche(dst, mieTabelleCambiate, tabella)

    db.Commit(tabella.Table)

    RileggiModificati(db, dst, mieTabelleCambiate)

  End Sub

  ''' <summary>
  ''' Sovraccarico che lavora con oggetti late binded
  ''' </summary>
  Private Shared Sub SalvaModifiche(ByVal mioDB As Object, _
                                    ByRef tabelleCambiate() As DataTable, _
                                    Optional ByVal soloLaTabella As Object = Nothing)

    ' Tables are processed in the order this function returns, and the collected changes and
    ' re-reads follow that order.
    Dim tutteLeTabelle() As DataTable = Vellelio.Data.FdDataSet.GetDataTablesParentChildSorted(mioDB.DataSet)

    VeraSalvaModifiche(tutteLeTabelle, tabelleCambiate, soloLaTabella)

  End Sub

  ''' <summary>
  ''' Sovraccarico che lavora con oggetti MIA TABELLA
  ''' </summary>
  Private Shared Sub SalvaModifiche(ByVal dst As DataSet, _
                                    ByRef tabelleCambiate() As DataTable, _
                                    Optional ByVal soloLaTabella As Vellelio.Data.FdTable = Nothing)

    Dim tutteLeTabelle() As DataTable = Vellelio.Data.FdDataSet.GetDataTablesParentChildSorted(dst)

    VeraSalvaModifiche(tutteLeTabelle, tabelleCambiate, soloLaTabella)

  End Sub

  ''' <summary>
  ''' On added rows it sets creation and modification user and time, on modified rows only the
  ''' modification pair. It then appends each table's change copy to tabelleCambiate.
  ''' </summary>
  Private Shared Sub VeraSalvaModifiche(ByVal tutteLeTabelle() As DataTable, _
                                        ByRef tabelleCambiate() As DataTable, _
                                        Optional ByVal soloLaTabella As Object = Nothing)

    Dim cambi As DataTable
    Dim daTrattare As Boolean
    Dim nTabelleCambiate As Integer = 0
    Dim i As Integer = 0
    Dim trovatoUtenteCreazione As Boolean
    Dim trovatoDataCreazione As Boolean
    Dim trovatoUtenteModifica As Boolean
    Dim trovatoDataModifica As Boolean

    For i = 0 To tutteLeTabelle.Length - 1

      ' Su alcune tabelle non è necessario salvare i cambiamenti perchè vengono salvati per conseguenza sulle tabelle di collegamento.
      ' Però è necessario rileggere successivamente la tabella.

      daTrattare = True
      If soloLaTabella IsNot Nothing Then
        ' Tables are matched by name only.
        If tutteLeTabelle(i).TableName <> soloLaTabella.Table.TableName Then
          daTrattare = False
        End If
      End If
      If daTrattare Then

        'verifico presenza UtenteModifica DataModifica DataCreazione
        trovatoUtenteCreazione = False
        trovatoDataCreazione = False
        trovatoUtenteModifica = False
        trovatoDataModifica = False
        ' Audit columns are looked up by exact name. A table without them is still collected, just
        ' not stamped.
        If tutteLeTabelle(i).Columns.Contains("UtenteCreazione") Then
          trovatoUtenteCreazione = True
        End If
        If tutteLeTabelle(i).Columns.Contains("DataCreazione") Then
          trovatoDataCreazione = True
        End If
        If tutteLeTabelle(i).Columns.Contains("UtenteModifica") Then
          trovatoUtenteModifica = True
        End If
        If tutteLeTabelle(i).Columns.Contains("DataModifica") Then
          trovatoDataModifica = True
        End If
        For Each miaRiga As DataRow In tutteLeTabelle(i).Select("", "", DataViewRowState.Added)
          If trovatoUtenteCreazione Then
            miaRiga.Item("UtenteCreazione") = Vellelio.Configuration.Env.User.Name
          End If
          If trovatoDataCreazione Then
            ' Now() is called once per column and per row, so DataCreazione and DataModifica on
            ' the same row can differ slightly.
            miaRiga.Item("DataCreazione") = Now()
          End If
          If trovatoUtenteModifica Then
            miaRiga.Item("UtenteModifica") = Vellelio.Configuration.Env.User.Name
          End If
          If trovatoDataModifica Then
            miaRiga.Item("DataModifica") = Now()
          End If
        Next

        ' Creation columns are left untouched on modified rows.
        For Each miaRiga As DataRow In tutteLeTabelle(i).Select("", "", DataViewRowState.ModifiedCurrent)
          If trovatoUtenteModifica Then
            miaRiga.Item("UtenteModifica") = Vellelio.Configuration.Env.User.Name
          End If
          If trovatoDataModifica Then
            miaRiga.Item("DataModifica") = Now()
          End If
        Next

        ' Runs after stamping, so the copy holds the stamped values. It also includes deleted rows
        ' and is Nothing when the table has no changes.
        cambi = tutteLeTabelle(i).GetChanges
        If Not (cambi Is Nothing) Then
          ' The array grows by one per changed table and stays Nothing if no table changed.
          ReDim Preserve tabelleCambiate(nTabelleCambiate)
          tabelleCambiate(nTabelleCambiate) = cambi
          nTabelleCambiate += 1
        End If

      End If

    Next

  End Sub

  ''' <summary>
  ''' Sovraccarico che lavora con oggetti late binded
  ''' </summary>
  Private Shared Sub RileggiModificati(ByVal mioDB As Object, ByRef tabelleCambiate() As DataTable)

    If Not (tabelleCambiate Is Nothing) Then

      Dim nomeColonnaPK As String
      Dim valoriPK() As Object

      ' Rilegge le righe da modificare

      For i As Integer = 0 To tabelleCambiate.Length - 1
        ' Sized to the key column count and fully overwritten for each row. A table without a
        ' primary key gives an empty key array.
        ReDim valoriPK(tabelleCambiate(i).PrimaryKey.Length - 1)
        ' Cerca le righe modificate o inserite e imbastisce una query per leggere solo quelle righe
        For j As Integer = 0 To tabelleCambiate(i).Rows.Count - 1
          ' Deleted rows are skipped because reading Item on a deleted row throws, and there is
          ' nothing to reload.
          If tabelleCambiate(i).Rows(j).RowState <> DataRowState.Deleted Then
            For k As Integer = 0 To tabelleCambiate(i).PrimaryKey.Length - 1
              nomeColonnaPK = tabelleCambiate(i).PrimaryKey(k).ColumnName
              valoriPK.SetValue(tabelleCambiate(i).Rows(j).Item(nomeColonnaPK), k)
            Next
            ' Reads into the live table found by name, not into the change copy.
            mioDB.Database.Read(mioDB.DataSet.Tables(tabelleCambiate(i).TableName), valoriPK)
          End If
        Next j
      Next i

    End If

  End Sub

  ''' <summary>
  ''' Sovraccarico che lavora con Vellelio.Data
  ''' </summary>
  Private Shared Sub RileggiModificati(ByVal db As Vellelio.Data.FdDatabase, ByVal dst As DataSet, ByRef tabelleCambiate() As DataTable)

    If Not (tabelleCambiate Is Nothing) Then

      Dim nomeColonnaPK As String
      Dim valoriPK() As Object

      ' Rilegge le righe da modificare

      For i As Integer = 0 To tabelleCambiate.Length - 1
        ReDim valoriPK(tabelleCambiate(i).PrimaryKey.Length - 1)
        ' Cerca le righe modificate o inserite e imbastisce una query per leggere solo quelle righe
        For j As Integer = 0 To tabelleCambiate(i).Rows.Count - 1
          If tabelleCambiate(i).Rows(j).RowState <> DataRowState.Deleted Then
            For k As Integer = 0 To tabelleCambiate(i).PrimaryKey.Length - 1
              nomeColonnaPK = tabelleCambiate(i).PrimaryKey(k).ColumnName
              valoriPK.SetValue(tabelleCambiate(i).Rows(j).Item(nomeColonnaPK), k)
            Next
            db.Read(dst.Tables(tabelleCambiate(i).TableName), valoriPK)
          End If
        Next j
      Next i

    End If

  End Sub

End Class
