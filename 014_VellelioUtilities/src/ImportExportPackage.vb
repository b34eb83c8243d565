' Moves package definitions between a package database and XML files. Export loads the Packages,
' PackagesDettaglio and PackagesProvenienzaDLLeEXE tables for a chosen set of packages and writes
' the whole loaded dataset to one file. Import lets the user pick one or more XML files, asks once
' whether existing rows may be overwritten, and then merges each file's three tables into the
' database row by row. The overwrite answer is kept in a shared field that the import entry point
' must set before any file is merged. The overloads taking instance, database and credentials
' connect first and then delegate to the overloads that take an open database.
Imports SelveLia
Imports SelveLia.DB
Imports Vellelio.Framework.DB
Imports Vellelio.Configuration
Imports Vellelio.Configuration.Enums

''' <include path='docs/doc.xml' file='docVellelio.Utilities/ImportExportPackage.xml' path1='Members[@name="Class ImportExportPackage"]/Summary/*' />
''' -----------------------------------------------------------------------------
''' Project	 : ImportExportPackage
''' Class	 : ImportExportPackage
''' -----------------------------------------------------------------------------
''' <include path='docs/doc.xml' file='docVellelio.Utilities/ImportExportPackage.xml' path1='Members[@name="Class ImportExportPackage"]/Remarks/*' />
''' <include path='docs/doc.xml' file='docVellelio.Utilities/ImportExportPackage.xml' path1='Members[@name="Class ImportExportPackage"]/Example/*' />
''' <include path='docs/doc.xml' file='docVellelio.Utilities/ImportExportPackage.xml' path1='Members[@name="Class ImportExportPackage"]/SeeAlso/*' />
Public Class ImportExportPackage

#Region "   Variables"
    Friend Const NomeColonna_Package As String = "Package"
    Friend Const NomeColonna_UtilizzoDatabase As String = "Utilizzo Database"
    Private Shared _datasetTemp As New FdDataset
    ''' <summary>
    ''' Set by ShowImportForm from the user's answer, then read by ImportXMLOnDatabase for every
    ''' file in the same run. When False, rows already in the database keep their values and only
    ''' missing rows are added.
    ''' </summary>
    Private Shared _overwrite As Boolean = False
    ''' <summary>
    ''' Identifies one package by the pair of package name and database usage. ExportXML uses both
    ''' fields together to select rows.
    ''' </summary>
    Public Structure PackagesStruct
        Public Package As String
        Public UtilizzoDatabase As String
    End Structure

    ''' <summary>Percorso di default
    ''' "Y:\Vellelio310.Installazioni\Utilities\XMLFiles\Packages"
    ''' </summary>
    Public Const DefaultDirectory2003 As String = "Y:\Vellelio310.Installazioni\Utilities\XMLFiles\Packages"

    ''' <summary>Percorso di default "Y:\Vellelio__2015.Installazioni\Utilities\XMLFiles\Packages"
    ''' </summary>
    Public Const DefaultDirectory2015 As String = "Y:\Vellelio__2015.Installazioni\Utilities\XMLFiles\Packages"
#End Region

