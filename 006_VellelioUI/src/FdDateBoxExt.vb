' A WinForms date text box that turns shorthand input into formatted dates when it is validated,
' opens a calendar editor on a middle click or double click, and shows its shorthand rules in a
' tooltip and in a prompt. Text always passes through the overridden Text setter, which reformats
' any parseable value and appends the time when FdShowTime is on. OnValidating runs FdParseDate on
' free input and cancels validation when that fails. The help text read by OnMouseEnter and
' OnKeyUp stays empty until OnCreateControl has built it. OnKeyPress sets a separator flag that
' OnKeyUp consumes, and answering No to the prompt is saved through SetMessageDateShowed.
Imports System.Windows.Forms
Imports Vellelio.ComponentModel
Imports Vellelio.Data
Imports Vellelio.Configuration
Imports Vellelio.UI.Common
Imports Vellelio.Shortcut
Imports SelveLia


Public Class FdDateBoxExt : Inherits FdTextBoxBase

#Region "Events"
    Public Event FdKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
#End Region
#Region "Declarations"
    ''' <summary>
    ''' Built once in OnCreateControl outside design mode, then shared by the hover tooltip and the
    ''' separator prompt in OnKeyUp.
    ''' </summary>
    Private _automaticFormattingMessage As String = ""
    ''' <summary>
    ''' Created lazily on the first mouse enter and released in Dispose.
    ''' </summary>
    Private _tooltip As ToolTip = Nothing
    Private _disableRestoreSavedData As Boolean = False
    Private _descrizione As String = ""
    Private _disableClasseTooltip As Boolean = False
    Private _showTime As Boolean
    Private _maxLengthManualSet As Boolean = False
    Private _disableMouseRightExtension As Boolean = False
    Private _disableDoubleClickExtension As Boolean = False
    ''' <summary>
    ''' Passes state from OnKeyPress to OnKeyUp: true only when the last character typed was '/' or
    ''' '-'.
    ''' </summary>
    Private _separatorTyped As Boolean = False

#End Region
#Region "Properties"
    <System.ComponentModel.DefaultValue(False), System.ComponentModel.Description("Disabilitazione ripristino dati salvati dall'utente"), FdCategoryAttribute()> _
    Public Property FdDisableRestoreSavedData() As Boolean
        Get
            Return _disableRestoreSavedData
        End Get
        Set(ByVal Value As Boolean)
            _disableRestoreSavedData = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Descrizione TextBox")> _
    Public Property FdDescrizione() As String
        Get
            Return _descrizione
        End Get
        Set(ByVal Value As String)
            _descrizione = Value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description("Disabilitazione Tooltip di classe"), System.ComponentModel.DefaultValue(False)> _
    Public Property FdDisableClasseTooltip() As Boolean
        Get
            Return _disableClasseTooltip
        End Get
        Set(ByVal value As Boolean)
            _disableClasseTooltip = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property FdValue() As Date
        Get
            ' In design mode nothing is assigned, so the getter returns the default Date value.
            If Me.DesignMode () Then
            Else
                ' Text that is not a date, including empty text, yields today's date rather than
                ' an error.
                If IsDate(Me.Text) Then
                    FdValue = CDate(Me.Text)
                Else
                    FdValue = Today()
                End If
            End If
        End Get
        Set(ByVal Value As Date)
            If me.DesignMode() then
            else
                ' Only the date part is written, so the Text setter parses it back as midnight and
                ' appends that time when FdShowTime is on.
                Me.Text = Value.ToShortDateString
            end if
        End Set
    End Property
    <System.ComponentModel.DefaultValue(False), System.ComponentModel.Description("Permette l'editazione anche dell'ora"), System.ComponentModel.Category("Vellelio")> _
    Public Property FdShowTime() As Boolean
        Get
            Return _showTime
        End Get
        Set(ByVal Value As Boolean)
            _showTime = Value
        End Set
    End Property
    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Browsable(True)> _
    Public Overloads Property FdMaxLengthManualSet() As Boolean
        Get
            Return _maxLengthManualSet
        End Get
        Set(ByVal value As Boolean)
            _maxLengthManualSet = value
        End Set
    End Property
    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.DefaultValue(False), System.ComponentModel.Description("Disabilitazione estensione su mouse destro")> _
    Public Property FdDisableMouseRightExtension() As Boolean
        Get
            Return _disableMouseRightExtension
        End Get
        Set(ByVal value As Boolean)
            _disableMouseRightExtension = value
        End Set
    End Property
    <System.ComponentModel.DefaultValue(False), System.ComponentModel.Description("Disabilitazione estensione su doppio click"), System.ComponentModel.Category("Vellelio")> _
    Public Property FdDisableDoubleClickExtension() As Boolean
        Get
            Return _disableDoubleClickExtension
        End Get
        Set(ByVal value As Boolean)
            _disableDoubleClickExtension = value
        End Set
    End Property

    Public Overrides Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)
            ' Any parseable value is normalised to the short date format, and with _showTime the
            ' long time is appended. Partial shorthand such as a bare day stays as typed until
            ' OnValidating expands it.
            If Not value = "" AndAlso IsDate(value) Then
                Dim dateValue As Date = CDate(value)
                Dim formattedText As String = dateValue.ToShortDateString
                If _showTime Then formattedText = formattedText & " " & dateValue.ToLongTimeString
                MyBase.Text = formattedText
            Else
                MyBase.Text = value
            End If
        End Set
    End Property

#End Region

#Region "Public Functions"
    ''' <summary>
    ''' Saves the user's choice about the separator prompt as a detail record. It first makes sure
    ''' the user row and the 'Attivo' status row exist, inserting them when missing, then inserts or
    ''' updates the detail record. It returns True only when the final statement affects rows, and
    ''' False on any exception or when a prerequisite insert did not affect exactly one row.
    ''' </summary>
    Shared Function SetMessageDateShowed(ByVal showed As Boolean) As Boolean
        Dim ret As Boolean = False
        Dim sqlUtenteStatus As String = "Attivo"
        Dim sqlDettaglioStatus As String = "Attivo"
        Dim where As String
        Try
            ' One command object with a 30-second setting is reused for every statement, and each
            ' statement resets CommandText before it is built.
            Dim sqlCmd As New Data.FdNonQuery(Configuration.Env.ConfigurationDatabase, 30)
            Dim utenteExists As Boolean = False
            Dim tmpUtente As New DB.FdUtenti(configuration.Env.ConfigurationDatabase, configuration.Env.ConfigurationDataset.Utenti)
            where = "Utente = " & TraApici(configuration.Env.User.Name, "'", "'", True)
            ' Load returning 0 means no row matched, so the user row is inserted with status
            ' 'Attivo'.
            If tmpUtente.Load(where) = 0 Then
                sqlCmd.CommandText = CrLf()
                sqlCmd.CommandText &= " INSERT INTO " & Configuration.Env.ConfigurationDataset.Utenti.TableName & CrLf()
                sqlCmd.CommandText &= "   (Utente, Status,DataCreazione, UtenteCreazione)" & CrLf()
                sqlCmd.CommandText &= " VALUES (" & TraApici(configuration.Env.User.Name, "'", "'", True) & ", " & TraApici(sqlUtenteStatus, "'", "'", True) & ", " & configuration.Env.SQLDateTimeToStringTraApici(Now()) & ", " & TraApici(configuration.Env.User.Name, "'", "'", True) & " )" & CrLf()
                sqlCmd.Execute()
                ' Later steps run only if the user row existed or this insert affected exactly one
                ' row. Otherwise ret stays False.
                If sqlCmd.RowsAffected = 1 Then
                    utenteExists = True
                End If
            Else
                utenteExists = True
            End If
            If utenteExists Then
                'Verifico statusDettaglioStatus e lo aggiungo se non esiste
                Dim statusDettaglioStatusExists As Boolean = False
                Dim tmpDettaglioStatus As New DB.FdUtentiDettaglioStatus(Configuration.Env.ConfigurationDatabase, Configuration.Env.ConfigurationDataset.UtentiDettaglioStatus)
                where = "Status = " & TraApici(sqlDettaglioStatus, "'", "'", True)
                ' The 'Attivo' status row is created on demand with sequence 1, so the detail
                ' records below can reference it.
                If tmpDettaglioStatus.Load(where) = 0 Then
                    sqlCmd.CommandText = CrLf()
                    sqlCmd.CommandText &= " INSERT INTO " & Configuration.Env.ConfigurationDataset.UtentiDettaglioStatus.TableName & CrLf()
                    sqlCmd.CommandText &= "   (Status, Sequenza, Descrizione, DataCreazione, UtenteCreazione)" & CrLf()
                    sqlCmd.CommandText &= " VALUES (" & TraApici(sqlDettaglioStatus, "'", "'", True) & ", 1 , " & TraApici(sqlDettaglioStatus, "'", "'", True) & ", " & configuration.Env.SQLDateTimeToStringTraApici(Now()) & ", " & TraApici(configuration.Env.User.Name, "'", "'", True) & " )" & CrLf()
                    sqlCmd.Execute()
                    If sqlCmd.RowsAffected = 1 Then
                        statusDettaglioStatusExists = True
                    End If
                Else
                    statusDettaglioStatusExists = True
                End If
                'Verifico esistenza record
                If statusDettaglioStatusExists Then
                    Dim tmpDettaglio As New FdQuery(Configuration.Env.ConfigurationDatabase, 30)
                    tmpDettaglio.CommandText = CrLf()
                    ' The highest existing Progressivo for this user sets the number for a new
                    ' record: an empty result or a NULL maximum gives 0, so the first record gets
                    ' 1.
                    tmpDettaglio.CommandText &= " SELECT MAX(Progressivo)" & CrLf()
                    tmpDettaglio.CommandText &= " FROM " & Configuration.Env.ConfigurationDataset.UtentiDettaglio.TableName & CrLf()
                    tmpDettaglio.CommandText &= " WHERE Utente =" & TraApici(configuration.Env.User.Name, "'", "'", True) & CrLf()
                    tmpDettaglio.Execute()
                    Dim newProgressivo As Integer
                    If tmpDettaglio.Count > 0 Then
                        tmpDettaglio.MoveAt(0)
                        If tmpDettaglio.Row(0) Is System.DBNull.Value Then
                            newProgressivo = 0
                        Else
                            newProgressivo = CInt(tmpDettaglio.Row(0))
                        End If
                    Else
                        newProgressivo = 0
                    End If
                    Dim tmpUtenteDettaglio As New DB.FdUtentiDettaglio(Configuration.Env.ConfigurationDatabase, Configuration.Env.ConfigurationDataset.UtentiDettaglio)
                    where = "Utente = " & TraApici(configuration.Env.User.Name, "'", "'", True)
                    where &= " AND DettaglioTipoRecord = " & TraApici("Messaggio data visualizzato", "'", "'", True)
                    where &= " AND Status = 'Attivo' "
                    where &= " ORDER BY Sequenza "
                    ' The lookup selects the active record of type 'Messaggio data visualizzato',
                    ' ordered by Sequenza. When none exists a new one is inserted with Progressivo
                    ' max+1; otherwise the first match is updated.
                    If tmpUtenteDettaglio.Load(where) = 0 Then
                        'creazione record
                        sqlCmd.CommandText = CrLf()
                        sqlCmd.CommandText &= " INSERT INTO " & Configuration.Env.ConfigurationDataset.UtentiDettaglio.TableName & CrLf()
                        sqlCmd.CommandText &= "   (Utente, Progressivo, Sequenza, DettaglioTipoRecord, Dato, Note, Status,DataCreazione, UtenteCreazione)" & CrLf()
                        ' Dato stores the Boolean as its ToString text, and the fixed note marks
                        ' the record as written automatically by this control.
                        sqlCmd.CommandText &= " VALUES (" & TraApici(configuration.Env.User.Name, "'", "'", True) & ", " & newProgressivo + 1 & ", 1 , " & TraApici("Messaggio data visualizzato", "'", "'", True) & ", " & _
                                                             TraApici(showed.ToString, "'", "'", True) & ", " & TraApici("Inserito in automatico da messaggio di FdDateBoxExt", "'", "'", True) & ", " & _
                                                             TraApici(sqlDettaglioStatus, "'", "'", True) & ", " & configuration.Env.SQLDateTimeToStringTraApici(Now()) & ", " & TraApici(configuration.Env.User.Name, "'", "'", True) & " )" & CrLf()
                    Else
                        ' Positions on the first loaded record, so its Progressivo identifies the
                        ' row to update.
                        tmpUtenteDettaglio.MoveAt(0)
                        'aggiornamento record
                        sqlCmd.CommandText = CrLf()
                        sqlCmd.CommandText &= " UPDATE " & Configuration.Env.ConfigurationDataset.UtentiDettaglio.TableName & CrLf()
                        sqlCmd.CommandText &= " SET Dato =" & TraApici(showed.ToString, "'", "'", True) & _
                                                        ", DataModifica =" & configuration.Env.SQLDateTimeToStringTraApici(Now()) & _
                                                        ", UtenteModifica =" & TraApici(configuration.Env.User.Name, "'", "'", True) & CrLf()
                        sqlCmd.CommandText &= " WHERE Utente =" & TraApici(configuration.Env.User.Name, "'", "'", True) & _
                                                 "AND Progressivo = " & tmpUtenteDettaglio.Row.Progressivo & CrLf()
                    End If
                    ' Runs whichever INSERT or UPDATE was built above.
                    sqlCmd.Execute()
                    If sqlCmd.RowsAffected = 0 Then
                        ret = False
                    Else
                        ret = True
                    End If
                Else
                    ret = False
                End If
            End If
        Catch ex As Exception
            Dim err As String = ex.Message
            ' Any failure in the chain is reported only as False, and the message is discarded.
            Return False
        End Try
        Return ret
    End Function

#End Region
#Region "Overrides"

    Protected Overrides Sub OnCreateControl()
        ' Text that is not a date is blanked when the handle is created, before the rest of the
        ' setup runs.
        If Not IsDate(Me.Text) Then Me.Text = ""
        If configuration.Env.IsInitialized Then Me.FdActiveBackColor = configuration.Env.User.Settings.ObjectActiveBackColor
        ' An eight-character sample built from a fixed four-character prefix and next year's
        ' number. Its prefixes of length 2, 4, 6 and 8 illustrate each shorthand rule with a live
        ' result.
        Dim startTargetDate As String = "0110" & (Now.Year + 1).ToString
        Dim showTimeString As String
        ' The time suffix is shown after each sample result because the rule results are dates
        ' only when _showTime is on.
        If _showTime Then
            showTimeString = " 0:00:00"
        Else
            showTimeString = ""
        End If
        ' Every sample result is computed now, so the help text reflects the workdate and clock at
        ' control creation.
        If Not Me.DesignMode Then
            _automaticFormattingMessage &= Shortcut.Traduci("Regole autocompletamento:") & CrLf()
            _automaticFormattingMessage &= "- w    --> " & FdParseDate("w", _showTime) & showTimeString & " - workdate" & CrLf()
            ' With time editing on, the help lists o/t (today without time) separately from a/n
            ' (today with time). Otherwise all four letters share one line.
            If _showTime Then
                _automaticFormattingMessage &= "- o, t --> " & FdParseDate("o", _showTime) & showTimeString & Shortcut.Traduci(" - data odierna senza ora") & CrLf()
                _automaticFormattingMessage &= "- a, n --> " & FdParseDate("a", _showTime) & Shortcut.Traduci(" - data odierna con ora") & CrLf()
            Else
                _automaticFormattingMessage &= "- o, t, a, n --> " & FdParseDate("o", _showTime) & Shortcut.Traduci(" - data odierna") & CrLf()
            End If
            _automaticFormattingMessage &= Shortcut.Traduci("- gg --> gg/(mese workdate)/(anno workdate)") & showTimeString & CrLf()
            _automaticFormattingMessage &= "  " & startTargetDate.Substring(0, 2) & "  --> " & FdParseDate(startTargetDate.Substring(0, 2), _showTime) & showTimeString & CrLf()
            _automaticFormattingMessage &= Shortcut.Traduci("- ggMM --> gg/MM/(anno workdate)") & showTimeString & CrLf()
            _automaticFormattingMessage &= "  " & startTargetDate.Substring(0, 4) & "   --> " & FdParseDate(startTargetDate.Substring(0, 4), _showTime) & showTimeString & CrLf()
            _automaticFormattingMessage &= Shortcut.Traduci("- ggMMaa --> gg/MM/aaaa") & showTimeString & CrLf()
            _automaticFormattingMessage &= "  " & startTargetDate.Substring(0, 6) & "   --> " & FdParseDate(startTargetDate.Substring(0, 6), _showTime) & showTimeString & CrLf()
            _automaticFormattingMessage &= Shortcut.Traduci("- ggMMaaaa --> gg/MM/aaaa") & showTimeString & CrLf()
            _automaticFormattingMessage &= "  " & startTargetDate & "   --> " & FdParseDate(startTargetDate, _showTime) & showTimeString
        End If
        ' The base call comes last, after the text has been normalised and the help message built.
        MyBase.OnCreateControl()
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As System.EventArgs)
        MyBase.OnTextChanged(e)
        ' Clearing the box pushes DBNull into the bound column, so an empty field is stored as
        ' null and not as the old date.
        If Me.Text = "" Then
            ResetDatatimeOnDataBinding()
        End If
    End Sub

    Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)

        ' Read-only or design-time controls skip parsing, but the base validation always runs at
        ' the end.
        If Me.DesignMode = False AndAlso Me.ReadOnly = False Then
            If Not Me.Text = String.Empty Then
                ' A lone '=' is accepted unchanged in the field named TXTTO inside an
                ' FdDateSearchControl, and that search control treats it as its own input.
                If Me.Text = "=" AndAlso Me.Parent.GetType Is GetType(FdDateSearchControl) AndAlso Me.Name.ToUpper = "TXTTO" Then
                    'Gestione della ricerca per data della data "al"
                Else
                    Dim parsedText As String = FdParseDate(Me.Text, _showTime)
                    ' FdParseDate returns an empty string when the input cannot be read as a date.
                    ' The user is warned and e.Cancel keeps focus in the box.
                    If parsedText = String.Empty Then
                        MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Formato data non corretta"), False)
                        e.Cancel = True
                    Else
                        ' The parsed result goes through the Text setter, so it is reformatted
                        ' with or without time as configured.
                        Me.Text = parsedText
                    End If
                End If
            End If
        End If

        MyBase.OnValidating(e)
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The middle button opens the calendar editor, and this setting controls that path. The
        ' double-click handler also arrives here with a synthetic middle-button event.
        If Not Me.ReadOnly AndAlso e.Button = MouseButtons.Middle Then
            If Not _disableMouseRightExtension Then
                Using CalendarEditor As New FdCalendarEditorForm
                Try
                    ' Matching TopMost keeps the dialog above a topmost owner form. If the
                    ' top-level control is not a Form the cast fails and the default is kept.
                    CalendarEditor.TopMost = DirectCast(Me.TopLevelControl, Form).TopMost
                Catch ex As Exception
                End Try
                ' Current text is expanded first, so shorthand such as a bare day is shown fully
                ' in the box and preselected in the editor. Unparseable text leaves the editor at
                ' its own default.
                Dim pv As String = FdParseDate(Me.Text, _showTime)
                If Not pv = String.Empty Then
                    Me.Text = pv
                    CalendarEditor.FdValue = CDate(pv)
                End If
                ' The description, when set, is translated and used as the dialog caption.
                If Not _descrizione = "" Then
                    CType(CalendarEditor, System.Windows.Forms.Form).Text = Shortcut.Traduci(_descrizione)
                End If
                If CalendarEditor.ShowDialog() = DialogResult.OK Then
                    ' ReadOnly is checked again after the modal dialog closes.
                    If Not Me.ReadOnly Then
                        ' Only the date part is written, and with _showTime the Text setter
                        ' appends midnight.
                        Me.Text = CalendarEditor.FdValue.ToShortDateString
                        Me.Modified = True

                        ' The base type's _FdModified field is set directly through reflection, so
                        ' this line depends on the immediate base type declaring a field with that
                        ' exact name.
                        Me.GetType.BaseType.GetField("_FdModified", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).SetValue(Me, True)
                    End If
                End If
                End Using
            End If
        End If
    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Const WM_PASTE As Int32 = 770
        Const WM_CUT As Int32 = 768
        ' The base handles the message first, so the text is already changed when the modified
        ' flags are raised.
        MyBase.WndProc(m)
        ' Paste and cut change the text without passing through the key handlers, so both modified
        ' flags are set here.
        If m.Msg = WM_PASTE Then Me.Modified = True : Me.FdModified = True
        If m.Msg = WM_CUT Then Me.Modified = True : Me.FdModified = True
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)

        ' FdModified is captured before the base handler runs, so the check below runs only when
        ' the control was not already modified.
        Dim oldModified As Boolean = Me.FdModified

        MyBase.OnKeyDown(e)

        If Not oldModified AndAlso Not Me.ReadOnly Then
            ' Skipped for read-only boxes so that navigation keys cannot mark them modified.
            Base.TextBoxCheckAndUpdateFdModified(Me, e)
        End If

        'Raise dell'evento derivato
        RaiseEvent FdKeyDown(Me, e)
    End Sub
    ''' <summary>
    ''' The flag is overwritten on every key press, so it describes only the most recent character.
    ''' </summary>
    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        _separatorTyped = (e.KeyChar = "/"c OrElse e.KeyChar = "-"c)
        MyBase.OnKeyPress(e)
    End Sub
    Protected Overrides Sub OnKeyUp(ByVal e As System.Windows.Forms.KeyEventArgs)
        MyBase.OnKeyUp(e)
        ' The flag is copied and cleared at once, so each separator press is considered by at most
        ' one key release.
        Dim separatorTyped As Boolean = _separatorTyped
        _separatorTyped = False
        Try
            ' This runs on key releases after typing '/' or '-' until the flag is set. It asks once for each of
            ' '/' and '-' found in the text, so text holding both can prompt twice.
            If separatorTyped AndAlso Not configuration.Env.User.MessageDateShowed Then
                For Each ch As Char In "/-".ToCharArray
                    If Not Me.Text.IndexOf(ch) = -1 Then
                        Dim txtMsg As String = Shortcut.Traduci("ATTENZIONE! non è necessario scrivere la data per esteso utilizzando i caratteri ") & "/-" & Shortcut.CrLfDoppio & _
                                                _automaticFormattingMessage & Shortcut.CrLfDoppio & _
                                                Shortcut.Traduci("Queste regole possono essere visualizzate posizionando il cursore del mouse su qualsiasi campo di tipo 'Data' senza premere alcun pulsante") & Shortcut.CrLfDoppio & _
                                                Shortcut.Traduci("Vuoi visualizzare ancora questo messaggio?")
                        ' AutoSize is turned on because the message includes the full multi-line
                        ' rule list.
                        Vellelio.MsgBox_Fatto.AutoSize = True
                        If MsgBox_Fatto.Question(Nothing, txtMsg) = Windows.Forms.DialogResult.No Then
                            ' Answering No saves the choice and sets the in-memory flag, which
                            ' stops later prompts in this session whatever the save returns.
                            SetMessageDateShowed(True)
                            configuration.Env.User.MessageDateShowed = True
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            ' On any failure while prompting, the prompt is turned off for the session.
            configuration.Env.User.MessageDateShowed = True
        End Try
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not Me.DesignMode Then
                ' Releases the lazily created tooltip, which exists only if the pointer entered
                ' the control at run time.
                If Not _tooltip Is Nothing Then
                    _tooltip.Dispose()
                    _tooltip = Nothing
                End If
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
        If Not Me.DesignMode Then
            If Not _disableClasseTooltip Then
                ' The tooltip is built on the first hover only, so its text is captured then and
                ' includes the rule list from OnCreateControl.
                If _tooltip Is Nothing Then
                    _tooltip = New ToolTip
                    Dim ttTesto As String = Shortcut.Traduci("Tasto centrale o doppio click per accedere all'editor esteso") & Shortcut.CrLfDoppio & _automaticFormattingMessage
                    _tooltip.SetToolTip(Me, ttTesto)
                    ' Waits one second before showing, so brief passes over the field do not pop
                    ' up the long help.
                    _tooltip.InitialDelay = 1000
                End If
            End If
        End If
        MyBase.OnMouseEnter(e)
    End Sub

    Private Sub FdDateBoxExt_DoubleClick(sender As Object, e As EventArgs) Handles Me.DoubleClick
        If Not _disableDoubleClickExtension Then
            ' The double click is turned into a synthetic middle-button press so it reuses the
            ' calendar path in OnMouseDown. That path still depends on ReadOnly and the
            ' mouse-extension setting.
            Dim e1 As New MouseEventArgs(MouseButtons.Middle, 0, 0, 0, 0)
            OnMouseDown(e1)
        End If
    End Sub

