Imports System.IO
Imports Vellelio.Env.Common

Namespace Env
    ''' <summary>
    ''' Gestione delle Licenze della Enterprise 
    ''' </summary>
    Public Class FdEnterpriseLicences

        ''' <summary>
        ''' Stored as XML in the Configuration directory, next to the configuration database.
        ''' </summary>
        Public Const LicencesFileName As String = "Licences.xml"

        Private Shared _EnterprisePath As String
        Private Shared _dataSet As New FdEnterpriseLicencesSchema

        ''' <summary>
        ''' Percorso di sistema della Enterprise
        ''' </summary>
        Public Shared ReadOnly Property EnterprisePath() As String
            Get
                Return _EnterprisePath
            End Get
        End Property

        ''' <summary>
        ''' Nome del file
        ''' </summary>
        Public Shared ReadOnly Property FilePath() As String
            Get
                Return GetFilePath(_EnterprisePath)
            End Get
        End Property

        ''' <summary>
        ''' Nome del file
        ''' </summary>
        ''' <param name="enterprisePath"> Percorso di sistema della Enterprise</param>
        Public Shared Function GetFilePath(ByVal enterprisePath As String) As String
            Return FdEnterprise.GetDirectoryPath(enterprisePath, FdEnv.Directories.Configuration) & Path.DirectorySeparatorChar & LicencesFileName
        End Function

        ''' <summary>
        ''' Tabella delle Licenze Enterprise
        ''' </summary>
        Public Shared ReadOnly Property DataTable() As FdEnterpriseLicencesSchema.LicencesDataTable
            Get
                Return _dataSet.Licences
            End Get
        End Property

        ''' <summary>
        ''' Legge la configurazione sulla Enterprise corrente.
        ''' </summary>
        Public Shared Function Read() As Boolean
            Return Read(FdEnterprise.Path)
        End Function

        ''' <summary>
        ''' Legge la configurazione sulla Enterprise specificata
        ''' </summary>
        ''' <param name="enterprisePath">percorso di sistema della Enterprise</param>
        Public Shared Function Read(ByVal enterprisePath As String) As Boolean
            ' The path is stored before the existence check, so FilePath and Write point at this
            ' enterprise even when Read returns False. Clearing first leaves an empty table when
            ' the file is missing.
            _EnterprisePath = enterprisePath
            _dataSet.Clear()
            If Not File.Exists(FilePath) Then Return False
            _dataSet.ReadXml(FilePath)
            ' Accepting changes marks loaded rows unchanged, so only later edits count as
            ' modifications.
            _dataSet.AcceptChanges()
            Return True
        End Function

        ''' <summary>
        ''' Scrive le modifiche effettuate sulla configurazione della Enterprise corrente.
        ''' </summary>
        Public Shared Sub Write()
            ' Creates the Configuration directory if it is absent before writing.
            Directory.CreateDirectory(Directory.GetParent(FilePath).FullName)
            _dataSet.WriteXml(FilePath)
            _dataSet.AcceptChanges()
        End Sub

        ''' <summary>
        ''' Determina se è stata effettuata la licensizzazione nella Enterprise 
        ''' </summary>
        ''' <param name="productID">ID prodotto</param>
        Public Shared Function ExistsLicense(ByVal productID As Integer) As Boolean
            Return DataTable.FindByProductID(productID) IsNot Nothing
        End Function

        ''' <summary>
        ''' Determina se una licenza è ancora valida nella Enterprise per quanto riguarda
        ''' la data di scadenza, il numero di utenze e senza contare eventuali restrizzioni
        ''' sulla macchina di installazione.
        ''' </summary>
        ''' <param name="productID">ID prodotto</param>
        Public Shared Function CheckLicense(ByVal productID As Integer) As Boolean
            Dim row As FdEnterpriseLicencesSchema.LicencesRow = DataTable.FindByProductID(productID)
            If row Is Nothing Then Return False
            ' The key is checked against the product ID and the enterprise name.
            ' FdEnterpriseSettings must already be read, because DataRow reads row 0.
            Return FdLicenseKey.CheckLicenseKey(row.Key, productID, FdEnterpriseSettings.DataRow.Name)
        End Function

        ''' <summary>
        ''' Determina se una licenza è sfora il numero di utenze specificate
        ''' </summary>
        ''' <param name="productID">ID prodotto</param>
        ''' <param name="users">numero utenze</param>
        Public Shared Function IsLicenseUsersExceeded(ByVal productID As Integer, ByVal users As Integer) As Boolean
            Dim row As FdEnterpriseLicencesSchema.LicencesRow = DataTable.FindByProductID(productID)
            ' A missing licence counts as exceeded, so callers deny access.
            If row Is Nothing Then Return True
            If FdLicenseKey.IsLicenseUnlimited(row.Key, productID, FdEnterpriseSettings.DataRow.Name) Then Return False
            Dim licenseUsers As Integer = FdLicenseKey.GetLicenseUsers(row.Key, productID, FdEnterpriseSettings.DataRow.Name)
            ' For example, a key for 5 users gives False for 5 users and True for 6.
            Return licenseUsers < users
        End Function

        ''' <summary>
        ''' Determina se una licenza a scadenza è scaduta
        ''' </summary>
        ''' <param name="productID">ID prodotto</param>
        Public Shared Function IsLicenseExpired(ByVal productID As Integer) As Boolean
            Dim row As FdEnterpriseLicencesSchema.LicencesRow = DataTable.FindByProductID(productID)
            ' A missing licence counts as expired.
            If row Is Nothing Then Return True
            If FdLicenseKey.IsLicenseNeverExpires(row.Key, productID, FdEnterpriseSettings.DataRow.Name) Then Return False
            Dim licenseDateExpiration As Date = FdLicenseKey.GetLicenseDateExpiration(row.Key, productID, FdEnterpriseSettings.DataRow.Name)
            ' The expiry date is compared with Today, so a licence is still valid on its expiry
            ' day and expired from the next day.
            Return licenseDateExpiration < Today
        End Function

    End Class
End Namespace
