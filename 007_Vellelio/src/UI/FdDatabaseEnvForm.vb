' Environment form bound to a database and a data set, each read lazily from the FdEnv defaults
' unless assigned. Commit requests arrive through FdDataCommit, which picks an FdCommit overload
' by the sender's runtime type, and each overload passes the source with this form's FdDataSet and
' FdDataBase to Common.FdData.FdCommit. Rollback only calls RejectChanges in memory. The IFdCheck,
' IFdDataCommit and IFdDataRollback members are implemented here because IFdDatabaseEnvForm brings
' those interfaces with it.
Namespace UI
Public Class FdDatabaseEnvForm
    Inherits UI.FdEnvForm : Implements IFdDatabaseEnvForm

#Region " Constructor "

    Public Sub New()
        MyBase.New()

        '
        ' Required for Windows Form Designer support
        '
        InitializeComponent()
    End Sub

#End Region

#Region " IFdDatabaseEnvForm "

    ''' <summary>
    ''' Nothing means the next read falls back to FdEnv.DatabaseDefault.
    ''' </summary>
    Private _FdDataBase As Data.FdDatabase
    Private _FdDataSet As System.Data.DataSet

#Region " Proprieta' "

    <System.ComponentModel.Browsable(False)> _
    Public Property FdDataBase() As Data.FdDatabase Implements IFdDatabaseEnvForm.FdDataBase
        Get
            ' Assigning Nothing restores the default, and if the default is itself Nothing the
            ' lookup repeats on every read.
            If _FdDataBase Is Nothing Then
                _FdDataBase = Vellelio.Env.FdEnv.DatabaseDefault
            End If
            Return _FdDataBase
        End Get
        Set(ByVal Value As Data.FdDatabase)
            _FdDataBase = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property FdDataSet() As System.Data.DataSet Implements IFdDatabaseEnvForm.FdDataSet
        Get
            ' Same lazy fallback as FdDataBase, using FdEnv.DataSetDefault.
            If _FdDataSet Is Nothing Then
                _FdDataSet = Vellelio.Env.FdEnv.DataSetDefault
            End If
            Return _FdDataSet
        End Get
        Set(ByVal Value As System.Data.DataSet)
            _FdDataSet = Value
        End Set
    End Property

#End Region

#Region " IFdCheck "

    Protected Overridable Function FdCheck(ByVal sender As Object) As Boolean Implements IFdCheck.FdCheck
        Return True
    End Function

#End Region

#Region " IFdDataCommit "

    '<summary>
    ' Effettua il Commit di un DataSet
    '</summary>
    Public Function FdCommit(ByVal dataSetSources As System.Data.DataSet) As Boolean Implements IFdDatabaseEnvForm.FdCommit
        ' Reading the properties rather than the fields makes sure the defaults are resolved
        ' before the commit.
        Return Common.FdData.FdCommit(dataSetSources, FdDataSet, FdDataBase)
    End Function

    '<summary>
    ' Effettua il Commit di un DataTable
    '</summary>
    Public Function FdCommit(ByVal tableSource As System.Data.DataTable) As Boolean Implements IFdDatabaseEnvForm.FdCommit
        Return Common.FdData.FdCommit(tableSource, FdDataSet, FdDataBase)
    End Function

    '<summary>
    ' Effettua il Commit di un array di DataTable
    '</summary>
    Public Function FdCommit(ByVal tablesSource() As System.Data.DataTable) As Boolean Implements IFdDatabaseEnvForm.FdCommit
        Return Common.FdData.FdCommit(tablesSource, FdDataSet, FdDataBase)
    End Function

    Protected Overridable Function FdDataCommit(ByVal sender As Object) As Boolean Implements Vellelio.Data.IFdDataCommit.FdDataCommit
        ' Nothing, or any other type such as a DataView, fails every TypeOf test, so nothing is
        ' committed and the method still returns True.
        If TypeOf sender Is System.Data.DataSet Then
            Return FdCommit(CType(sender, System.Data.DataSet))
        ElseIf TypeOf sender Is System.Data.DataTable Then
            Return FdCommit(CType(sender, System.Data.DataTable))
        ElseIf TypeOf sender Is System.Data.DataTable() Then
            Return FdCommit(CType(sender, System.Data.DataTable()))
        Else
            Return True
        End If
    End Function

#End Region

#Region " IFdDataRollback "

    Protected Overridable Function FdDataRollback(ByVal sender As Object) As Boolean Implements Data.IFdDataRollback.FdDataRollback
        If TypeOf sender Is System.Data.DataSet Then
            CType(sender, System.Data.DataSet).RejectChanges()
        ElseIf TypeOf sender Is System.Data.DataTable Then
            CType(sender, System.Data.DataTable).RejectChanges()
        ElseIf TypeOf sender Is System.Data.DataTable() Then
            ' An empty array loops zero times and still returns True.
            For Each tableSource As System.Data.DataTable In CType(sender, System.Data.DataTable())
                tableSource.RejectChanges()
            Next tableSource
        End If
        ' Rollback reports success whatever the sender is.
        Return True
    End Function

#End Region

#End Region
End Class
End Namespace
