Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' The "classe specifica" of ClientiForm's action bar, which STNDClass.Esegui calls late-bound: the report
''' and its data set, one entry of FdComandiSelect a report (each customer alone when one report per record is
''' chosen), and each report's customers read from VellelioCommerce with their info records.
''' </summary>
Public Class ClientiStampaClass

    ' Form padre, assegnato da STNDClass.Esegui
    Public frm As Object

    ' Controllo di stampa, assegnato da STNDClass
    Public ControlloStampe As StampeParametrizzateTestataDettaglioControl

    ''' <summary>Called only with an FdSearchControl: the form's FdBeforePrint gives the keys instead.</summary>
    Public Sub RiempiArrayChiavi()
    End Sub

    Public Sub InizializzaOggetti(ByRef report As Object, ByRef ds As Object)
        report = New ClientiReport
        ds = New ClientiDataset
    End Sub

    Public Sub PreparaSelectSQL()
        Dim chiavi = ControlloStampe.FdElencoChiavi
        ControlloStampe.FdComandiSelect = If(ControlloStampe.FdCheckedUnReportPerOgniTestata, chiavi.Select(Function(c) c.chiave1 & " " & c.chiave2).ToArray(), {""})
        ControlloStampe.FdPezzoDiNomeSelect = chiavi.Select(Function(c) c.chiave1 & "_" & c.chiave2).ToArray()
    End Sub

    Public Function FillDataset(ByVal indice As Integer) As Boolean
        Dim ds As ClientiDataset = ControlloStampe.FdDataset
        Dim chiavi = If(ControlloStampe.FdCheckedUnReportPerOgniTestata, {ControlloStampe.FdElencoChiavi(indice)}, ControlloStampe.FdElencoChiavi)
        For Each chiave In chiavi
            Leggi(ds.Testata, "SELECT Cliente, Contatto, RagioneSociale FROM Clienti", chiave)
            Leggi(ds.Dettaglio, "SELECT Cliente, Contatto, Progressivo, DettaglioTipoRecord, DatoStringa, Note FROM ClientiDettaglio", chiave)
        Next
        Return True
    End Function

    ''' <summary>The rows of a customer (Cliente and Contatto as parameters) added to the table.</summary>
    Private Sub Leggi(ByVal tabella As DataTable, ByVal comando As String, ByVal chiave As StampeParametrizzateTestataDettaglioControl.ChiaviSQL)
        Using query As New FdQuery(CType(frm, ClientiForm).Commerce)
            query.CommandText = comando & " WHERE Cliente = "
            query.AddParameter(CInt(chiave.chiave1))
            query.CommandText &= " AND Contatto = "
            query.AddParameter(CInt(chiave.chiave2))
            query.CommandText &= " ORDER BY 1, 2, 3"
            query.Execute()
            tabella.Merge(query.Table, False, MissingSchemaAction.Ignore)
        End Using
    End Sub

End Class

''' <summary>The report's data: the customers (Testata) and their info records (Dettaglio), each table with the Common column that 013 sets.</summary>
Public Class ClientiDataset
    Inherits DataSet

    Public ReadOnly Testata As DataTable = Tabella("Testata", "RagioneSociale")
    Public ReadOnly Dettaglio As DataTable = Tabella("Dettaglio", "Progressivo", "DettaglioTipoRecord", "DatoStringa", "Note")

    Private Function Tabella(ByVal nome As String, ByVal ParamArray colonne() As String) As DataTable
        Dim t = Tables.Add(nome)
        t.Columns.Add("Common", GetType(Integer))
        t.Columns.Add("Cliente", GetType(Integer))
        t.Columns.Add("Contatto", GetType(Integer))
        For Each colonna In colonne
            t.Columns.Add(colonna, If(colonna = "Progressivo", GetType(Integer), GetType(String)))
        Next
        Return t
    End Function

End Class

''' <summary>The customers' report on the Crystal Reports stand-in (its .rpt layout is not read: the data set's tables are printed).</summary>
Public Class ClientiReport
    Inherits ReportClass
End Class
