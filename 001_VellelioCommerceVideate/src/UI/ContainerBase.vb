' Provides a Panel-based container that accepts drops and answers type-descriptor queries
' differently at run time and in the designer. At run time, property lists come from
' Components.GetProperties restricted to the WorkingArea list; in design mode, the standard
' instance lookups run with custom descriptors bypassed. Most Ad-prefixed properties hold no state
' of their own and forward to the parent through IObjectBase or IObjectInternal. The control-name
' verification flag is stored on the base parent container. Creation-complete notices flow the
' other way, down to child controls, and each added child implementing IObject is told it joined a
' container.
Option Strict On

Imports System.Drawing
Imports System.ComponentModel
Imports Vellelio.Commerce.Videate.UI.Design
Imports System.Windows.Forms
Imports System.Windows.Forms.Control
Imports System.Drawing.Design
Imports Vellelio.Commerce.Videate.Util
Imports System.ComponentModel.Design

Namespace UI
	<ToolboxItem(False)> _
	Partial Public Class ContainerBase
		Inherits Panel
		Implements ICustomTypeDescriptor, IContainer, IObjectInternal

#Region " Members "

		'SPECIFICHE DELLA COLLECTION '---------------------------------------------
		Private _childCurrentControl As Control
		''' <summary>
		''' Kept only outside design mode; in the designer AdMultiselect reads False and ignores
		''' writes.
		''' </summary>
		Private _multiselect As Boolean
		Private _isDesigneMode As Boolean
		''' <summary>
		''' Meaningful on the base parent container; nested containers forward reads and writes of
		''' this flag upward.
		''' </summary>
		Private _mustVeriFyControlsName As Boolean = True
		Private _fullScreenMode As Boolean
		'--------------------------------------------------------------------------

#End Region

#Region " Costructors "

		Public Sub New()
			MyBase.New()

			InitializeComponent()

			Me.AllowDrop = True
			Me.AutoScroll = False

		End Sub

#End Region