#Region "   Methods"

    ''' <summary>Legge un file XML e lo mette in un dataset
    ''' </summary>
    ''' <param name="dst">Dataset da modificare</param>
    ''' <param name="fileName">File da leggere</param>
    Private Shared Function ReadFileXML(ByVal dst As FdDataset, ByVal fileName As String, ByVal silentMode As Boolean) As FdDataset
        ' ReadXml fills the dataset that was passed in, and that same object is returned. On any
        ' exception an error box is shown and Nothing is returned, which ImportXMLOnDatabase
        ' treats as a skipped file.
        Try
            dst.ReadXml(fileName)
            Return dst
        Catch ex As Exception
            MsgBox.Error(Nothing, "Errore nella lettura del file di configurazione" & TraApici(fileName, "'", "'", True) & CrLfDoppio() & ex.Message, False)
            Return Nothing
        End Try
    End Function


    ''' <summary>Esporta un dataset in un file
    ''' </summary>
    ''' <param name="db">database system</param>
    ''' <param name="packages">packages da esportare</param>
    ''' <param name="fileName">file di esportazione</param>
    ''' <param name="silentMode">specifica come visualizzare il messaggio di errore/fatto</param>
    Friend Shared Function ExportXML(ByVal db As SelveLia.DB.AdDBSelveLia, ByVal packages() As PackagesStruct, ByVal fileName As String, ByVal silentMode As Boolean) As String
        Try
            Dim messaggio As String
            ' Builds one condition per package, joined by OR. For the pairs A/X and B/Y it gives "
            ' ( Package = A AND UtilizzoDatabase = X )  OR  ( Package = B AND ... ) ", with each
            ' value passed through TraApici with single-quote delimiters. An empty array leaves
            ' the clause empty.
            Dim where As String = ""
            For i As Integer = 0 To packages.Length - 1
                If i <> 0 Then
                    where = where & " OR "
                End If
                where = where & " ( Package = " & TraApici(packages(i).Package, "'", "'", True)
                where = where & " AND UtilizzoDatabase = " & TraApici(packages(i).UtilizzoDatabase, "'", "'", True) & " ) "
            Next
            ' The detail and provenance tables are loaded only when the Packages load reports
            ' success. Otherwise the user gets a warning, and nothing is written.
            If db.Packages.Load(where) Then
                ' PackagesDettaglio has the same package and usage columns, so the same clause is
                ' reused to select it.
                db.PackagesDettaglio.Load(where)
                ' Provenance rows are filtered only by package name, in the column named Packages.
                ' They do not depend on database usage, so one package exported for two usages
                ' selects the same provenance rows twice in the OR list.
                Dim whereProvenienze As String = ""
                For i As Integer = 0 To packages.Length - 1
                    If i <> 0 Then
                        whereProvenienze = whereProvenienze & " OR "
                    End If
                    whereProvenienze = whereProvenienze & " ( Packages = " & TraApici(packages(i).Package, "'", "'", True) & " ) "
                Next
                db.PackagesProvenienzaDLLeEXE.Load(whereProvenienze)

                ' Writes every table currently held in db.DataSet, not only the three loaded here.
                db.DataSet.WriteXml(fileName)
                ' In silent mode the caller gets back only the file name. Otherwise the return
                ' value becomes the full success message that is also shown.
                messaggio = IO.Path.GetFileName(fileName)
                If Not silentMode Then
                    messaggio = "Esportazione dei packages sul file" & TraApici(fileName, "'", "'", True) & "eseguita con successo."
                    MsgBox.Information(Nothing, messaggio)
                End If
                Return messaggio
            Else
                ' This warning and the error below are shown even when silentMode is True. Only
                ' the success box depends on silentMode.
                messaggio = "Non sono presenti packages da esportare sul file" & TraApici(fileName, "'", "'", True)
                MsgBox.Warning(Nothing, messaggio, False)
                Return messaggio
            End If
        Catch ex As Exception
            Dim messaggio As String = "Errore nell'esportazione dei packages sul file" & TraApici(fileName, "'", "'", True) & _
            CrLfDoppio() & ex.Message
            MsgBox.Error(Nothing, messaggio, False)
            Return messaggio
        End Try
    End Function
