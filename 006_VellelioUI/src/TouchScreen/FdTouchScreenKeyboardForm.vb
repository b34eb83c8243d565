' Provides an on-screen keyboard dialog that edits one text box by appending the value carried in
' each key's click arguments. Key, delete and clear handlers change txtText directly, while
' SHIFT_Click rewrites each character key's caption and value together. OK and Cancel both copy
' the text into FdTesto, set DialogResult, raise their own event and close, so a caller can read
' the outcome after ShowDialog or through the events.
Namespace TouchScreen
Public Class FdTouchScreenKeyboardForm
    ''' <summary>
    ''' Holds a copy of the edited text taken when OK or Cancel is pressed, so it keeps the last
    ''' value even on cancel; it is not updated while typing.
    ''' </summary>
    Public FdTesto As String 'vecchio

    ''' <summary>
    ''' Raised from the OK handler before the form closes, passing on the OK key's sender and
    ''' arguments unchanged.
    ''' </summary>
    Public Event FdConferma(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event FdAnnulla(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region " PROPERTY & PROPRIETà  PUBBLICHE "

    ''' <summary>
    ''' Shadows Form.Text so that Text on this class reads and writes the edit box instead of the
    ''' window caption; code holding the form through a Form-typed variable still reaches the
    ''' caption, because Shadows is resolved by the declared type. Browsable(False) keeps it out of
    ''' the designer property grid.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Public Shadows Property Text() As System.String
        Get
            Return Me.txtText.Text
        End Get
        Set(ByVal Value As System.String)
            Me.txtText.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Caption shown with the edit box, read and written straight through to lblLabel.
    ''' </summary>
    Public Property Label() As System.String
        Get
            Return Me.lblLabel.Text
        End Get
        Set(ByVal Value As System.String)
            Me.lblLabel.Text = Value
        End Set
    End Property

#End Region

#Region " EVENTI CONTROLLI FORM "

    ''' <summary>
    ''' FdTesto and DialogResult are set before the event is raised, so a FdConferma handler already
    ''' sees the final text and the OK result; Close comes last so handlers can still use the form's
    ''' controls.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As TouchScreenKeyEventArgs) Handles btnOK.Click
        Me.FdTesto = txtText.Text
        DialogResult = Windows.Forms.DialogResult.OK
        RaiseEvent FdConferma(sender, e)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Mirrors the OK handler and still copies the text into FdTesto, so a caller must check
    ''' DialogResult or listen to FdAnnulla to tell a cancel from a confirm.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As TouchScreenKeyEventArgs) Handles btnCancel.Click
        Me.FdTesto = txtText.Text
        DialogResult = Windows.Forms.DialogResult.Cancel
        RaiseEvent FdAnnulla(sender, e)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Appends the key's UserValue rather than its caption, so the character typed is whatever
    ''' SHIFT_Click last stored; for example, pressing the A key on "ab" in the unshifted layout
    ''' gives "aba".
    ''' </summary>
    Private Sub OnButtonClick(ByVal sender As Object, ByVal e As TouchScreenKeyEventArgs) Handles btn1.Click, _
    btn3.Click, _
    btn2.Click, _
    btn6.Click, _
    btn7.Click, _
    btn5.Click, _
    btn4.Click, _
    btn9.Click, _
    btn0.Click, _
    btn8.Click, _
    btnU.Click, _
    btnO.Click, _
    btnI.Click, _
    btnY.Click, _
    btnT.Click, _
    btnE.Click, _
    btnR.Click, _
    btnW.Click, _
    btnP.Click, _
    btnQ.Click, _
    btnSHARP.Click, _
    btnG.Click, _
    btnD.Click, _
    btnS.Click, _
    btnH.Click, _
    btnK.Click, _
    btnAPICE.Click, _
    btnL.Click, _
    btnJ.Click, _
    btnF.Click, _
    btnA.Click, _
    btnMINUS.Click, _
    btnB.Click, _
    btnC.Click, _
    btnX.Click, _
    btnN.Click, _
    btnCOMMA.Click, _
    btnPOINT.Click, _
    btnM.Click, _
    btnV.Click, _
    btnBACKSLASH.Click, _
    btnZ.Click, _
    btnSPACE.Click, _
    btnPLUS.Click
        txtText.Text += e.UserValue
    End Sub

    Private Sub OnSpaceClick(ByVal sender As Object, ByVal e As TouchScreenKeyEventArgs) Handles btnSPACE.Click
        txtText.Text += " "
    End Sub

    ''' <summary>
    ''' Backspace drops the final character, so "abc" becomes "ab", then puts the caret at the end;
    ''' on an empty box nothing happens, which avoids a Substring with length -1.
    ''' </summary>
    Private Sub btnDELETE_Click(ByVal sender As Object, ByVal e As TouchScreenKeyEventArgs) Handles btnDELETE.Click
        If txtText.Text.Length > 0 Then
            txtText.Text = txtText.Text.Substring(0, txtText.Text.Length - 1)
            txtText.Select(txtText.Text.Length, 0)
        End If
    End Sub

    ''' <summary>
    ''' Clears the whole text and returns focus to the box.
    ''' </summary>
    Private Sub btnCANC_Click(ByVal sender As Object, ByVal e As TouchScreenKeyEventArgs) Handles btnCANC.Click
        txtText.Text = ""
        txtText.Focus()
    End Sub

    ''' <summary>
    ''' Public so other code can call it. Passing Nothing as sender forces the shifted layout and
    ''' sets Pushed to True whatever the button state, while a real click follows btnSHIFT.Pushed.
    ''' </summary>
    Public Sub SHIFT_Click(ByVal sender As Object, ByVal e As TouchScreenKeyEventArgs) Handles btnSHIFT.Click
        If btnSHIFT.Pushed OrElse sender Is Nothing Then
            ' Each key gets Text and UserValue set as a pair because OnButtonClick types
            ' UserValue; changing only one would make the key show one character and type another.
            ' When shifted, digits become symbols, letters become uppercase and punctuation keys
            ' take their second symbol, so "+" becomes "*" and "," becomes ";".
            btnSHIFT.Pushed = True
            btnBACKSLASH.Text = "|"
            btnBACKSLASH.UserValue = "|"
            btn1.Text = "!"
            btn1.UserValue = "!"
            btn2.Text = """"
            btn2.UserValue = """"
            btn3.Text = "£"
            btn3.UserValue = "£"
            btn4.Text = "$"
            btn4.UserValue = "$"
            btn5.Text = "%"
            btn5.UserValue = "%"
            btn6.Text = "&"
            btn6.UserValue = "&"
            btn7.Text = "/"
            btn7.UserValue = "/"
            btn8.Text = "("
            btn8.UserValue = "("
            btn9.Text = ")"
            btn9.UserValue = ")"
            btn0.Text = "="
            btn0.UserValue = "="
            btnQ.Text = "Q"
            btnQ.UserValue = "Q"
            btnW.Text = "W"
            btnW.UserValue = "W"
            btnE.Text = "E"
            btnE.UserValue = "E"
            btnR.Text = "R"
            btnR.UserValue = "R"
            btnT.Text = "T"
            btnT.UserValue = "T"
            btnY.Text = "Y"
            btnY.UserValue = "Y"
            btnU.Text = "U"
            btnU.UserValue = "U"
            btnI.Text = "I"
            btnI.UserValue = "I"
            btnO.Text = "O"
            btnO.UserValue = "O"
            btnP.Text = "P"
            btnP.UserValue = "P"
            btnPLUS.Text = "*"
            btnPLUS.UserValue = "*"
            btnA.Text = "A"
            btnA.UserValue = "A"
            btnS.Text = "S"
            btnS.UserValue = "S"
            btnD.Text = "D"
            btnD.UserValue = "D"
            btnF.Text = "F"
            btnF.UserValue = "F"
            btnG.Text = "G"
            btnG.UserValue = "G"
            btnH.Text = "H"
            btnH.UserValue = "H"
            btnJ.Text = "J"
            btnJ.UserValue = "J"
            btnK.Text = "K"
            btnK.UserValue = "K"
            btnL.Text = "L"
            btnL.UserValue = "L"
            btnSHARP.Text = "@"
            btnSHARP.UserValue = "@"
            btnAPICE.Text = "?"
            btnAPICE.UserValue = "?"
            btnZ.Text = "Z"
            btnZ.UserValue = "Z"
            btnX.Text = "X"
            btnX.UserValue = "X"
            btnC.Text = "C"
            btnC.UserValue = "C"
            btnV.Text = "V"
            btnV.UserValue = "V"
            btnB.Text = "B"
            btnB.UserValue = "B"
            btnN.Text = "N"
            btnN.UserValue = "N"
            btnM.Text = "M"
            btnM.UserValue = "M"
            btnCOMMA.Text = ";"
            btnCOMMA.UserValue = ";"
            btnPOINT.Text = ":"
            btnPOINT.UserValue = ":"
            btnMINUS.Text = "_"
            btnMINUS.UserValue = "_"
            ' The gold caption marks shift as active. OnButtonClick never resets it, so the layout
            ' stays shifted for every following key until shift is toggled off.
            btnSHIFT.ForeColor = Color.Gold
        Else
            ' Unshifted layout restores the digits, lowercase letters and base punctuation, and
            ' paints the shift caption black; Pushed is not changed here.
            btnBACKSLASH.Text = "\"
            btnBACKSLASH.UserValue = "\"
            btn1.Text = "1"
            btn1.UserValue = "1"
            btn2.Text = "2"
            btn2.UserValue = "2"
            btn3.Text = "3"
            btn3.UserValue = "3"
            btn4.Text = "4"
            btn4.UserValue = "4"
            btn5.Text = "5"
            btn5.UserValue = "5"
            btn6.Text = "6"
            btn6.UserValue = "6"
            btn7.Text = "7"
            btn7.UserValue = "7"
            btn8.Text = "8"
            btn8.UserValue = "8"
            btn9.Text = "9"
            btn9.UserValue = "9"
            btn0.Text = "0"
            btn0.UserValue = "0"
            btnQ.Text = "q"
            btnQ.UserValue = "q"
            btnW.Text = "w"
            btnW.UserValue = "w"
            btnE.Text = "e"
            btnE.UserValue = "e"
            btnR.Text = "r"
            btnR.UserValue = "r"
            btnT.Text = "t"
            btnT.UserValue = "t"
            btnY.Text = "y"
            btnY.UserValue = "y"
            btnU.Text = "u"
            btnU.UserValue = "u"
            btnI.Text = "i"
            btnI.UserValue = "i"
            btnO.Text = "o"
            btnO.UserValue = "o"
            btnP.Text = "p"
            btnP.UserValue = "p"
            btnPLUS.Text = "+"
            btnPLUS.UserValue = "+"
            btnA.Text = "a"
            btnA.UserValue = "a"
            btnS.Text = "s"
            btnS.UserValue = "s"
            btnD.Text = "d"
            btnD.UserValue = "d"
            btnF.Text = "f"
            btnF.UserValue = "f"
            btnG.Text = "g"
            btnG.UserValue = "g"
            btnH.Text = "h"
            btnH.UserValue = "h"
            btnJ.Text = "j"
            btnJ.UserValue = "j"
            btnK.Text = "k"
            btnK.UserValue = "k"
            btnL.Text = "l"
            btnL.UserValue = "l"
            btnSHARP.Text = "#"
            btnSHARP.UserValue = "#"
            btnAPICE.Text = "'"
            btnAPICE.UserValue = "'"
            btnZ.Text = "z"
            btnZ.UserValue = "z"
            btnX.Text = "x"
            btnX.UserValue = "x"
            btnC.Text = "c"
            btnC.UserValue = "c"
            btnV.Text = "v"
            btnV.UserValue = "v"
            btnB.Text = "b"
            btnB.UserValue = "b"
            btnN.Text = "n"
            btnN.UserValue = "n"
            btnM.Text = "m"
            btnM.UserValue = "m"
            btnCOMMA.Text = ","
            btnCOMMA.UserValue = ","
            btnPOINT.Text = "."
            btnPOINT.UserValue = "."
            btnMINUS.Text = "-"
            btnMINUS.UserValue = "-"
            btnSHIFT.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Enter key, visible only in multiline mode, which appends the platform newline sequence
    ''' (carriage return plus line feed).
    ''' </summary>
    Private Sub btnRETURN_Click(ByVal sender As Object, ByVal e As TouchScreenKeyEventArgs) Handles btnRETURN.Click
        txtText.Text += vbNewLine
    End Sub

    ''' <summary>
    ''' Ties the Return key and the vertical scroll bar to the text box's Multiline setting, so
    ''' switching Multiline from outside the form is enough to allow line breaks.
    ''' </summary>
    Private Sub txtText_MultilineChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtText.MultilineChanged
        If (txtText.Multiline) Then
            Me.txtText.ScrollBars = ScrollBars.Vertical
            btnRETURN.Visible = True
        Else
            Me.txtText.ScrollBars = ScrollBars.None
            btnRETURN.Visible = False
        End If
    End Sub

#End Region

End Class
End Namespace
