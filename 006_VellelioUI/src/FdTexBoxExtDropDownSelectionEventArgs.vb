' Event arguments carrying the DataRow chosen in a drop-down; the constructor fixes the row and
' Row only reads it.
Option Strict On
Option Explicit On

Public Class FdTexBoxExtDropDownSelectionEventArgs
    Inherits EventArgs

#Region "properties"
    Private _row As System.Data.DataRow
#End Region

#Region "public functions"
    Public ReadOnly Property Row() As System.Data.DataRow
        Get
            Return _row
        End Get
    End Property
#End Region

    Public Sub New(ByVal row As System.Data.DataRow)
        _row = row
    End Sub

End Class
'http://www.devx.com/dotnet/Article/16982
