' Runs a two-phase editor over a DataTable bound to the dgrMain grid: the user first fills a key
' group, then edits the loaded rows. FdStatus switches between Key and Data, and FdBehavior
' enables or disables the key group, the data group and the Save/Refresh toolbar buttons to match.
' FdCheck gates every OK, Close and toolbar action before it runs. Loading goes from
' FdPerformToolBarButtonRefreshClick through FdDataLoad, which executes cmpSqlQueryMain's query
' and exports the result into the bound table. Saving commits that table and then reloads it.
Imports Vellelio.UI.Common
Imports System.ComponentModel

Namespace UI
Partial Public Class FdGridEnvForm

#Region "Dichiarazioni"

    Inherits FdDataEnvForm
    Implements IFdGridEnvForm

    Public Sub New()

        MyBase.New()

        InitializeComponent()

    End Sub

#End Region

#Region "Implementazione"

#Region "Eventi"

    ''' <summary>
    ''' Asks for confirmation, then resets the grid's location and size and applies its input
    ''' format.
    ''' </summary>
    Protected Overrides Sub FdDesignerVerbPerformDefaults(ByVal sender As Object, ByVal e As EventArgs)

        MyBase.FdDesignerVerbPerformDefaults(sender, e)

        Dim Message As String

        Message = "Confermi l'esecuzione delle seguenti operazioni:"

        Message += ControlChars.CrLf
        Message += "- Impostazione proprietà Size del DataGrid."

        Message += ControlChars.CrLf
        Message += "- Impostazione proprietà Location del DataGrid."

        Message += ControlChars.CrLf
        Message += "- Impostazione del Formato Input sul DataGrid."

        ' Only an explicit No skips the changes; any other answer applies all three.
        If FdMsgBox.Question(Message) = DialogResult.No Then

        Else

            Design.FdDesigner.ResetLocation(dgrMain)
            Design.FdDesigner.ResetSize(dgrMain)
            Design.FdDesigner.DataGrid.SetInputFormat(dgrMain)

        End If

    End Sub

#End Region

#End Region

#Region "Proprietà (Pubbliche)"

    ''' <summary>
    ''' Cast to and from the base enum by numeric value, so Key and Data must keep the same
    ''' positions as the matching base members.
    ''' </summary>
    Public Enum FdStates

        Key
        Data

    End Enum

    <Browsable(False)> _
    Public Shadows Property FdStatus() As FdStates

        Get

            Return CType(MyBase.FdStatus, FdStates)

        End Get

        Set(ByVal Value As FdStates)

            MyBase.FdStatus = CType(Value, FdFormBase.FdStates)

        End Set

    End Property

#End Region

#Region "Proprietà (Protette)"

    <Browsable(False)> _
    Protected ReadOnly Property FdDataTable() As DataTable

        Get

            ' Looks the table up by the grid's DataMember name, so it is Nothing when no table in
            ' FdDataSet has that name.
            Return FdDataSet.Tables(dgrMain.DataMember)

        End Get

    End Property

#End Region

#Region "Metodi (Protetti)"

#Region "Metodi (Protected, autodispatch)"

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)

        ' Binding checks and handler registration run only at runtime, never in the designer.
        If Not Me.DesignMode Then

            If dgrMain.FdGetDataTableBind Is Nothing Then

                Throw New ApplicationException("La sorgente dati del DataGrid non è stata impostata su di una DataTable.")

            End If

            ' The column-changing handler is attached to the bound table before the base load
            ' runs.
            FdHandlerDataTableColumnChanging.Add(dgrMain.FdGetDataTableBind)

            ' Clearing the OK button's DialogResult keeps a modal dialog open when OK moves from
            ' Key to Data; the dialog closes only when FdButtonOK_Click sets DialogResult itself.
            If Modal Then FdButtonOK.DialogResult = DialogResult.None

        End If

        MyBase.OnLoad(e)

    End Sub

#End Region

    Protected Overrides Sub FdBehavior()

        MyBase.FdBehavior()

        ' In Key state the data group is disabled and cleared, so rows from a previous key are not
        ' shown. Focus then goes to the first empty key field, or to the last one.
        If FdStatus = FdStates.Key Then

            tbbSave.Enabled = False
            tbbRefresh.Enabled = False

            FdButtonChiudi.FdSetText(FdButton.FdTexts.Close)
            FdButtonOK.FdSetText(FdButton.FdTexts.OK)

            grbKey.Enabled = True
            cmpGroupData.FdEnabled = False

            cmpGroupData.FdClear()

            FdGroup.FdFocus(grbKey, FdGroup.FdFocusItems.FirstVoidOrLast)

        ElseIf FdStatus = FdStates.Data Then

            tbbSave.Enabled = True
            tbbRefresh.Enabled = True

            FdButtonChiudi.FdSetText(FdButton.FdTexts.Cancel)
            FdButtonOK.FdSetText(FdButton.FdTexts.Confirm)

            grbKey.Enabled = False
            cmpGroupData.FdEnabled = True

        End If

    End Sub

#End Region

