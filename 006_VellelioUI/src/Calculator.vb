' Implements a four-function calculator as a Windows Forms user control, with power, square root,
' reciprocal and sign change, plus a scrolling history box. Buttons, and numpad or shortcut keys
' routed through ProcessCmdKey, all go through the click handlers. Those handlers edit the display
' label as text and hand the arithmetic to CalculateTotals. The handlers share state in private
' fields: valHolder1 is the running total, valHolder2 the last operand, and operation the pending
' operator ("T" when none). inputStatus and changes decide whether the next digit starts a new
' entry and whether the display must be reparsed. Numbers written to the display or history go
' through doubleToStringFormatted, and history lines go through AddPreviousValue.
Imports Op = System.Windows.Forms
Imports System.Resources
Imports System.Globalization
Imports System.Drawing.Drawing2D
Imports Vellelio.DB
Imports System.Reflection.Emit
Imports System.Math

''' <summary>
''' Control Calculator
''' </summary>
''' <remarks></remarks>
Partial Public Class Calculator
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' InitializeComponent builds the child controls the handlers refer to, so it runs before
    ''' anything else touches them.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Raised after each layout toggle in txtPreviousInput_Click, so a host can react to the change
    ''' in size of the bottom group.
    ''' </summary>
    Public Event FdChangeVisualization(ByVal sender As Object)

    ''' <summary>
    ''' Reports which of the two layouts txtPreviousInput_Click last chose; it starts as
    ''' CompactResultsSet.
    ''' </summary>
    Friend ReadOnly Property FdVisualizationMode() As VisualizationType
        Get
            Return _visualizationMode
        End Get
    End Property

    ''' <summary>
    ''' Reads and writes the displayed number for host code. The getter parses the formatted label
    ''' text with CDbl and returns 0 when the label is empty. The setter formats through
    ''' doubleToStringFormatted and sets inputStatus, so the next digit typed replaces the value
    ''' instead of extending it.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Friend Property FdValue() As Double
        Get
            If lblInputFormattato.Text <> "" Then
                Return CDbl(lblInputFormattato.Text)
            Else
                Return 0
            End If
        End Get
        Set(ByVal Value As Double)
            If Not Value.Equals(0) Then
                lblInputFormattato.Text = doubleToStringFormatted(Value)
                inputStatus = True
            End If
        End Set
    End Property

