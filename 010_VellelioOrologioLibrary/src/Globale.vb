' Holds the program's shared state: database access objects, the shop number, version text,
' display limits, and the text used as the decryption key. ApplicationDatabase builds its
' connection lazily from the configuration environment. FillGruppi fills a filter control with
' shop groups read through dbRO. Every member is Shared, so all callers read and change the same
' values.
Imports SelveLia
Imports System
Imports System.Data.SqlClient
Imports Vellelio.Utilities
Imports Vellelio.Commerce.UI
Imports Vellelio.Data
Public Class Globale
    ''' <summary>
    ''' db and dbRO are separate instances of the same class. FillGruppi reads only through dbRO, so
    ''' its row position is separate from db's.
    ''' </summary>
    Public Shared db As New OrologioFULL.DB.AdDBOrologioFULL()
    Public Shared dbRO As New OrologioFULL.DB.AdDBOrologioFULL()
    Public Shared dbSys As New SelveLia.DB.AdDBSelveLia()
    Public Shared negozio As Integer
    Public Shared versione As String = "Versione 3.5 del 28-06-2017" ' ricordarsi di aggiornare anche il file didascalia della Setup
    Public Shared numeroMassimoDiEntrateUscite As Integer = 6

    Public Shared legenda1 As String
    Public Shared legenda2 As String

    Public Shared oreMensili As String
    ''' <summary>
    ''' Besides being a message, this text is the key passed to Encryption64.Decrypt in
    ''' FunzioniSharedClass, so changing it changes how those files are decrypted.
    ''' </summary>
    Public Shared MessaggioApplicazioneIButton As String = "L'applicazione per la comunicazione con l'iButton non è stata trovata"

    Private Shared _applicationDatabase As FdDatabase
    Public Shared ReadOnly Property ApplicationDatabase() As FdDatabase
        Get
            ' Built on first access only. If the database name is empty or the lookup throws, the
            ' field stays Nothing and the next access tries again, so callers must handle a
            ' Nothing result.
            If _applicationDatabase Is Nothing Then
                Try
                    Dim nomeDatabase As String = Vellelio.Configuration.DatabaseClass.GetDBName(Vellelio.Configuration.Env.ApplicationDatabaseUse, False)
                    If (nomeDatabase <> String.Empty) Then
                        _applicationDatabase = New FdDatabase(Vellelio.Configuration.DatabaseClass.GetConnectionString(nomeDatabase))
                    End If
                Catch ex As Exception
                    MsgBox_Fatto.Error(Nothing, Shortcut.Traduci("Impossibile accedere al database di default poichè non è stata fatta l'inizializzazione dell'ambiente(Vellelio.Configuration.Env.Initialize)"), False)
                End Try
            End If

            Return _applicationDatabase
        End Get
    End Property

    ''' <summary>
    ''' Sets up the control, adds one column, loads all shop groups and adds one item per row. The
    ''' item text is "code - description", e.g. "3 - Centro", and Tag holds the code alone.
    ''' </summary>
    Public Shared Sub FillGruppi(ByVal cntGruppi As Vellelio.Commerce.UI.FdFiltriControlExt)
        cntGruppi.FdInitialize(FdFiltriControlExt.StyleEnum.VisualizzaTitolo, Color.Orange, True)
        cntGruppi.FdGetListView.Columns.Add(cntGruppi.FdGetLabel, cntGruppi.Width - 22, HorizontalAlignment.Left) ' 22=larghezza della scrollbar
        dbRO.GruppiDiNegozi.Load("", "GruppoDiNegozi")
        ' Item changes sit inside the control's start/end calls and the list view's
        ' BeginUpdate/EndUpdate, so the list redraws once. Each opening call needs its closing
        ' call.
        cntGruppi.FdInizioOperazioniSuItems()
        cntGruppi.FdGetListView.BeginUpdate()
        For i As Integer = 0 To dbRO.GruppiDiNegozi.Table.Rows.Count - 1
            ' MoveAt makes row i current, so the Row reads below return that row's values.
            dbRO.GruppiDiNegozi.MoveAt(i)
            Dim item As New ListViewItem(dbRO.GruppiDiNegozi.Row.GruppoDiNegozi.ToString() & " - " & dbRO.GruppiDiNegozi.Row.Descrizione)
            item.Tag = dbRO.GruppiDiNegozi.Row.GruppoDiNegozi.ToString()
            cntGruppi.FdGetListView.Items.Add(item)
        Next
        cntGruppi.FdGetListView.EndUpdate()
        cntGruppi.FdFineOperazioniSuItems()
    End Sub


End Class
