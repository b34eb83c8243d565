Option Explicit On 
Option Strict On

Imports System.ComponentModel

Public Class FdColumnHeaderEx
    Inherits ColumnHeader

    ''' <summary>
    ''' Registers the header in the given container so it is disposed along with that container.
    ''' </summary>
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        Me.New()
        Container.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows.Forms Form Designer.
        InitializeComponent()

    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows.Forms Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows.Forms Form Designer
    'It can be modified using the Windows.Forms Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub

    Private _columnName As String
    ''' <summary>
    ''' A plain stored value with no checks. It is Nothing until set.
    ''' </summary>
    Public Property FdColumnName() As String
        Get
            Return _columnName
        End Get
        Set(ByVal value As String)
            _columnName = value
        End Set
    End Property

    Private _columnFormat As String
    ''' <summary>
    ''' Kept only as text. Nothing in this class applies it to the column, and it is Nothing until
    ''' set.
    ''' </summary>
    Public Property FdColumnFormat() As String
        Get
            Return _columnFormat
        End Get
        Set(ByVal value As String)
            _columnFormat = value
        End Set
    End Property
End Class