#Region "Metodi (Protected, overridable)"

    ''' <summary>
    ''' Returning False cancels the action. A sender or state not matched below passes with True.
    ''' </summary>
    Protected Overrides Function FdCheck(ByVal sender As Object) As Boolean

        If FdStatus = FdStates.Key Then

            If sender Is FdButtonOK Then

                ' In Key state, OK is refused while Common.FdCheck.IsNull reports the key group as
                ' null.
                If Common.FdCheck.IsNull(grbKey) Then

                    Return False

                End If

            End If

        ElseIf FdStatus = FdStates.Data Then

            ' Close and Refresh go ahead in Data state only when Common.FdCheck.HasChanges returns
            ' True for the grid.
            If sender Is FdButtonChiudi OrElse sender Is tbbRefresh Then

                If Not Common.FdCheck.HasChanges(dgrMain) Then

                    Return False

                End If

            End If

            ' OK and Save go ahead only when Common.FdCheck.HasError returns True for the grid.
            If sender Is FdButtonOK OrElse sender Is tbbSave Then

                If Not Common.FdCheck.HasError(dgrMain) Then

                    Return False

                End If

            End If

        End If

        Return True

    End Function

    Protected Overrides Sub FdButtonChiudi_Click(ByVal sender As Object, ByVal e As EventArgs)

        If Not FdCheck(sender) Then

            Exit Sub

        End If

        If FdStatus = FdStates.Key Then

            MyBase.FdButtonChiudi_Click(sender, e)

        ElseIf FdStatus = FdStates.Data Then

            ' Cancelling in Data state rolls back the bound table and returns to Key state without
            ' closing the form.
            FdDataRollback(dgrMain.FdGetDataTableBind)

            FdStatus = FdStates.Key

            ' The second click re-enters this method with the status now Key, so for a modal
            ' dialog the base close runs.
            If Modal Then FdButtonChiudi.PerformClick()

        End If

    End Sub

    Protected Overrides Sub FdButtonOK_Click(ByVal sender As Object, ByVal e As EventArgs)

        If Not FdCheck(sender) Then

            Exit Sub

        End If

        If FdStatus = FdStates.Key Then

            ' Rows are loaded before the switch to Data, so the data group is filled when it
            ' becomes enabled.
            FdPerformToolBarButtonRefreshClick()

            FdStatus = FdStates.Data

        ElseIf FdStatus = FdStates.Data Then

            ' The save step also reloads the table, and the form then returns to Key state.
            FdPerformToolBarButtonSaveClick()

            FdStatus = FdStates.Key

            If Modal Then

                ' A modal dialog is closed through the Close button, which now takes the Key path.
                ' DialogResult is set to OK afterwards.
                FdButtonChiudi.PerformClick()

                DialogResult = DialogResult.OK

            End If

        End If

    End Sub

#End Region

#Region "Metodi (IFdCommand)"

    ''' <summary>
    ''' Hook called for each command before it runs; by default it rebuilds the main query's command
    ''' text.
    ''' </summary>
    Protected Overridable Sub FdCommands(ByVal sender As Data.FdCommand)

        If sender Is cmpSqlQueryMain.FdQuery Then

            cmpSqlQueryMain.FdUpdateCommandText()

        End If

    End Sub

    ''' <summary>
    ''' Interface entry that forwards to the overridable method, so derived forms can change the
    ''' behaviour.
    ''' </summary>
    Private Sub IFdCommand_FdCommands(ByVal sender As Data.FdCommand) Implements Data.IFdCommand.FdCommands

        Me.FdCommands(sender)

    End Sub

#End Region

#Region "Metodi (IFdDataLoad)"

    ''' <summary>
    ''' Acts only when sender is the grid's bound table; any other sender is ignored.
    ''' </summary>
    Protected Overridable Sub FdDataLoad(ByVal sender As Object)

        Dim Table As DataTable

        Table = dgrMain.FdGetDataTableBind

        If sender Is Table Then

            ' The database must be assigned and the command text rebuilt before Execute.
            cmpSqlQueryMain.FdQuery.Database = FdDataBase

            FdCommands(cmpSqlQueryMain.FdQuery)

            stpMainMessage.Text = "Selezione dati."

            cmpSqlQueryMain.FdQuery.Execute()

            ' Reports the query's row count formatted with zero decimal places.
            stpMainMessage.Text = "Caricamento dati in tabella (" & FormatNumber(cmpSqlQueryMain.FdQuery.Count, 0) & " record)."

            ' Clearing first makes the export replace the previous rows instead of adding to them.
            Table.Clear()

            cmpSqlQueryMain.FdQuery.Export(Table)

        End If

    End Sub

    Private Sub IFdDataLoad_FdDataLoad(ByVal sender As Object) Implements Data.IFdDataLoad.FdDataLoad

        Me.FdDataLoad(sender)

    End Sub

#End Region

#Region "Metodi (Implementazione automatica da Progettazione)"

    Protected Overridable Sub FdDataGridMain_DataSourceChanged(ByVal sender As Object, ByVal e As EventArgs) _