#Region "   Import-Export"
    ''' <summary>Visualizza la pagina per esportare un package.
    ''' </summary>
    Public Shared Sub ShowExportForm(ByVal db As AdDBSelveLia)
        ' The form gets the open database and runs modally. A form closed after ShowDialog is not
        ' disposed automatically, so it is disposed here unless that has already happened.
        Dim frm As New EsportaPackageForm
        frm.AdDBSystem = db
        frm.ShowDialog()
        If Not frm Is Nothing AndAlso Not frm.IsDisposed Then
            frm.Dispose()
            frm = Nothing
        End If
    End Sub
    ''' <summary>Visualizza la pagina per esportare un package.
    ''' </summary>
    Public Shared Sub ShowExportForm(ByVal istanza As String, _
                                     ByVal database As String, _
                                     ByVal authenticationType As AuthenticationTypeEnum, _
                                     Optional ByVal SQLUtente As String = "", _
                                     Optional ByVal SQLpassword As String = "")
        ' If the connection fails this returns without showing the form or any message from this
        ' method.
        Dim db As AdDBSelveLia = DatabaseFunctions.ConnectSQLDBSystem(istanza, database, authenticationType, SQLUtente, SQLpassword)
        If db Is Nothing Then Return
        ShowExportForm(db)
    End Sub
    Public Shared Sub ShowExportForm(ByVal istanza As String, _
                                    ByVal database As String, _
                                    ByVal isConnectionTrust As Boolean, _
                                    Optional ByVal SQLUtente As String = "", _
                                    Optional ByVal SQLpassword As String = "")
        ' Maps the trusted-connection flag to Windows authentication, and anything else to SQL
        ' Server authentication using the optional user and password.
        Dim authenticationType As AuthenticationTypeEnum
        If isConnectionTrust = True Then
            authenticationType = AuthenticationTypeEnum.WindowsAuthentication
        Else
            authenticationType = AuthenticationTypeEnum.SQLServerAuthentication
        End If
        ShowExportForm(istanza, database, authenticationType, SQLUtente, SQLpassword)
    End Sub

    ''' <summary>Visualizza la pagina per importare uno o più packages su un determinato database.
    ''' </summary>
    Public Shared Function ShowImportForm(ByVal db As AdDBSelveLia, Optional ByVal silentMode As Boolean = False) As Boolean
        Dim returnValue As Boolean = False

        ' Nothing means the user cancelled the dialog. In that case no question is asked and no
        ' file is read.
        Dim fileNames() As String = OpenImportFile()
        If Not fileNames Is Nothing Then
            ' The answer must be stored before the loop, because each ImportXMLOnDatabase call
            ' reads _overwrite rather than taking it as a parameter.
            If MsgBox.Question(Nothing, "Sovrascrivere eventuali dati già presenti sul database?") = Windows.Forms.DialogResult.Yes Then
                _overwrite = True
            Else
                _overwrite = False
            End If
            Dim file As String = ""
            ' Only files that were imported are added to the list. A file that failed to read
            ' shows its own error box and is left out of the summary.
            For i As Integer = 0 To fileNames.Length - 1
                If ImportXMLOnDatabase(fileNames(i), db) Then
                    file = file & IO.Path.GetFileName(fileNames(i)) & CrLf()
                End If
            Next
            ' The summary names the folder of the first selected file, because a single dialog
            ' selection comes from one folder.
            If Not silentMode AndAlso file <> "" Then
                Dim messaggio As String = "Importazione dei packages dai files:" & CrLfDoppio() & file & _
                    CrLf() & "della cartella" & TraApici(IO.Path.GetDirectoryName(fileNames(0)), "'", "'", True) & CrLf() & "eseguita con successo."
                MsgBox_Fatto.AutoSize = True
                MsgBox.Information(Nothing, messaggio)
            End If
        End If
        ' The result is True on every path through this overload, including cancel.
        Return True
    End Function
    ''' <summary>
    ''' On a failed connection the warning is shown regardless of silentMode, and False is returned.
    ''' </summary>
    Public Shared Function ShowImportForm(ByVal istanza As String, _
                                         ByVal database As String, _
                                         ByVal authenticationType As AuthenticationTypeEnum, _
                                         Optional ByVal SQLUtente As String = "", _
                                         Optional ByVal SQLpassword As String = "", _
                                         Optional ByVal silentMode As Boolean = False) As Boolean
        Dim returnValue As Boolean = False
        Dim db As AdDBSelveLia = DatabaseFunctions.ConnectSQLDBSystem(istanza, database, authenticationType, SQLUtente, SQLpassword)
        If Not db Is Nothing Then
            Return ShowImportForm(db, silentMode)
        Else
            MsgBox.Warning(Nothing, "Errore nella connessione al database" & TraApici(database, "'", "'", True) & "dell'istanza" & TraApici(istanza, "'", "'", True), False)
            Return False
        End If
    End Function
    Public Shared Function ShowImportForm(ByVal istanza As String, _
                                     ByVal database As String, _
                                     ByVal isConnectionTrust As Boolean, _
                                     Optional ByVal SQLUtente As String = "", _
                                     Optional ByVal SQLpassword As String = "", _
                                     Optional ByVal silentMode As Boolean = False) As Boolean
        Dim authenticationType As AuthenticationTypeEnum
        If isConnectionTrust = True Then
            authenticationType = AuthenticationTypeEnum.WindowsAuthentication
        Else
            authenticationType = AuthenticationTypeEnum.SQLServerAuthentication
        End If
        Return ShowImportForm(istanza, database, authenticationType, SQLUtente, SQLpassword, silentMode)
    End Function

    ''' <summary>
    ''' Returns the selected full paths, or Nothing on cancel. If OK comes back with no files, the
    ''' dialog is opened again by recursion until a file is chosen or the user cancels.
    ''' </summary>
    Private Shared Function OpenImportFile() As String()
        Dim fileOpenDlg As New OpenFileDialog
        fileOpenDlg.CheckFileExists = True
        fileOpenDlg.AddExtension = True
        fileOpenDlg.DefaultExt = "xml"
        fileOpenDlg.Multiselect = True
        ' The initial folder follows the running product release. Other releases keep the dialog's
        ' default folder.
        If Env.ProductRelease = Configuration.Env.ProductReleaseEnum.VS2003 Then
            fileOpenDlg.InitialDirectory = DefaultDirectory2003
        ElseIf Env.ProductRelease = Configuration.Env.ProductReleaseEnum.VS2015 Then
            fileOpenDlg.InitialDirectory = DefaultDirectory2015
        End If
        fileOpenDlg.Title = "Selezionare il file da importare"
        fileOpenDlg.Filter = "XML files (*.xml)|*.xml"
        If fileOpenDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            If fileOpenDlg.FileNames.Length <> 0 Then
                Return fileOpenDlg.FileNames
            Else
                Return OpenImportFile()
            End If
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Merges one exported file into the database. Each file is committed by its own Commit at the
    ''' end, so a failure in a later file does not undo earlier files. False when the file is skipped.
    ''' </summary>
    Private Shared Function ImportXMLOnDatabase(ByVal fileName As String, ByVal database As AdDBSelveLia) As Boolean
        ' Each file gets its own dataset, so rows from earlier files are not carried into this
        ' one.
        Dim datasetTemp As New FdDataset
        datasetTemp = ReadFileXML(datasetTemp, fileName, False)
        If datasetTemp Is Nothing Then
            Return False
        End If
        ' Detail rows are matched on usage, package and progressivo, read by the database table's
        ' column names. The copy through ItemArray relies on the file's columns having the same
        ' count and order as the database table's columns. With _overwrite False, a row found by
        ' Read is left untouched.
        For i As Integer = datasetTemp.PackagesDettaglio.Rows.Count - 1 To 0 Step -1
            If database.PackagesDettaglio.Read(datasetTemp.PackagesDettaglio.Rows(i)(database.PackagesDettaglio.UtilizzoDatabaseColumn.ColumnName).ToString, _
            datasetTemp.PackagesDettaglio.Rows(i)(database.PackagesDettaglio.PackageColumn.ColumnName).ToString, _
            CInt(datasetTemp.PackagesDettaglio.Rows(i)(database.PackagesDettaglio.ProgressivoColumn.ColumnName))) Then
                If _overwrite Then
                    database.PackagesDettaglio.Row.ItemArray = datasetTemp.PackagesDettaglio.Rows(i).ItemArray
                End If
            Else
                ' Read found no row, so a new one is created, given all the file's values and then
                ' added.
                database.PackagesDettaglio.NewRow(False, True)
                database.PackagesDettaglio.Row.ItemArray = datasetTemp.PackagesDettaglio.Rows(i).ItemArray
                database.PackagesDettaglio.Add()
            End If
        Next

        ' Package headers are matched on usage and package name, with the same overwrite-or-add
        ' rule as the detail rows.
        For i As Integer = datasetTemp.Packages.Rows.Count - 1 To 0 Step -1
            If database.Packages.Read(datasetTemp.Packages.Rows(i)(database.Packages.UtilizzoDatabaseColumn.ColumnName).ToString, _
            datasetTemp.Packages.Rows(i)(database.Packages.PackageColumn.ColumnName).ToString) Then
                If _overwrite Then
                    database.Packages.Row.ItemArray = datasetTemp.Packages.Rows(i).ItemArray
                End If
            Else
                database.Packages.NewRow(False, True)
                database.Packages.Row.ItemArray = datasetTemp.Packages.Rows(i).ItemArray
                database.Packages.Add()
            End If
        Next

        ' Provenance rows are matched on the package name and the Nome column.
        For i As Integer = datasetTemp.PackagesProvenienzaDLLeEXE.Rows.Count - 1 To 0 Step -1
            If database.PackagesProvenienzaDLLeEXE.Read(datasetTemp.PackagesProvenienzaDLLeEXE.Rows(i)(database.PackagesProvenienzaDLLeEXE.PackagesColumn.ColumnName).ToString, _
            datasetTemp.PackagesProvenienzaDLLeEXE.Rows(i)(database.PackagesProvenienzaDLLeEXE.NomeColumn.ColumnName).ToString) Then
                If _overwrite Then
                    database.PackagesProvenienzaDLLeEXE.Row.ItemArray = datasetTemp.PackagesProvenienzaDLLeEXE.Rows(i).ItemArray
                End If
            Else
                database.PackagesProvenienzaDLLeEXE.NewRow(False, True)
                database.PackagesProvenienzaDLLeEXE.Row.ItemArray = datasetTemp.PackagesProvenienzaDLLeEXE.Rows(i).ItemArray
                database.PackagesProvenienzaDLLeEXE.Add()
            End If
        Next
        ' All three tables are merged before a single Commit, so the changes from one file are
        ' sent together.
        database.Commit()
        Return True
    End Function
#End Region

#End Region

End Class
