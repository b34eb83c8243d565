Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing.Design
Imports System.Windows.Forms.Design
Imports System.Windows.Forms

''' <summary>
''' The PropertyTab attribute adds FdVellelioPropertiesTab to the property grid while this grid is
''' selected in the designer.
''' </summary>
<System.ComponentModel.PropertyTab(GetType(FdVellelioPropertiesTab)), _
ToolboxBitmap(GetType(FdDataGridExt))> _
Public Class FdDataGridExt
    Inherits FdDataGrid

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Designer verb. It names the new style from the grid's name with the DataGridTableStyle
    ''' prefix and maps it to the current mapping name. Nothing changes if the user answers No or a
    ''' matching style already exists.
    ''' </summary>
    Protected Overrides Sub FdDesignerVerbPerformCreateTableStyle(ByVal sender As Object, ByVal e As EventArgs)
        Dim ts As DataGridTableStyle
        Dim nomeDGTS As String
        Dim mappingName As String
        Dim msg As String
        Dim dgcss As FdDataGridTableStyleExt

        nomeDGTS = Vellelio.UI.Design.FdPrefix.GetNameWithoutPrefix(Me)

        nomeDGTS = Vellelio.UI.Design.FdPrefix.GetPrefix(GetType(DataGridTableStyle)) + nomeDGTS
        mappingName = FdGetCurrentMappingName(Me)

        'testo messaggio di avvertimento
        msg = Shortcut.Traduci("Confermi l'esecuzione delle seguenti operazioni:")
        msg += vbCrLf
        msg += "- " + Shortcut.Traduci("Creazione se assente del TableStyle") + " " + nomeDGTS + "." + vbCrLf
        msg += "- " + Shortcut.Traduci("Impostazione della proprietà MappingName a") + " " + mappingName + "." + vbCrLf

        If MsgBox_Fatto.Question(Nothing, msg) = DialogResult.No Then Exit Sub

        'Controllo se un TableStyle con mapping name condiviso o con identico nome esiste già
        For Each ts In TableStyles
            ' A match on either the site name or the current mapping name is enough to abort, so no
            ' second style with that mapping is ever added.
            If ts.Site.Name = nomeDGTS Or ts.MappingName = mappingName Then
                MsgBox_Fatto.Warning(Nothing, Shortcut.Traduci("Nel DataGrid esiste già un TableStyle col nome") + " " + ts.Site.Name + " " + _
                           Shortcut.Traduci("avente MappingName") + " = " + ts.MappingName, False)
                Exit Sub
            End If
        Next

        'controllo che il DataGridTableStyle abbia un DataTable associato
        If FdGetDataTableBind() Is Nothing Then
            ' This is raised only after the user has confirmed and the duplicate check has passed.
            Throw New NullReferenceException(String.Format("Il DataGrid non fa riferimento ad alcun DataTable."))
        End If

        'creazione nuovo DataGridTableStyleExt e ColumnStyles relativi
        dgcss = New FdDataGridTableStyleExt
        ' The style must be added to the container first, because Site is Nothing until then and
        ' the next lines would fail.
        Me.Container.Add(dgcss)
        dgcss.MappingName = mappingName
        dgcss.Site.Name = nomeDGTS
        TableStyles.Add(dgcss)
        ' Column styles are generated last, once the new style is sited, mapped and in
        ' TableStyles.
        FdDesignerVerbPerformCreateColumnsStyle(sender, e)

    End Sub

    ''' <summary>
    ''' Shadowed only to attach the collection editor; it returns the same base collection.
    ''' </summary>
    <Editor(GetType(FdDataGridTableStylesCollectionEditorExt), GetType(UITypeEditor))> _
    Public Shadows ReadOnly Property TableStyles() As GridTableStylesCollection
        Get
            Return MyBase.TableStyles
        End Get
    End Property

    Private Class FdDataGridTableStylesCollectionEditorExt
        Inherits CollectionEditor

        Public Sub New(ByVal type As Type)
            MyBase.New(type)
        End Sub

        ''' <summary>
        ''' Dim t(1) gives two slots, so the editor offers both the plain and the extended table
        ''' style.
        ''' </summary>
        Protected Overrides Function CreateNewItemTypes() As Type()
            Dim t(1) As Type

            t(0) = GetType(DataGridTableStyle)
            t(1) = GetType(FdDataGridTableStyleExt)

            Return t
        End Function
    End Class


End Class