Handles dgrMain.DataSourceChanged

        Dim Table As DataTable

        ' The query's source is filled from the bound table's name only while FdFrom is empty, so
        ' a value already set is kept. An unbound grid leaves it empty.
        If cmpSqlQueryMain.FdFrom = String.Empty Then

            Table = dgrMain.FdGetDataTableBind

            If Not Table Is Nothing Then

                cmpSqlQueryMain.FdFrom = Table.TableName

            End If

        End If

    End Sub

    ''' <summary>
    ''' Empty overridable handlers that derived forms can override to react to grid events.
    ''' </summary>
    Protected Overridable Sub FdDataGridMain_FdCellClick(ByVal sender As Object, ByVal e As FdDataGridCellClickEventArgs) _
Handles dgrMain.FdCellClick

    End Sub

    Protected Overridable Sub FdDataGridMain_FdCloneBegin(ByVal sender As Object, ByVal e As CancelEventArgs) _
Handles dgrMain.FdCloneBegin

    End Sub

    Protected Overridable Sub FdDataGridMain_FdCloneEnd(ByVal sender As Object, ByVal e As EventArgs) _
Handles dgrMain.FdCloneEnd

    End Sub

    Protected Overridable Sub FdDataGridMain_FdColumnHeaderClick(ByVal sender As Object, ByVal e As FdDataGridColumnHeaderClickEventArgs) _
Handles dgrMain.FdColumnHeaderClick

    End Sub

    Protected Overridable Sub FdDataGridMain_FdDeleteBegin(ByVal sender As Object, ByVal e As CancelEventArgs) _
Handles dgrMain.FdDeleteBegin

    End Sub

    Protected Overridable Sub FdDataGridMain_FdDeleteEnd(ByVal sender As Object, ByVal e As EventArgs) _
Handles dgrMain.FdDeleteEnd

    End Sub

    Protected Overridable Sub FdDataGridMain_FdRowHeaderClick(ByVal sender As Object, ByVal e As FdDataGridRowHeaderClickEventArgs) _
Handles dgrMain.FdRowHeaderClick

    End Sub

#End Region

#Region "Dichiarazioni"

#Region "Proprietà pubbliche (interfaccia IFdGridEnvForm)"

    <Browsable(False)> _
    Public ReadOnly Property FdToolBarMain() As ToolBar Implements IFdGridEnvForm.FdToolBarMain

        Get

            Return tlbMain

        End Get

    End Property

#End Region

#Region "Metodi protetti (interfaccia IFdGridEnvForm)"

#Region "Metodi (Implementazione automatica da Progettazione)"

    Private Sub tlbMain_ButtonClick _
    (ByVal sender As Object, ByVal e As ToolBarButtonClickEventArgs) _
    Handles tlbMain.ButtonClick

        ' Ending the edit first pushes a pending cell value into the table, so the checks and the
        ' commit see it.
        dgrMain.FdEndEdit()

        ' FdCheck receives the toolbar button itself, which matches its tbbSave and tbbRefresh
        ' branches.
        If Not FdCheck(e.Button) Then

            Exit Sub

        End If

        If e.Button Is tbbSave Then

            FdPerformToolBarButtonSaveClick()

            Return

        End If

        If e.Button Is tbbRefresh Then

            FdPerformToolBarButtonRefreshClick()

            Return

        End If

    End Sub

#End Region

#End Region

#Region "Proprietà pubbliche (interfaccia IFdGridEnvForm, pulsanti)"

    <Browsable(False)> _
    Public ReadOnly Property FdToolBarButtonRefresh() As ToolBarButton Implements IFdGridEnvForm.FdToolBarButtonRefresh

        Get

            Return tbbRefresh

        End Get

    End Property

    <Browsable(False)> _
    Public ReadOnly Property FdToolBarButtonSave() As ToolBarButton Implements IFdGridEnvForm.FdToolBarButtonSave

        Get

            Return tbbSave

        End Get

    End Property

#End Region

#Region "Metodi protetti (interfaccia IFdGridEnvForm, pulsanti)"

    ''' <summary>
    ''' Reloads the bound table, then clears the status text set during loading.
    ''' </summary>
    Protected Overridable Sub FdPerformToolBarButtonRefreshClick() _
Implements IFdGridEnvForm.FdPerformToolBarButtonRefreshClick

        FdDataLoad(dgrMain.FdGetDataTableBind)

        stpMainMessage.Text = String.Empty

    End Sub

    ''' <summary>
    ''' Commits the bound table's changes, then reloads it so the grid shows the stored data.
    ''' </summary>
    Protected Overridable Sub FdPerformToolBarButtonSaveClick() _
Implements IFdGridEnvForm.FdPerformToolBarButtonSaveClick

        stpMainMessage.Text = "Scrittura dati."

        FdDataCommit(dgrMain.FdGetDataTableBind)

        stpMainMessage.Text = String.Empty

        FdPerformToolBarButtonRefreshClick()

    End Sub

#End Region

#End Region

End Class
End Namespace
