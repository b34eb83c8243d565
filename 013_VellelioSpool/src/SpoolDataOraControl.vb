' Composite control for choosing a date, a time or both, each with a checkbox that decides whether
' that value goes into the output string. FdShowModes picks which rows are visible. Its setter
' re-runs SetBoundsCore, which shows or hides the pickers, moves the time row and fixes the
' control height, so outside callers cannot set the height freely. Ticking a checkbox fills an
' empty picker with today or now. FdGetString enforces the mandatory flags, then joins the
' checked, non-empty values with optional prefixes and formats. Throughout, an empty picker Text
' means "no value".
Imports system.Windows.Forms
Imports system.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Xml.Serialization

Public Class SpoolDataOraControl

#Region "Variabili private"
    ''' <summary>
    ''' Drives the layout chosen in SetBoundsCore; by default both rows are shown.
    ''' </summary>
    Private _showModes As ShowModes = ShowModes.DataEOra
    ''' <summary>
    ''' The two mandatory flags are read only by FdGetString, which builds no string while the
    ''' matching picker is empty.
    ''' </summary>
    Private _dataObbligatoria As Boolean = False
    Private _oraObbligatoria As Boolean = False
#End Region

#Region "Enums"
    Public Enum ShowModes
        <System.ComponentModel.Description("Data e ora")> _
        DataEOra = 0
        Data = 1
        Ora = 2
    End Enum
#End Region

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region "Proprieta'"

    ''' <summary>
    ''' The DefaultValue text must match the enum member name so the designer recognises the default
    ''' and does not serialize it.
    ''' </summary>
    <Description("Definisce il modo di visualizzazione del controllo"), DefaultValue(GetType(ShowModes), "DataEOra")> _
    Public Property FdShowModes() As ShowModes
        Get
            Return _showModes
        End Get
        Set(Value As ShowModes)
            _showModes = Value


            'Forza Recalcolo delle dimensioni
            ' Re-applies the current bounds so the control resizes at once, both in the
            ' designer and at run time.
            Me.SetBoundsCore(Me.Left, Me.Top, Me.Width, Me.Height, BoundsSpecified.Size)

        End Set
    End Property

    <Description("Data obbligatoria."), DefaultValue(False)> _
    Public Property FdDataObbligatoria() As Boolean
        Get
            Return _dataObbligatoria
        End Get
        Set(Value As Boolean)
            _dataObbligatoria = Value
        End Set
    End Property


    <Description("Ora obbligatoria."), DefaultValue(False)> _
    Public Property FdOraObbligatoria() As Boolean
        Get
            Return _oraObbligatoria
        End Get
        Set(Value As Boolean)
            _oraObbligatoria = Value
        End Set
    End Property

#End Region

#Region "Override Control"
    ''' <summary>
    ''' Every resize passes through here, so the caller's height is replaced by one derived from the
    ''' mode: 46 when both rows show, otherwise the height of the single visible picker. All four
    ''' children are hidden first, then the mode's set is shown again.
    ''' </summary>
    Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal _
                    specified As BoundsSpecified)

        Me.dtpData.Visible = False
        Me.chkStampaData.Visible = False
        Me.dtpOra.Visible = False
        Me.chkStampaOra.Visible = False

        ' If _showModes held a value outside the enum, no branch would run and newHeight would
        ' stay 0.
        Dim newHeight As Integer
        If (_showModes = ShowModes.DataEOra) Then
            newHeight = 46
            Me.dtpData.Visible = True
            Me.chkStampaData.Visible = True
            Me.dtpOra.Visible = True
            Me.chkStampaOra.Visible = True

            Me.dtpOra.Top = 25
            Me.chkStampaOra.Top = 25

        ElseIf (_showModes = ShowModes.Data) Then
            newHeight = dtpData.Height

            Me.dtpOra.Visible = False
            Me.chkStampaOra.Visible = False
            Me.dtpData.Visible = True
            Me.chkStampaData.Visible = True

            Me.dtpOra.Top = 25
            Me.chkStampaOra.Top = 25

        ElseIf (_showModes = ShowModes.Ora) Then
            newHeight = dtpOra.Height

            Me.dtpOra.Visible = True
            Me.chkStampaOra.Visible = True
            Me.dtpData.Visible = False
            Me.chkStampaData.Visible = False

            ' In Ora mode the time row takes the date row's place at the top; the other modes put
            ' it back on the second row at 25.
            Me.dtpOra.Top = dtpData.Top
            Me.chkStampaOra.Top = chkStampaData.Top
        End If

        'blocco l'altezza
        MyBase.SetBoundsCore(x, y, width, newHeight, specified)

    End Sub
