''' <summary>
''' The working date dialog of the status bar (FdExtensionBaseForm): automatic (today) or a date
''' of the user's. OK confirms the date; "Cattura schermo" closes with Yes to capture a part of the
''' screen (with several rectangles when chkMultiSelect is checked).
''' </summary>
Public Class FdWorkdateForm
    Inherits Form

    Public WithEvents chkWorkdateAutomatica As FdCheckBoxExt
    Public WithEvents dtpWorkdateIn As FdDateBoxExt
    ''' <summary>
    ''' Read-only and skipped by Tab, it only echoes the date typed in dtpWorkdateIn, written out in
    ''' words each time that box passes validation.
    ''' </summary>
    Public WithEvents dtpWorkdateOut As FdTextBoxExt
    Public WithEvents chkMultiSelect As FdCheckBoxExt
    Public WithEvents btnOK As FdButtonExt
    Public WithEvents btnCancel As FdButtonExt
    Public WithEvents btnCatturaSchermo As FdButtonExt
    Private lblData As FdLabelExt

    ''' <summary>
    ''' Backing field of SolaLettura; the setter also switches the controls, so the field alone
    ''' never changes the form.
    ''' </summary>
    Private _solaLettura As Boolean = False

    Public Sub New()
        MyBase.New()
        chkWorkdateAutomatica = New FdCheckBoxExt With {.Text = "Data di lavoro automatica (oggi)", .Location = New Point(12, 12), .Size = New Size(300, 20)}
        lblData = New FdLabelExt With {.Text = "Data di lavoro", .Location = New Point(12, 42), .Size = New Size(100, 20)}
        dtpWorkdateIn = New FdDateBoxExt With {.Location = New Point(116, 40), .Size = New Size(90, 20)}
        dtpWorkdateOut = New FdTextBoxExt With {.Location = New Point(212, 40), .Size = New Size(200, 20), .ReadOnly = True, .TabStop = False}
        chkMultiSelect = New FdCheckBoxExt With {.Text = "Più rettangoli", .Location = New Point(12, 76), .Size = New Size(120, 20)}
        ' With DialogResult Yes this button closes a modal dialog with a result of its own, so the
        ' caller can tell "capture the screen" apart from OK (confirm the date) and Cancel.
        btnCatturaSchermo = New FdButtonExt With {.Text = "Cattura schermo", .DialogResult = DialogResult.Yes, .Location = New Point(136, 74), .Size = New Size(110, 23)}
        btnOK = New FdButtonExt With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(256, 108), .Size = New Size(75, 23)}
        btnCancel = New FdButtonExt With {.Text = "Annulla", .DialogResult = DialogResult.Cancel, .Location = New Point(337, 108), .Size = New Size(75, 23)}
        Me.Controls.AddRange(New Control() {chkWorkdateAutomatica, lblData, dtpWorkdateIn, dtpWorkdateOut, chkMultiSelect, btnCatturaSchermo, btnOK, btnCancel})
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(424, 142)
        Me.Text = "Data di lavoro"
        ' Enter presses OK and Esc presses Annulla, each closing with that button's DialogResult.
        Me.AcceptButton = btnOK
        Me.CancelButton = btnCancel
    End Sub

    ''' <summary>The date can be seen but not changed.</summary>
    Public Property SolaLettura() As Boolean
        Get
            Return _solaLettura
        End Get
        Set(ByVal value As Boolean)
            _solaLettura = value
            ' Only the automatic check box, the date box and OK are locked; Annulla and Cattura
            ' schermo stay usable, so a read-only dialog can still be dismissed or used for a
            ' capture.
            chkWorkdateAutomatica.Enabled = Not value
            dtpWorkdateIn.ReadOnly = value
            btnOK.Enabled = Not value
        End Set
    End Property

    Private Sub chkWorkdateAutomatica_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWorkdateAutomatica.CheckedChanged
        ' Checking the box locks the date and forces it to today; unchecking unlocks the box but
        ' keeps today's date as the starting value.
        dtpWorkdateIn.Enabled = Not chkWorkdateAutomatica.Checked
        If chkWorkdateAutomatica.Checked Then dtpWorkdateIn.FdValue = Today
    End Sub

    Private Sub dtpWorkdateIn_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpWorkdateIn.Validated
        ' The pattern gives the full day name, a two-digit day, the full month name and a
        ' four-digit year, in the names of the current culture.
        dtpWorkdateOut.Text = dtpWorkdateIn.FdValue.ToString("dddd dd MMMM yyyy")
    End Sub

End Class
