' Option Strict Off allows late-bound calls on an untyped object: turns off CommitAllowed and
' returns its Dataset, or Nothing on any error.
Option Explicit On
Option Strict Off
Friend Class FdAParteConOptionStrictOffClass

	Friend Shared Function GetDataset(ByVal globaleDB As Object) As DataSet

		Try

			globaleDB.CommitAllowed = False

			Return CType(globaleDB.Dataset, DataSet)

		Catch ex As Exception

			Return Nothing

		End Try

	End Function


End Class
