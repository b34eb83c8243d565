' Lets the user filter a boolean column by one of five radio choices: all, true, false, null or
' not null. FdUpdateUI spaces the buttons across the width left after the label and records the
' checked choice in _filter, which FdGetSQLFilter turns into a condition on FdColumnName.
' MemorizzaSuggerimenti saves the text and the five checked states as one "##"-joined string, and
' AttualizzaSuggerimenti reads such a string back, with disabilitaTextChanged muting the change
' handler while it restores.
Partial Public Class FdBooleanSearchControl
	Implements Vellelio.UI.IFdSearchControl

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub

  Public Function FdVerifySearchCondition() As Boolean Implements IFdSearchControl.FdVerifySearchCondition
    'ttualmente niente
    Return True
  End Function

  ''' <summary>
  ''' Checking rdbAll leads FdUpdateUI to set _filter to CF_ALL, so FdGetSQLFilter then returns an
  ''' empty string.
  ''' </summary>
  Public Overrides Sub FdClear()
    Me.rdbTrue.Checked = False
    Me.rdbFalse.Checked = False
    Me.rdbNull.Checked = False
    Me.rdbNotNull.Checked = False
    Me.rdbAll.Checked = True
    Me.FdUpdateUI(Me)
  End Sub


  ''' <summary>
  ''' Set only while AttualizzaSuggerimenti restores the states, so each Checked change it makes
  ''' skips the linked clearing and re-saving in rdb_CheckedChanged.
  ''' </summary>
  Private disabilitaTextChanged As Boolean = False

  Protected Overrides Sub FdUpdateUI(ByVal sender As Object)
    MyBase.FdUpdateUI(sender)
    Dim spazioTotale As Integer
    Dim spazioLibero As Integer
    Dim spazioPerControllo As Integer

    '09/09/2010: modificata formulà di spazioTotale
    spazioTotale = (Me.Width - Me.lblDescription.Width) / 1

    spazioPerControllo = Me.rdbAll.Width + Me.rdbTrue.Width + Me.rdbFalse.Width + Me.rdbNull.Width + Me.rdbNotNull.Width
    ' Integer division splits the free width into seven gaps; with Width 500, label 100 and
    ' buttons totalling 250, the gap is 150 \ 7 = 21 pixels, and it goes negative when the buttons
    ' are wider than the space.
    spazioLibero = (spazioTotale - spazioPerControllo) \ 7

    ' Each button is placed from the previous one's Right, so the left-to-right order is fixed
    ' here.
    Me.rdbAll.Left = Me.lblDescription.Right - 2
    Me.rdbTrue.Left = Me.rdbAll.Right + spazioLibero
    Me.rdbFalse.Left = Me.rdbTrue.Right + spazioLibero
    Me.rdbNull.Left = Me.rdbFalse.Right + spazioLibero
    Me.rdbNotNull.Left = Me.rdbNull.Right + spazioLibero

    ' If no button is checked, _filter keeps its previous value.
    If Me.rdbAll.Checked Then
      Me._filter = ControlFilter.CF_ALL
    ElseIf Me.rdbTrue.Checked Then
      Me._filter = ControlFilter.CF_EQUAL
    ElseIf Me.rdbFalse.Checked Then
      Me._filter = ControlFilter.CF_NOT_EQUAL
    ElseIf Me.rdbNull.Checked Then
      Me._filter = ControlFilter.CF_IS_NULL
    ElseIf Me.rdbNotNull.Checked Then
      Me._filter = ControlFilter.CF_IS_NOT_NULL
    End If
  End Sub

  ''' <summary>
  ''' The column name is inserted as is; a true choice on column X gives " X = 1", and the false
  ''' choice does not match rows where X is NULL.
  ''' </summary>
  Public Overrides Function FdGetSQLFilter() As String
    If Me._filter = ControlFilter.CF_ALL Then
      Return String.Empty
    ElseIf Me._filter = ControlFilter.CF_EQUAL Then
      Return " " & MyBase.FdColumnName & " = 1"
    ElseIf Me._filter = ControlFilter.CF_NOT_EQUAL Then
      Return " " & MyBase.FdColumnName & " = 0"
    ElseIf Me._filter = ControlFilter.CF_IS_NULL Then
      Return " " & MyBase.FdColumnName & " IS NULL"
    ElseIf Me._filter = ControlFilter.CF_IS_NOT_NULL Then
      Return "NOT " & MyBase.FdColumnName & " IS NULL"
    End If

    Return String.Empty
  End Function

    ''' <summary>
    ''' Each switch raises CheckedChanged on both the unchecked and the newly checked button, so
    ''' this runs twice per switch.
    ''' </summary>
    Private Sub rdb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbFalse.CheckedChanged, rdbNotNull.CheckedChanged, rdbNull.CheckedChanged, rdbTrue.CheckedChanged, rdbAll.CheckedChanged
        If Not disabilitaTextChanged Then
            Me.FdClearLinkedSearchControl()
            Me.MemorizzaSuggerimenti()
            Me.FdUpdateUI(sender)
        End If
    End Sub

    Private Sub txtTo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not disabilitaTextChanged Then
            Me.MemorizzaSuggerimenti()
            Me.FdUpdateUI(sender)
        End If
    End Sub


    ''' <summary>
    ''' Expects text##all##true##false##null##notnull; fewer than six pieces selects rdbAll, and any
    ''' exception is swallowed with the flag still reset afterwards.
    ''' </summary>
    Friend Overrides Sub AttualizzaSuggerimenti(ByVal testo As String)
        disabilitaTextChanged = True
        FdValoriDaSuggerire = Split(testo, "##")
        Try
            Me.Text = FdValoriDaSuggerire(0)
            If FdValoriDaSuggerire.Length > 5 Then
                If FdValoriDaSuggerire(1) = Boolean.TrueString Then
                    rdbAll.Checked = True
                    FdUpdateUI(rdbTrue)
                End If

                If FdValoriDaSuggerire(2) = Boolean.TrueString Then
                    rdbTrue.Checked = True
                    FdUpdateUI(rdbTrue)
                End If
                If FdValoriDaSuggerire(3) = Boolean.TrueString Then
                    rdbFalse.Checked = True
                    FdUpdateUI(rdbFalse)
                End If
                If FdValoriDaSuggerire(4) = Boolean.TrueString Then
                    rdbNull.Checked = True
                    FdUpdateUI(rdbNull)
                End If
                If FdValoriDaSuggerire(5) = Boolean.TrueString Then
                    rdbNotNull.Checked = True
                    FdUpdateUI(rdbNotNull)
                End If
            Else
                rdbAll.Checked = True
                FdUpdateUI(rdbTrue)
            End If
            ' Re-saves so the stored string matches the restored state.
            Me.MemorizzaSuggerimenti()
        Catch ex As Exception
        End Try
        disabilitaTextChanged = False
    End Sub
    Friend Overrides Sub MemorizzaSuggerimenti()
        MyBase.FdTestoDaSalvareInXML = Me.Text
        ' With this set only the text is saved, so a later restore finds one piece and falls back
        ' to rdbAll.
        If MyBase.FdDontSaveSearchFieldContents Then
            Return
        End If
        MyBase.FdTestoDaSalvareInXML &= "##"
        'Salvo le risposte come booleani
        MyBase.FdTestoDaSalvareInXML &= Me.rdbAll.Checked.ToString & "##"
        MyBase.FdTestoDaSalvareInXML &= Me.rdbTrue.Checked.ToString & "##"
        MyBase.FdTestoDaSalvareInXML &= Me.rdbFalse.Checked.ToString & "##"
        MyBase.FdTestoDaSalvareInXML &= Me.rdbNull.Checked.ToString & "##"
        MyBase.FdTestoDaSalvareInXML &= Me.rdbNotNull.Checked.ToString

    End Sub
End Class
