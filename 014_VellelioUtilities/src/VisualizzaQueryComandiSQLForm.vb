''' <summary>
''' Form that shows a caller-supplied SQL command in a text box and runs it through an embedded
''' search control, after rewriting the command and refusing it if it contains data-changing or
''' administrative keywords. The caller sets AdDatabase, AdDataset, AdSQLCommand, AdTableName and
''' optionally AdContext before the form loads. The Load handler passes the database and dataset to
''' the search control, then calls SetCommandText, which uppercases every WHERE, inserts "1=1 AND"
''' after it, shows the result and screens it. An empty result closes the form; otherwise the
''' control gets the command, a table name of "_tmp" plus AdTableName, and stored settings keyed by
''' that name and the context, and searches on load. On closing, the settings are written back under
''' the same keys, and the control's cancel request closes the form.
''' </summary>
Public Class VisualizzaQueryComandiSQLForm
    Inherits Vellelio.UI.FdExtensionBaseForm
#Region "Dichiarazioni e costanti"
    Private _database As Data.FdDatabase
    Private _dataset As DataSet
    ''' <summary>
    ''' Second key, with the table name, under which the search control's settings are read at load
    ''' and written at close; it keeps this default text unless AdContext is set.
    ''' </summary>
    Private _context As String = "Query al volo"

    ''' <summary>
    ''' Base table name; the search control receives it prefixed with "_tmp", and that prefixed name
    ''' keys the stored settings.
    ''' </summary>
    Private _tableName As String
    ''' <summary>
    ''' SetCommandText rewrites this in place, so after load it holds the rewritten text rather than
    ''' what the caller set.
    ''' </summary>
    Private _SQLCommand As String

    ''' <summary>
    ''' Replace matches this case-sensitively, which is why SetCommandText first uppercases every
    ''' occurrence in the command.
    ''' </summary>
    Private Const Where As String = "WHERE"
    ''' <summary>
    ''' Spacing variants of 1=1 that SetCommandText reduces to the compact form before collapsing a
    ''' doubled "1=1 AND 1=1".
    ''' </summary>
    Private Const OneSpaceEqualsSpaceOne As String = "1 = 1"
    Private Const OneEqualsSpaceOne As String = "1= 1"
    Private Const OneSpaceEqualsOne As String = "1 =1"
    Private Const OneEqualsOne As String = "1=1"
    Private Const OneEqualsOneAndOneEqualsOne As String = "1=1 AND 1=1"
    ''' <summary>
    ''' Extra pixels added to the text box height beyond one font height per line.
    ''' </summary>
    Private Const SpaceTextbox As Integer = 7
#End Region
#Region "Metodi per passaggio dati"
    '''' <summary>
    '''' Database utilizzato
    '''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Property AdDatabase() As Data.FdDatabase
        Get
            Return Me._database
        End Get
        Set(ByVal value As Data.FdDatabase)
            Me._database = value
        End Set
    End Property

    '''' <summary>
    '''' DataSet utilizzato
    '''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Property AdDataset() As DataSet
        Get
            Return Me._dataset
        End Get
        Set(ByVal value As DataSet)
            Me._dataset = value
        End Set
    End Property
    Public Property AdContext() As String
        Get
            Return Me._context
        End Get
        Set(ByVal value As String)
            Me._context = value
        End Set
    End Property

    Public Property AdTableName() As String
        Get
            Return Me._tableName
        End Get
        Set(ByVal value As String)
            Me._tableName = value
        End Set
    End Property

    Public Property AdSQLCommand() As String
        Get
            Return Me._SQLCommand
        End Get
        Set(ByVal value As String)
            Me._SQLCommand = value
        End Set
    End Property

