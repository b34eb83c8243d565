' A button-like control for the application's own designer, made of a main label (lblMain), an
' info label (lblInfo) and Splitter1. It works under two design modes: Windows Forms DesignMode,
' and the application designer flag AdIsDesigneMode, which it takes from its Parent. Its
' ICustomTypeDescriptor members use type-level metadata at run time and instance metadata inside
' DesignMode. The Panel, Article, ImageEdit and IsCloseButton setters keep at most one link target
' set, and each may rewrite Text. Mouse events from the child labels are passed to this control's
' own handlers, which drive the pushed, raised and hover look at run time, or go to
' AdControlManager in the application designer.
Imports System.ComponentModel
Imports System.Drawing.Design
Imports Vellelio.Commerce.Videate.UI.Design
Imports Vellelio.Commerce.Videate.Util
Imports Vellelio.Commerce.Videate.Common.Interfaces
Imports Vellelio.Commerce.Videate.Common.Enums
Imports Vellelio.Commerce.Videate.Common.Structs
Imports Vellelio.Commerce.Videate.UI.Design.Components
Imports Vellelio.Commerce.Videate.ComponentModel
Imports Vellelio.Commerce.Videate.UI.Panels
Imports Vellelio.Configuration
Imports Vellelio.Commerce.Videate.DrawingObjects.UI
Imports Vellelio.Commerce.Videate.Actions

Namespace UI
    <Vellelio.Commerce.Videate.ComponentModel.ToolBoxItem("OBJ_BASE")> _
    Public Class DesignerControl
        Inherits System.Windows.Forms.UserControl
        Implements ICustomTypeDescriptor, IObject

