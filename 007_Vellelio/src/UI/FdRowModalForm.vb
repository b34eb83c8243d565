Imports System.ComponentModel

Namespace UI

    ''' <summary>
    ''' Modal dialog that edits one DataRow for FdListEnvForm (its FdRowModalFormType). The list
    ''' sets FdDataSet, FdRow and FdRowAction and shows the dialog; on OK the row is in its table
    ''' and the list commits it:
    ''' - Add: FdRow is a new row of the table, added on OK;
    ''' - Update: FdRow is edited in place, its edit cancelled on Chiudi;
    ''' - Duplicate: a copy of FdRow is edited (FdRow is the copy once the dialog is loaded) and
    '''   added on OK.
    ''' </summary>
    Public Class FdRowModalForm
        Inherits FdDataModalForm
        Implements IFdRowModalForm

        Private _FdDataSet As System.Data.DataSet
        Private _DataMember As String = String.Empty
        Private _FdRow As DataRow
        Private _FdRowAction As IFdRowModalForm.FdRowActions = IFdRowModalForm.FdRowActions.Update

#Region " Properties "

        <Browsable(False)> _
        Public Property FdDataSet() As System.Data.DataSet Implements IFdDataSet.FdDataSet
            Get
                Return _FdDataSet
            End Get
            Set(ByVal value As System.Data.DataSet)
                _FdDataSet = value
            End Set
        End Property

        ''' <summary>
        ''' The same DataSet as FdDataSet.
        ''' </summary>
        <Vellelio.ComponentModel.FdCategory(), DefaultValue(CType(Nothing, String))> _
        Public Property DataSource() As System.Data.DataSet Implements IFdDataTableSource.DataSource
            Get
                Return _FdDataSet
            End Get
            Set(ByVal value As System.Data.DataSet)
                _FdDataSet = value
            End Set
        End Property

        <Vellelio.ComponentModel.FdCategory(), DefaultValue("")> _
        Public Property DataMember() As String Implements IFdDataTableSource.DataMember
            Get
                Return _DataMember
            End Get
            Set(ByVal value As String)
                _DataMember = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property FdRow() As DataRow Implements IFdRowModalForm.FdRow
            Get
                Return _FdRow
            End Get
            Set(ByVal value As DataRow)
                _FdRow = value
            End Set
        End Property

        <Vellelio.ComponentModel.FdCategory(), DefaultValue(IFdRowModalForm.FdRowActions.Update)> _
        Public Property FdRowAction() As IFdRowModalForm.FdRowActions Implements IFdRowModalForm.FdRowAction
            Get
                Return _FdRowAction
            End Get
            Set(ByVal value As IFdRowModalForm.FdRowActions)
                _FdRowAction = value
            End Set
        End Property

#End Region

#Region " IFdDataTableSource "

        ''' <summary>
        ''' The table of FdRow; without a row, DataMember's table of the DataSet.
        ''' </summary>
        Public Function FdGetDataTableBind() As System.Data.DataTable Implements IFdDataTableSource.FdGetDataTableBind
            If _FdRow IsNot Nothing Then Return _FdRow.Table
            If _FdDataSet Is Nothing OrElse _DataMember = String.Empty Then Return Nothing
            Return _FdDataSet.Tables(_DataMember)
        End Function

        Public Function FdGetDataTableBindingContext() As BindingManagerBase Implements IFdDataTableSource.FdGetDataTableBindingContext
            Return Me.BindingContext(FdGetDataTableBind())
        End Function

#End Region

#Region " Row handling "

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            If Not Me.DesignMode AndAlso _FdRow IsNot Nothing Then
                Select Case _FdRowAction
                    Case IFdRowModalForm.FdRowActions.Duplicate
                        Dim copy As DataRow = _FdRow.Table.NewRow()
                        copy.ItemArray = _FdRow.ItemArray
                        _FdRow = copy
                    Case IFdRowModalForm.FdRowActions.Update
                        _FdRow.BeginEdit()
                End Select
            End If
            MyBase.OnLoad(e)
        End Sub

        ''' <summary>
        ''' FdCheck decides; a refused check keeps the dialog open.
        ''' </summary>
        Protected Overrides Sub FdButtonOK_Click(ByVal sender As Object, ByVal e As EventArgs)
            If Not FdCheck(sender) Then
                Me.DialogResult = DialogResult.None
                Exit Sub
            End If
            Select Case _FdRowAction
                Case IFdRowModalForm.FdRowActions.Add, IFdRowModalForm.FdRowActions.Duplicate
                    _FdRow.Table.Rows.Add(_FdRow)
                Case IFdRowModalForm.FdRowActions.Update
                    _FdRow.EndEdit()
            End Select
            MyBase.FdButtonOK_Click(sender, e)
        End Sub

        Protected Overrides Sub FdButtonChiudi_Click(ByVal sender As Object, ByVal e As EventArgs)
            If _FdRowAction = IFdRowModalForm.FdRowActions.Update AndAlso _FdRow IsNot Nothing Then _FdRow.CancelEdit()
            MyBase.FdButtonChiudi_Click(sender, e)
        End Sub

#End Region

    End Class

End Namespace
