' Contract for objects that receive an FdCommand through FdCommands.
Namespace Data

#Region " Interfaces "

    Public Interface IFdCommand

#Region " Methods "

        Sub FdCommands(ByVal sender As FdCommand)

#End Region

    End Interface

#End Region

End Namespace
