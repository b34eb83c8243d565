Imports System.IO

Namespace Env
''' <summary>
''' Raised when no user is connected to this workstation. The message reads
''' FdEnterprise.WorkStationName at construction time, so it shows the name current when the
''' exception is created.
''' </summary>
Public Class FdEnvEnterpriseWorkstationConnectException
    Inherits FdEnvException
    Public Sub New()
        MyBase.New("La Workstation " & FdEnterprise.WorkStationName & " non è connessa ad alcun Utente.")
    End Sub
End Class


Public Class FdEnvEnterpriseDatabaseDefaultException
    Inherits FdEnvException
    Public Sub New()
        ' Reads FdEnterprise.User.Name while constructing, so User must already be set, or the
        ' constructor itself throws before this exception exists.
        MyBase.New("Sull'utente " & FdEnterprise.User.Name & " non è configurato il Database Default.")
    End Sub
End Class


Public Class FdEnvEnterpriseLicencesFileMissingException
    Inherits FdEnvException
    Public Sub New()
        ' Puts the current value of FdEnterpriseLicences.FilePath into the message.
        MyBase.New("File licenze non trovato in " & FdEnterpriseLicences.FilePath)
    End Sub
End Class

''' <summary>
''' This and the three licence exceptions below put the caller's product string into the message
''' unchanged and differ only in wording: missing, invalid, expired, or user limit exceeded.
''' </summary>
Public Class FdEnvEnterpriseLicenceMissingException
    Inherits FdEnvException
    Public Sub New(ByVal product As String)
        MyBase.New("La licenza per il prodotto " & product & " non è stata trovata.")
    End Sub
End Class

Public Class FdEnvEnterpriseLicenceInvalidException
    Inherits FdEnvException
    Public Sub New(ByVal product As String)
        MyBase.New("La licenza per il prodotto " & product & " non è valida.")
    End Sub
End Class

Public Class FdEnvEnterpriseLicenceExpiredException
    Inherits FdEnvException
    Public Sub New(ByVal product As String)
        MyBase.New("La licenza per il prodotto " & product & " è scaduta.")
    End Sub
End Class

Public Class FdEnvEnterpriseLicenceUsersExceededException
    Inherits FdEnvException
    Public Sub New(ByVal product As String)
        MyBase.New("E' stato superato il numero di utenti consentito dalla licenza per il prodotto " & product & ".")
    End Sub
End Class

End Namespace
