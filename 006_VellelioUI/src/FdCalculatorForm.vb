''' <summary>
''' The calculator pop-up of FdDecimalBoxExt: the Calculator control with OK and Cancel. FdValue
''' is the starting value and, after OK, the result.
''' </summary>
Public Class FdCalculatorForm
    Inherits Form

    Friend WithEvents cntCalculator As Calculator
    Public WithEvents btnOk As FdButtonExt
    Public WithEvents btnCancel As FdButtonExt

    Public Sub New()
        MyBase.New()
        cntCalculator = New Calculator With {.Dock = DockStyle.Top}
        btnOk = New FdButtonExt With {.Text = "OK", .DialogResult = DialogResult.OK, .Size = New Size(75, 23)}
        btnCancel = New FdButtonExt With {.Text = "Annulla", .DialogResult = DialogResult.Cancel, .Size = New Size(75, 23)}
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "Calcolatrice"
        Me.Controls.Add(cntCalculator)
        Me.Controls.Add(btnOk)
        Me.Controls.Add(btnCancel)
        ' The client area is the calculator plus a 34-pixel strip for the buttons: 23 tall, 6
        ' below the calculator, leaving 5 under them.
        Me.ClientSize = New Size(cntCalculator.Width, cntCalculator.Height + 34)
        ' 81 is a button width of 75 plus a 6-pixel gap, so Cancel sits 6 in from the right edge
        ' and OK sits just left of it.
        btnCancel.Location = New Point(Me.ClientSize.Width - 81, cntCalculator.Height + 6)
        btnOk.Location = New Point(btnCancel.Left - 81, cntCalculator.Height + 6)
        ' Enter presses OK and Escape presses Cancel, and each button's DialogResult closes a
        ' modal dialog with that result.
        Me.AcceptButton = btnOk
        Me.CancelButton = btnCancel
    End Sub

    ''' <summary>
    ''' Reads and writes the calculator's own value; the form keeps no copy.
    ''' </summary>
    Public Property FdValue() As Double
        Get
            Return cntCalculator.FdValue
        End Get
        Set(ByVal value As Double)
            cntCalculator.FdValue = value
        End Set
    End Property

End Class