#End Region
#Region "Private Methods"
    Private Sub ResetDatatimeOnDataBinding()
        Try
            ' Only the first binding is considered, and an unbound box is left alone.
            If Me.DataBindings.Count > 0 Then
                Dim bnd As Binding = DataBindings(0)
                If Not bnd.BindingManagerBase Is Nothing Then
                    Dim dt As DataTable
                    ' Plain and derived DataSet or DataTable instances both get here. The
                    ' DataSet branch uses BindingPath as the table name.
                    If TypeOf bnd.DataSource Is DataSet Then
                        'Confermo il bind con il Dataset e recupero la tabella
                        dt = CType(bnd.DataSource, DataSet).Tables(bnd.BindingMemberInfo.BindingPath)
                    ElseIf TypeOf bnd.DataSource Is DataTable Then
                        'Confermo il bind con la Tableview
                        dt = CType(DataBindings(0).DataSource, DataTable)
                    Else
                        'non eseguo il tuning del tipo di controllo
                        Exit Sub
                    End If
                    ' The bound column name identifies the field in the current row of the binding
                    ' manager.
                    Dim bnfNome_campo As String = bnd.BindingMemberInfo.BindingField
                    Dim drv As System.Data.DataRowView = DirectCast(bnd.BindingManagerBase.Current, DataRowView)
                    Dim dr As DataRow = drv.Row
                    ' DBNull is written only when the column allows nulls. For non-nullable
                    ' columns the row keeps its previous value.
                    If dt.Columns(bnfNome_campo).AllowDBNull Then
                        dr.Item(bnfNome_campo) = DBNull.Value
                    End If
                End If
            End If
        Catch ex As Exception
            ' Failures, such as no current row or a missing table or column, are caught and
            ' discarded, so clearing the text never throws from here.
            Dim err As String = ex.Message
        End Try
    End Sub

#End Region

End Class
