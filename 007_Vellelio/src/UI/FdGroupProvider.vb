' Adds a Boolean FdGroup property to controls so they can be tagged as members of one group and
' then enabled, hidden, cleared or focused together. The flags live in a Hashtable keyed by
' control. SetFdGroup writes them and GetFdGroup reads them. FdGetControls collects the entries
' that are True, and every group operation loops over that array. Clearing and focusing are handed
' to the FdGroup helpers, which receive the array built at the moment of the call.
Imports System
Imports System.ComponentModel
Imports System.ComponentModel.Design

Imports System.Windows.Forms
Imports System.Drawing

Imports Vellelio.ComponentModel


Namespace UI

    <ToolboxBitmap(GetType(Vellelio.UI.FdGroupProvider))> _
    <Designer(GetType(Vellelio.UI.Design.FdDesignerGroup))> _
    <ProvideProperty("FdGroup", GetType(Control))> _
    Public Class FdGroupProvider
        Inherits Component
        Implements IExtenderProvider

#Region " Component Designer generated code "

        ''' <summary>
        ''' Runs the parameterless constructor first, then adds the component to the container so it
        ''' is disposed along with it.
        ''' </summary>
        Public Sub New(ByVal Container As System.ComponentModel.IContainer)
            MyClass.New()

            'Required for Windows.Forms Class Composition Designer support
            Container.Add(Me)
        End Sub

        Public Sub New()
            MyBase.New()

            'This call is required by the Component Designer.
            InitializeComponent()

        End Sub

        'Component overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Component Designer
        Private components As System.ComponentModel.IContainer

        'NOTE: The following procedure is required by the Component Designer
        'It can be modified using the Component Designer.  Do not modify it
        'using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            components = New System.ComponentModel.Container()
        End Sub

#End Region

        Private _FdHashtable As New Hashtable

        <Browsable(False)> _
        Protected ReadOnly Property FdDesigner() As IDesigner
            Get
                Return Vellelio.UI.Design.FdDesigner.GetDesigner(Me)
            End Get
        End Property

        ''' <summary>
        ''' Any extendee that is not a Form gets the FdGroup property; a form itself never does.
        ''' </summary>
        Public Function CanExtend(ByVal extendee As Object) As Boolean Implements System.ComponentModel.IExtenderProvider.CanExtend
            If TypeOf extendee Is Form Then
                Return False
            Else
                Return True
            End If
        End Function

        <Description("Appartenenza gruppo controlli.")> _
        <MergableProperty(True)> _
        <DefaultValue(False)> _
        <FdCategoryAttribute()> _
        Public Function GetFdGroup(ByVal control As System.Windows.Forms.Control) As Boolean
            ' A control that was never set has no key, and CBool of the missing entry gives False,
            ' which matches DefaultValue(False).
            Return CBool(_FdHashtable(control))
        End Function
        Public Sub SetFdGroup(ByVal control As System.Windows.Forms.Control, ByVal value As Boolean)
            ' Setting False keeps the key in the table; FdGetControls just skips that entry.
            _FdHashtable(control) = value
        End Sub
        ''' <summary>
        ''' Write-only, because the value is pushed to each grouped control and not stored, so there
        ''' is nothing to read back.
        ''' </summary>
        Public WriteOnly Property FdEnabled() As Boolean
            Set(ByVal value As Boolean)
                Dim eKey As Object
                For Each eKey In FdGetControls()
                    CType(eKey, Control).Enabled = value
                    ' A DataGrid gets an extra layout pass only when the group is being enabled.
                    ' And evaluates both operands here, unlike AndAlso.
                    If value And TypeOf eKey Is DataGrid Then CType(eKey, DataGrid).PerformLayout()
                Next
            End Set
        End Property
        Public WriteOnly Property FdVisible() As Boolean
            Set(ByVal value As Boolean)
                Dim eKey As Object
                For Each eKey In FdGetControls()
                    CType(eKey, Control).Visible = value
                Next
            End Set
        End Property

        Public Sub FdClear()
            Vellelio.UI.Common.FdGroup.FdClear(FdGetControls)
        End Sub
        Public Sub FdFocus()
            FdFocus(Vellelio.UI.Common.FdGroup.FdFocusItems.First)
        End Sub
        ''' <summary>
        ''' The member array is built when this is called, so controls flagged after construction
        ''' are included.
        ''' </summary>
        Public Sub FdFocus(ByVal item As Vellelio.UI.Common.FdGroup.FdFocusItems)
            Vellelio.UI.Common.FdGroup.FdFocus(FdGetControls, item)
        End Sub

        ''' <summary>
        ''' Copies the controls whose FdGroup flag is True into an array. Hashtable order is
        ''' unspecified, so the result is not in tab or placement order.
        ''' </summary>
        Public Function FdGetControls() As Control()
            Dim oControl As Control
            Dim eKey As Object
            Dim oControls As New System.Collections.ArrayList

            For Each eKey In _FdHashtable.Keys
                oControl = CType(eKey, Control)
                If GetFdGroup(oControl) Then oControls.Add(oControl)
            Next

            Dim eArray As Control()
            ' With no members the upper bound is -1, which gives an empty array rather than
            ' Nothing, so callers can loop without a null check.
            ReDim eArray(oControls.Count - 1)
            oControls.CopyTo(eArray, 0)

            Return eArray
        End Function

    End Class

End Namespace