#Region " Input Numbers "

    ''' <summary>
    ''' Each digit handler follows the same rule. While inputStatus is False the digit is appended
    ''' to the current entry. When it is True (after a result, an operator or a value set from
    ''' outside), the digit replaces the display and input returns to append mode. Setting changes
    ''' tells CalculateTotals to reparse the display.
    ''' </summary>
    Private Sub cmd9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd9.Click
        If Not inputStatus Then
            lblInputFormattato.Text &= cmd9.Text
        Else
            lblInputFormattato.Text = cmd9.Text
            inputStatus = False
        End If
        changes = True
    End Sub

    Private Sub cmd8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd8.Click
        If Not inputStatus Then
            lblInputFormattato.Text &= cmd8.Text
        Else
            lblInputFormattato.Text = cmd8.Text
            inputStatus = False
        End If
        changes = True
    End Sub

    Private Sub cmd7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd7.Click
        If Not inputStatus Then
            lblInputFormattato.Text &= cmd7.Text
        Else
            lblInputFormattato.Text = cmd7.Text
            inputStatus = False
        End If
        changes = True
    End Sub

    Private Sub cmd6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd6.Click
        If Not inputStatus Then
            lblInputFormattato.Text &= cmd6.Text
        Else
            lblInputFormattato.Text = cmd6.Text
            inputStatus = False
        End If
        changes = True
    End Sub

    Private Sub cmd5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd5.Click
        If Not inputStatus Then
            lblInputFormattato.Text &= cmd5.Text
        Else
            lblInputFormattato.Text = cmd5.Text
            inputStatus = False
        End If
        changes = True
    End Sub

    Private Sub cmd4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd4.Click
        If Not inputStatus Then
            lblInputFormattato.Text &= cmd4.Text
        Else
            lblInputFormattato.Text = cmd4.Text
            inputStatus = False
        End If
        changes = True
    End Sub

    Private Sub cmd3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd3.Click
        If Not inputStatus Then
            lblInputFormattato.Text &= cmd3.Text
        Else
            lblInputFormattato.Text = cmd3.Text
            inputStatus = False
        End If
        changes = True
    End Sub

    Private Sub cmd2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd2.Click
        If Not inputStatus Then
            lblInputFormattato.Text &= cmd2.Text
        Else
            lblInputFormattato.Text = cmd2.Text
            inputStatus = False
        End If
        changes = True
    End Sub

    Private Sub cmd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd1.Click
        If Not inputStatus Then
            lblInputFormattato.Text &= cmd1.Text
        Else
            lblInputFormattato.Text = cmd1.Text
            inputStatus = False
        End If
        changes = True
    End Sub

    ''' <summary>
    ''' Zero is ignored while the display is exactly "0", so an entry never grows to "00".
    ''' </summary>
    Private Sub cmd0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd0.Click
        If lblInputFormattato.Text <> "0" Then
            If Not inputStatus Then
                lblInputFormattato.Text &= cmd0.Text
            Else
                lblInputFormattato.Text = cmd0.Text
                inputStatus = False
            End If
            changes = True
        End If
    End Sub

#End Region

#Region " Standard Operations "

    ''' <summary>
    ''' Text.Length is used as a Boolean, so an empty display makes the press do nothing. With no
    ''' pending operator, the display becomes the first operand and is logged with the S tag.
    ''' Otherwise a pending power is first resolved through Equals. Then operation is switched to +
    ''' before CalculateTotals, so that call adds the entry: a total of 7 and an entry of 5 show 12.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        If lblInputFormattato.Text.Length Then
            If operation = "T" Then
                valHolder1 = CDbl(lblInputFormattato.Text)
                inputStatus = True
                AddPreviousValue(lblInputFormattato.Text, "S")
            Else
                If operation = "^" Then
                    cmdEqual.PerformClick()
                    AddPreviousValue(lblInputFormattato.Text, "S")
                End If
                operation = "+"
                CalculateTotals()
            End If
            operation = "+"
            hasDecimal = False
        End If
    End Sub

    ''' <summary>
    ''' Same flow as addition; operation is set to - before CalculateTotals, so the entry is
    ''' subtracted from the running total.
    ''' </summary>
    Private Sub cmdSubtract_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSubtract.Click
        If lblInputFormattato.Text.Length Then
            If operation = "T" Then
                valHolder1 = CDbl(lblInputFormattato.Text)
                inputStatus = True
                AddPreviousValue(lblInputFormattato.Text, "S")
            Else
                If operation = "^" Then
                    cmdEqual.PerformClick()
                    AddPreviousValue(lblInputFormattato.Text, "S")
                End If
                operation = "-"
                CalculateTotals()
            End If
            operation = "-"
            hasDecimal = False
        End If
    End Sub

    ''' <summary>
    ''' Unlike + and -, CalculateTotals runs with the operator already pending, and / is only stored
    ''' afterwards for the next operand. Trace: 6, *, 4, / shows 24 and then waits for the divisor.
    ''' </summary>
    Private Sub cmdDivide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDivide.Click
        If lblInputFormattato.Text.Length Then
            If operation = "T" Then
                valHolder1 = CDbl(lblInputFormattato.Text)
                inputStatus = True
                AddPreviousValue(lblInputFormattato.Text, "S")
            Else
                If operation = "^" Then
                    cmdEqual.PerformClick()
                    AddPreviousValue(lblInputFormattato.Text, "S")
                End If
                CalculateTotals()
            End If
            operation = "/"
            hasDecimal = False
        End If
    End Sub

    ''' <summary>
    ''' Resolves the pending operator first, as division does, then stores * for the next operand.
    ''' </summary>
    Private Sub cmdMultiply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMultiply.Click
        If lblInputFormattato.Text.Length Then
            If operation = "T" Then
                valHolder1 = CDbl(lblInputFormattato.Text)
                inputStatus = True
                AddPreviousValue(lblInputFormattato.Text, "S")
            Else
                If operation = "^" Then
                    cmdEqual.PerformClick()
                    AddPreviousValue(lblInputFormattato.Text, "S")
                End If
                CalculateTotals()
            End If
            operation = "*"
            hasDecimal = False
        End If
    End Sub

#End Region

#Region " Extra-Standard Operations "

    ''' <summary>
    ''' With a pending operator, Equals resolves it and leaves operation at T. The CalculateTotals
    ''' that follows therefore computes nothing; it only sets inputStatus and clears changes. The
    ''' total in valHolder1 then serves as the base for ^.
    ''' </summary>
    Private Sub cmdPowerOf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPowerOf.Click
        If lblInputFormattato.Text.Length Then
            If operation = "T" Then
                valHolder1 = CDbl(lblInputFormattato.Text)
                inputStatus = True
                AddPreviousValue(lblInputFormattato.Text, "S")
            Else
                cmdEqual.PerformClick()
                CalculateTotals()
            End If
            operation = "^"
            hasDecimal = False
        End If
    End Sub

    ''' <summary>
    ''' Works on the whole result: any pending operator is resolved by Equals first. The operand is
    ''' logged with √ before its square root replaces it. operation returns to T so the result can
    ''' start a new chain. Math.Sqrt returns NaN for a negative input.
    ''' </summary>
    Private Sub cmdSqrRoot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSqrRoot.Click
        If lblInputFormattato.Text.Length Then
            If operation <> "T" Then
                cmdEqual.PerformClick()
            End If

            tmpValue = CDbl(lblInputFormattato.Text)
            AddPreviousValue(lblInputFormattato.Text, "√")
            tmpValue = System.Math.Sqrt(tmpValue)
            lblInputFormattato.Text = doubleToStringFormatted(tmpValue)
            hasDecimal = False
            operation = "T"
        End If
    End Sub

    ''' <summary>
    ''' For *, / and ^, CalculateTotals folds the current entry into the total, and the result is
    ''' logged with the T tag that closes a history block. For + and -, the entry is not folded in:
    ''' the display is set to valHolder1 and valHolder2 is cleared before logging. When operation is
    ''' already T, CalculateTotals matches no case and the display is only logged again.
    ''' </summary>
    Private Sub cmdEqual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEqual.Click
        If lblInputFormattato.Text.Length Then
            If (operation <> "+" And operation <> "-") Then
                CalculateTotals()
                AddPreviousValue(lblInputFormattato.Text, "T")
                operation = "T"
                hasDecimal = False
            Else
                operation = "T"
                lblInputFormattato.Text = doubleToStringFormatted(valHolder1)
                valHolder2 = 0
                AddPreviousValue(lblInputFormattato.Text, "T")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Like square root, resolves any pending operator first, then logs the operand with the ^-1
    ''' tag and shows its reciprocal. A zero display divides to infinity under Double rules rather
    ''' than throwing.
    ''' </summary>
    Private Sub cmdInverse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInverse.Click
        If lblInputFormattato.Text.Length Then
            If operation <> "T" Then
                cmdEqual.PerformClick()
            End If

            AddPreviousValue(lblInputFormattato.Text, InvertChar)
            tmpValue = CDbl(lblInputFormattato.Text)
            tmpValue = 1 / tmpValue
            lblInputFormattato.Text = doubleToStringFormatted(tmpValue)
            hasDecimal = False
            operation = "T"
        End If
    End Sub

    ''' <summary>
    ''' Negates the displayed value by parsing and reformatting it. Setting changes makes the next
    ''' CalculateTotals read the negated value instead of reusing valHolder2.
    ''' </summary>
    Private Sub cmdSign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSign.Click
        If lblInputFormattato.Text.Length > 0 Then
            lblInputFormattato.Text = doubleToStringFormatted(-1 * CDbl(lblInputFormattato.Text))
            changes = True
        End If
    End Sub

