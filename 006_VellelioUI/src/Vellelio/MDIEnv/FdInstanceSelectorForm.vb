' A modal dialog that lets the user pick an already-open MDI child window to reuse, or ask for a
' new one. Before showing it, the caller sets the window type name, the calling button hash code,
' the view mode and an optional occurrence limit. On load, the list is filled from the owner's MDI
' children that were started by that button. Selecting an item stores its hash code and relabels
' the OK button. The shadowed ShowDialog and DialogResult map standard results onto the dialog's
' own enum, so the caller reads OpenExistingForm together with FdSelectedFormHashCode, or
' OpenNewForm.
Imports Vellelio.UI
Imports System.Drawing
Imports System.Windows.Forms
Imports Vellelio.UI.FormsSchema

Namespace Global.Vellelio.MDIEnv
Friend Class FdInstanceSelectorForm

#Region " Dichiarazioni Private "

    Private _fullTypeName As String
    ''' <summary>
    ''' Compared with each child's first calling button hash code to choose which windows are
    ''' listed, and passed to Forms.GetCount for the occurrence limit.
    ''' </summary>
    Private _selectedButtonHashCode As Integer ' Non usarlo, usa FdSelectedButtonHashCode
    ''' <summary>
    ''' -1 means no list item is selected; it is reset to -1 whenever the selection becomes empty.
    ''' </summary>
    Private _selectedHashCode As Integer = -1
    ''' <summary>
    ''' Applied to the list view on load and updated by the view menu items, so the caller can read
    ''' the last choice after the dialog closes.
    ''' </summary>
    Private _lastViewMode As View
    Private _maxOccur As Integer = 0

#End Region

#Region " Proprietà Pubbliche "

    Public Property FdWindowFullTypeName() As String
        Get
            Return _fullTypeName
        End Get
        Set(ByVal Value As String)
            _fullTypeName = Value
        End Set
    End Property

    Public Property FdSelectedButtonHashCode() As Integer
        Get
            Return _selectedButtonHashCode
        End Get
        Set(ByVal Value As Integer)
            _selectedButtonHashCode = Value
        End Set
    End Property

    Public ReadOnly Property FdSelectedFormHashCode() As Integer
        Get
            Return _selectedHashCode
        End Get
    End Property

    ''' <summary>
    ''' View mode dell'ultima sessione utilizzata
    ''' </summary>
    ''' <value>Property del tipo di View mode utilizzato poi nella form</value>
    Public Property FdLastViewMode() As View
        Get
            Return _lastViewMode
        End Get
        Set(ByVal Value As View)
            _lastViewMode = Value
        End Set
    End Property

    ''' <summary>
    ''' Se impostato diverso da 0, blocca l'apertura di una form già esistente
    ''' se il numero massimo di occorrenze è stato raggiunto, rendendo di
    ''' fatto disponibile solo il tasto "Nuova finestra"
    ''' </summary>
    Public Property MaxOccur() As Integer
        Get
            Return _maxOccur
        End Get
        Set(ByVal Value As Integer)
            _maxOccur = Value
        End Set
    End Property

#End Region

#Region " Tab View Mode "

    Private Sub mniViewDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniViewDetails.Click

        Me.lsvInstances.View = View.Details
        _lastViewMode = View.Details

    End Sub

    Private Sub mniViewIcons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniViewIcons.Click

        Me.lsvInstances.View = View.LargeIcon
        _lastViewMode = View.LargeIcon

    End Sub

    Private Sub mniViewList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniViewList.Click

        Me.lsvInstances.View = View.List
        _lastViewMode = View.List

    End Sub

#End Region

#Region " Public Definitions "

    ''' <summary>
    ''' Each member reuses a standard DialogResult value, so the casts in both directions keep
    ''' values intact: Yes stands for reusing a window and OK for opening a new one.
    ''' </summary>
    Public Enum InstanceSelectorDialogResult
        None = System.Windows.Forms.DialogResult.None
        Cancel = System.Windows.Forms.DialogResult.Cancel
        OpenExistingForm = System.Windows.Forms.DialogResult.Yes
        OpenNewForm = System.Windows.Forms.DialogResult.OK
    End Enum

    ''' <summary>
    ''' Shadows only hides the base member, so code holding the dialog as a plain Form still gets
    ''' the standard DialogResult type.
    ''' </summary>
    Public Shadows Property DialogResult() As InstanceSelectorDialogResult
        Get
            Return CType(MyBase.DialogResult, InstanceSelectorDialogResult)
        End Get
        Set(ByVal Value As InstanceSelectorDialogResult)
            MyBase.DialogResult = CType(Value, DialogResult)
        End Set
    End Property

    Public Shadows Function ShowDialog() As InstanceSelectorDialogResult
        Return CType(MyBase.ShowDialog(), InstanceSelectorDialogResult)
    End Function

    Public Shadows Function ShowDialog(ByVal owner As System.Windows.Forms.IWin32Window) As InstanceSelectorDialogResult
        Return CType(MyBase.ShowDialog(owner), InstanceSelectorDialogResult)
    End Function

