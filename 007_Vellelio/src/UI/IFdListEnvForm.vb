Imports System.ComponentModel
Imports Vellelio.Data

Namespace UI

#Region " Interfaces "

    ''' <summary>
    ''' Rappresenta l'interfaccia di un'oggetto <see cref="Vellelio.UI.FdListEnvForm"/>.
    ''' </summary>
    Public Interface IFdListEnvForm
        Inherits IFdDataLoad
        Inherits IFdCommand
        Inherits IFdDatabaseEnvForm
        Inherits IFdDataTableSource

#Region " Properties "

        ''' <summary>
        ''' Tipo della RowModalForm da visualizzare.
        ''' </summary>
        <Vellelio.ComponentModel.FdCategory()> _
        <Editor(GetType(Vellelio.UI.Design.FdEditorTypeRowModalForm), GetType(System.Drawing.Design.UITypeEditor))> _
        <Description("Tipo della RowModalForm da visualizzare.")> _
        Property FdRowModalFormType() As Type

#End Region

#Region " Methods "

        ''' <summary>
        ''' Crea una RowModalForm.
        ''' </summary>
        Sub FdCreateRowModalForm()

#End Region

    End Interface

#End Region

End Namespace