#End Region

#Region " Empty Functions "

    ''' <summary>
    ''' Clears only the current entry. While an operator is pending, the running total keeps its
    ''' value. With no pending operator, both holders are zeroed too.
    ''' </summary>
    Private Sub cmdClearEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClearEntry.Click
        If operation = "T" Then
            valHolder1 = 0
            valHolder2 = 0
        End If
        lblInputFormattato.Text = String.Empty
        hasDecimal = False
    End Sub

    ''' <summary>
    ''' Returns every field and the history box to their starting state.
    ''' </summary>
    Private Sub cmdClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClearAll.Click
        lblInputFormattato.Text = String.Empty
        valHolder1 = 0
        valHolder2 = 0
        operation = "T"
        hasDecimal = False
        txtPreviousInput.Text = ""
    End Sub

    ''' <summary>
    ''' Drops the last character of the display, whatever it is, including a group separator left by
    ''' doubleToStringFormatted. If that character is ".", hasDecimal is cleared.
    ''' </summary>
    Private Sub cmdBackspace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackspace.Click
        If lblInputFormattato.Text.Length > 0 Then
            Dim temp As String
            temp = CStr(lblInputFormattato.Text.Chars(lblInputFormattato.Text.Length - 1))
            If temp = "." Then
                hasDecimal = False
            End If
            Dim index As Integer = lblInputFormattato.Text.Length
            lblInputFormattato.Text = lblInputFormattato.Text.Remove(index - 1, 1)
            changes = True
        End If
    End Sub

    ''' <summary>
    ''' On an empty display the entry starts as 0 plus the separator; the check that follows then
    ''' finds the separator and adds nothing more.
    ''' </summary>
    Private Sub cmdDecimal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDecimal.Click
        If lblInputFormattato.Text = "" Then
            lblInputFormattato.Text &= "0" & cmdDecimal.Text : hasDecimal = True : changes = True
        End If
        ' A second separator is never appended.
        If lblInputFormattato.Text.IndexOf(cmdDecimal.Text) = -1 Then
            lblInputFormattato.Text &= cmdDecimal.Text
            hasDecimal = True
            changes = True
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Applies the pending operator to the running total. The display is reparsed into valHolder2
    ''' only when changes is set, so pressing * twice reuses the last operand. Trace: valHolder1 =
    ''' 10, operation "-" and display "4" give valHolder1 = 6 and show "6". The operand is logged
    ''' with its operator tag. Any other operation value, T included, leaves the display untouched.
    ''' </summary>
    Private Sub CalculateTotals()
        Dim isCalculable As Boolean = False

        If changes Then
            valHolder2 = CDbl(lblInputFormattato.Text)
        End If

        Select Case operation
            Case "+"
                valHolder1 += valHolder2
                AddPreviousValue(valHolder2.ToString, "+")
                isCalculable = True
            Case "-"
                valHolder1 -= valHolder2
                AddPreviousValue(valHolder2.ToString, "-")
                isCalculable = True
            Case "/"
                valHolder1 /= valHolder2
                AddPreviousValue(valHolder2.ToString, "/")
                isCalculable = True
            Case "*"
                valHolder1 *= valHolder2
                AddPreviousValue(valHolder2.ToString, "*")
                isCalculable = True
            Case "^"
                valHolder1 = System.Math.Pow(valHolder1, valHolder2)
                AddPreviousValue(valHolder2.ToString, "^")
                isCalculable = True
        End Select

        If isCalculable Then
            lblInputFormattato.Text = doubleToStringFormatted(valHolder1)
        End If
        ' Afterwards the next digit starts a new entry, and the display counts as unchanged until
        ' edited.
        inputStatus = True
        changes = False
    End Sub

    ''' <summary>
    ''' Operator and tag symbols. EndChar gives operation its starting T, and InvertChar tags
    ''' reciprocals in the history; the handlers otherwise write the same symbols as string
    ''' literals.
    ''' </summary>
    Private Const DivChar As Char = "/"
    Private Const MulChar As Char = "*"
    Private Const SubChar As String = "-"
    Private Const SumChar As Char = "+"
    Private Const ExpChar As Char = "^"
    Private Const SqrtChar As String = "√"
    Private Const InvertChar As String = "^-1"
    Private Const EndChar As Char = "T"
    Private Const StartOutputChar As Char = "S"

