Imports System.ComponentModel
Namespace UI

#Region " Interfaces "

    ''' <summary>
    ''' Interfaccia comune a quelle classi che utilizzano un'elemento DataTable. Le classi che la implementano può conosce e impostare la tabella dati su cui lavorare.
    ''' </summary>
    Public Interface IFdDataTableSource

#Region " Properties "

        ''' <summary>
        ''' Indica l'elemento <see cref="DataSet"/> origine dei dati.
        ''' </summary>
        ''' <remarks>
        ''' <revision version="1.2.1536" date="19/08/2006">
        ''' </revision>
        ''' </remarks>
        <Vellelio.ComponentModel.FdCategory()> _
        <Description("DataSet origine dati.")> _
        <RefreshProperties(RefreshProperties.Repaint)> _
        <TypeConverter("System.Windows.Forms.Design.DataSourceConverter,System.Design")> _
        Property DataSource As System.Data.DataSet

        ''' <summary>
        ''' Indica la proprietà che rappresenta tabella dati origine dati.
        ''' </summary>
        ''' <remarks>
        ''' <revision version="1.2.1536" date="19/08/2006">
        ''' </revision>
        ''' </remarks>
        <Vellelio.ComponentModel.FdCategory()> _
        <Description("Nome tabella origine dati.")> _
        <Editor("System.Windows.Forms.Design.DataMemberListEditor,System.Design", GetType(System.Drawing.Design.UITypeEditor))> _
        Property DataMember() As String

#End Region

#Region " Methods "

        ''' <summary>
        ''' Imposta o estrae un'oggetto <see cref="DataTable"/>.
        ''' </summary>
        ''' <remarks>
        ''' <revision version="1.2.1557" date="25/09/2006">
        ''' La proprietà non verrà più utilizza ingloberà solo la funzionalità di estrarre oggetti.
        ''' </revision>
        ''' </remarks>
        Function FdGetDataTableBind() As System.Data.DataTable

        ''' <summary>
        ''' Imposta o estrae un'oggetto <see cref="BindingManagerBase"/>.
        ''' </summary>
        ''' <remarks>
        ''' <revision version="1.2.1557" date="25/09/2006">
        ''' La proprietà non verrà più utilizza ingloberà solo la funzionalità di estrarre oggetti.
        ''' </revision>
        ''' </remarks>
        Function FdGetDataTableBindingContext() As System.Windows.Forms.BindingManagerBase

#End Region

    End Interface

#End Region

End Namespace
