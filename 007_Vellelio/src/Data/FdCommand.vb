' Wraps one IDbCommand bound to an FdDatabase and builds its SQL text piece by piece. Setting
' Database creates the command from that database, so every other member depends on a database
' being set first. The parameterless constructor takes the environment's default database. The
' condition helpers append a column, an operator and a parameter to CommandText. They skip any
' value that is Nothing or whose ToString is empty, so optional search filters can be left blank.
' Subclasses run the finished command through the protected Command property and clear its
' parameters afterward.
Namespace Data

	'----------------------------------------------------------------------------------------------------
	'----------------------------------------------------------------------------------------------------
	Public Class FdCommand
		Implements IDisposable

		''' <summary>
		''' Becomes True on the first Dispose pass, so any later Dispose call does nothing.
		''' </summary>
		Private _IsDisposed As Boolean = False
		Private _Database As FdDatabase
		Private _Command As IDbCommand

		Public Overloads Sub Dispose() Implements IDisposable.Dispose

			Dispose(True)
			GC.SuppressFinalize(Me)

		End Sub

		''' <summary>
		''' Only the managed path (disposing True) releases the command; a False call just marks the
		''' object disposed.
		''' </summary>
		Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)

			If Not _IsDisposed Then
				If disposing Then
					If _Command IsNot Nothing Then _Command.Dispose() : _Command = Nothing
				End If
				_IsDisposed = True
			End If
		End Sub

		Public Sub New()
			Me.New(Vellelio.Env.FdEnv.DatabaseDefault)
		End Sub

		''' <summary>
		''' Passing Nothing leaves both the database and the command unset, so CommandText and the
		''' condition helpers would then fail for want of a command.
		''' </summary>
		Public Sub New(ByVal database As FdDatabase)
			Me.Database = database
		End Sub

		Overloads Property Database() As FdDatabase
			Get
				Return _Database
			End Get
			Set(ByVal value As FdDatabase)

				' Assigning the current instance again does nothing, so its command and any text
				' or parameters already built survive.
				If _Database Is value Then Exit Property

				' The database being replaced is disposed, so a database handed to this object is
				' owned by it from then on. The old command goes with it, since it was created by
				' that database.
				If _Database IsNot Nothing Then _Database.Dispose() : _Database = Nothing
				If _Command IsNot Nothing Then _Command.Dispose() : _Command = Nothing

				If value IsNot Nothing Then

					_Database = value
					' A fresh command is created here, so any earlier CommandText, timeout and
					' parameters are lost whenever the database changes.
					_Command = _Database.CreateCommand()
					_Command.CommandType = CommandType.Text

				End If

			End Set
		End Property

		''' <summary>
		''' Exposed only to subclasses, which pass it to the database's execute methods.
		''' </summary>
		Protected Overloads ReadOnly Property Command() As IDbCommand
			Get
				Return _Command
			End Get
		End Property

		''' <summary>
		''' Unlike the timeout setter, neither accessor checks for a missing command, so both need a
		''' database to have been set.
		''' </summary>
		Overloads Property CommandText() As String
			Get
				Return _Command.CommandText
			End Get
			Set(ByVal value As String)
				_Command.CommandText = value
			End Set
		End Property

		Overloads Property CommandTimeout() As Integer
			Get
				Return _Command.CommandTimeout
			End Get
			Set(ByVal value As Integer)
				' Ignored when no database, and so no command, is set.
				If _Command IsNot Nothing Then
					_Command.CommandTimeout = value
				End If
			End Set
		End Property

		''' <summary>
		''' This and the other parameter methods forward to the database together with this object's
		''' command; how a parameter is named or placed is decided by FdDatabase.
		''' </summary>
		Public Overloads Sub AddParameter(ByVal value As Object)
			_Database.AddCommandParameter(_Command, value)
		End Sub

		Public Overloads Sub AddParameter(ByVal direction As ParameterDirection, ByVal value As Object, ByVal dbType As DbType)
			_Database.AddCommandParameter(_Command, direction, value, dbType)
		End Sub

		Public Overloads Sub CreateParameter(ByVal value As Object)
			_Database.CreateCommandParameter(_Command, value)
		End Sub

		Public Overloads Sub CreateParameter(ByVal parameterName As String, ByVal value As Object)
			_Database.CreateCommandParameter(_Command, parameterName, value)
		End Sub

		Public Overloads Sub CreateParameter(ByVal parameterName As String, ByVal direction As ParameterDirection, ByVal value As Object, ByVal dbType As DbType)
			_Database.CreateCommandParameter(_Command, parameterName, direction, value, dbType)
		End Sub

		Overloads Sub AddCommandConditionFromTo(ByVal columnName As String, ByVal fromValue As Object, ByVal toValue As Object)
			' Each bound's DbType comes from FdDatabase.GetDbType on that bound's own value.
			AddCommandConditionFromTo(columnName, fromValue, FdDatabase.GetDbType(fromValue), toValue, FdDatabase.GetDbType(toValue))
		End Sub

		Overloads Sub AddCommandConditionFromTo(ByVal columnName As String, ByVal fromValue As Object, ByVal fromDbType As DbType, ByVal toValue As Object, ByVal toDbType As DbType)

			' A bound counts as given only when it is not Nothing and its ToString is not empty.
			' If both are given, the result is BETWEEN; if only one is given, it is >= or <=; if
			' neither is given, nothing is appended. Example: column Price, fromValue 10 and
			' toValue "" append " Price >= " plus one parameter for 10.
			If (fromValue IsNot Nothing AndAlso fromValue.ToString <> String.Empty) AndAlso _
			   (toValue IsNot Nothing AndAlso toValue.ToString <> String.Empty) Then

				With _Command
					' No WHERE or AND is written here or in any helper below, so the caller must
					' add the connector before each call. Each parameter is added right after its
					' operator text, which keeps the text and the parameter order in step.
					.CommandText &= " " & columnName & " BETWEEN "
					_Database.AddCommandParameter(_Command, fromValue, fromDbType)
					.CommandText &= " AND "
					_Database.AddCommandParameter(_Command, toValue, toDbType)
				End With
			Else
				If fromValue IsNot Nothing AndAlso fromValue.ToString <> String.Empty Then
					With _Command
						.CommandText &= " " & columnName & " >= "
						_Database.AddCommandParameter(_Command, fromValue, fromDbType)
					End With
				ElseIf toValue IsNot Nothing AndAlso toValue.ToString <> String.Empty Then
					With _Command
						.CommandText &= " " & columnName & " <= "
						_Database.AddCommandParameter(_Command, toValue, toDbType)
					End With
				End If
			End If

		End Sub

		Overloads Sub AddCommandConditionContent(ByVal columnName As String, ByVal value As Object)
			AddCommandConditionContent(columnName, value, FdDatabase.GetDbType(value))
		End Sub

		Overloads Sub AddCommandConditionContent(ByVal columnName As String, ByVal value As Object, dbType As DbType)

			' An empty value drops the filter entirely instead of matching everything. The value
			' is turned into a string wrapped in % on both sides, so "ab" becomes "%ab%" and
			' matches anywhere in the column; the DbType is still the one passed in or derived
			' from the original value.
			If value IsNot Nothing AndAlso value.ToString <> String.Empty Then

				With _Command
					.CommandText &= " " & columnName & " LIKE "
					_Database.AddCommandParameter(_Command, "%" + value.ToString() + "%", dbType)
				End With

			End If

		End Sub

		Overloads Sub AddCommandConditionBegin(ByVal columnName As String, ByVal value As Object)
			AddCommandConditionBegin(columnName, value, FdDatabase.GetDbType(value))
		End Sub

		Overloads Sub AddCommandConditionBegin(ByVal columnName As String, ByVal value As Object, dbType As DbType)

			' Only a trailing % is added, so "ab" becomes "ab%" and matches values that start with
			' it.
			If value IsNot Nothing AndAlso value.ToString <> String.Empty Then

				With _Command
					.CommandText &= " " & columnName & " LIKE "
					_Database.AddCommandParameter(_Command, value.ToString + "%", dbType)
				End With

			End If

		End Sub

		Overloads Sub AddCommandConditionEnd(ByVal columnName As String, ByVal value As Object)
			AddCommandConditionEnd(columnName, value, FdDatabase.GetDbType(value))
		End Sub

		Overloads Sub AddCommandConditionEnd(ByVal columnName As String, ByVal value As Object, dbType As DbType)

			' Only a leading % is added, so "ab" becomes "%ab" and matches values that end with
			' it.
			If value IsNot Nothing AndAlso value.ToString <> String.Empty Then

				With _Command
					.CommandText &= " " & columnName & " LIKE "
					_Database.AddCommandParameter(_Command, "%" + value.ToString(), dbType)
				End With

			End If

		End Sub

		Overloads Sub AddCommandConditionEqual(ByVal columnName As String, ByVal value As Object)
			AddCommandConditionEqual(columnName, value, FdDatabase.GetDbType(value))
		End Sub

		Overloads Sub AddCommandConditionEqual(ByVal columnName As String, ByVal value As Object, ByVal dbType As DbType)

			' Because of the same empty test, a value of "" cannot be used to match an empty
			' column. The value reaches the parameter unchanged, not converted to a string.
			If value IsNot Nothing AndAlso value.ToString <> String.Empty Then

				With _Command
					.CommandText &= " " & columnName & " = "
					_Database.AddCommandParameter(_Command, value, dbType)
				End With

			End If

		End Sub

		''' <summary>
		''' This helper and the comparison helpers after it differ only in the operator they append;
		''' each skips empty values in the same way.
		''' </summary>
		Overloads Sub AddCommandConditionLess(ByVal columnName As String, ByVal value As Object)
			AddCommandConditionLess(columnName, value, FdDatabase.GetDbType(value))
		End Sub

		Overloads Sub AddCommandConditionLess(ByVal columnName As String, ByVal value As Object, ByVal dbType As DbType)

			If value IsNot Nothing AndAlso value.ToString <> String.Empty Then

				With _Command
					.CommandText &= " " & columnName & " < "
					_Database.AddCommandParameter(_Command, value, dbType)
				End With

			End If

		End Sub

		Overloads Sub AddCommandConditionLessEqual(ByVal columnName As String, ByVal value As Object)
			AddCommandConditionLessEqual(columnName, value, FdDatabase.GetDbType(value))
		End Sub

		Overloads Sub AddCommandConditionLessEqual(ByVal columnName As String, ByVal value As Object, ByVal dbType As DbType)

			If value IsNot Nothing AndAlso value.ToString <> String.Empty Then

				With _Command
					.CommandText &= " " & columnName & " <= "
					_Database.AddCommandParameter(_Command, value, dbType)
				End With

			End If

		End Sub

		Overloads Sub AddCommandConditionGreater(ByVal columnName As String, ByVal value As Object)
			AddCommandConditionGreater(columnName, value, FdDatabase.GetDbType(value))
		End Sub

		Overloads Sub AddCommandConditionGreater(ByVal columnName As String, ByVal value As Object, ByVal dbType As DbType)

			If value IsNot Nothing AndAlso value.ToString <> String.Empty Then

				With _Command
					.CommandText &= " " & columnName & " > "
					_Database.AddCommandParameter(_Command, value, dbType)
				End With

			End If

		End Sub

		Overloads Sub AddCommandConditionGreaterEqual(ByVal columnName As String, ByVal value As Object)
			AddCommandConditionGreaterEqual(columnName, value, FdDatabase.GetDbType(value))
		End Sub

		Overloads Sub AddCommandConditionGreaterEqual(ByVal columnName As String, ByVal value As Object, ByVal dbType As DbType)

			If value IsNot Nothing AndAlso value.ToString <> String.Empty Then

				With _Command
					.CommandText &= " " & columnName & " >= "
					_Database.AddCommandParameter(_Command, value, dbType)
				End With

			End If

		End Sub

	End Class
	'----------------------------------------------------------------------------------------------------
	'----------------------------------------------------------------------------------------------------
End Namespace