#End Region
#Region "Metodi di gestione dell'avvio"
    ''' <summary>
    ''' Calling the base raises the Load event, which runs the handler below.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
    End Sub
    Private Sub VisualizzaQueryComandiSQLForm_Load(ByVal xSender As Object, ByVal e As EventArgs) Handles MyBase.Load
        '----- assegna le variabili globali
        Me.cntSearch.FdDatabase = Me._database
        Me.cntSearch.FdDataset = Me._dataset
        ' Rewrites and screens the command; an empty return means it was empty or refused, and the
        ' form closes without searching.
        Dim xComandoLocale As String = Me.SetCommandText()
        If xComandoLocale = "" Then
            Me.Close()
        Else
            Me.cntSearch.FdQueryCommandText(False) = xComandoLocale
            ' This prefixed name is also the key for the settings read below and saved at close.
            Me.cntSearch.FdTableName = "_tmp" & Me._tableName
            Me.cntSearch.FdForcePerformSearchOnLoad = True
            Me.cntSearch.FdShowAllColumnsAtFirstVisualizationAdaptedInWidthAndHeader = True
            Me.cntSearch.FdQueryCommandTextStopMessageWithNoWhere1Equals1 = False
            '----- tenta di caricare le impostazioni memorizzate
            Me.cntSearch.FdConfiguration = Vellelio.UI.Common.Base.ReadFromDocumentsAndSettings(Me.cntSearch.FdTableName, _
                                                                                            Me._context, "", _
                                                                                            Vellelio.UI.Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)
            Me.cntSearch.Visible = True
            ' Closes the form if the forced search on load left the control with errors.
            If Me.cntSearch.FdHasErrors Then Me.Close()
        End If
    End Sub
