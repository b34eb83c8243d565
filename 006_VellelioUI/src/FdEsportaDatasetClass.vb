Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Globalization

''' <summary>
''' Writes the tables of a DataSet as one Excel workbook in the XML spreadsheet format (the
''' "Excel formattato" export of FdSearchControl, FdVisualizzaDataset, 013's spool): one worksheet
''' per table, a bold header row of column names, numbers and dates as typed cells.
''' </summary>
Public Class FdEsportaDatasetClass

    ''' <summary>
    ''' Returns the full path written, or "" when nothing was written (dialog cancelled, overwrite
    ''' declined, error shown).
    ''' </summary>
    ''' <param name="percorso">Folder of the file; with richiestaDialog the user picks it.</param>
    ''' <param name="nomeFile">Name of the file; ".xls" (or ".xml" with estensioneXML) is added.</param>
    ''' <param name="richiestaDialog">Ask the user for the file with a save dialog.</param>
    ''' <param name="nomiTabelle">Tables to write; Nothing writes them all.</param>
    ''' <param name="puntoDecimale">Numbers with "." as decimal separator (always so in this format).</param>
    ''' <param name="imponiCalibri11">Calibri 11 as the workbook's font.</param>
    ''' <param name="visualizzaGliZeri">Write zero values; otherwise their cells stay empty.</param>
    ''' <param name="estensioneXML">Use the ".xml" extension instead of ".xls".</param>
    ''' <param name="wait">Wait dialog to close while the save dialog is shown (may be Nothing).</param>
    Public Shared Function CreaFileXLSInFormatoXML(ByVal ds As DataSet, ByVal percorso As String, ByVal nomeFile As String, ByVal richiestaDialog As Boolean, ByVal nomiTabelle() As String, ByVal puntoDecimale As Boolean, ByVal imponiCalibri11 As Boolean, ByVal visualizzaGliZeri As Boolean, ByVal estensioneXML As Boolean, ByVal wait As WaitStandaloneClass) As String
        Dim estensione As String = If(estensioneXML, ".xml", ".xls")
        Dim pathFile As String
        If richiestaDialog Then
            If wait IsNot Nothing Then wait.Close(True)
            Using dialog As New SaveFileDialog
                dialog.Filter = "Excel (*" & estensione & ")|*" & estensione
                dialog.FileName = nomeFile
                If percorso <> "" Then dialog.InitialDirectory = percorso
                If dialog.ShowDialog() <> DialogResult.OK Then Return ""
                pathFile = dialog.FileName
            End Using
            If wait IsNot Nothing Then wait.ShowWithPreviousSettings()
        Else
            pathFile = Path.Combine(percorso, nomeFile)
            If Not CheckEsistenzaFile.PossoScrivere(pathFile) Then Return ""
        End If
        If Not pathFile.ToLower.EndsWith(estensione) Then pathFile &= estensione

        Try
            Dim settings As New XmlWriterSettings With {.Indent = True, .Encoding = New UTF8Encoding(False)}
            Using w As XmlWriter = XmlWriter.Create(pathFile, settings)
                Const ss As String = "urn:schemas-microsoft-com:office:spreadsheet"
                w.WriteProcessingInstruction("mso-application", "progid=""Excel.Sheet""")
                w.WriteStartElement("Workbook", ss)
                w.WriteAttributeString("xmlns", "ss", Nothing, ss)
                w.WriteStartElement("Styles", ss)
                w.WriteStartElement("Style", ss)
                w.WriteAttributeString("ID", ss, "Default")
                If imponiCalibri11 Then
                    w.WriteStartElement("Font", ss)
                    w.WriteAttributeString("FontName", ss, "Calibri")
                    w.WriteAttributeString("Size", ss, "11")
                    w.WriteEndElement()
                End If
                w.WriteEndElement()
                w.WriteStartElement("Style", ss)
                w.WriteAttributeString("ID", ss, "Header")
                w.WriteStartElement("Font", ss)
                w.WriteAttributeString("Bold", ss, "1")
                w.WriteEndElement()
                w.WriteEndElement()
                w.WriteStartElement("Style", ss)
                w.WriteAttributeString("ID", ss, "Date")
                w.WriteStartElement("NumberFormat", ss)
                w.WriteAttributeString("Format", ss, "Short Date")
                w.WriteEndElement()
                w.WriteEndElement()
                w.WriteEndElement()

                For Each table As DataTable In ds.Tables
                    If nomiTabelle IsNot Nothing AndAlso Array.IndexOf(nomiTabelle, table.TableName) = -1 Then Continue For
                    w.WriteStartElement("Worksheet", ss)
                    w.WriteAttributeString("Name", ss, If(table.TableName = "", "Foglio" & (ds.Tables.IndexOf(table) + 1).ToString, Left(table.TableName, 31)))
                    w.WriteStartElement("Table", ss)
                    w.WriteStartElement("Row", ss)
                    For Each col As DataColumn In table.Columns
                        WriteCell(w, ss, "String", col.ColumnName, "Header")
                    Next
                    w.WriteEndElement()
                    For Each row As DataRow In table.Rows
                        w.WriteStartElement("Row", ss)
                        For Each col As DataColumn In table.Columns
                            Dim value As Object = row(col)
                            If IsDBNull(value) Then
                                WriteCell(w, ss, Nothing, Nothing, Nothing)
                            ElseIf TypeOf value Is Date Then
                                WriteCell(w, ss, "DateTime", CDate(value).ToString("yyyy-MM-ddTHH:mm:ss"), "Date")
                            ElseIf IsNumeric(value) AndAlso Not TypeOf value Is String AndAlso Not TypeOf value Is Boolean Then
                                If Not visualizzaGliZeri AndAlso CDec(value) = 0 Then
                                    WriteCell(w, ss, Nothing, Nothing, Nothing)
                                Else
                                    ' The XML spreadsheet stores numbers with "." whatever puntoDecimale
                                    ' says: Excel shows them with the user's own separator.
                                    WriteCell(w, ss, "Number", CType(value, IFormattable).ToString(Nothing, CultureInfo.InvariantCulture), Nothing)
                                End If
                            Else
                                WriteCell(w, ss, "String", value.ToString, Nothing)
                            End If
                        Next
                        w.WriteEndElement()
                    Next
                    w.WriteEndElement()
                    w.WriteEndElement()
                Next
                w.WriteEndElement()
            End Using
        Catch ex As Exception
            MsgBox_Fatto.AutoSize = True
            MsgBox_Fatto.Warning(Nothing, ex.Message, False)
            Return ""
        End Try
        Return pathFile
    End Function

    Private Shared Sub WriteCell(ByVal w As XmlWriter, ByVal ss As String, ByVal type As String, ByVal value As String, ByVal style As String)
        w.WriteStartElement("Cell", ss)
        If style IsNot Nothing Then w.WriteAttributeString("StyleID", ss, style)
        If type IsNot Nothing Then
            w.WriteStartElement("Data", ss)
            w.WriteAttributeString("Type", ss, type)
            w.WriteString(value)
            w.WriteEndElement()
        End If
        w.WriteEndElement()
    End Sub

End Class