#Region "Variables"

        ''' <summary>
        ''' Drag and resize permissions start fully permissive: both drag axes allowed and every
        ''' resize direction. This class only stores them, for whoever reads them through IObject.
        ''' </summary>
        Private _allowHDrag As Boolean = True
        Private _allowVDrag As Boolean = True
        Private _allowedResizeDirections As ResizeDirection = ResizeDirection.All
        Private _drawContainerGrabHandle As Boolean = False

        ''' <summary>
        ''' Raised only from AdOnNotifyValueChanged, and only once AdEnableNotifyMessage has set
        ''' _isNotifyMessageActive. Nothing in this class sets that flag back to False.
        ''' </summary>
        Public Event AdNotifyValueChanged As IObject.AdNotifyValueChangedEventHandler Implements IObject.AdNotifyValueChanged
        Private _isNotifyMessageActive As Boolean = False

        Private _tooltipText As String = ""
        Private _infoFont As Font = Me.Font
        Private _style As ObjectStyle = ObjectStyle.Normal

        ''' <summary>
        ''' Can be set directly, and is also overwritten by the Style setter while in the
        ''' application designer.
        ''' </summary>
        Private _changeBackColorOnMouseOver As Boolean
        ''' <summary>
        ''' _panel, _article, _imageEdit and _isCloseButton are link targets. Setting any one of
        ''' them to a non-empty value clears the other three.
        ''' </summary>
        Private _panel As String
        Private _article As LinkableArticle
        Private _imageEdit As String
        Private _isCloseButton As Boolean
        ''' <summary>
        ''' Defaults to Pulled (the enum's first value, 0), so a Normal-style control paints a
        ''' raised border until the mouse is pressed on it.
        ''' </summary>
        Private _InternalStatus As InternalState
        Private _drawSelection As Boolean = False
        ''' <summary>
        ''' Holds the BackColor captured in OnMouseEnter so that OnMouseLeave can restore it after
        ''' the darkened hover color.
        ''' </summary>
        Private currentBackColor As System.Drawing.Color
        Private _prezzo As Decimal = 0
        Private _inizializzazione As String = ""
#End Region

#Region "Inherits properties"

        ''' <summary>
        ''' InitializeComponent must run first, because every property that forwards to lblMain,
        ''' lblInfo or Splitter1 needs those child controls to exist.
        ''' </summary>
        Public Sub New()
            InitializeComponent()
            Me.RecreateHandle()
        End Sub

        ''' <summary>
        ''' Button press state read by OnPaint. OnMouseDown sets it to Pushed and OnMouseUp sets it
        ''' back to Pulled, but only for the Normal style.
        ''' </summary>
        Private Enum InternalState As Integer
            Pulled
            Pushed
        End Enum

#End Region

#Region " IObject "

        ''' <summary>
        ''' Outside DesignMode, metadata comes from the type alone. In DesignMode it comes from the
        ''' instance with noCustomTypeDesc set to True, so TypeDescriptor does not call back into
        ''' this ICustomTypeDescriptor implementation and recurse. The methods below follow the same
        ''' pattern.
        ''' </summary>
        Public Function GetAttributes() As System.ComponentModel.AttributeCollection Implements System.ComponentModel.ICustomTypeDescriptor.GetAttributes
            If Not Me.DesignMode Then
                Return TypeDescriptor.GetAttributes(Me.GetType)
            Else
                Return TypeDescriptor.GetAttributes(Me, True)
            End If
        End Function

        Public Function GetClassName() As String Implements System.ComponentModel.ICustomTypeDescriptor.GetClassName
            If Not Me.DesignMode Then
                Return TypeDescriptor.GetClassName(Me.GetType)
            Else
                Return TypeDescriptor.GetClassName(Me, True)
            End If
        End Function

        ''' <summary>
        ''' A component name belongs to an instance, not a type, so both branches query this
        ''' instance.
        ''' </summary>
        Public Function GetComponentName() As String Implements System.ComponentModel.ICustomTypeDescriptor.GetComponentName
            If Not Me.DesignMode Then
                Return TypeDescriptor.GetComponentName(Me, True)
            Else
                Return TypeDescriptor.GetComponentName(Me, True)
            End If
        End Function

        Public Function GetConverter() As System.ComponentModel.TypeConverter Implements System.ComponentModel.ICustomTypeDescriptor.GetConverter
            If Not Me.DesignMode Then
                Return TypeDescriptor.GetConverter(Me.GetType)
            Else
                Return TypeDescriptor.GetConverter(Me, True)
            End If
        End Function

        Public Function GetDefaultEvent() As System.ComponentModel.EventDescriptor Implements System.ComponentModel.ICustomTypeDescriptor.GetDefaultEvent
            If Not Me.DesignMode Then
                Return TypeDescriptor.GetDefaultEvent(Me.GetType)
            Else
                Return TypeDescriptor.GetDefaultEvent(Me, True)
            End If
        End Function

        Public Function GetDefaultProperty() As System.ComponentModel.PropertyDescriptor Implements System.ComponentModel.ICustomTypeDescriptor.GetDefaultProperty
            If Not Me.DesignMode Then
                Return TypeDescriptor.GetDefaultProperty(Me.GetType)
            Else
                Return TypeDescriptor.GetDefaultProperty(Me, True)
            End If
        End Function

        Public Function GetEditor(ByVal editorBaseType As System.Type) As Object Implements System.ComponentModel.ICustomTypeDescriptor.GetEditor
            If Not Me.DesignMode Then
                Return TypeDescriptor.GetEditor(Me.GetType, editorBaseType)
            Else
                Return TypeDescriptor.GetEditor(Me, editorBaseType, True)
            End If
        End Function

        Public Function GetEvents() As System.ComponentModel.EventDescriptorCollection Implements System.ComponentModel.ICustomTypeDescriptor.GetEvents
            If Not Me.DesignMode Then
                Return TypeDescriptor.GetEvents(Me.GetType)
            Else
                Return TypeDescriptor.GetEvents(Me, True)
            End If
        End Function

        Public Function GetEvents(ByVal attributes() As System.Attribute) As System.ComponentModel.EventDescriptorCollection Implements System.ComponentModel.ICustomTypeDescriptor.GetEvents
            If Not Me.DesignMode Then
                Return TypeDescriptor.GetEvents(Me.GetType, attributes)
            Else
                Return TypeDescriptor.GetEvents(Me, attributes, True)
            End If
        End Function

        ''' <summary>
        ''' Passes a Nothing filter to the overload, so a subclass that overrides the filtered
        ''' overload also controls the unfiltered list.
        ''' </summary>
        Public Function GetProperties() As System.ComponentModel.PropertyDescriptorCollection Implements System.ComponentModel.ICustomTypeDescriptor.GetProperties
            Return Me.GetProperties(Nothing)
        End Function

        ''' <summary>
        ''' At run time, the property list the property grid sees is built by
        ''' Util.Components.GetProperties with the Component list. In DesignMode, the full instance
        ''' list is returned.
        ''' </summary>
        Public Overridable Function GetProperties(ByVal attributes() As System.Attribute) As System.ComponentModel.PropertyDescriptorCollection Implements System.ComponentModel.ICustomTypeDescriptor.GetProperties
            If Not Me.DesignMode Then
                Return Vellelio.Commerce.Videate.Util.Components.GetProperties(Me, attributes, Vellelio.Commerce.Videate.Util.Components.PropertyList.Component)
            Else
                Return TypeDescriptor.GetProperties(Me, attributes, True)
            End If
        End Function

        ''' <summary>
        ''' Every descriptor is owned by this control, so property reads and writes from a grid go
        ''' straight to its members.
        ''' </summary>
        Public Function GetPropertyOwner(ByVal pd As System.ComponentModel.PropertyDescriptor) As Object Implements System.ComponentModel.ICustomTypeDescriptor.GetPropertyOwner
            Return Me
        End Function

        ''' <summary>
        ''' True only outside Windows Forms DesignMode, inside the application designer and with a
        ''' parent present; then the parent's own value is passed through. For example, DesignMode
        ''' False, AdIsDesigneMode True and a parent reporting True give True. A parent that does
        ''' not implement IObjectInternal makes CType throw InvalidCastException.
        ''' </summary>
        Public ReadOnly Property AdIsTabOrderActive() As Boolean Implements IObjectBase.AdIsTabOrderActive
            Get
                Return If(Me.DesignMode OrElse Not AdIsDesigneMode OrElse Me.Parent Is Nothing, False, (CType(Me.Parent, IObjectInternal).AdIsTabOrderActive))
            End Get
        End Property

        <DefaultValue(True), Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property AdIsAmbientCreationComplete() As Boolean Implements IObjectBase.AdIsAmbientCreationComplete
            Get
                ' False in DesignMode or while unparented; otherwise the parent decides.
                Return If(Me.DesignMode OrElse Me.Parent Is Nothing, False, CType(Me.Parent, IObjectInternal).AdIsAmbientCreationComplete)
            End Get
        End Property

        ''' <summary>
        ''' Each read with a parent refreshes the cached _isDesigneMode from that parent. Without a
        ''' parent the last cached value is returned, which is False if no parent was ever seen.
        ''' </summary>
        Public ReadOnly Property AdIsDesigneMode() As Boolean Implements IObjectBase.AdIsDesigneMode
            Get
                If Not Me.Parent Is Nothing Then
                    Me._isDesigneMode = CType(Me.Parent, IObjectBase).AdIsDesigneMode
                End If

                Return Me._isDesigneMode
            End Get
        End Property

        Private _isDesigneMode As Boolean

        ''' <summary>
        ''' Checks run only in the application designer when the parent chain asks for name checks.
        ''' An empty name, or one that Util.Components.IsCorrectControlName rejects, throws
        ''' ApplicationException before MyBase.Name changes, so the old name stays.
        ''' </summary>
        <CategoryDesign(), Browsable(True)> _
        Public Shadows Property Name() As String
            Get
                Return MyBase.Name
            End Get
            Set(ByVal value As String)
                If Me.AdIsDesigneMode AndAlso Me.AdMustVeriFyControlsName Then
                    If (value = String.Empty) Then
                        Throw New ApplicationException(Shortcut.Traduci("E' necessario inserire un nome valido."))
                    End If
                    If Not Vellelio.Commerce.Videate.Util.Components.IsCorrectControlName(Me, value) Then
                        Throw New ApplicationException(Shortcut.Traduci("Il nome non è valido, oppure esiste già un oggetto con questo nome."))
                    End If
                End If

                MyBase.Name = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing while unparented. ctl_MouseDown calls into it in the application designer, so
        ''' the control must have a parent by then.
        ''' </summary>
        <Browsable(False)> _
        Public ReadOnly Property AdControlManager() As Design.ControlManager Implements IObjectBase.AdControlManager
            Get
                Return If(Parent Is Nothing, Nothing, CType(Parent, IObjectInternal).AdControlManager)
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
        Public ReadOnly Property AdMustVeriFyControlsName() As Boolean Implements IObjectInternal.AdMustVeriFyControlsName
            Get
                Return If(Me.Parent Is Nothing, False, CType(Me.Parent, IObjectInternal).AdMustVeriFyControlsName)
            End Get
        End Property

        ''' <summary>
        ''' Plain stored flag with no side effects. The same holds for AdAllowVDrag,
        ''' AdAllowedResizeDirections and AdDrawContainerGrabHandle.
        ''' </summary>
        Public Property AdAllowHDrag() As Boolean Implements IObject.AdAllowHDrag
            Get
                Return Me._allowHDrag
            End Get

            Set(ByVal value As Boolean)
                Me._allowHDrag = value
            End Set
        End Property

        Public Property AdAllowVDrag() As Boolean Implements IObject.AdAllowVDrag
            Get
                Return Me._allowVDrag
            End Get

            Set(ByVal value As Boolean)
                Me._allowVDrag = value
            End Set
        End Property

        Public Property AdAllowedResizeDirections() As ResizeDirection Implements IObject.AdAllowedResizeDirections
            Get
                Return Me._allowedResizeDirections
            End Get

            Set(ByVal value As ResizeDirection)
                Me._allowedResizeDirections = value
            End Set
        End Property

        Public Property AdDrawContainerGrabHandle() As Boolean Implements IObject.AdDrawContainerGrabHandle
            Get
                Return Me._drawContainerGrabHandle
            End Get

            Set(ByVal value As Boolean)
                Me._drawContainerGrabHandle = value
            End Set
        End Property

        ''' <summary>
        ''' One-way switch: after this call, value-change notifications are raised whenever the
        ''' control is not in the application designer.
        ''' </summary>
        Public Sub AdEnableNotifyMessage() Implements IObject.AdEnableNotifyMessage
            _isNotifyMessageActive = True
        End Sub

        ''' <summary>
        ''' In the application designer, or before AdEnableNotifyMessage, the event is
        ''' dropped, not queued.
        ''' </summary>
        Protected Sub AdOnNotifyValueChanged(ByVal e As NotifyValueChangedEventArgs)
            If Not Me.AdIsDesigneMode AndAlso Me._isNotifyMessageActive Then
                RaiseEvent AdNotifyValueChanged(Me, e)
            End If
        End Sub

        ''' <summary>
        ''' Explicit IObject bridge, so callers using the interface reach the same guarded Protected
        ''' method that subclasses call.
        ''' </summary>
        Private Sub IObject_AdOnNotifyValueChanged(ByVal e As NotifyValueChangedEventArgs) Implements IObject.AdOnNotifyValueChanged
            AdOnNotifyValueChanged(e)
        End Sub

        ''' <summary>
        ''' Empty overridable hook. The private bridge below lets IObject callers reach any subclass
        ''' override; the next three hooks are wired the same way.
        ''' </summary>
        Protected Overridable Sub AdClearControlBeforeDispose()

        End Sub
        Private Sub AdClearControlBeforeDispose_IObject() Implements IObject.AdClearControlBeforeDispose
            AdClearControlBeforeDispose()
        End Sub

        Protected Overridable Sub AdControlAddedToContainer()

        End Sub
        Private Sub AdControlAddedToContainer_IObjectInternal() Implements IObject.AdControlAddedToContainer
            AdControlAddedToContainer()
        End Sub

        ''' <summary>
        ''' Overridable hook reached through IObject.AdControlCreationCompleted; isCreatingDocument
        ''' is passed through unchanged from the interface caller.
        ''' </summary>
        Protected Overridable Sub AdControlCreationCompleted(ByVal isCreatingDocument As Boolean)
            If Not Me.AdIsDesigneMode Then
                If Me._panel <> String.Empty Then
                ElseIf Not Me._article.IsEmpty Then
                End If
            End If
        End Sub
        Private Sub AdControlCreationCompleted_IObject(ByVal isCreatingDocument As Boolean) Implements IObject.AdControlCreationCompleted
            AdControlCreationCompleted(isCreatingDocument)
        End Sub

        Protected Overridable Sub AdDocumentCreationComplete()

        End Sub
        Private Sub AdDocumentCreationComplete_IObjectInternal() Implements IObjectInternal.AdDocumentCreationComplete
            AdDocumentCreationComplete()
        End Sub

#End Region

#Region "Appearance"

        ''' <summary>
        ''' A negative value is ignored and the previous index kept, so the
        ''' ArgumentOutOfRangeException the base setter raises for negatives is never reached.
        ''' </summary>
        <Browsable(False)> _
        Public Shadows Property TabIndex() As Integer
            Get
                Return MyBase.TabIndex
            End Get
            Set(ByVal Value As Integer)
                If Value >= 0 Then
                    MyBase.TabIndex = Value
                End If

            End Set
        End Property

        ''' <summary>
        ''' The value is always stored, but tooltips are attached to both labels only at run time,
        ''' outside both design modes, and only for non-empty text passed through Shortcut.Traduci.
        ''' Setting an empty string later does not detach tooltips already set.
        ''' </summary>
        <CategoryInfo(), Editor(GetType(Design.StringEditor), GetType(UITypeEditor))> _
         Public Property TooltipText() As String
            Get
                Return Me._tooltipText
            End Get
            Set(ByVal Value As String)
                Me._tooltipText = Value

                If Not Me.DesignMode AndAlso Not Me.AdIsDesigneMode Then
                    If Me._tooltipText <> "" Then
                        Me.ToolTip.SetToolTip(Me.lblInfo, Shortcut.Traduci(Me._tooltipText))
                        Me.ToolTip.SetToolTip(Me.lblMain, Shortcut.Traduci(Me._tooltipText))
                    End If
                End If
            End Set
        End Property

        ''' <summary>
        ''' Text lives on lblMain, not on the base control. The ImageEdit and IsCloseButton checks
        ''' and AdText all read and write the label's caption.
        ''' </summary>
        <Browsable(True), Editor(GetType(Design.StringEditor), GetType(UITypeEditor))> _
            Public Overrides Property Text() As String
            Get
                Return Me.lblMain.Text
            End Get
            Set(ByVal Value As String)
                Me.lblMain.Text = Value
            End Set
        End Property

        <Category("Appearance")> _
            Public Property TextAlign() As ContentAlignment
            Get
                Return Me.lblMain.TextAlign
            End Get
            Set(ByVal Value As ContentAlignment)
                Me.lblMain.TextAlign = Value
            End Set
        End Property

        <Category("Appearance"), DefaultValue(GetType(ImageConverter), Nothing)> _
           Public Property Image() As System.Drawing.Image
            Get
                Return Me.lblMain.Image
            End Get
            Set(ByVal Value As System.Drawing.Image)
                Me.lblMain.Image = Value
            End Set
        End Property

        <Category("Appearance")> _
            Public Property ImageAlign() As ContentAlignment
            Get
                Return Me.lblMain.ImageAlign
            End Get
            Set(ByVal Value As ContentAlignment)
                Me.lblMain.ImageAlign = Value
            End Set
        End Property

        ''' <summary>
        ''' Copies the color to lblMain only. lblInfo keeps its own color, set through
        ''' InfoBackColor.
        ''' </summary>
        Public Overrides Property BackColor() As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(ByVal Value As Color)
                MyBase.BackColor = Value
                Me.lblMain.BackColor = Value
            End Set
        End Property

        Public Overrides Property ForeColor() As Color
            Get
                Return MyBase.ForeColor
            End Get
            Set(ByVal Value As Color)
                MyBase.ForeColor = Value
                Me.lblMain.ForeColor = Value
            End Set
        End Property

        <CategoryInfo()> _
        Public Property InfoBackColor() As Color
            Get
                Return Me.lblInfo.BackColor
            End Get
            Set(ByVal Value As Color)
                Me.lblInfo.BackColor = Value
            End Set
        End Property

        <CategoryInfo()> _
        Public Property InfoFont() As Font
            Get
                Return Me.lblInfo.Font
            End Get
            Set(ByVal Value As Font)
                Me.lblInfo.Font = Value
            End Set
        End Property

        <CategoryInfo()> _
        Public Property InfoForeColor() As Color
            Get
                Return Me.lblInfo.ForeColor
            End Get
            Set(ByVal Value As Color)
                Me.lblInfo.ForeColor = Value
            End Set
        End Property

        <CategoryInfo(), DefaultValue(GetType(ImageConverter), Nothing)> _
         Public Property InfoImage() As System.Drawing.Image
            Get
                Return Me.lblInfo.Image
            End Get
            Set(ByVal Value As System.Drawing.Image)
                Me.lblInfo.Image = Value
            End Set
        End Property

        <CategoryInfo()> _
        Public Property InfoImageAlign() As ContentAlignment
            Get
                Return Me.lblInfo.ImageAlign
            End Get
            Set(ByVal Value As ContentAlignment)
                Me.lblInfo.ImageAlign = Value
            End Set
        End Property

        ''' <summary>
        ''' Splitter1 is shown only while the info area has height. For example, Size(120, 0) hides
        ''' it and Size(120, 16) shows it.
        ''' </summary>
        <CategoryInfo()> _
         Public Property InfoSize() As Size
            Get
                Return Me.lblInfo.Size
            End Get
            Set(ByVal Value As Size)
                Me.lblInfo.Size = Value
                Me.Splitter1.Visible = Value.Height > 0
            End Set
        End Property

        <CategoryInfo(), Editor(GetType(Design.StringEditor), GetType(UITypeEditor))> _
        Public Property InfoText() As String
            Get
                Return Me.lblInfo.Text
            End Get
            Set(ByVal Value As String)
                Me.lblInfo.Text = Value
            End Set
        End Property

        <CategoryInfo()> _
        Public Property InfoTextAlign() As ContentAlignment
            Get
                Return Me.lblInfo.TextAlign
            End Get
            Set(ByVal Value As ContentAlignment)
                Me.lblInfo.TextAlign = Value
            End Set
        End Property

        ''' <summary>
        ''' In the application designer, choosing Flat turns hover darkening on and any other style
        ''' turns it off, overwriting an explicit ChangeBackColorOnMouseOver. Outside that designer
        ''' the hover flag is left alone. Invalidate repaints the border for the new style.
        ''' </summary>
        <Category("Appearance"), Description("The border style")> _
        Public Property Style() As ObjectStyle
            Get
                Return Me._style
            End Get
            Set(ByVal Value As ObjectStyle)
                Me._style = Value
                If AdIsDesigneMode Then
                    _changeBackColorOnMouseOver = (_style = ObjectStyle.Flat)
                End If

                Invalidate()
            End Set
        End Property

        <Category("Appearance"), Description("Set if the backcolor change when the mouse is over the control")> _
        Public Property ChangeBackColorOnMouseOver() As Boolean
            Get
                Return Me._changeBackColorOnMouseOver
            End Get
            Set(ByVal Value As Boolean)
                Me._changeBackColorOnMouseOver = Value
            End Set
        End Property

        ''' <summary>
        ''' A non-empty panel clears the other link targets and shows the panel name as the caption.
        ''' Setting an empty string clears only _panel and leaves Text and the other targets
        ''' unchanged.
        ''' </summary>
        <CategoryExtensions(), Editor(GetType(SearchEditor), GetType(UITypeEditor)), _
         DefaultValueAttribute(GetType(String), "")> _
        Public Property Panel() As String
            Get
                Return Me._panel
            End Get
            Set(ByVal Value As String)
                Me._panel = Value
                If Value <> String.Empty Then
                    Me._article = Nothing
                    Me._imageEdit = String.Empty
                    Me._isCloseButton = False
                    Me.Text = Value
                End If
            End Set
        End Property

        ''' <summary>
        ''' A non-empty article clears the other link targets and sets the caption to Vendor and
        ''' CodeArt joined by " - ", e.g. Vendor "V1" and CodeArt "123" give "V1 - 123". An empty
        ''' article is stored without touching the others.
        ''' </summary>
        <CategoryExtensions(), Editor(GetType(SearchEditor), GetType(UITypeEditor)), _
         DefaultValue(GetType(LinkableArticle), Nothing)> _
         Public Property Article() As LinkableArticle
            Get
                Return Me._article
            End Get
            Set(ByVal Value As LinkableArticle)
                Me._article = Value
                If Not Value.IsEmpty Then
                    Me._panel = String.Empty
                    Me._imageEdit = String.Empty
                    Me._isCloseButton = False
                    Me.Text = Value.Vendor & " - " & Value.CodeArt
                End If
            End Set
        End Property

        ''' <summary>
        ''' A non-empty image clears the other link targets. The caption becomes "Image" only when
        ''' it is empty or still starts with the control's Name (as a default caption such as
        ''' "DesignerControl1" does), so captions the user typed are kept.
        ''' </summary>
        <CategoryExtensions(), DefaultValue(""), Editor(GetType(ImageNameEditor), GetType(UITypeEditor))> _
         Public Property ImageEdit() As String
            Get
                Return Me._imageEdit
            End Get
            Set(ByVal Value As String)
                Me._imageEdit = Value
                If Value <> String.Empty Then
                    Me._article = Nothing
                    Me._panel = String.Empty
                    Me._isCloseButton = False
                    If Me.Text = "" OrElse Me.Text.StartsWith(Me.Name) Then
                        Me.Text = "Image"
                    End If
                End If
            End Set
        End Property

        ''' <summary>
        ''' True clears the other link targets and, with the same empty-or-starts-with-Name rule as
        ''' ImageEdit, sets the caption to "Close". False only clears the flag.
        ''' </summary>
        <CategoryExtensions(), DefaultValue(False)> _
        Public Property IsCloseButton() As Boolean
            Get
                Return Me._isCloseButton
            End Get
            Set(ByVal Value As Boolean)
                Me._isCloseButton = Value
                If Value Then
                    Me._article = Nothing
                    Me._panel = String.Empty
                    Me._imageEdit = String.Empty
                    If Me.Text = "" OrElse Me.Text.StartsWith(Me.Name) Then
                        Me.Text = "Close"
                    End If
                End If

            End Set
        End Property

#End Region

#Region "Mouse Events"

        ''' <summary>
        ''' Normal style draws a sunken border while pushed and a raised one otherwise, plus a focus
        ''' rectangle from Util.Components.AdjustRectangle(..., -5) while _drawSelection is set.
        ''' Flat draws a flat border, and any other style draws none. Borders are drawn around
        ''' e.ClipRectangle.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)

            If Me._style = ObjectStyle.Normal Then
                If Me._InternalStatus = InternalState.Pushed Then
                    System.Windows.Forms.ControlPaint.DrawBorder3D(e.Graphics, e.ClipRectangle, Windows.Forms.Border3DStyle.Sunken)
                ElseIf Me._InternalStatus = InternalState.Pulled Then
                    System.Windows.Forms.ControlPaint.DrawBorder3D(e.Graphics, e.ClipRectangle, Windows.Forms.Border3DStyle.Raised)
                End If
                If Me._drawSelection Then
                    System.Windows.Forms.ControlPaint.DrawFocusRectangle(e.Graphics, Vellelio.Commerce.Videate.Util.Components.AdjustRectangle(e.ClipRectangle, -5), Me.ForeColor, Me.BackColor)
                End If
            ElseIf Me._style = ObjectStyle.Flat Then
                System.Windows.Forms.ControlPaint.DrawBorder3D(e.Graphics, e.ClipRectangle, Windows.Forms.Border3DStyle.Flat)
            End If
        End Sub

        ''' <summary>
        ''' In the application designer the base call is skipped, so the Enter event is not raised
        ''' and no focus rectangle appears. Refresh after Invalidate repaints at once instead of
        ''' waiting for the next paint message.
        ''' </summary>
        Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
            If Not AdIsDesigneMode Then
                MyBase.OnEnter(e)
                If Me._style = ObjectStyle.Normal Then
                    Me._drawSelection = True
                    Me.Invalidate()
                    Me.Refresh()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Mirrors OnEnter: outside the application designer it raises Leave and clears the focus
        ''' rectangle for Normal style. In the designer, Leave is not raised.
        ''' </summary>
        Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
            If Not AdIsDesigneMode Then
                MyBase.OnLeave(e)
                If Me._style = ObjectStyle.Normal Then
                    Me._drawSelection = False
                    Me.Invalidate()
                    Me.Refresh()
                End If
            End If

        End Sub

        ''' <summary>
        ''' In the application designer neither the pushed state nor the MouseDown event occurs;
        ''' presses on child labels go to AdControlManager through ctl_MouseDown.
        ''' </summary>
        Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
            If Not AdIsDesigneMode Then
                If Me._style = ObjectStyle.Normal Then
                    Me._InternalStatus = InternalState.Pushed
                    Me.Invalidate()
                    Me.Refresh()
                End If

                MyBase.OnMouseDown(e)
            End If
        End Sub

        ''' <summary>
        ''' Unlike OnMouseDown, the base call runs in both modes, so MouseUp is raised even in the
        ''' application designer.
        ''' </summary>
        Protected Overrides Sub OnMouseUp(ByVal e As System.Windows.Forms.MouseEventArgs)
            If Not AdIsDesigneMode Then
                If Me._style = ObjectStyle.Normal Then
                    Me._InternalStatus = InternalState.Pulled
                    Me.Invalidate()
                    Me.Refresh()
                End If

            End If
            MyBase.OnMouseUp(e)
        End Sub

        ''' <summary>
        ''' Saves the current color before darkening it with ControlPaint.Dark. Because the
        ''' BackColor setter also colors lblMain, the whole main area darkens.
        ''' </summary>
        Protected Overrides Sub OnMouseEnter(ByVal e As System.EventArgs)
            If Not AdIsDesigneMode Then
                If Me._changeBackColorOnMouseOver Then
                    Me.currentBackColor = Me.BackColor
                    Me.BackColor = System.Windows.Forms.ControlPaint.Dark(Me.BackColor)
                End If
            End If

            MyBase.OnMouseEnter(e)

        End Sub

        ''' <summary>
        ''' Restores the color saved by the latest OnMouseEnter. Calling this again without an Enter
        ''' in between sets the same color, so repeated leaves change nothing.
        ''' </summary>
        Protected Overrides Sub OnMouseLeave(ByVal e As System.EventArgs)
            If Not AdIsDesigneMode Then
                If Me._changeBackColorOnMouseOver Then
                    Me.BackColor = Me.currentBackColor
                End If
            End If

            MyBase.OnMouseLeave(e)
        End Sub

#End Region

#Region "MouseEvents Children"

        ''' <summary>
        ''' In the application designer a press on any child part goes to AdControlManager with this
        ''' control as target, so the whole control is handled as one object. The event's
        ''' coordinates stay relative to the child that was pressed.
        ''' </summary>
        Private Sub ctl_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblMain.MouseDown, lblInfo.MouseDown, Splitter1.MouseDown
            If AdIsDesigneMode Then
                Me.AdControlManager.PerformMouseDown(Me, e)
            Else
                Me.OnMouseDown(e)
            End If
        End Sub

        Private Sub ctl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMain.MouseEnter, lblInfo.MouseEnter, Splitter1.MouseEnter
            Me.OnMouseEnter(e)
        End Sub

        ''' <summary>
        ''' Child coordinates are converted to this control's client space by way of screen
        ''' coordinates. For example, with lblInfo at (0, 20) inside the control, a move at (5, 3)
        ''' on the label arrives as (5, 23).
        ''' </summary>
        Private Sub ctl_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblMain.MouseMove, lblInfo.MouseMove, Splitter1.MouseMove
            Dim c As System.Windows.Forms.Control = CType(sender, System.Windows.Forms.Control)
            Dim pt As System.Drawing.Point = Me.PointToClient(c.PointToScreen(New System.Drawing.Point(e.X, e.Y)))
            Dim ev As System.Windows.Forms.MouseEventArgs = New System.Windows.Forms.MouseEventArgs(e.Button, e.Clicks, pt.X, pt.Y, e.Delta)

            Me.OnMouseMove(ev)
        End Sub

        ''' <summary>
        ''' Forwarded with the child's own coordinates; no conversion is done, unlike MouseMove.
        ''' </summary>
        Private Sub ctl_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblMain.MouseUp, lblInfo.MouseUp, Splitter1.MouseUp
            Me.OnMouseUp(e)
        End Sub

        Private Sub ctl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMain.MouseLeave, lblInfo.MouseLeave, Splitter1.MouseLeave
            Me.OnMouseLeave(e)
        End Sub

        Private Sub lblInfo_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblInfo.MouseLeave, lblMain.MouseLeave, Splitter1.MouseLeave
            Me.OnMouseLeave(e)
        End Sub

        ''' <summary>
        ''' Clicks on either label raise this control's Click. Splitter1 clicks are not forwarded.
        ''' </summary>
        Private Sub ctl_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblInfo.Click, lblMain.Click
            Me.OnClick(e)
        End Sub

#End Region

#Region "Extra Properties"
        ''' <summary>
        ''' Plain stored value with no validation or side effects; AdInizializzazione below is the
        ''' same.
        ''' </summary>
        Public Property AdPrezzo() As Decimal
            Get
                Return Me._prezzo
            End Get
            Set(ByVal value As Decimal)
                Me._prezzo = value
            End Set
        End Property
        Public Property AdInizializzazione() As String
            Get
                Return Me._inizializzazione
            End Get
            Set(ByVal value As String)
                Me._inizializzazione = value
            End Set
        End Property
        ''' <summary>
        ''' Alias of Text, so it reads and writes lblMain's caption, including the captions that the
        ''' Panel, Article, ImageEdit and IsCloseButton setters write.
        ''' </summary>
        Public Property AdText() As String
            Get
                Return Me.Text
            End Get
            Set(ByVal value As String)
                Me.Text = value
            End Set
        End Property
        ''' <summary>
        ''' Alias of InfoText, so it reads and writes lblInfo's caption directly.
        ''' </summary>
        Public Property AdInfoText() As String
            Get
                Return Me.InfoText
            End Get
            Set(ByVal value As String)
                Me.InfoText = value
            End Set
        End Property

#End Region

    End Class

End Namespace