#Region " Methods "

		''' <summary>
		''' For Standard ICustomTypeDescriptor members, check if we are in DesignMode,
		''' and call the default TypeDescriptor member if we are not. If we are in
		''' DesignMode, call the implemented ICustomTypeDescriptor member on 
		''' DesignerControl.
		''' </summary>
		''' <returns></returns>
		''' <remarks></remarks>
		Function GetAttributes() As AttributeCollection Implements _
		 ICustomTypeDescriptor.GetAttributes

			' Outside design mode, descriptors are looked up by type. In design mode the instance
			' lookup passes noCustomTypeDesc True, so TypeDescriptor does not call back into this
			' implementation. The members below follow the same split.
			If Not Me.DesignMode Then
				Return TypeDescriptor.GetAttributes(Me.GetType)
			Else
				Return TypeDescriptor.GetAttributes(Me, True)
			End If

		End Function

		Function GetClassName() As String Implements _
		 ICustomTypeDescriptor.GetClassName

			' Uses the instance lookup with custom descriptors bypassed in either mode.
			Return TypeDescriptor.GetClassName(Me, True)

		End Function

		Function GetComponentName() As String Implements _
		 ICustomTypeDescriptor.GetComponentName

			If Not Me.DesignMode Then
				Return TypeDescriptor.GetComponentName(Me, True)
			Else
				Return TypeDescriptor.GetComponentName(Me, True)
			End If

		End Function

		Function GetConverter() As TypeConverter Implements _
		 ICustomTypeDescriptor.GetConverter

			If Not Me.DesignMode Then
				Return TypeDescriptor.GetConverter(Me.GetType)
			Else
				Return TypeDescriptor.GetConverter(Me, True)
			End If

		End Function

		Function GetDefaultEvent() As EventDescriptor Implements _
		 ICustomTypeDescriptor.GetDefaultEvent

			If Not Me.DesignMode Then
				Return TypeDescriptor.GetDefaultEvent(Me.GetType)
			Else
				Return TypeDescriptor.GetDefaultEvent(Me, True)
			End If

		End Function

		Function GetDefaultProperty() As PropertyDescriptor Implements _
		 ICustomTypeDescriptor.GetDefaultProperty

			If Not Me.DesignMode Then
				Return TypeDescriptor.GetDefaultProperty(Me.GetType)
			Else
				Return TypeDescriptor.GetDefaultProperty(Me, True)
			End If

		End Function

		Function GetEditor(ByVal editorBaseType As Type) As Object Implements _
		 ICustomTypeDescriptor.GetEditor

			' The editor is looked up for the requested editorBaseType.
			If Not Me.DesignMode Then
				Return TypeDescriptor.GetEditor(Me.GetType, editorBaseType)
			Else
				Return TypeDescriptor.GetEditor(Me, editorBaseType, True)
			End If

		End Function

		Function GetEvents() As EventDescriptorCollection Implements _
		 ICustomTypeDescriptor.GetEvents

			If Not Me.DesignMode Then
				Return TypeDescriptor.GetEvents(Me.GetType)
			Else
				Return TypeDescriptor.GetEvents(Me, True)
			End If

		End Function

		Function GetEvents(ByVal attributes() As Attribute) As _
		 EventDescriptorCollection Implements ICustomTypeDescriptor.GetEvents

			If Not Me.DesignMode Then
				Return TypeDescriptor.GetEvents(Me.GetType, attributes)
			Else
				Return TypeDescriptor.GetEvents(Me, attributes, True)
			End If

		End Function

		Function GetProperties() As PropertyDescriptorCollection Implements _
		 ICustomTypeDescriptor.GetProperties
			' Delegates with no attribute filter, so an override of the attribute overload changes
			' both.
			Return GetProperties(Nothing)
		End Function

		Public Overridable Function GetProperties(ByVal attributes() As Attribute) _
		 As PropertyDescriptorCollection Implements ICustomTypeDescriptor.GetProperties
			If Not Me.DesignMode Then
				' TypeDescriptor.GetProperties on a ContainerBase instance, as called by
				' BaseProperties.Serialize, reaches this method, so at run time such callers see
				' the WorkingArea list.
				Return Components.GetProperties(Me, attributes, Components.PropertyList.WorkingArea)
			Else
				Return TypeDescriptor.GetProperties(Me, attributes, True)
			End If
		End Function

		Function GetPropertyOwner(ByVal pd As PropertyDescriptor) As Object Implements _
		 ICustomTypeDescriptor.GetPropertyOwner

			' Every descriptor is bound to this control itself.
			Return Me

		End Function

