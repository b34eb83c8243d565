' Zeroes the Common column in every row of every table of a dataset. A table without that column
' shows one error box per row, naming the table, and the loop goes on.
Imports Vellelio.UI.Common
Imports SelveLia.DB

Public Module UtilityModule

    Public Function CommonColumnsFillWithZero(ByVal dataSet As DataSet) As Boolean
        ' Nothing ever sets the result to False, so callers always get True, even when columns
        ' were missing.
        CommonColumnsFillWithZero = True
        For Each dataTable As DataTable In dataSet.Tables
            For Each dataRow As DataRow In dataTable.Rows
                Try
                    dataRow("Common") = 0
                Catch ex As Exception
                    MsgBox_Fatto.Error(Nothing, Shortcut.Traduci("Nella tabella") & Shortcut.TraApici(dataTable.TableName, "'", "'", True) & Shortcut.Traduci("manca la colonna 'Common'"), Shortcut.Traduci("Funzione") & ": 'CommonColumnsFillWithZero'", True)
                End Try
            Next
        Next
    End Function

End Module
