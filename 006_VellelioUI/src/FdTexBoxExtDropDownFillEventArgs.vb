' Carries the event arguments for filling a drop-down: a DataTable, a context string and a
' show-if-empty flag. They start as an empty table, an empty context and False. Disposing the
' arguments disposes the table once and clears the reference, which IsDisposed then reports.
Option Strict On
Option Explicit On

Imports System.Data

Public Class FdTexBoxExtDropDownFillEventArgs
    Inherits EventArgs
    Implements IDisposable

#Region "properties"
    ''' <summary>
    ''' Each instance starts with its own empty table, so handlers can fill Data without assigning a
    ''' new one.
    ''' </summary>
    Private _data As New DataTable
    Private _context As String = ""
    Private _showIfEmpty As Boolean = False
#End Region

    Public Sub New()

    End Sub

#Region "Public Functions"

    Public Property Data() As DataTable
        Get
            Return _data
        End Get
        Set(ByVal value As DataTable)
            _data = value
        End Set
    End Property
    Public Property Context() As String
        Get
            Return _context
        End Get
        Set(ByVal value As String)
            _context = value
        End Set
    End Property
    Public Property ShowIfEmpty() As Boolean
        Get
            Return _showIfEmpty
        End Get
        Set(ByVal value As Boolean)
            _showIfEmpty = value
        End Set
    End Property
#End Region


#Region "IDisposable Support"


    Private _isDisposed As Boolean

    Public ReadOnly Property IsDisposed() As Boolean
        Get
            Return Me._isDisposed
        End Get
    End Property
    Public Overloads Sub Dispose() Implements IDisposable.Dispose

        Dispose(True)
        GC.SuppressFinalize(Me)

    End Sub

    ''' <summary>
    ''' Only the disposing path does any work, and _isDisposed makes a second call do nothing.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not Me._isDisposed Then
                Me.Data.Dispose()
                Me.Data = Nothing

                Me._isDisposed = True
            End If
        End If

    End Sub


#End Region

End Class
