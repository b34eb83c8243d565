Imports Vellelio.Data
Imports System.ComponentModel

Namespace UI

#Region " Interfaces "

    ''' <summary>
    ''' Rappresenta l'interfaccia di un'oggetto <see cref="Vellelio.UI.FdRowModalForm"/>.
    ''' </summary>
    Public Interface IFdRowModalForm
        Inherits IFdDataSet
        Inherits IFdDataTableSource
        Inherits IFdCheck

#Region " Properties "

        ''' <summary>
        ''' Rappresenta il DataRow da aggiornare.
        ''' </summary>
        Property FdRow() As DataRow

        ''' <summary>
        ''' Azione da applicare sulla DataRow nella form.
        ''' </summary>
        <Vellelio.ComponentModel.FdCategory()> _
        <DefaultValue(Vellelio.UI.IFdRowModalForm.FdRowActions.Update)> _
        <Description("Azione da eseguire sulla DataRow.")> _
        Property FdRowAction() As FdRowActions

#End Region

#Region " Enumerations "

        ''' <summary>
        ''' FdRowAction declares Update as its default, so implementers should start with Update for
        ''' the designer to write no code for it.
        ''' </summary>
        Enum FdRowActions
            ''' <summary>
            ''' La riga sottostante viene aggiunta.
            ''' </summary>
            Add

            ''' <summary>
            ''' La riga sottostante viene aggiornata.
            ''' </summary>
            Update

            ''' <summary>
            ''' La riga sottostante viene duplicata.
            ''' </summary>
            Duplicate

        End Enum

#End Region

    End Interface

#End Region

End Namespace
