' Runs a command for one value, returning whatever ExecuteScalar gives and clearing parameters
' afterward.
Namespace Data

	Public Class FdScalar
		Inherits FdCommand

		Sub New()
		End Sub

		Sub New(ByVal database As FdDatabase)
			MyBase.New(database)
		End Sub

		Function Execute() As Object
			Execute = Me.Database.ExecuteScalar(Me.Command)
			Me.Command.Parameters.Clear()
		End Function

	End Class

End Namespace
