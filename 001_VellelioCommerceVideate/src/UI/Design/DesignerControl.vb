' Supplies the modal property-grid editors used by the designer, plus event data for value
' changes. SearchEditor and StringEditor are UITypeEditors: the grid reads Modal from
' GetEditStyle, then calls EditValue. EditValue fills a form, shows it through the
' IWindowsFormsEditorService taken from the provider, and returns the picked value, or the
' incoming one when the dialog isn't confirmed with OK. SearchEditor chooses between an article
' search and a panel search by the edited property's name. It keeps one column layout per table in
' an XML file under the user's application data folder. NotifyValueChangedEventArgs only carries
' an old and a new value.
Imports System.Drawing.Design
Imports System.Windows.Forms
Imports System.Windows.Forms.Design
Imports Vellelio.UI
Imports Vellelio.Commerce.Videate.Common.Structs
Imports Vellelio.Commerce.Videate.UI.Design
Imports Vellelio.Commerce.Videate.Util
Imports VellelioCommerce.DB

Namespace UI.Design
    Public Class SearchEditor
        Inherits UITypeEditor
        Public Overrides Function GetEditStyle(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.Drawing.Design.UITypeEditorEditStyle
            Return UITypeEditorEditStyle.Modal
        End Function
        ''' <summary>
        ''' _stringValue starts as the incoming value, so any dialog result other than OK hands it
        ''' back unchanged.
        ''' </summary>
        Public Overrides Function EditValue(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal provider As System.IServiceProvider, ByVal value As Object) As Object
            Dim frmEditor As FdSearchForm = New FdSearchForm
            Dim config As FdSearchConfiguration

            Dim filePath As String

            ' Only a property named "Article" gets the article search; any other property using
            ' this editor gets the panel search.
            Dim _isInlineEditing = (context.PropertyDescriptor.Name = "Article")
            Dim _stringValue As Object = value
            Dim editorService As IWindowsFormsEditorService = provider.GetService(GetType(IWindowsFormsEditorService))

            frmEditor.FdDatabase = Vellelio.Commerce.Videate.Common.Globals.CommerceDatabase
            ' With multi-select off, the OK branch below reads only the first selected row.
            frmEditor.FdAllowMultiSelect = False
            frmEditor.FdAllowDelete = False
            frmEditor.FdConfirmOnDoubleClick = True
            frmEditor.FdShowCancelButton = False
            frmEditor.FdShowConfirmButton = False

            'FORCE NON MAXIMIZED IN BOTH PROJECTED OR REAL MODE
            frmEditor.WindowState = FormWindowState.Normal
            frmEditor.StartPosition = FormStartPosition.CenterParent


            frmEditor.FdDataset = New FdDataset()

            ' The owner control is used only in the panel branch, where its parent's name feeds
            ' the filter.
            Dim ownerControl As DesignerControl = context.Instance
            If _isInlineEditing Then
                frmEditor.FdTableName = FdArticoliSchema.GetTableName()
                'Read Config
                filePath = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Vellelio\SearchFormConfigurations\" & FdArticoliSchema.GetTableName() & "_Designer.xml")
                config = FdSearchConfiguration.Read(filePath)
                ' With no saved layout, the defaults give each column a width and a display order,
                ' e.g. the producer column at 160 wide in position 0.
                If (config Is Nothing) Then
                    config = New FdSearchConfiguration
                    config.ColumnConfigs.Add(New FdSearchConfiguration.ColumnConfig(FdArticoliSchema.GetProduttoreColumnName, 160, 0))
                    config.ColumnConfigs.Add(New FdSearchConfiguration.ColumnConfig(FdArticoliSchema.GetArticoloColumnName, 160, 1))
                    config.ColumnConfigs.Add(New FdSearchConfiguration.ColumnConfig(FdArticoliSchema.GetDescrizioneColumnName, 260, 2))
                End If
            Else
                frmEditor.FdTableName = FdUISceltaArticoliPannelliSchema.GetTableName
                ' Leaves out the panel whose name matches the owner control's parent. Single
                ' quotes are doubled, so a name A'B becomes the literal 'A''B'.
                frmEditor.FdSQLFilter = FdUISceltaArticoliPannelliSchema.GetPannelloColumnName & "<> '" & ownerControl.Parent.Name.Replace("'", "''") & "'"
                'Read Config
                filePath = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Vellelio\SearchFormConfigurations\" & FdUISceltaArticoliPannelliSchema.GetTableName & "_Designer.xml")
                config = FdSearchConfiguration.Read(filePath)
                If (config Is Nothing) Then
                    config = New FdSearchConfiguration
                    config.ColumnConfigs.Add(New FdSearchConfiguration.ColumnConfig(FdUISceltaArticoliPannelliSchema.GetPannelloColumnName, 150, 0))
                    config.ColumnConfigs.Add(New FdSearchConfiguration.ColumnConfig(FdUISceltaArticoliPannelliSchema.GetDescrizioneColumnName, 450, 1))
                End If

            End If
            ' Set before ShowDialog so the form opens with the saved or default layout.
            frmEditor.FdConfiguration = config

            'Visualize FdSearchForm:
            If editorService.ShowDialog(frmEditor) = System.Windows.Forms.DialogResult.OK Then
                If _isInlineEditing Then
                    ' The producer and article values of the chosen row together identify the
                    ' article wrapped in LinkableArticle.
                    Dim produttore As String = frmEditor.cntSearch.FdSelectedRowAt(0).Item(FdArticoliSchema.GetProduttoreColumnName)
                    Dim articolo As String = frmEditor.cntSearch.FdSelectedRowAt(0).Item(FdArticoliSchema.GetArticoloColumnName)
                    Dim artColl As New LinkableArticle(produttore, articolo)

                    _stringValue = artColl
                Else
                    ' The panel result is stored as plain text, read through the view schema's
                    ' panel column name.
                    _stringValue = CStr(frmEditor.cntSearch.FdSelectedRowAt(0).Item(FdvwUISceltaArticoliPannelliSchema.GetPannelloColumnName))
                End If
            End If
            ' Runs whether or not the dialog was confirmed, so the layout file is written after
            ' every opening.
            config.Save(filePath)
            frmEditor.Dispose()
            frmEditor = Nothing
            Return _stringValue
        End Function

    End Class

    Public Class StringEditor
        Inherits UITypeEditor

        Public Overrides Function GetEditStyle(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.Drawing.Design.UITypeEditorEditStyle
            Return UITypeEditorEditStyle.Modal
        End Function

        Public Overrides Function EditValue(ByVal context As System.ComponentModel.ITypeDescriptorContext, _
                                            ByVal provider As System.IServiceProvider, _
                                            ByVal value As Object) As Object

            Dim frmEditor As StringEditorForm = New StringEditorForm()
            Dim stringValue As String
            ' A Nothing value becomes an empty string, so cancelling on Nothing returns "" rather
            ' than Nothing. Any other value comes back as its ToString text, even on cancel.
            If value Is Nothing Then
                stringValue = String.Empty
            Else
                stringValue = value.ToString
            End If
            Dim editorService As IWindowsFormsEditorService = provider.GetService(GetType(IWindowsFormsEditorService))
            frmEditor.AdString = stringValue
            ' Only OK takes the edited text from the form; otherwise the starting text is
            ' returned.
            If editorService.ShowDialog(frmEditor) = System.Windows.Forms.DialogResult.OK Then
                stringValue = frmEditor.AdString
            End If
            frmEditor.Dispose()
            frmEditor = Nothing
            Return stringValue
        End Function

    End Class
End Namespace

Namespace UI
    ''' <summary>
    ''' Event data holding the value before and after a change, both fixed at construction.
    ''' </summary>
    Public Class NotifyValueChangedEventArgs
        Inherits EventArgs

        Private _oldValue As Object
        Private _newValue As Object

        Public ReadOnly Property OldValue As Object
            Get
                Return _oldValue
            End Get
        End Property

        Public ReadOnly Property NewValue As Object
            Get
                Return _newValue
            End Get
        End Property

        Public Sub New(oldValue As Object, newValue As Object)
            _oldValue = oldValue
            _newValue = newValue
        End Sub
    End Class
End Namespace
