' Runs a command as a data reader and keeps the open reader for the caller, closing and disposing
' it when this object is disposed.
Namespace Data

	Public Class FdReader
		Inherits FdCommand

		Private _DataReader As IDataReader

		Sub New()
		End Sub

		Sub New(ByVal database As FdDatabase)
			MyBase.New(database)
		End Sub

		Protected Overrides Sub Dispose(ByVal disposing As Boolean)
			If disposing Then
				If _DataReader IsNot Nothing Then
					If Not _DataReader.IsClosed Then
						_DataReader.Close()
					End If
					_DataReader.Dispose()
					_DataReader = Nothing
				End If
			End If
			MyBase.Dispose(disposing)
		End Sub

		Sub Execute()
			Execute(CommandBehavior.CloseConnection)
		End Sub

		Sub Execute(ByVal behavior As CommandBehavior)
			' The connection is opened before the reader is created. The default overload asks for
			' CommandBehavior.CloseConnection, so closing the reader also closes that connection.
			Me.Database.ConnectionOpen()
			_DataReader = Me.Database.ExecuteReader(Me.Command, behavior)
			Me.Command.Parameters.Clear()
		End Sub

		ReadOnly Property DataReader() As IDataReader
			Get
				Return _DataReader
			End Get
		End Property

	End Class

End Namespace
