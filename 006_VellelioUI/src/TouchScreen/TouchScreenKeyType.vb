' Lists the keys a touch-screen key event can report, each with a Description attribute holding
' its display text. Members carry no explicit values, so they are numbered from zero in
' declaration order: UserDefined is 0, Alt 1, F1 14 and Up 41.
Imports System.Windows.Forms
Imports System.ComponentModel

Namespace TouchScreen
Public Class Enums
    Public Enum TouchScreenKeyType
        ''' <summary>
        ''' Descriptions can be read with Vellelio.UI.Enums.GetDescrizioneEnumerativo.
        ''' </summary>
        <Description("User Defined")> UserDefined
        <Description("Alt")> Alt
        ''' <summary>
        ''' Back is 2 here, but Keys.Back in System.Windows.Forms.Keys is 8, so a cast between the
        ''' two enums gives a different key, and conversion has to go by name.
        ''' </summary>
        <Description("Back")> Back
        <Description("Cancel")> Cancel
        <Description("Cancel Button")> CancelButton
        <Description("Clear")> Clear
        <Description("CapsLock")> CapsLock
        <Description("Confirm Button")> ConfirmButton
        ''' <summary>
        ''' The member is named ControlKey but its description is Control; ShiftKey and Shift differ
        ''' in the same way.
        ''' </summary>
        <Description("Control")> ControlKey
        <Description("Delete")> Delete
        <Description("Down")> Down
        <Description("End")> [End]
        <Description("Enter")> Enter
        <Description("Escape")> Escape
        <Description("F1")> F1
        <Description("F2")> F2
        <Description("F3")> F3
        <Description("F4")> F4
        <Description("F5")> F5
        <Description("F6")> F6
        <Description("F7")> F7
        <Description("F8")> F8
        <Description("F9")> F9
        <Description("F10")> F10
        <Description("F11")> F11
        <Description("F12")> F12
        <Description("Home")> Home
        <Description("Help")> Help
        <Description("Insert")> Insert
        <Description("Left")> Left
        <Description("LineFeed")> LineFeed
        <Description("LWin")> LWin
        <Description("NumLock")> NumLock
        <Description("Pause")> Pause
        <Description("Print")> Print
        <Description("Right")> Right
        <Description("RWin")> RWin
        <Description("Scroll")> Scroll
        <Description("Shift")> ShiftKey
        <Description("Space")> Space
        <Description("Tab")> Tab
        <Description("Up")> Up
    End Enum
End Class
End Namespace
