' Opens the screen-portion print dialog modally over the given parent, using the fill-dataset
' class as its data source.
Imports Vellelio.DataBase
Imports Vellelio.UI

Public Class StampaPorzioneDiSchermoClass

    Shared Sub VisualizzaForm(ByVal parent As System.Windows.Forms.Form)

        Dim spf As New StampaPorzioneDiSchermoForm

        spf.classeSpecificaPerStampaPorzioneDiSchermoForm = New StampaPorzioneDiSchermoFillDatasetClass

        spf.ShowDialog(parent)

        spf.Dispose()

        spf = Nothing

    End Sub

End Class
