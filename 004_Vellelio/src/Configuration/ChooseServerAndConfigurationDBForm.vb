' Lets the user pick, create and delete suffixed copies of the user settings file, all kept in the
' folder of Env.User.SettingsFileName. SettingsClass.ChangeServer fills lsvScelta with one item
' per readable copy, with the file name as text and the full path as Tag, and then shows the form.
' A double-click stores the chosen file name in newFileConfiguration and closes with OK, after
' which ChangeServer copies that file over the settings file. Saving copies the current settings
' file under a new suffix, and deleting removes the selected copies from disk and from the list.
Imports System.IO
Imports Vellelio.Forms
Imports Vellelio.Configuration.Enums

Namespace Configuration
Partial Public Class ChooseServerAndConfigurationDBForm
    Public newFileConfiguration As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Const Space As Integer = 8
    Private Sub ChooseServerAndConfigurationDBForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ChangeServer sets the button's visibility before showing the form, so Load sees the
        ' final value; with a 75-pixel button the text box grows by 83.
        If btnEditaXml.Visible = False Then
            txtSuffisso.Width += btnEditaXml.Width + Space
        End If
    End Sub

    Private Sub btnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click
        If txtSuffisso.Text = "" Then
            MsgBox_Fatto.Warning(Me, Traduci("Il campo del suffisso non può essere vuoto"), False)
            Return
        End If
        For i As Integer = 0 To lsvScelta.Items.Count - 1
            ' Matching is on the ending, so suffix "test" matches an item named
            ' "Vellelio310System.xml#test"; answering Yes continues and the copy below overwrites
            ' it.
            If lsvScelta.Items(i).Text.EndsWith("#" & txtSuffisso.Text) Then
                If MsgBox_Fatto.Question(Me, Traduci("Suffisso già presente. Vuoi sovrascrivere?"), MsgBox_Fatto.QuestionBoxDefaultButton.Yes) <> DialogResult.Yes Then
                    Return
                End If
            End If
        Next
        Dim fileName As String
        fileName = Path.GetDirectoryName(Env.User.SettingsFileName)
        ' A suffix of "test" gives "Vellelio310System.xml#test" beside the settings file, which is
        ' the pattern ChangeServer lists.
        fileName &= "\" & "Vellelio310System.xml#" & txtSuffisso.Text
        System.IO.File.Copy(Env.User.SettingsFileName, fileName, True)
    End Sub

    Private Sub lsvScelta_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvScelta.DoubleClick
        Dim FileConfigurazione As String = lsvScelta.Items(lsvScelta.SelectedIndices(0)).Tag.ToString
        Dim frm As SettingsForm
        frm = New SettingsForm
        frm.FdSettings = SettingsClass.Read(FileConfigurazione)
        frm.Name = System.IO.Path.GetFileName(FileConfigurazione)
        newFileConfiguration = frm.Name
        frm.Dispose()
        ' Setting DialogResult on a modal form closes it and makes ShowDialog in ChangeServer
        ' return OK.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If MsgBox_Fatto.Question(Me, Traduci("Vuoi cancellare i file di configurazione selezionati?"), MsgBox_Fatto.QuestionBoxDefaultButton.Yes) <> DialogResult.Yes Then
            Return
        End If
        ' Walks backwards so that removing an item does not shift the indices still to be visited.
        For i As Integer = lsvScelta.Items.Count - 1 To 0 Step -1
            If lsvScelta.Items(i).Selected Then
                Dim fileName As String
                fileName = Path.GetDirectoryName(Env.User.SettingsFileName)
                ' The item text is the bare file name, so the file is looked up in the settings
                ' folder rather than through Tag.
                fileName = System.IO.Path.Combine(fileName, lsvScelta.Items(i).Text)
                If System.IO.File.Exists(fileName) Then
                    System.IO.File.Delete(fileName)
                End If
                lsvScelta.Items(i).Remove()
            End If
        Next
    End Sub
End Class
End Namespace