#End Region
#Region "Metodi di gestione della chiusura della videata"
    Private Sub MainForm_Closing(ByVal xSender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Saves the control's settings under the same table name and context keys used for reading
        ' at load.
        Vellelio.UI.Common.Base.WriteToDocumentsAndSettings(Me.cntSearch, Me.cntSearch.FdTableName, Me._context, "", False, False)
    End Sub

#End Region
#Region "Azioni su tasti"
    Private Sub cntSearch_FdCancelRequested(ByVal xSender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdCancelRequested
        Me.Close()
    End Sub
#End Region
#Region "Inizializzazioni Form e Variabili"
    Private Function SetCommandText() As String
        ' Throws if AdSQLCommand was never set; an empty string passes through every step and
        ' comes back empty.
        Dim xCommandSearch As String = Me._SQLCommand.ToUpper
        Dim xCommand As String
        Dim xIndexOfWhereInto As Integer = xCommandSearch.ToUpper.IndexOf(Where)
        ' Each pass copies one case-insensitive match of WHERE back into the original text in
        ' upper case and keeps the case of all other characters. Left-padding the tail to the full
        ' length blanks the earlier matches, so IndexOf finds the next one at its true position.
        ' Example: "select a from t where b=1" becomes "select a from t WHERE b=1". A match inside
        ' a longer word is uppercased too.
        While xIndexOfWhereInto <> -1
            xCommand = Me._SQLCommand.Substring(0, xIndexOfWhereInto)
            xCommand &= Where
            Dim xTail As String = Me._SQLCommand.Substring(xCommand.Length)
            xCommand &= xTail
            xCommandSearch = xTail.PadLeft(Me._SQLCommand.Length)
            xIndexOfWhereInto = xCommandSearch.ToUpper.IndexOf(Where)
            Me._SQLCommand = xCommand
        End While
        If Me._SQLCommand.ToUpper.TrimEnd.EndsWith(" WHERE 1=1 ") Then
            Me._SQLCommand &= " "
        End If
        ' Puts "1=1 AND" after every WHERE, so "... WHERE b=1" becomes "...  WHERE 1=1 AND b=1"; a
        ' command with no WHERE gets no 1=1.
        Me._SQLCommand = Me._SQLCommand.Replace(Where, " WHERE 1=1 ".ToUpper & "AND")
        ' These three replacements bring spaced variants to "1=1", so the next step can catch a
        ' caller's own 1=1 whatever its spacing.
        Me._SQLCommand = Me._SQLCommand.Replace(OneEqualsSpaceOne, OneEqualsOne)
        Me._SQLCommand = Me._SQLCommand.Replace(OneSpaceEqualsOne, OneEqualsOne)
        Me._SQLCommand = Me._SQLCommand.Replace(OneSpaceEqualsSpaceOne, OneEqualsOne)
        ' Collapses the doubled condition. "WHERE 1 = 1 AND c=2" became " WHERE 1=1 AND 1 = 1 AND
        ' c=2", then " WHERE 1=1 AND 1=1 AND c=2", and now becomes " WHERE 1=1  AND c=2".
        Me._SQLCommand = Me._SQLCommand.Replace(OneEqualsOneAndOneEqualsOne, "1=1 ")
        ' The rewritten text is shown even if the check below then refuses it.
        Me.txtComandoSQL.Text = Me._SQLCommand
        ' The height grows with the line count. A 13-pixel font and 3 lines give 13*3+7 = 46, and
        ' the result is capped at half the form height by integer division.
        Me.txtComandoSQL.Height = Math.Min(Me.txtComandoSQL.Font.Height * Me.txtComandoSQL.Lines.Length + SpaceTextbox, Me.Height \ 2)
        ' The check works on a space-padded copy in which whitespace, brackets, operators, double
        ' quotes, commas and semicolons become spaces, so every keyword ends up surrounded by
        ' spaces. The returned command is left unchanged. Example: "SELECT * FROM t;DROP TABLE t"
        ' becomes " SELECT   FROM t DROP TABLE t ", which contains " DROP ".
        Dim xCommandLocale As String = " " & Me._SQLCommand & " "
        xCommandLocale = xCommandLocale.Replace(vbCr, " ")
        xCommandLocale = xCommandLocale.Replace(vbLf, " ")
        xCommandLocale = xCommandLocale.Replace(vbCrLf, " ")
        xCommandLocale = xCommandLocale.Replace(vbTab, " ")
        xCommandLocale = xCommandLocale.Replace(vbFormFeed, " ")
        xCommandLocale = xCommandLocale.Replace(vbNullChar, " ")
        xCommandLocale = xCommandLocale.Replace("(", " ")
        xCommandLocale = xCommandLocale.Replace(")", " ")
        xCommandLocale = xCommandLocale.Replace("*", " ")
        xCommandLocale = xCommandLocale.Replace("=", " ")
        xCommandLocale = xCommandLocale.Replace(">", " ")
        xCommandLocale = xCommandLocale.Replace("<", " ")
        xCommandLocale = xCommandLocale.Replace("+", " ")
        xCommandLocale = xCommandLocale.Replace("-", " ")
        xCommandLocale = xCommandLocale.Replace("/", " ")
        xCommandLocale = xCommandLocale.Replace("""", " ")
        xCommandLocale = xCommandLocale.Replace("&", " ")
        xCommandLocale = xCommandLocale.Replace(",", " ")
        xCommandLocale = xCommandLocale.Replace(";", " ")
        ' Any listed word standing as a whole token refuses the command, including when it is a
        ' column or table name such as a column called VALUE. INTO also refuses SELECT ... INTO.
        If xCommandLocale.ToUpper.IndexOf(" UPDATE ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" INSERT ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" DELETE ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" ADD ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" ALTER ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" BACKUP ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" CASCADE ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" CHECKPOINT ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" COMMIT ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" CONNECT ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" CONNECTION ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" CONSTRAINT ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" CONSTRAINTS ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" CURSOR ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" DECLARE ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" DESTROY ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" DISCONNECT ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" DROP ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" IDENTITY ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" IMMEDIATE ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" INITIALIZE ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" INTO ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" ISOLATION ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" KILL ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" LOAD ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" RECONFIGURE ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" RESTORE ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" SESSION ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" SHUTDOWN ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" TERMINATE ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" TRANSACTION ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" TRIGGER ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" UPDATETEXT ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" VALUE ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" VALUES ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" MERGE ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" TRUNCATE ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" CREATE ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" EXEC ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" EXECUTE ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" GRANT ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" REVOKE ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" DENY ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" DBCC ") <> -1 _
        Or xCommandLocale.ToUpper.IndexOf(" BULK ") <> -1 _
        Then
            ' Warns and returns empty, which makes the Load handler close the form.
            MsgBox.Warning(Me, "All'interno del comando esiste una clausola non ammessa", False)
            Return ""
        End If
        Return Me._SQLCommand
    End Function
#End Region
End Class
