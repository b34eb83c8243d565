''' <summary>
''' Pairs an SQLDMO server object, set once by the constructor and exposed read-only, with a
''' settable ConnectionArgs value that stays Nothing until a caller assigns Info.
''' </summary>
Public Class DataAccessInfo

    Private _server As SQLDMO.SQLServer2
    Private _info As ConnectionArgs

    Public ReadOnly Property Server() As SQLDMO.SQLServer2
        Get
            Return _server
        End Get
    End Property

    Public Property Info() As ConnectionArgs
        Get
            Return _info
        End Get
        Set(ByVal Value As ConnectionArgs)
            _info = Value
        End Set
    End Property

    Public Sub New(ByVal server As SQLDMO.SQLServer2)
        _server = server
    End Sub

End Class
