' Lets the user choose the assembly in FdAssemby, or one of the assemblies it references, and
' shows that assembly's types as an inheritance tree, filtered by visibility and by
' control/component kind. Loading the form fills the assembly list. Selecting an entry or changing
' a filter calls FdFillTreeView, which loads the assembly, filters its types and passes them to
' FdFillInheritTreeView to build the nodes. FdAssemby must be set before the form loads.
Imports System.Windows.Forms
Imports System.Reflection
Imports System.ComponentModel
Imports System.Drawing.Design

Namespace UI.Design
Friend Class FdInheritViewForm

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region " Gestire la proprieta' FdAssemby con un service provider "

    Public Property FdAssemby As Assembly

    ''' <summary>
    ''' Holds the names in the same order as the list view items; FdFillTreeView finds the selection
    ''' here by simple name, so with duplicate names the first match wins.
    ''' </summary>
    Private _FdAssemblyNames As ArrayList = New ArrayList
    Private Sub FdInheritViewForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' lo aggiungo perche' non e' compreso nei riferimenti
        _FdAssemblyNames.Add(_FdAssemby.GetName())
        _FdAssemblyNames.AddRange(_FdAssemby.GetReferencedAssemblies())
        For Each an As AssemblyName In _FdAssemblyNames
            Dim lvi As ListViewItem = lsvAssemblyName.Items.Add(an.Name)
            ' Every item uses the first image of the list view's image list.
            lvi.ImageIndex = 0
            lvi = Nothing
        Next
    End Sub

#End Region

#Region " Eventi, metodi e proprieta' relative alla rappresentazione dell'albero delle classi disponibili "

    Private Sub lsvAssemblyName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles lsvAssemblyName.SelectedIndexChanged
        ' Repaints the list before the slow assembly load and tree rebuild.
        lsvAssemblyName.Update()
        Call FdFillTreeView()
    End Sub

    Private Sub FdFillTreeView()
        trvInherit.Nodes.Clear()
        imlTreeView.Images.Clear()

        ' SelectedIndexChanged also fires when the selection is cleared; in that case the tree is
        ' left empty.
        If (lsvAssemblyName.SelectedIndices.Count = 0) Then Exit Sub

        Cursor.Current = Cursors.WaitCursor

        Dim myAssemblyName As AssemblyName = Nothing
        For Each an As AssemblyName In _FdAssemblyNames
            If an.Name = lsvAssemblyName.SelectedItems(0).Text Then
                myAssemblyName = an
                Exit For
            End If
        Next
        Dim myAssembly As System.Reflection.Assembly = System.Reflection.Assembly.Load(myAssemblyName)

        Dim alTypes As ArrayList = New ArrayList

        Dim myTypes As Type() = myAssembly.GetTypes()
        For Each t As Type In myTypes

            Dim bAdd As Boolean = True

            ' The visibility check runs first, and only types that pass it reach the kind filter.
            If (chkOnlyPublic.Checked AndAlso t.IsPublic = False) Then
                bAdd = False
            End If

            If bAdd Then
                bAdd = False
                If rdbAll.Checked Then
                    bAdd = True
                ElseIf (rdbOnlyControls.Checked AndAlso t.IsSubclassOf(GetType(System.Windows.Forms.Control))) Then
                    bAdd = True
                ElseIf (rdbOnlyComponents.Checked AndAlso t.IsSubclassOf(GetType(System.ComponentModel.Component))) Then
                    bAdd = True
                ElseIf (rdbNoControlsComponents.Checked AndAlso (Not t.IsSubclassOf(GetType(System.Windows.Forms.Control)) AndAlso Not t.IsSubclassOf(GetType(System.ComponentModel.Component)))) Then
                    bAdd = True
                End If
            End If

            If bAdd Then alTypes.Add(t)

        Next

        Dim types As Type()
        ' With no matching types the upper bound is -1, which gives an empty array and an empty
        ' tree.
        ReDim types(alTypes.Count - 1)
        alTypes.CopyTo(types)

        Call FdFillInheritTreeView(trvInherit, types)
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub FdFillInheritTreeView(ByVal treeView As TreeView, ByVal types As Type())

        Dim alTypes As ArrayList = New ArrayList(types)
        Dim alTypesOk As ArrayList = New ArrayList
        Dim tn As TreeNode = Nothing
        Dim alNodes As ArrayList = New ArrayList

        ' Each pass moves one type from alTypes to alTypesOk, and alNodes grows at the same index
        ' with that type's node.
        While alTypes.Count > 0
            Dim mytype As Type = Nothing

            ' cerco un tipo fondamentale (che cioe' non ha classi ancora da aggiungere come antenata)
            ' sfrutto il fatto che sono ordinati in modo alfabetico (verifico che il tipo attuale non sia 
            ' classe base di nessun tipo non ancora elaborato)
            For Each t As Type In alTypes
                Dim bAdd As Boolean = True
                ' A type is chosen only if its base is no longer pending, so a base always gets
                ' its node first; with Button, ButtonBase and Control pending, the order is
                ' Control, then ButtonBase, then Button.
                For Each t2 As Type In alTypes
                    If t.BaseType Is t2 Then
                        bAdd = False
                        Exit For
                    End If
                Next
                If bAdd Then
                    mytype = t
                    Exit For
                End If
            Next

            ' verifico se esiste gia' un nodo associato ad un tipo che e' classe base del tipo attuale
            Dim exist As Boolean = False
            ' The index found in alTypesOk is reused in alNodes to reach the base type's node.
            For iTypes As Integer = 0 To alTypesOk.Count - 1
                Dim t As Type = CType(alTypesOk(iTypes), Type)
                If mytype.BaseType Is t Then
                    exist = True
                    tn = CType(alNodes(iTypes), TreeNode).Nodes.Add(mytype.ToString())
                    Exit For
                End If
            Next
            ' A type whose base was filtered out, or belongs to another assembly, becomes a root
            ' node.
            If Not exist Then
                tn = treeView.Nodes.Add(mytype.ToString)
            End If

            ' imposto il bitmap al nodo
            treeView.ImageList.Images.Add(FdComponent.GetSystemToolboxBitmap(mytype))
            ' The image was just appended, so its index is the last one in the list.
            tn.ImageIndex = treeView.ImageList.Images.Count - 1
            tn.SelectedImageIndex = treeView.ImageList.Images.Count - 1

            alTypes.Remove(mytype)
            alTypesOk.Add(mytype)
            alNodes.Add(tn)

            treeView.Update()
        End While
    End Sub


    Private Sub FdSelectCriteriaChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles rdbAll.CheckedChanged, rdbOnlyControls.CheckedChanged, rdbOnlyComponents.CheckedChanged, chkOnlyPublic.CheckedChanged, rdbNoControlsComponents.CheckedChanged
        ' Switching radio buttons raises CheckedChanged on both buttons; skipping the one being
        ' unchecked rebuilds the tree once per switch.
        If TypeOf (sender) Is RadioButton AndAlso CType(sender, RadioButton).Checked = False Then Exit Sub
        Call FdFillTreeView()
    End Sub

#End Region

End Class
End Namespace
