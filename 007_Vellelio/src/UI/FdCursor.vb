' Switches the current cursor between the wait cursor and the default one. It returns whether the
' wait cursor was already showing, so callers can restore the earlier state.
Imports System.Windows.Forms
Namespace UI


    Public MustInherit Class FdCursor
        ''' <summary>
        ''' Set cursor the wait state
        ''' </summary>
        Public Overloads Shared Function SetWait(ByVal state As Boolean) As Boolean
            Dim result As Boolean = Cursor.Current Is Cursors.WaitCursor
            If state Then
                Cursor.Current = Cursors.WaitCursor
            Else
                Cursor.Current = Cursors.Default
            End If
            Return result
        End Function


    End Class
End Namespace