#Region " Permettere l'utilizzo della tastiera alternativa al mouse (click) "

    ''' <summary>
    ''' Routes keys to the buttons through PerformClick, so keyboard and mouse share one code path.
    ''' While the history is expanded, every key is swallowed by returning True. Only numpad digits
    ''' are mapped, and any other key, top-row digits included, goes to the base class. Ctrl+Delete
    ''' clears all, Ctrl+Multiply is power, Ctrl+Divide square root, Shift+Divide reciprocal and
    ''' Ctrl+Subtract sign change.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If _visualizationMode = VisualizationType.ExpandResultsSet Then Return True

        Select Case keyData

            Case Op.Keys.Back : Me.cmdBackspace.PerformClick() : Return True
            Case Op.Keys.Delete : Me.cmdClearEntry.PerformClick() : Return True
            Case Op.Keys.Control Or Op.Keys.Delete : Me.cmdClearAll.PerformClick() : Return True

            ''Numpad Char
            Case Op.Keys.NumPad0 : Me.cmd0.PerformClick() : Return True
            Case Op.Keys.NumPad1 : Me.cmd1.PerformClick() : Return True
            Case Op.Keys.NumPad2 : Me.cmd2.PerformClick() : Return True
            Case Op.Keys.NumPad3 : Me.cmd3.PerformClick() : Return True
            Case Op.Keys.NumPad4 : Me.cmd4.PerformClick() : Return True
            Case Op.Keys.NumPad5 : Me.cmd5.PerformClick() : Return True
            Case Op.Keys.NumPad6 : Me.cmd6.PerformClick() : Return True
            Case Op.Keys.NumPad7 : Me.cmd7.PerformClick() : Return True
            Case Op.Keys.NumPad8 : Me.cmd8.PerformClick() : Return True
            Case Op.Keys.NumPad9 : Me.cmd9.PerformClick() : Return True
            Case Op.Keys.Return : Me.cmdEqual.PerformClick() : Return True

            Case Op.Keys.Divide : Me.cmdDivide.PerformClick() : Return True
            Case Op.Keys.Subtract : Me.cmdSubtract.PerformClick() : Return True
            Case Op.Keys.Multiply : Me.cmdMultiply.PerformClick() : Return True
            Case Op.Keys.Add : Me.cmdAdd.PerformClick() : Return True
            Case Op.Keys.Decimal : Me.cmdDecimal.PerformClick() : Return True
            Case Op.Keys.Decimal : Me.cmdDecimal.PerformClick() : Return True

            Case Op.Keys.Control Or Op.Keys.Multiply : Me.cmdPowerOf.PerformClick() : Return True
            Case Op.Keys.Control Or Op.Keys.Divide : Me.cmdSqrRoot.PerformClick() : Return True
            Case Op.Keys.Shift Or Op.Keys.Divide : Me.cmdInverse.PerformClick() : Return True
            Case Op.Keys.Control Or Op.Keys.Subtract : Me.cmdSign.PerformClick() : Return True

            Case Else : Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
    End Function

