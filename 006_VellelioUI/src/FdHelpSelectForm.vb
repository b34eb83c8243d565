' Shows help files, given by full path through FdHelpFileList, in a list view by file name, and
' opens the double-clicked one. FdHelpFileList must be set before the form loads, since the Load
' handler reads its Length.
Imports Vellelio

Public Class FdHelpSelectForm
    Inherits Vellelio.UI.FdExtensionBaseForm

    Private _helpFileList() As String
    Public Property FdHelpFileList() As String()
        Get
            Return _helpFileList
        End Get
        Set(ByVal value As String())
            _helpFileList = value
        End Set
    End Property

    Private Sub FdHelpSelectForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' The single column takes the list view's full width.
        lsvHelpFiles.Columns.Add("Doppio click per visualizzare un file", lsvHelpFiles.Width, HorizontalAlignment.Left)

        Dim item As ListViewItem

        For i As Integer = 0 To _helpFileList.Length - 1
            item = lsvHelpFiles.Items.Add(IO.Path.GetFileName(_helpFileList(i)))
            ' The item shows only the file name, so the full path is kept in Tag for the
            ' double-click handler.
            item.Tag = _helpFileList(i)
        Next

    End Sub

    Private Sub lsvHelpFiles_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lsvHelpFiles.DoubleClick
        Dim curFile As String

        ' Uses the first selected item, so a selection must exist when the double-click fires.
        curFile = lsvHelpFiles.SelectedItems.Item(0).Tag.ToString

        If IO.File.Exists(curFile) Then
            Vellelio.UI.Common.Base.FdHelpShowFile(Me, curFile)
        Else
            ' A missing file gets a message naming both the file and its folder.
            MsgBox_Fatto.AutoSize = True
            MsgBox_Fatto.Information(Me, _
                                     Vellelio.Shortcut.Traduci("Il file della guida in linea") _
                                     & Vellelio.Shortcut.CrLfDoppio _
                                     & IO.Path.GetFileName(curFile) _
                                     & Vellelio.Shortcut.CrLfDoppio _
                                     & Vellelio.Shortcut.Traduci("non è presente nella cartella") _
                                     & Vellelio.Shortcut.CrLfDoppio _
                                     & IO.Path.GetDirectoryName(curFile))
        End If

    End Sub

End Class
