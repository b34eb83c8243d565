Imports System.IO
Imports System.Data

Namespace Env
''' <summary>
''' Contiene i metodi base per la gestione degli elementi di base del Framework
''' </summary>
''' <remarks></remarks>
Public MustInherit Class FdFileData

#Region "Constants"

    Public Const SettingsFileName As String = "Settings.xml"
    Public Const ConfigurationFileName As String = "Configuration.xml"

#End Region

#Region "Methods"

    ' Legge il file
    Protected Shared Function ReadData(ByVal file As String, ByVal dataSet As DataSet) As Boolean

        dataSet.Clear()

        If Not System.IO.File.Exists(file) Then
            Return False
        Else
            dataSet.ReadXml(file)
            Return True
        End If

    End Function

    ' Scrive il file
    Protected Shared Sub WriteData(ByVal file As String, ByVal dataSet As DataSet)

        ' Verifica che almeno un campo non sia direttamente settato a null della prima sottoriga
        Dim dataSetRowNullValues As Boolean = False
        If dataSet.Tables(0).Rows.Count > 0 Then
            Dim firstDataRow As DataRow = dataSet.Tables(0).Rows(0)
            For Each value As Object In firstDataRow.ItemArray
                If Not IsDBNull(value) Then
                    dataSetRowNullValues = True
                    Exit For
                End If
            Next
        End If

        If Not dataSetRowNullValues Then
            ' Non ci sono altre righe, il DataSet è quasi vuoto ( ha una sola riga settata a null )
            ' Libero il DataSet e cancello eventualmente il file
            dataSet.Clear()
            If System.IO.File.Exists(file) Then
                System.IO.File.Delete(file)
            End If
        Else
            ' Ho dei dati valorizzati, il DataSet va salvato
            For i As Integer = dataSet.Tables(0).Rows.Count - 1 To 1 Step -1
                Dim dataRow As DataRow = dataSet.Tables(0).Rows(i)
                dataRow.Delete()
            Next
            System.IO.Directory.CreateDirectory(System.IO.Directory.GetParent(file).FullName)
            dataSet.WriteXml(file)
        End If

        dataSet.AcceptChanges()

    End Sub

    ' Carica la Tabella
    Protected Shared Sub LoadData(ByVal datatable As DataTable, ByVal dataRow As DataRow)

        datatable.Clear()
        datatable.Rows.Add(dataRow)

    End Sub

#End Region

End Class
End Namespace
