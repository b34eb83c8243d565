Namespace UI

#Region " Interfaces "

    ''' <summary>
    ''' Rappresenta l'interfaccia di un'oggetto <see cref="Vellelio.UI.FdGridEnvForm"/> o
    ''' <see cref="Vellelio.UI.FdDataGridEnvForm"/>: la toolbar con i pulsanti Aggiorna e Salva.
    ''' </summary>
    Public Interface IFdGridEnvForm
        Inherits Vellelio.Data.IFdDataLoad
        Inherits Vellelio.Data.IFdCommand

#Region " Properties "

        ReadOnly Property FdToolBarMain() As ToolBar

        ReadOnly Property FdToolBarButtonRefresh() As ToolBarButton

        ReadOnly Property FdToolBarButtonSave() As ToolBarButton

#End Region

#Region " Methods "

        Sub FdPerformToolBarButtonRefreshClick()

        Sub FdPerformToolBarButtonSaveClick()

#End Region

    End Interface

#End Region

End Namespace
