' Carries a DataAccessInfo to event handlers; it is fixed by the constructor and read back through
' DataAccess.
Imports System
Imports System.Windows.Forms

Public Class ConnectionVerifiedEventArgs
    Inherits System.EventArgs

    Private _info As DataAccessInfo

    Sub New(ByVal accessInfo As DataAccessInfo)
        _info = accessInfo
    End Sub

    Public ReadOnly Property DataAccess() As DataAccessInfo
        Get
            Return _info
        End Get

    End Property

End Class