#End Region

    ''' <summary>
    ''' Appends one history line: the value reparsed with CDbl and reformatted, then the tag
    ''' right-aligned in six characters. For example, "12" with "+" becomes 12, five spaces and +. A
    ''' dashed separator line is inserted first when the previous line ends with T, a finished
    ''' calculation. An empty box gets no leading line break. The caret then moves to the end so the
    ''' box scrolls to the newest line.
    ''' </summary>
    Private Sub AddPreviousValue(ByVal value As String, ByVal operation As String)
        If txtPreviousInput.Text <> "" Then
            If txtPreviousInput.Text.EndsWith("T") Then
                txtPreviousInput.Text &= Vellelio.Shortcut.CrLf()
                txtPreviousInput.Text &= "--------"
                txtPreviousInput.Text &= Vellelio.Shortcut.CrLf()
            Else
                txtPreviousInput.Text &= Vellelio.Shortcut.CrLf()
            End If
        End If
        txtPreviousInput.Text &= doubleToStringFormatted(CDbl(value)) & operation.PadLeft(6)
        txtPreviousInput.SelectionStart = txtPreviousInput.Text.Length - 1
        txtPreviousInput.ScrollToCaret()
    End Sub

    ''' <summary>
    ''' Because cmdDecimal_Click appends this button's text, typed entries carry the culture's
    ''' separator and parse with CDbl under the same culture.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        ' The decimal button shows the current culture's number decimal separator.
        cmdDecimal.Text = NumberFormatInfo.CurrentInfo.NumberDecimalSeparator
        Me.ActiveControl = lblInputFormattato
    End Sub