#End Region

#Region "Check Data/Ora cambiato"

    ''' <summary>
    ''' Se non è settata la data la setta ad oggi
    ''' </summary>
    Private Sub chkStampaData_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkStampaData.CheckedChanged
        ' Acts only when the box is ticked, not unticked, and keeps any value already chosen.
        If (chkStampaData.Checked) Then
            If (dtpData.Text = "") Then
                Me.dtpData.FdValue = Today
            End If
        End If
    End Sub


    ''' <summary>
    ''' Se non è settata l'ora la setta all'ora corrente
    ''' </summary>
    Private Sub chkStampaOra_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkStampaOra.CheckedChanged
        If (chkStampaOra.Checked) Then
            If (dtpOra.Text = "") Then
                Me.dtpOra.FdValue = Now
            End If
        End If
    End Sub
#End Region

#Region "Get Date/Ora"

    ''' <summary>
    ''' Torna la data e ora in base al formato passato
    ''' </summary>
    Public Function FdGetString(ByVal prefissoData As String, ByVal formatoData As String, ByVal prefissoOra As String, ByVal formatoOra As String) As String

        ' The first failing mandatory check warns, focuses the empty picker and returns an empty
        ' string, the same result as when nothing is checked.
        If (Me._dataObbligatoria AndAlso dtpData.Text = "") Then
            MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Data a null non ammessa"), False)
            dtpData.Focus()
            Return ""
        End If

        If (Me._oraObbligatoria AndAlso dtpOra.Text = "") Then
            MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Ora a null non ammessa"), False)
            dtpOra.Focus()
            Return ""
        End If

        Dim res As String = ""
        Dim dt As String = ""
        Dim h As String = ""

        ' Blank formats fall back to day-month-year and 24-hour hours:minutes.
        If formatoData = "" Then formatoData = "dd-MM-yyyy"
        If formatoOra = "" Then formatoOra = "HH:mm"

        ' An invalid custom format makes ToString throw; the error is shown and any part built
        ' before the failure is still returned.
        Try
            If (chkStampaData.Checked) Then
                If (dtpData.Text <> String.Empty) Then     'Controllo corretta selezione data
                    If (prefissoData = "") Then
                        dt = Me.dtpData.FdValue.ToString(formatoData)
                    Else
                        dt = prefissoData & " " & Me.dtpData.FdValue.ToString(formatoData)
                    End If
                End If
            End If

            If (chkStampaOra.Checked) Then
                If (dtpOra.Text <> String.Empty) Then  'Controllo corretta selezione ora
                    If (prefissoOra = "") Then
                        h = Me.dtpOra.FdValue.ToString(formatoOra)
                    Else
                        h = prefissoOra & " " & Me.dtpOra.FdValue.ToString(formatoOra)
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox_Fatto.Stop(Me.Parent, Shortcut.Traduci("Errore nel formato data/ora nella chiamata del controllo 'SpoolDataOraControl'"), True)
        End Try

        ' With prefixes "Il" and "alle" and both boxes checked, the result is "Il <date> alle
        ' <time>"; with only the time checked it is "alle <time>", with no leading space.
        res = dt
        If (h <> "") Then
            If (res = "") Then
                res = h
            Else
                res = dt & " " & h
            End If
        End If
        Return res
    End Function

    ''' <summary>
    ''' Ignores the checkbox; an empty picker returns Nothing, which for DateTime is
    ''' DateTime.MinValue.
    ''' </summary>
    Public Function FdGetDate() As DateTime
        If (dtpData.Text <> String.Empty) Then
            Return Me.dtpData.FdValue
        Else
            Return Nothing
        End If
    End Function

    Public Function FdGetTime() As DateTime
        If (dtpOra.Text <> String.Empty) Then
            Return Me.dtpOra.FdValue
        Else
            Return Nothing
        End If
    End Function
#End Region


#Region "Check Data/Ora settata"

    ''' <summary>
    ''' True only when the date is both ticked and present, the same two conditions FdGetString uses
    ''' to include it.
    ''' </summary>
    Public Function FdIsDateSet() As Boolean
        Return ((chkStampaData.Checked) AndAlso (dtpData.Text <> String.Empty))
    End Function

    Public Function FdIsTimeSet() As Boolean
        Return ((chkStampaOra.Checked) AndAlso (dtpOra.Text <> String.Empty))
    End Function

#End Region

End Class
