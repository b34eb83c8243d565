Imports System.ComponentModel

Namespace UI
    ''' <summary>
    ''' Item that contributes the fixed SQL text in FdCondition, switched on by a CheckBox or
    ''' RadioButton. It uses no column.
    ''' </summary>
    <ToolboxBitmap(GetType(FdSqlFilterItemCondition))> _
    Public Class FdSqlFilterItemCondition
        Inherits FdSqlFilterItemBase

        ''' <summary>
        ''' Designer constructor: it builds the item, then adds it to the given container.
        ''' </summary>
        Public Sub New(ByVal Container As System.ComponentModel.IContainer)
            Me.New()
            Container.Add(Me)
        End Sub
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Raw SQL fragment copied verbatim into CommandText while FdControl is checked. It starts
        ''' as an empty string, and the setter stores whatever it is given.
        ''' </summary>
        Private _FdCondition As String = ""
        <Vellelio.ComponentModel.FdCategory()> _
        <Description("Condizione Sql.")> _
        <Editor(GetType(Design.FdEditorString), GetType(System.Drawing.Design.UITypeEditor))> _
        Public Property FdCondition() As String
            Get
                Return _FdCondition
            End Get
            Set(ByVal Value As String)
                _FdCondition = Value
            End Set
        End Property

        Private _FdControl As System.Windows.Forms.IWin32Window
        <Vellelio.ComponentModel.FdCategory()> _
        <Description("CheckBox o RadioButton tramite cui abilitazione il filtro.")> _
        Public Property FdControl() As System.Windows.Forms.IWin32Window
            Get
                Return _FdControl
            End Get
            Set(ByVal Value As System.Windows.Forms.IWin32Window)
                ' Nothing is accepted so that the control can be cleared. Any type other than
                ' CheckBox or RadioButton throws, because FdAddSqlFilter reads only their Checked
                ' state.
                If Value Is Nothing OrElse TypeOf Value Is CheckBox OrElse TypeOf Value Is RadioButton Then
                    _FdControl = Value
                Else
                    Throw New Exception("La proprietà FdControl deve essere un CheckBox o RadioButton.")
                End If
            End Set
        End Property
        ''' <summary>
        ''' The control reference is serialized only when one is set.
        ''' </summary>
        Private Function ShouldSerializeFdControl() As Boolean
            Return FdControl IsNot Nothing
        End Function
    End Class
End Namespace