#Region " !! ERROR FIXING !! "

    ''' <summary>
    ''' Returns val.ToString unchanged when the text has no culture decimal separator or at most 13
    ''' fractional digits. With a longer fraction, roudValue is subtracted, the result rounded to 13
    ''' places and passed through doubleToStringFormatted, which keeps at most nine decimals.
    ''' </summary>
    Private Function GetStrValue(ByVal val As Double) As String
        Dim sVal As String = val.ToString
        Dim sep As Integer = sVal.IndexOf(System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
        If sep = -1 Then
            Return sVal
        End If
        Dim length As Integer = sVal.Substring((sep + 1)).Length
        If (length > 13) Then
            sVal = doubleToStringFormatted(System.Math.Round((val - roudValue), 13))
        End If
        Return sVal
    End Function

#End Region

    ''' <summary>
    ''' Toggles between the two layouts. Expanding saves the height of grbBottom in botHeightCode
    ''' and sets it to 0; returning to compact restores the saved height. inputStatus is set so a
    ''' digit typed after the toggle starts a new entry.
    ''' </summary>
    Private Sub txtPreviousInput_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPreviousInput.Click
        If _visualizationMode = VisualizationType.CompactResultsSet Then
            botHeightCode = grbBottom.Height
            grbBottom.Height = 0
            _visualizationMode = VisualizationType.ExpandResultsSet
        Else
            grbBottom.Height = botHeightCode
            _visualizationMode = VisualizationType.CompactResultsSet
        End If
        RaiseEvent FdChangeVisualization(Me)
        lblInputFormattato.Focus()
        inputStatus = True

    End Sub

    ''' <summary>
    ''' Formats with group separators and exactly nine rounded decimals, then trims trailing zeros
    ''' and a bare separator. With a period separator, 2 becomes "2.000000000" and then "2".
    ''' 0.0000000001 rounds to "0.000000000" and ends as "0". The separator check keeps the zero
    ''' trim away from text that has no fraction, so integer digits are never cut.
    ''' </summary>
    Private Function doubleToStringFormatted(ByVal input As Double) As String
        Dim strInput As String
        strInput = input.ToString("#,##0.000000000")
        Dim decSep As String = NumberFormatInfo.CurrentInfo.NumberDecimalSeparator
        If strInput.IndexOf(decSep) <> -1 Then
            Do While strInput.EndsWith("0")
                strInput = strInput.Substring(0, strInput.Length - 1)
            Loop
            If strInput.EndsWith(decSep) Then
                strInput = strInput.Substring(0, strInput.Length - 1)
            End If
        End If
        Return strInput
    End Function

    ''' <summary>
    ''' ExpandResultsSet hides grbBottom and blocks keyboard input; CompactResultsSet is the normal
    ''' layout.
    ''' </summary>
    Enum VisualizationType
        ExpandResultsSet
        CompactResultsSet
    End Enum

    ''' <summary>
    ''' valHolder1 is the running total and left operand. valHolder2 is the last right operand,
    ''' reused while the display is unchanged. tmpValue is scratch space for square root and
    ''' reciprocal.
    ''' </summary>
    Private valHolder1, valHolder2, tmpValue As Double
    Private Memory As Double
    Private hasDecimal As Boolean
    ''' <summary>
    ''' When True, the next digit replaces the display instead of being appended.
    ''' </summary>
    Private inputStatus As Boolean
    Private clearText As Boolean
    ''' <summary>
    ''' The pending operator: +, -, *, / or ^, or T when no operation is pending.
    ''' </summary>
    Private operation As String = EndChar
    ''' <summary>
    ''' Offset GetStrValue subtracts before rounding to 13 decimals.
    ''' </summary>
    Private roudValue As Double = 0.00000000000005
    ''' <summary>
    ''' Set by any edit of the display; tells CalculateTotals to reparse it into valHolder2.
    ''' </summary>
    Private changes As Boolean = False
    Dim _visualizationMode As VisualizationType = VisualizationType.CompactResultsSet
    ''' <summary>
    ''' Height of grbBottom saved on switching to ExpandResultsSet and restored on switching back.
    ''' </summary>
    Dim botHeightCode As Int32


End Class