#Region " Campi necessari alla Collection "

		<DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), _
		Browsable(False)> _
		Public Property AdChildCurrentControl() As Control Implements IContainer.AdChildCurrentControl
			Get
				' In design mode the current child is neither stored nor returned.
				If Not Me.DesignMode Then
					Return _childCurrentControl
				End If
				Return Nothing
			End Get
			Set(ByVal value As Control)
				If Not Me.DesignMode Then
					_childCurrentControl = value
				End If
			End Set
		End Property

		<DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), _
		Browsable(False)> _
		Public Property AdMultiselect() As Boolean Implements IContainer.AdMultiselect
			Get
				If Not Me.DesignMode Then
					Return _multiselect
				Else
					'no multiselect
				End If
			End Get
			Set(ByVal value As Boolean)
				If Not Me.DesignMode Then
					_multiselect = value
				End If
			End Set
		End Property

		Friend Sub AdSetMustVerifyControlsNameFlag(ByVal value As Boolean)
			' Climbs the Parent chain, casting each parent to ContainerBase, until reaching the
			' container that Components.GetBaseParentContainer reports as the base. For a
			' container two levels below the base, the call recurses twice and then sets the
			' field.
			If Me IsNot Components.GetBaseParentContainer(Me) Then
				DirectCast(Me.Parent, ContainerBase).AdSetMustVerifyControlsNameFlag(value)
			Else
				_mustVeriFyControlsName = value
			End If
		End Sub

		Private Sub IContainer_AdSetMustVeriFyControlsNameFlag(ByVal value As Boolean) Implements IContainer.AdSetMustVeriFyControlsNameFlag
			Me.AdSetMustVerifyControlsNameFlag(value)
		End Sub

		Private Sub AdOnControlAdded(ByVal e As System.Windows.Forms.ControlEventArgs) Implements IContainer.AdOnControlAdded
			' Matches the interface by its full name, ignoring case, before casting, so children
			' without IObject are left alone.
			If Not e.Control.GetType.GetInterface(GetType(IObject).ToString, True) Is Nothing Then
				DirectCast(e.Control, IObject).AdControlAddedToContainer()
			End If
		End Sub

		<DefaultValue(True), Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property AdIsAmbientCreationComplete() As Boolean Implements IObjectBase.AdIsAmbientCreationComplete
			Get
				' Reads straight through to the parent, so it needs a parent that implements
				' IObjectBase.
				Return DirectCast(Me.Parent, IObjectBase).AdIsAmbientCreationComplete
			End Get
		End Property

		<DefaultValue(True), Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property AdIsTabOrderActive() As Boolean Implements IObjectBase.AdIsTabOrderActive
			Get
				' With no parent, or in design mode, the getter falls through and returns False,
				' the Boolean default.
				If Not Me.DesignMode Then
					If Me.Parent IsNot Nothing Then
						Return DirectCast(Me.Parent, IObjectBase).AdIsTabOrderActive
					End If
				Else
					'NO TAB ORDER
				End If
			End Get
		End Property

		<DefaultValue(True), Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
		Protected Friend ReadOnly Property AdIsDesigneMode() As Boolean Implements IObjectBase.AdIsDesigneMode
			Get
				If Not Me.DesignMode Then
					If Me.Parent IsNot Nothing Then
						'CONTROLLO ESTERNO - propago la stessa proprietà dell'oggetto genitore
						_isDesigneMode = DirectCast(Me.Parent, IObjectBase).AdIsDesigneMode
						Return _isDesigneMode
					End If
				Else
					'CONTROLLO IN DESIGN MODE - interno
				End If
			End Get
		End Property

		<DefaultValue(True), Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
		Public ReadOnly Property AdControlManager() As ControlManager Implements IObjectBase.AdControlManager
			Get
				' Without a parent the getter falls through and returns Nothing.
				If Me.Parent IsNot Nothing Then
					Return DirectCast(Me.Parent, IObjectBase).AdControlManager
				End If
			End Get
		End Property

		<DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), _
		Browsable(False)> _
		Public ReadOnly Property AdMustVeriFyControlsName() As Boolean Implements IObjectInternal.AdMustVeriFyControlsName
			Get
				' A nested container defers to its parent, so the answer comes from further up the
				' chain, ending at the base container's field.
				If Me IsNot Components.GetBaseParentContainer(Me) Then
					'manda l'informazione al controllo padre
					Return DirectCast(Me.Parent, IObjectInternal).AdMustVeriFyControlsName
				End If
				Return _mustVeriFyControlsName
			End Get
		End Property

		Public Overridable Sub AdDocumentCreationComplete() Implements IObjectInternal.AdDocumentCreationComplete
			Dim i As Integer
			' Passes the notice down one level; child containers that implement IObjectInternal
			' carry it further through their own implementation.
			For i = 0 To Me.Controls.Count - 1
				If Me.Controls.Item(i).GetType.GetInterface(GetType(IObjectInternal).ToString, True) IsNot Nothing Then
					DirectCast(Me.Controls.Item(i), IObjectInternal).AdDocumentCreationComplete()
				End If
			Next
		End Sub

		<Category("Appearance"), Description("Set FullScreen visualization.")> _
		Public Property FullScreenMode() As Boolean
			Get
				Return _fullScreenMode
			End Get
			Set(ByVal Value As Boolean)
				_fullScreenMode = Value
			End Set
		End Property

#End Region

#End Region

#Region "Overrides"

		Protected Overrides Sub OnControlAdded(ByVal e As System.Windows.Forms.ControlEventArgs)
			' The base handler raises ControlAdded first, so subscribers see the new child before
			' AdOnControlAdded tells it that it joined a container.
			MyBase.OnControlAdded(e)

			AdOnControlAdded(e)

		End Sub

#End Region

	End Class
End Namespace
