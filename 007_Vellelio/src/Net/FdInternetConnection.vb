Namespace Net

''' <summary>
''' Every property calls InternetGetConnectedState again, so two properties read in turn may reflect
''' different states.
''' </summary>
Public MustInherit Class FdInternetConnection

    ''The Win32 API call InternetGetConnectedState() can be used to detect
    ''if there is a connection to the Internet.

    ''Purpose: Determines if the user's modem 
    ''is configured for Internet access.
    ''Returns: True or False
    ''Throws: No exceptions thrown
    Public Shared ReadOnly Property IsConfigured() As Boolean
        Get
            ' When the call returns False, the getter reaches End Get and returns False. This also
            ' happens in the properties below, except IsOffLine.
            Dim dwFlags As Integer

            If Api.FdInternet.InternetGetConnectedState(dwFlags, 0) Then
                ' Each property tests one bit of the returned flags. Except in IsOffLine, the bit
                ' only counts when the call itself succeeded.
                Return (dwFlags And &H40) <> 0
            End If
        End Get
    End Property

    ''Purpose: Determines if the user has a connection
    ''to the Internet (via modem or LAN).
    ''Returns: True or False
    ''Throws: No exceptions thrown
    Public Shared ReadOnly Property IsConnected() As Boolean
        Get
            Dim dwFlags As Integer
            ' Returns the call result directly, so the flags are not examined.
            Return Api.FdInternet.InternetGetConnectedState(dwFlags, 0)
        End Get
    End Property

    ''Purpose: Indicates whether the system is 
    ''connected to the Internet using a 
    ''local area network (LAN).
    ''Returns: True or False
    ''Throws: No exceptions thrown
    Public Shared ReadOnly Property IsConnectedViaLAN() As Boolean
        Get
            Dim dwFlags As Integer

            If Api.FdInternet.InternetGetConnectedState(dwFlags, 0) Then
                Return (dwFlags And &H2) <> 0
            End If
        End Get
    End Property

    ''Purpose: Indicates whether the system is connected 
    ''to the Internet using a modem.
    ''Returns: True or False
    ''Throws: No exceptions thrown
    Public Shared ReadOnly Property IsConnectedViaModem() As Boolean
        Get
            Dim dwFlags As Integer

            If Api.FdInternet.InternetGetConnectedState(dwFlags, 0) Then
                Return (dwFlags And &H1) <> 0
            End If
        End Get
    End Property

    ''Purpose: Indicates whether the system is connected to 
    ''the Internet using a proxy server.
    ''Returns: True or False
    ''Throws: No exceptions thrown
    Public Shared ReadOnly Property IsConnectedViaProxy() As Boolean
        Get
            Dim dwFlags As Integer

            If Api.FdInternet.InternetGetConnectedState(dwFlags, 0) Then
                Return (dwFlags And &H4) <> 0
            End If
        End Get
    End Property

    ''Purpose: Indicates whether RAS is installed on the system.
    ''Throws: No exceptions thrown
    Public Shared ReadOnly Property IsRASInstalled() As Boolean
        Get
            Dim dwFlags As Integer

            If Api.FdInternet.InternetGetConnectedState(dwFlags, 0) Then
                Return (dwFlags And &H10) <> 0
            End If
        End Get
    End Property

    ''Purpose: Indicates whether the system is in offline mode.
    ''Throws: No exceptions thrown
    Public Shared ReadOnly Property IsOffLine() As Boolean
        Get
            Dim dwFlags As Integer

            Api.FdInternet.InternetGetConnectedState(dwFlags, 0)
            Return (dwFlags And &H20) <> 0
        End Get
    End Property

    ''Purpose: Indicates whether the modem is 
    ''busy with a non-Internet connection.
    ''Throws: No exceptions thrown
    Public Shared ReadOnly Property IsModemBusy() As Boolean
        Get
            Dim dwFlags As Integer

            If Api.FdInternet.InternetGetConnectedState(dwFlags, 0) Then
                Return (dwFlags And &H8) <> 0
            End If
        End Get
    End Property

End Class

End Namespace
