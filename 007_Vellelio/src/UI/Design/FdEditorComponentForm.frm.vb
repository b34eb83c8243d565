' A dialog for renaming a designer-sited component and editing its Text property when it has one.
' FdComponent must be set before the form loads, because the Load handler reads its site, type and
' properties to fill the fields. Name validation checks the site's container for clashes, and the
' OK handler writes the name and text back to the component.
Option Strict On
Option Explicit On 
Imports Vellelio.General.Diagnostics
Imports System.ComponentModel

Namespace UI.Design
Public Class FdEditorComponentForm
    Private _FdComponent As IComponent
    Private _FdPropertyDescriptorText As PropertyDescriptor

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Property FdComponent() As System.ComponentModel.IComponent
        Get
            Return _FdComponent
        End Get
        Set(ByVal value As System.ComponentModel.IComponent)
            _FdComponent = value
        End Set
    End Property
    Public ReadOnly Property FdName() As String
        Get
            Return txtName.Text
        End Get
    End Property

    Private Sub FdDialogDesignerModifyPropertyValue_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text &= _FdComponent.Site.Name
        txtClass.Text = _FdComponent.GetType.ToString
        pcbComponent.Image = Vellelio.UI.FdComponent.GetSystemToolboxBitmap(_FdComponent.GetType)
        ' - Name & Prefix
        txtPrefix.Text = FdPrefix.GetPrefix(_FdComponent)
        If txtName.Text = String.Empty Then
            ' Takes up to the first three characters of the site name, so names shorter than three
            ' characters still work.
            Dim prefix As String = _FdComponent.Site.Name.Substring(0, Math.Min(3, _FdComponent.Site.Name.Length))
            If Not _FdComponent.Site.Name.StartsWith(txtPrefix.Text) Then
                ' A lowercase lead is treated as an existing prefix and replaced: with prefix
                ' "btn", "button1" becomes "btn" & "ton1" = "btnton1", while "Button1" falls to
                ' the else branch and becomes "btnButton1".
                If prefix = prefix.ToLower AndAlso _FdComponent.Site.Name.Length >= txtPrefix.Text.Length Then
                    txtName.Text = txtPrefix.Text & _FdComponent.Site.Name.Remove(0, txtPrefix.Text.Length)
                Else
                    txtName.Text = txtPrefix.Text & _FdComponent.Site.Name
                End If
            Else
                txtName.Text = _FdComponent.Site.Name
            End If
        End If
        If txtName.Text.StartsWith(txtPrefix.Text) Then
            ' Selecting from the end of the prefix lets typing replace only the part after it.
            Me.txtName.Select(txtPrefix.Text.Length, txtName.Text.Length)
        Else
            Me.txtName.SelectAll()
        End If
        ' - Text
        With txtText
            ' The Text property is looked up by name, case-sensitively; if there is none, txtText
            ' stays disabled and btnOk_Click never writes it.
            _FdPropertyDescriptorText = TypeDescriptor.GetProperties(_FdComponent).Find(FdDesigner.Properties.Text.ToString, False)
            .Enabled = Not _FdPropertyDescriptorText Is Nothing
            If .Enabled Then
                .Text = (_FdPropertyDescriptorText.GetValue(_FdComponent).ToString)
            End If
        End With
    End Sub
    Private Sub txtName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtName.Validating
        For Each c As IComponent In _FdComponent.Site.Container.Components
            ' Any other component with the same name cancels validation, which keeps focus in
            ' txtName.
            If c.Site.Name = txtName.Text And c IsNot _FdComponent Then
                MsgBox("Name " & txtName.Text & " already exist.")
                e.Cancel = True
            End If
        Next
    End Sub
    ' - Events
    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        FdCursor.SetWait(True)
        Try
            ' The site is renamed only when the name actually changed.
            If Not _FdComponent.Site.Name = txtName.Text Then
                _FdComponent.Site.Name = txtName.Text
            End If
            If txtText.Enabled Then
                _FdPropertyDescriptorText.SetValue(_FdComponent, txtText.Text)
            End If
        Finally
            FdCursor.SetWait(False)
        End Try
    End Sub

End Class
End Namespace
