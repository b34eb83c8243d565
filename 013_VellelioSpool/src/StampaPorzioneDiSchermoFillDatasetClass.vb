Imports System.IO
Imports System.Drawing.Imaging

''' <summary>
''' Classe specifica of StampaPorzioneDiSchermoForm for StampeParametrizzateTestataDettaglioControl:
''' STNDClass.Esegui gives it the form (frm) and the control (ControlloStampe), asks it for the
''' report and the dataset, then for the data. The captured image of the form (pcbImmagine, as
''' rescaled for the chosen page) is the one detail row; the heading typed in the form heads it.
''' </summary>
Public Class StampaPorzioneDiSchermoFillDatasetClass

    ' Form padre (StampaPorzioneDiSchermoForm), assegnato da STNDClass.Esegui
    Public frm As Object

    ' Controllo di stampa, assegnato da STNDClass
    Public ControlloStampe As StampeParametrizzateTestataDettaglioControl

    Private _dataset As StampaPorzioneDiSchermoDataset

    ''' <summary>
    ''' Called only with an FdSearchControl; this form has none, and its FdBeforePrint sets the one
    ''' key itself.
    ''' </summary>
    Public Sub RiempiArrayChiavi()
        ControlloStampe.FdElencoChiavi = New StampeParametrizzateTestataDettaglioControl.ChiaviSQL(0) {}
    End Sub

    ''' <summary>
    ''' The report follows the page orientation chosen in the form (rdbOrizzontale); the dataset is
    ''' made once.
    ''' </summary>
    Public Sub InizializzaOggetti(ByRef report As Object, ByRef ds As Object)
        If frm.rdbOrizzontale.Checked Then
            report = New StampaPorzioneDiSchermoOrizzontaleReport
        Else
            report = New StampaPorzioneDiSchermoVerticaleReport
        End If
        If _dataset Is Nothing Then _dataset = New StampaPorzioneDiSchermoDataset
        ds = _dataset
    End Sub

    ''' <summary>The image comes from the form, not from a query: no SELECT is prepared.</summary>
    Public Sub PreparaSelectSQL()
    End Sub

    ''' <summary>
    ''' Fills Globale (heading, date/time of the print control), Testata and Dettaglio (the image as
    ''' PNG bytes). False when the form holds no image.
    ''' </summary>
    Public Function FillDataset(ByVal indice As Integer) As Boolean
        Dim immagine As Image = frm.pcbImmagine.Image
        If immagine Is Nothing Then Return False

        Dim nome As String = frm.txtIntestazione.Text
        Dim bytes As Byte()
        Using ms As New MemoryStream
            immagine.Save(ms, ImageFormat.Png)
            bytes = ms.ToArray()
        End Using

        _dataset.Globale.Clear()
        _dataset.Globale.AddGlobaleRow(0, False, False, nome, "", Nothing, "", ControlloStampe.FdClasseStandard.ImpostazioneDataOra(), False, False, False)
        _dataset.Testata.AddTestataRow(0, nome)
        _dataset.Dettaglio.AddDettaglioRow(0, nome, bytes)
        Return True
    End Function

End Class
