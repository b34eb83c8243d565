Imports Vellelio.UI
Imports Vellelio.UI.FormsSchema

Namespace Global.Vellelio.MDIEnv

''' <summary>
''' Registry of the forms shown as MDI children (FdMDIContainerForm, FdSearchControl's MDI
''' editors): which type, under which toolbar button, opened by which form. A form leaves the
''' registry when it closes, and MDIChildClosed tells who opened it.
''' </summary>
Public Module Forms

    Private _schema As New FormsSchema
    Private _forms As New Dictionary(Of Integer, Form)
    Private _parents As New Dictionary(Of Integer, Form)

    ''' <summary>
    ''' Raised after a registered form has closed.
    ''' </summary>
    Public Event MDIChildClosed(ByVal sender As Object, ByVal e As MDIClosedEventArgs)

    ''' <summary>
    ''' Shows the form as an MDI child of the shell that holds parent (parent itself when it is
    ''' the shell), and registers it under the button. When maxOccurs (0 = no limit) forms of this
    ''' type are already open under the button, the first of them is activated instead.
    ''' </summary>
    Public Sub ShowMDI(ByVal maxOccurs As Integer, ByVal form As Form, ByVal parent As Form, ByVal buttonHashCode As Integer)
        ShowMDI(maxOccurs, form, parent, Nothing, buttonHashCode)
    End Sub

    Public Sub ShowMDI(ByVal maxOccurs As Integer, ByVal form As Form, ByVal parent As Form, ByVal params As Object, ByVal buttonHashCode As Integer)
        Dim typeName As String = form.GetType.FullName
        If maxOccurs > 0 AndAlso GetCount(typeName, buttonHashCode) >= maxOccurs Then
            Dim existing As Form = GetForm(EnumInstances(typeName, buttonHashCode)(0).HashCode)
            If existing IsNot Nothing AndAlso existing IsNot form Then
                existing.Activate()
                Exit Sub
            End If
        End If

        If _schema.Instances.FindByHashCode(form.GetHashCode) Is Nothing Then
            Dim row As InstancesRow = _schema.Instances.NewInstancesRow()
            row.HashCode = form.GetHashCode
            row.FullTypeName = typeName
            row.Title = form.Text
            row.ParentHashCode = If(parent Is Nothing, 0, parent.GetHashCode)
            row.CallingButtonHashCode = buttonHashCode
            row.FirstCallingButtonHashCode = buttonHashCode
            If parent IsNot Nothing AndAlso _forms.ContainsKey(parent.GetHashCode) Then
                row.FirstCallingButtonHashCode = GetFirstCallingButtonHashCode(parent)
            End If
            row.Params = params
            _schema.Instances.Rows.Add(row)
            _forms(form.GetHashCode) = form
            _parents(form.GetHashCode) = parent
            AddHandler form.FormClosed, AddressOf OnFormClosed
            AddHandler form.TextChanged, AddressOf OnFormTextChanged
        End If

        Dim container As Form = parent
        If container IsNot Nothing AndAlso Not container.IsMdiContainer Then container = container.MdiParent
        If container IsNot Nothing Then form.MdiParent = container
        form.Show()
        form.Activate()
    End Sub

    ''' <summary>Forms of this type open under this button.</summary>
    Public Function GetCount(ByVal fullTypeName As String, ByVal buttonHashCode As Integer) As Integer
        Return EnumInstances(fullTypeName, buttonHashCode).Length
    End Function

    Public Function EnumInstances(ByVal fullTypeName As String, ByVal buttonHashCode As Integer) As InstancesRow()
        Dim found As New List(Of InstancesRow)
        For Each row As InstancesRow In _schema.Instances.Rows
            If row.FullTypeName = fullTypeName AndAlso row.CallingButtonHashCode = buttonHashCode Then found.Add(row)
        Next
        Return found.ToArray()
    End Function

    ''' <summary>The registered form with this hash code, or Nothing.</summary>
    Public Function GetForm(ByVal hashCode As Integer) As Form
        Dim form As Form = Nothing
        _forms.TryGetValue(hashCode, form)
        Return form
    End Function

    Public Function GetInstance(ByVal form As Form) As InstancesRow
        Return _schema.Instances.FindByHashCode(form.GetHashCode)
    End Function

    Public Function HasChilds(ByVal form As Form) As Boolean
        Return GetChilds(form).Length > 0
    End Function

    ''' <summary>The registered forms opened by this form.</summary>
    Public Function GetChilds(ByVal form As Form) As Form()
        Dim childs As New List(Of Form)
        For Each row As InstancesRow In _schema.Instances.Rows
            If row.ParentHashCode = form.GetHashCode AndAlso _forms.ContainsKey(row.HashCode) Then childs.Add(_forms(row.HashCode))
        Next
        Return childs.ToArray()
    End Function

    ''' <summary>The button the form was opened under; 0 for a form not in the registry.</summary>
    Public Function GetCallingButtonHashCode(ByVal form As Form) As Integer
        If form Is Nothing Then Return 0
        Dim row As InstancesRow = GetInstance(form)
        If row Is Nothing Then Return 0
        Return row.CallingButtonHashCode
    End Function

    ''' <summary>The button that opened the first form of the form's chain; 0 when unregistered.</summary>
    Public Function GetFirstCallingButtonHashCode(ByVal form As Form) As Integer
        If form Is Nothing Then Return 0
        Dim row As InstancesRow = GetInstance(form)
        If row Is Nothing Then Return 0
        Return row.FirstCallingButtonHashCode
    End Function

    Private Sub OnFormTextChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim row As InstancesRow = GetInstance(CType(sender, Form))
        If row IsNot Nothing Then row.Title = CType(sender, Form).Text
    End Sub

    Private Sub OnFormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        Dim form As Form = CType(sender, Form)
        RemoveHandler form.FormClosed, AddressOf OnFormClosed
        RemoveHandler form.TextChanged, AddressOf OnFormTextChanged
        Dim row As InstancesRow = GetInstance(form)
        If row Is Nothing Then Exit Sub
        Dim parent As Form = _parents(form.GetHashCode)
        _schema.Instances.Rows.Remove(row)
        _forms.Remove(form.GetHashCode)
        _parents.Remove(form.GetHashCode)
        RaiseEvent MDIChildClosed(form, New MDIClosedEventArgs(parent, form.GetType, form.DialogResult))
    End Sub

End Module

End Namespace
