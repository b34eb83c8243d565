' Locates a per-application Data.xml under the user's application-data folder and keeps one shared
' DataSet bound to it. Read or Load sets that DataSet. Write deletes rows whose values are all
' DBNull, empties the DataSet when no row holds data, creates the folder and writes XML. Table,
' RowIndex, IsConfigured and Row pick one current row, and Row returns Nothing until the table has
' a row at RowIndex. All state is shared, so Read or Load must run before Write, Table or Row.
Imports Vellelio.Data
Imports System.IO

Namespace Env
    ''' <summary>
    ''' Accesso ai files di dati applicazione salvati del profilo utente/macchina corrente
    ''' </summary>
    ''' <remarks>La dipendenza Data è stata inserita per la funzionalità di salvataggio DataSet</remarks>
    Public Class FdApplicationData
        ''' <summary>
        ''' Nome del file: Data.xml
        ''' </summary>
        Public Const FileName As String = "Data.xml"

        ''' <summary>
        ''' Percorso del sistema dove sono salvati i files di dati applicazione del profilo utente/macchina corrente
        ''' </summary>
        Public Shared ReadOnly Property DirectoryPath() As String
            Get
                ' Builds ApplicationData\Vellelio\<ApplicationName>, so each executable name gets
                ' its own folder.
                Return System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & Path.DirectorySeparatorChar & "Vellelio" & Path.DirectorySeparatorChar & FdEnv.ApplicationName
            End Get
        End Property

        ''' <summary>
        ''' Percorso del sistema del file Data.xml
        ''' </summary>
        Public Shared ReadOnly Property FilePath() As String
            Get
                Return DirectoryPath & Path.DirectorySeparatorChar & FileName
            End Get
        End Property

        Public Class Data : Inherits FdFileData

            Private Shared _DataSet As DataSet
            Private Shared _Table As DataTable
            Private Shared _RowIndex As Integer = 0

            Public Shared Function Read(ByVal dataSetDestination As DataSet) As Boolean
                _DataSet = dataSetDestination
                Return ReadData(FilePath, _DataSet)
            End Function

            Public Shared Sub Write()
                Dim flag As Boolean = False
                For Each dataTable As DataTable In _DataSet.Tables
                    ' Walks backwards because Delete removes a newly added row from Rows at once,
                    ' which would shift the indices still to visit.
                    For rowIndex As Integer = dataTable.Rows.Count - 1 To 0 Step -1
                        Dim dataRow As DataRow = dataTable.Rows(rowIndex)
                        Dim flagData As Boolean = False
                        ' A row of (DBNull, "x") counts as data and is kept, while a row of
                        ' (DBNull, DBNull) is deleted.
                        For Each value In dataRow.ItemArray
                            If Not IsDBNull(value) Then
                                flagData = True
                            End If
                        Next
                        If flagData Then
                            flag = True
                        Else
                            dataRow.Delete()
                        End If
                    Next
                Next
                ' When no table holds any data row, every table is emptied, so the written file
                ' holds no rows.
                If Not flag Then _DataSet.Clear()
                Directory.CreateDirectory(DirectoryPath)
                _DataSet.WriteXml(FilePath)
                ' Runs after writing so that deleted rows are committed and drop out of Rows.
                _DataSet.AcceptChanges()
            End Sub

            Public Shared Sub Load(ByVal dataSetSource As DataSet)
                _DataSet = dataSetSource
            End Sub

            Public Shared ReadOnly Property DataSet() As DataSet
                Get
                    Return _DataSet
                End Get
            End Property

            Public Shared Property Table() As DataTable
                Get
                    ' With zero or several tables nothing is picked, and Table stays Nothing until
                    ' it is set.
                    If _Table Is Nothing And _DataSet.Tables.Count = 1 Then
                        _Table = _DataSet.Tables(0)
                    End If
                    Return _Table
                End Get
                Set(ByVal value As DataTable)
                    _Table = value
                End Set
            End Property

            Public Shared Property RowIndex() As Integer
                Get
                    Return _RowIndex
                End Get
                Set(ByVal value As Integer)
                    _RowIndex = value
                End Set
            End Property

            Public Shared ReadOnly Property IsConfigured() As Boolean
                Get
                    ' RowIndex 0 needs at least one row, and RowIndex 2 needs three.
                    Return (Table IsNot Nothing AndAlso Table.Rows.Count > _RowIndex)
                End Get
            End Property

            Public Shared ReadOnly Property Row() As DataRow
                Get
                    If IsConfigured Then
                        ' Can read _Table directly because IsConfigured has already gone through
                        ' the Table getter, which fills it.
                        Return _Table.Rows(_RowIndex)
                    Else
                        Return Nothing
                    End If
                End Get
            End Property

        End Class

    End Class
End Namespace
