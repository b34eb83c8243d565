' Runs a command that returns no rows and keeps the affected-row count from its last run.
Namespace Data

	Public Class FdNonQuery
		Inherits FdCommand

		Private _RowsAffected As Integer

		Sub New(Optional ByVal timeOut As Integer = 30)
			MyBase.CommandTimeout = timeOut
		End Sub

		Sub New(ByVal database As FdDatabase, Optional ByVal timeOut As Integer = 30)
			MyBase.New(database)
			MyBase.CommandTimeout = timeOut
		End Sub

		Protected Overrides Sub Dispose(ByVal disposing As Boolean)
			If disposing Then
			End If
			MyBase.Dispose(disposing)
		End Sub

		Function Execute() As Boolean
			' Parameters are cleared after each run, so the same text can run again with new
			' values. The result is True only when at least one row changed.
			_RowsAffected = Me.Database.ExecuteNonQuery(Me.Command)
			Me.Command.Parameters.Clear()
			Return (_RowsAffected > 0)
		End Function

		ReadOnly Property RowsAffected() As Integer
			Get
				Return _RowsAffected
			End Get
		End Property

	End Class

End Namespace
