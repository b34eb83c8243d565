Imports System.IO
Imports System.Windows.Forms
Imports Vellelio.Configuration
Imports Vellelio.UI
Imports Vellelio.Utilities

''' <summary>
''' Archives a document in a SharePoint library, or edits the properties of one already there. The fields
''' are those of the library in SharePointTabelleDettaglio (FillSharePointDataVector: PathOrigineFile,
''' NomeFileSuSharePoint, NomeFilePadre, then the library's own), shown one a line with their values from
''' Data (in the same order; defaults for a new document). OK uploads the file and its properties
''' (SharepointWebServiceClass.LibraryAddItems) or, for State Modify, stores the properties
''' (LibraryModifyItems); the values stored are left in SharePointDataVector.
''' </summary>
Public Class SharepointAddDocumentForm
    Inherits FdEditorBaseForm

    Private _data() As String
    Private _dbSystem As SelveLia.DB.AdDBSelveLia
    Private _listName As String = ""
    Private _folderPath As String = ""
    Private _state As SharepointWebServiceClass.StateEnum = SharepointWebServiceClass.StateEnum.Create
    Private _sharePointDataVector() As SharepointWebServiceClass.SharePointDataStructure
    Private ReadOnly _campi As New List(Of Control)
    Private WithEvents pnlCampi As Panel
    Private WithEvents btnCercaFile As Button

    Public Sub New()
        pnlCampi = New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True}
        btnCercaFile = New Button With {.Text = "...", .Size = New Drawing.Size(30, 22)}
        Controls.Add(pnlCampi)
        pnlCampi.BringToFront()
        Name = "SharepointAddDocumentForm"
        ClientSize = New Drawing.Size(640, 420)
        StartPosition = FormStartPosition.CenterParent
        Text = "Archiviazione documento su SharePoint"
    End Sub

