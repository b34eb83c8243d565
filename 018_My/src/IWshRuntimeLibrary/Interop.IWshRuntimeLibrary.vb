Imports System.Runtime.InteropServices

Namespace IWshRuntimeLibrary
	''' <summary>
	''' The members have to keep these DispIds, since the COM object is reached
	''' through them.
	''' </summary>
	<ComImport(), Guid("F935DC23-1CF0-11D0-ADB9-00C04FD58A0B"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), System.Reflection.DefaultMember("FullName")> _
	Public Interface IWshShortcut
		''' <summary>
		''' DispId 0 is the default member, which matches DefaultMember("FullName").
		''' </summary>
		<DispId(0)> _
		ReadOnly Property FullName() As String
		''' <summary>
		''' Gets or sets the shortcut description.
		''' </summary>
		<DispId(1001)> _
		Property Description() As String
		''' <summary>
		''' Gets or sets the Icon location.
		''' </summary>
		<DispId(1003)> _
		Property IconLocation() As String
		''' <summary>
		''' Gets or sets the shortcut target path.
		''' </summary>
		<DispId(1005)> _
		Property TargetPath() As String
		''' <summary>
		''' Gets or sets the shortcut default windows style.
		''' </summary>
		<DispId(1006)> _
		Property WindowStyle() As Integer
		''' <summary>
		''' Gets or sets the shortcut default working directory.
		''' </summary>
		<DispId(1007)> _
		Property WorkingDirectory() As String
		''' <summary>
		''' Saves the shortcut link
		''' </summary>
		<DispId(2001)> _
		Sub Save()
	End Interface
End Namespace