#End Region

#Region " Procedure Base "

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

        ' Esegue OnLoad
        MyBase.OnLoad(e)

    End Sub

    Private Sub FdInstanceSelectorForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' If the caller never set FdLastViewMode, the field's default value 0 corresponds to
        ' View.LargeIcon.
        lsvInstances.View = _lastViewMode

        Dim childrenAlreadyOpened As Form()

        Dim instRow As InstancesRow
        Dim item As ListViewItem

        Dim currentInstOccurs As Integer

        ' A limit of 0 skips the count. For example, with MaxOccur 3 and GetCount returning 3, the
        ' flag becomes 1 and OK is disabled, so with nothing selected no new window can be
        ' requested.
        If _maxOccur = 0 OrElse _
            Forms.GetCount(_fullTypeName, _selectedButtonHashCode) < _maxOccur Then
            currentInstOccurs = 0
        Else
            currentInstOccurs = 1
        End If

        ' The Integer is used as a condition, so any non-zero value counts as True.
        If currentInstOccurs Then
            btnOk.Enabled = False
        End If

        ' The dialog must be shown with an FdMDIContainerForm as owner; otherwise the cast or the
        ' MdiChildren access throws.
        Dim v As FdMDIContainerForm = _
            CType(Owner, Vellelio.MDIEnv.FdMDIContainerForm)
        childrenAlreadyOpened = v.MdiChildren

        ' Popola la collezione delle istanze
        Dim child As Form
        Dim bHasAlreadyOpened As Boolean = False
        For Each child In childrenAlreadyOpened

            ' Only children started by the same button are considered, and those for which
            ' Forms.HasChilds is true are skipped.
            If _selectedButtonHashCode = Forms.GetFirstCallingButtonHashCode(child) Then
                instRow = Forms.GetInstance(child)

                If Not Forms.HasChilds(child) Then
                    item = Me.lsvInstances.Items.Add(instRow.Title)
                    ' The instance hash code is kept in Tag and read back into _selectedHashCode
                    ' when the selection changes.
                    item.Tag = instRow.HashCode
                    ' Image 0 marks an instance whose recorded parent hash code matches the
                    ' child's current ParentForm; otherwise image 1 is used.
                    If instRow.ParentHashCode = child.ParentForm.GetHashCode Then
                        item.ImageIndex = 0
                    Else
                        item.ImageIndex = 1
                    End If
                End If
            End If
            
        Next child

    End Sub

    Private Sub lsvInstances_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvInstances.DoubleClick

        ' A double-click with an item selected behaves like OK, which returns OpenExistingForm.
        If lsvInstances.SelectedItems.Count > 0 Then
            btnOk.PerformClick()
        End If


    End Sub

    Private Sub lsvInstances_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvInstances.SelectedIndexChanged

        If lsvInstances.SelectedItems.Count > 0 Then
            _selectedHashCode = CInt(lsvInstances.SelectedItems(0).Tag)
            btnOk.Text = "Usa Selezionata"
            ' Enabled even when the limit is reached, because reusing a window does not add an
            ' occurrence.
            btnOk.Enabled = True
        Else
            _selectedHashCode = -1
            btnOk.Text = "Nuova Finestra"

            Dim currentInstOccurs As Integer

            ' Repeats the load check, so clearing the selection while at the limit disables the
            ' button again.
            If _maxOccur = 0 OrElse _
                Forms.GetCount(FdWindowFullTypeName, _selectedButtonHashCode) < _maxOccur Then
                currentInstOccurs = 0
            Else
                currentInstOccurs = 1
            End If

            If currentInstOccurs Then
                btnOk.Enabled = False
            End If
        End If

    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        ' The result depends on the list selection, not on _selectedHashCode.
        If lsvInstances.SelectedItems.Count > 0 Then
            Me.DialogResult = InstanceSelectorDialogResult.OpenExistingForm
        Else
            Me.DialogResult = InstanceSelectorDialogResult.OpenNewForm
        End If
        Me.Close()

    End Sub

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click

        ' _selectedHashCode may still hold the last selection, so callers must check the result
        ' before reading FdSelectedFormHashCode.
        Me.DialogResult = InstanceSelectorDialogResult.Cancel
        Me.Close()

    End Sub

#End Region

End Class
End Namespace