#Region "Proprietà"
    ''' <summary>The field values, by position (0 source path, 1 name on SharePoint, 2 parent name...).</summary>
    Public Property Data() As String()
        Get
            Return _data
        End Get
        Set(ByVal value As String())
            _data = value
        End Set
    End Property

    Public Property DBSystem() As SelveLia.DB.AdDBSelveLia
        Get
            Return _dbSystem
        End Get
        Set(ByVal value As SelveLia.DB.AdDBSelveLia)
            _dbSystem = value
        End Set
    End Property

    Public Property ListName() As String
        Get
            Return _listName
        End Get
        Set(ByVal value As String)
            _listName = value
        End Set
    End Property

    Public Property FolderPath() As String
        Get
            Return _folderPath
        End Get
        Set(ByVal value As String)
            _folderPath = value
        End Set
    End Property

    Public Property State() As SharepointWebServiceClass.StateEnum
        Get
            Return _state
        End Get
        Set(ByVal value As SharepointWebServiceClass.StateEnum)
            _state = value
        End Set
    End Property

    ''' <summary>The fields with the values stored on OK.</summary>
    Public ReadOnly Property SharePointDataVector() As SharepointWebServiceClass.SharePointDataStructure()
        Get
            Return _sharePointDataVector
        End Get
    End Property

    ''' <summary>The document is edited on its own fields, not on a row of a search's dataset.</summary>
    Protected Overrides Property FdHasErrors() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            MyBase.FdHasErrors = False
        End Set
    End Property
#End Region

    ''' <summary>One label and one box a field (a check box for Boolean fields).</summary>
    Protected Overrides Sub FdInitialize()

        _sharePointDataVector = SharepointWebServiceClass.FillSharePointDataVector(_listName)
        If _sharePointDataVector Is Nothing Then
            MsgBox.Warning(Me, "Nella tabella 'SharePointTabelleDettaglio' non è definito nessun campo per la libreria" & _listName.TraApici("'", "'", True), False)
            ReDim _sharePointDataVector(-1)
        End If

        Dim top As Integer = 12
        For i As Integer = 0 To _sharePointDataVector.Length - 1
            Dim campo = _sharePointDataVector(i)
            Dim valore As String = Nothing
            If _data IsNot Nothing AndAlso i < _data.Length Then valore = _data(i)
            If String.IsNullOrEmpty(valore) AndAlso _state <> SharepointWebServiceClass.StateEnum.Modify AndAlso i >= SharepointWebServiceClass.StandardFieldsNumber Then valore = campo.DefaultValue

            pnlCampi.Controls.Add(New Label With {.Text = campo.FieldName & If(campo.Required, " *", ""), .Location = New Drawing.Point(12, top + 3), .Size = New Drawing.Size(170, 16)})
            Dim box As Control
            If campo.FieldType = SharepointWebServiceClass.FieldTypeEnum.Boolean.ToString Then
                box = New CheckBox With {.Checked = (valore = "1" OrElse String.Equals(valore, "True", StringComparison.OrdinalIgnoreCase))}
            Else
                box = New TextBox With {.Text = If(valore, "")}
                If campo.FieldType = SharepointWebServiceClass.FieldTypeEnum.Text.ToString AndAlso campo.TextMaxLength > 0 Then CType(box, TextBox).MaxLength = campo.TextMaxLength
            End If
            box.Location = New Drawing.Point(186, top)
            box.Size = New Drawing.Size(If(i = SharepointWebServiceClass.StandardFieldPathOrigineFilePosition, 400, 436), 20)
            ' The document (source path and name) is chosen only when it is archived; the parent comes from the caller.
            box.Enabled = Not (i = SharepointWebServiceClass.StandardFieldNomeFilePadrePosition OrElse
                               (_state = SharepointWebServiceClass.StateEnum.Modify AndAlso i < SharepointWebServiceClass.StandardFieldsNumber))
            pnlCampi.Controls.Add(box)
            _campi.Add(box)
            If i = SharepointWebServiceClass.StandardFieldPathOrigineFilePosition Then
                btnCercaFile.Location = New Drawing.Point(592, top - 1)
                btnCercaFile.Enabled = box.Enabled
                pnlCampi.Controls.Add(btnCercaFile)
            End If
            top += 26
        Next

    End Sub

    Private Sub btnCercaFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCercaFile.Click
        Using dlgOpenFile As New OpenFileDialog
            dlgOpenFile.Filter = "Tutti i file (*.*)|*.*"
            If dlgOpenFile.ShowDialog(Me) = DialogResult.OK Then
                _campi(SharepointWebServiceClass.StandardFieldPathOrigineFilePosition).Text = dlgOpenFile.FileName
                If _campi.Count > SharepointWebServiceClass.StandardFieldNomeFileSuSharePointPosition AndAlso _campi(SharepointWebServiceClass.StandardFieldNomeFileSuSharePointPosition).Text = "" Then
                    _campi(SharepointWebServiceClass.StandardFieldNomeFileSuSharePointPosition).Text = Path.GetFileName(dlgOpenFile.FileName)
                End If
            End If
        End Using
    End Sub

    ''' <summary>Archives the document (or stores its properties) and closes with OK when that worked.</summary>
    Protected Overrides Sub FdOnButtonOkClick(ByVal sender As Object, ByVal e As EventArgs)
        Me.DialogResult = DialogResult.None
        If FdSalva() Then
            Me.DialogResult = DialogResult.OK
            If Not Me.Modal Then Me.Close()
        End If
    End Sub

    ''' <summary>The values of the boxes into SharePointDataVector, then the upload or the properties update.</summary>
    Private Function FdSalva() As Boolean
        For i As Integer = 0 To _campi.Count - 1
            If TypeOf _campi(i) Is CheckBox Then
                _sharePointDataVector(i).Data = If(CType(_campi(i), CheckBox).Checked, "1", "0")
            Else
                _sharePointDataVector(i).Data = _campi(i).Text
            End If
        Next
        If _sharePointDataVector.Length = 0 Then Return False

        Dim message As String = ""
        Dim listAndFolderPath As String = If(_folderPath = "", _listName, _listName & "\" & _folderPath)
        If _state = SharepointWebServiceClass.StateEnum.Modify Then
            Return SharepointWebServiceClass.LibraryModifyItems(SharepointWebServiceClass.listService, _listName, listAndFolderPath, _sharePointDataVector, False, False, message)
        End If
        Return SharepointWebServiceClass.LibraryAddItems(SharepointWebServiceClass.listService, _listName, listAndFolderPath, _sharePointDataVector, False, False, message)
    End Function

End Class
