' Lets the user choose how many rows a search shows and edit the system-wide row threshold.
' FdMaxRecords carries the choice in and out as one signed integer: zero means all rows, a
' positive value is a plain limit, and a negative value is a limit that also warns when exceeded.
' Load decodes that integer into the radio buttons, checkbox and textbox. OK validates through
' CheckMaxRecords, encodes the choice again, saves the threshold and closes the dialog. The caller
' sets FdMaxRecords before showing the form and reads it back after an OK result.
Imports Vellelio.Configuration
Imports Vellelio.Shortcut
Imports Vellelio.UI.Common.Base

Public Class FdMaxRecordsForm
    Inherits UI.FdExtensionBaseForm

    ''' <summary>
    ''' Uses the signed encoding above: -500 shows 500 with the warning box checked, and 500 shows
    ''' 500 without it.
    ''' </summary>
    Private _maxRecords As Integer
    Public Property FdMaxRecords() As Integer
        Get
            Return _maxRecords
        End Get
        Set(ByVal value As Integer)
            _maxRecords = value
        End Set
    End Property

    Public FdSearch As FdSearchControl

    Private Sub FdMaxRecordsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The stored system threshold is kept negated, so it is flipped to a positive number for
        ' display and flipped back on save.
        txtMaxRecordsSystem.FdValue = FdMassimoNumeroDiRecordPerAvvisoInSearchDaParametri * -1
        lblMaxRecordsSystemMinValue.Text = "(" & Traduci("minimo") & " " & _
                                            MaxRecordsSystemMinValue.ToString("#,##0") & _
                                            " - " & Traduci("massimo") & " " & _
                                            MaxRecordsSystemMaxValue.ToString("#,##0") & ")"

        Select Case _maxRecords
            Case Is < 0
                rdbAllRecords.Checked = False
                rdbSetMaxRecords.Checked = True
                chkWarnIfMoreThanSetValue.Checked = True
                txtMaxShowRecords.FdValue = Math.Abs(_maxRecords)
                txtMaxShowRecords.Select()
            ' Only the radio buttons change in this case; the checkbox and textbox keep their
            ' designer values.
            Case 0
                rdbAllRecords.Checked = True
                rdbSetMaxRecords.Checked = False
            Case Is > 0
                rdbAllRecords.Checked = False
                rdbSetMaxRecords.Checked = True
                chkWarnIfMoreThanSetValue.Checked = False
                txtMaxShowRecords.FdValue = _maxRecords
                txtMaxShowRecords.Select()
        End Select

        ' When the upper bound equals this fixed value, the threshold cannot be edited.
        If MaxRecordsSystemMaxValue = MaxRecordsSystemFixedValueSenzaDatabaseSystem Then
            txtMaxRecordsSystem.ReadOnly = True
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' DialogResult is set only after validation passes, so an invalid entry leaves the dialog
        ' open.
        If CheckMaxRecords() = True Then
            If rdbAllRecords.Checked = True Then
                _maxRecords = 0
            ElseIf chkWarnIfMoreThanSetValue.Checked = True Then
                ' Negating the value marks the limit as warn-on-exceed, which is how Load decodes
                ' it.
                _maxRecords = Convert.ToInt32(txtMaxShowRecords.FdValue) * -1
            Else
                _maxRecords = Convert.ToInt32(txtMaxShowRecords.FdValue)
            End If
            ' Any failure while saving the threshold is swallowed, yet the dialog still closes
            ' with OK and the row choice is kept.
            Try
                ' Nothing is written unless the parameter row for the current user reads
                ' successfully, and the shared value changes only after Commit.
                If DbLocale.VellelioParametri.Read("Search", "Massimo numero di record", -1, Env.User.Name) Then
                    DbLocale.VellelioParametri.Row.ValoreIntero = Convert.ToInt32(txtMaxRecordsSystem.FdValue) * -1
                    DbLocale.VellelioParametri.Commit()
                    FdMassimoNumeroDiRecordPerAvvisoInSearchDaParametri = Convert.ToInt32(txtMaxRecordsSystem.FdValue) * -1
                End If
            Catch ex As Exception
            End Try
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub rdbAllRecords_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbAllRecords.CheckedChanged
        grbSetMaxRecords.Enabled = Not rdbAllRecords.Checked
        If rdbAllRecords.Checked = False Then
            ' Switching to a limit while the box is empty fills in 100, so validation does not
            ' fail at once.
            If txtMaxShowRecords.Text = "" Then
                txtMaxShowRecords.Text = "100"
            End If
            txtMaxShowRecords.Select()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Function CheckMaxRecords() As Boolean
        If rdbAllRecords.Checked = False And _
                   txtMaxShowRecords.Text = "" Then
            MsgBox_Fatto.Warning(Me, Traduci("Non è stato indicato il numero massimo di righe da visualizzate"), False)
            txtMaxShowRecords.Focus()
            Return False
        ElseIf txtMaxRecordsSystem.FdValue < MaxRecordsSystemMinValue Then
            MsgBox_Fatto.Warning(Me, Traduci("Il valore di sicurezza minimo impostabile è") & " " & MaxRecordsSystemMinValue.ToString, False)
            txtMaxRecordsSystem.Focus()
            Return False
        ElseIf txtMaxRecordsSystem.FdValue > MaxRecordsSystemMaxValue Then
            MsgBox_Fatto.Warning(Me, Traduci("Il valore di sicurezza massimo impostabile è") & " " & MaxRecordsSystemMaxValue.ToString, False)
            txtMaxRecordsSystem.Focus()
            Return False
        Else
            Return True
        End If
    End Function

End Class
