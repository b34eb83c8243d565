Imports System.Runtime.InteropServices

Namespace IWshRuntimeLibrary
	''' <summary>
	''' The WScript.Shell object, with the one member the installer calls. It is reached through COM
	''' activation of the class id the installer names (72C24DD5-D70A-438B-8A42-98424B88AFB8), which
	''' also serves as this interface's id; CreateShortcut is its first method after IDispatch's.
	''' </summary>
	<ComImport(), Guid("72C24DD5-D70A-438B-8A42-98424B88AFB8")> _
	Public Interface WshShell
		''' <summary>
		''' Returns the shortcut object (an IWshShortcut) for the .lnk file at PathLink; nothing is
		''' written until its Save is called.
		''' </summary>
		Function CreateShortcut(ByVal PathLink As String) As <MarshalAs(UnmanagedType.IDispatch)> Object
	End Interface
End Namespace
