' Edits one stored SQL command record: category, name, Deposito, Postazione, description and
' command text. OnLoad creates the table wrapper, fills a list with the database's table and view
' names, and pre-fills Postazione when a record is being created. The overridden hooks of the base
' editor form validate the fields, set text box constraints, lock or unlock the key fields, and
' commit the dataset. FdSetFields is the single mapping between the working row and the text
' boxes, and it is used in both directions. The buttons append sample queries to the command text
' or open a preview form that shares this form's database and dataset.
Imports Vellelio.Data
Imports Vellelio.UI.Enums

Imports System.Windows.Forms
Imports SelveLia.DB

Public Class VellelioComandiSQLEditorForm
    Inherits Vellelio.UI.FdEditorBaseForm

#Region "Declarations"

    ''' <summary>
    ''' Created in OnLoad and read by FdCheckFields for the duplicate-key lookup, so validation
    ''' depends on OnLoad having run first.
    ''' </summary>
    Private _comandiSQL As FdVellelioComandiSQL

    Private Const PostazioneDefault As String = "Sistema"
    ''' <summary>
    ''' Gap in pixels kept between btnVisualizzaComando and btnOK when the button is moved in
    ''' OnLoad.
    ''' </summary>
    Private Const Space As Integer = 5

#End Region

#Region "Constructor"
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub


#End Region

#Region "Event Managment"
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' The wrapper is built before MyBase.OnLoad, so it already exists when the base loading
        ' logic runs.
        With CType(FdDataset, SelveLia.DB.FdDataset)
            _comandiSQL = New FdVellelioComandiSQL(FdDatabase, .VellelioComandiSQL)
        End With

        MyBase.OnLoad(e)

        Dim query As New FdQuery(FdDatabase, 30)
        ' In SQL Server's SYS.OBJECTS, type 'U' marks user tables and 'V' marks views, so the list
        ' shows both, sorted by name.
        query.CommandText = "SELECT Name FROM SYS.OBJECTS WHERE TYPE IN ( 'U', 'V' ) ORDER BY Name"
        query.Execute()

        lsvTableName.Columns.Item(0).Width = lsvTableName.Width - 30

        ' MoveAt positions the query on row r before Row("Name") is read; a query with zero rows
        ' leaves the list empty.
        For r As Integer = 0 To query.Count - 1
            query.MoveAt(r)
            lsvTableName.Items.Add(query.Row("Name").ToString)
        Next

        ' Set after MyBase.OnLoad and only when adding, so an existing record keeps its loaded value.
        If FdMode = Mode.CreateNewRecord Then txtPostazione.Text = PostazioneDefault

        ' With the checkbox hidden, the preview button takes the space next to OK; e.g. btnOK.Left
        ' 400 and a button width of 100 give a Left of 400 - 100 - 5 = 295.
        If Not chkCaricamentoRicorsivo.Visible Then
            btnVisualizzaComando.Left = btnOK.Left - btnVisualizzaComando.Width - Space
        End If
    End Sub
#End Region

#Region "Overridable methods"

    ''' <summary>
    ''' The getter only forwards to the base; the setter also disables the main panel whenever
    ''' errors are flagged and enables it again when they are cleared.
    ''' </summary>
    Protected Overrides Property FdHasErrors() As Boolean
        Get
            Return MyBase.FdHasErrors
        End Get
        Set(ByVal value As Boolean)
            MyBase.FdHasErrors = value

            pnlMain.Enabled = Not MyBase.FdHasErrors
        End Set
    End Property

#Region "Database Constraints"
    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, which shows a warning, focuses
    ''' the offending box and returns False; txtPostazione is not required to be filled here.
    ''' </summary>
    Protected Overrides Function FdCheckFields(ByVal sender As Object) As Boolean
        If txtCategoria.Text = String.Empty Then
            MsgBox_Fatto.Warning(Me, Traduci("Il campo") + " " + lblCategoria.Text + " " + Traduci("non può essere vuoto"), False)
            txtCategoria.Focus()
            Return False
        End If

        If txtNome.Text = String.Empty Then
            MsgBox_Fatto.Warning(Me, Traduci("Il campo") + " " + lblNome.Text + " " + Traduci("non può essere vuoto"), False)
            txtNome.Focus()
            Return False
        End If

        If txtDeposito.Text = String.Empty Then
            MsgBox_Fatto.Warning(Me, Traduci("Il campo") + " " + lblDeposito.Text + " " + Traduci("non può essere vuoto"), False)
            txtDeposito.Focus()
            Return False
        End If

        If txtDescrizione.Text = String.Empty Then
            MsgBox_Fatto.Warning(Me, Traduci("Il campo") + " " + lblDescrizione.Text + " " + Traduci("non può essere vuoto"), False)
            txtDescrizione.Focus()
            Return False
        End If

        If txtComando.Text = String.Empty Then
            MsgBox_Fatto.Warning(Me, Traduci("Il campo") + " " + lblComando.Text + " " + Traduci("non può essere vuoto"), False)
            txtComando.Focus()
            Return False
        End If

        ' The test is a case-insensitive substring search over the whole text, so any occurrence
        ' of WHERE passes, e.g. "where 1=1" appended to a plain SELECT.
        If txtComando.Text.ToUpper.IndexOf("WHERE") = -1 Then
            MsgBox_Fatto.Warning(Me, Traduci("Nel campo") + " " + lblComando.Text + " " + Traduci("deve sempre essere presente la clausola WHERE") + Shortcut.CrLfDoppio + Traduci("Se non necessaria inserire ") + " WHERE 1=1 ", False)
            txtComando.Focus()
            Return False
        End If

        Dim isAdd As Boolean = FdMode = Mode.CreateNewRecord

        ' The existence check runs only when creating; in edit mode the key boxes are read-only,
        ' so the key cannot change. The values are passed in the order category, name, Deposito,
        ' Postazione.
        If isAdd Then
            If FdDatabase.Exists(_comandiSQL.Table, New Object() {txtCategoria.Text, txtNome.Text, txtDeposito.Text, txtPostazione.Text}) Then
                MsgBox_Fatto.Warning(Me, Traduci("Il record esiste già"), False)
                txtCategoria.Focus()
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Each text box gets the constraints of its matching schema column in FdTableName.
    ''' </summary>
    Protected Overrides Sub FdSetConstraints()
        Vellelio.UI.Common.Base.TextBoxSetConstraints(FdDatabase, FdVellelioComandiSQLSchema.GetCategoriaColumnName, FdTableName, txtCategoria)
        Vellelio.UI.Common.Base.TextBoxSetConstraints(FdDatabase, FdVellelioComandiSQLSchema.GetNomeColumnName, FdTableName, txtNome)
        Vellelio.UI.Common.Base.TextBoxSetConstraints(FdDatabase, FdVellelioComandiSQLSchema.GetDepositoColumnName, FdTableName, txtDeposito)
        Vellelio.UI.Common.Base.TextBoxSetConstraints(FdDatabase, FdVellelioComandiSQLSchema.GetPostazioneColumnName, FdTableName, txtPostazione)
        Vellelio.UI.Common.Base.TextBoxSetConstraints(FdDatabase, FdVellelioComandiSQLSchema.GetDescrizioneColumnName, FdTableName, txtDescrizione)
        Vellelio.UI.Common.Base.TextBoxSetConstraints(FdDatabase, FdVellelioComandiSQLSchema.GetComandoColumnName, FdTableName, txtComando)
    End Sub

#End Region

#Region "DataBind"
    ''' <summary>
    ''' Only the four key fields are toggled; description and command stay editable in both states.
    ''' </summary>
    Protected Overrides Sub FdEnableKeyControls()
        txtCategoria.ReadOnly = False
        txtCategoria.TabStop = True

        txtNome.ReadOnly = False
        txtNome.TabStop = True

        txtDeposito.ReadOnly = False
        txtDeposito.TabStop = True

        txtPostazione.ReadOnly = False
        txtPostazione.TabStop = True
    End Sub

    ''' <summary>
    ''' Used in edit mode so that the key of an existing record cannot be changed from the form.
    ''' </summary>
    Protected Overrides Sub FdDisableKeyControls()
        txtCategoria.ReadOnly = True
        txtCategoria.TabStop = False

        txtNome.ReadOnly = True
        txtNome.TabStop = False

        txtDeposito.ReadOnly = True
        txtDeposito.TabStop = False

        txtPostazione.ReadOnly = True
        txtPostazione.TabStop = False
    End Sub

#Region "From row to video"
    ''' <summary>
    ''' One list of column-to-control pairs serves both directions, so a new field needs one line
    ''' here to be both loaded and saved.
    ''' </summary>
    Private Sub FdSetFields(ByVal direction As Vellelio.UI.Common.Base.DirectionEnum)
        Vellelio.UI.Common.Base.TextBoxMoveValue(direction, FdVellelioComandiSQLSchema.GetCategoriaColumnName, FdWorkingRow, txtCategoria)
        Vellelio.UI.Common.Base.TextBoxMoveValue(direction, FdVellelioComandiSQLSchema.GetNomeColumnName, FdWorkingRow, txtNome)
        Vellelio.UI.Common.Base.TextBoxMoveValue(direction, FdVellelioComandiSQLSchema.GetDepositoColumnName, FdWorkingRow, txtDeposito)
        Vellelio.UI.Common.Base.TextBoxMoveValue(direction, FdVellelioComandiSQLSchema.GetPostazioneColumnName, FdWorkingRow, txtPostazione)
        Vellelio.UI.Common.Base.TextBoxMoveValue(direction, FdVellelioComandiSQLSchema.GetDescrizioneColumnName, FdWorkingRow, txtDescrizione)
        Vellelio.UI.Common.Base.TextBoxMoveValue(direction, FdVellelioComandiSQLSchema.GetComandoColumnName, FdWorkingRow, txtComando)
    End Sub
#End Region

#Region "Input"
    Protected Overrides Sub FdFromRowToVideo()
        ' Until the window handle exists the controls are not filled; once they are filled,
        ' FdUpdateUI runs.
        If Not Me.IsHandleCreated Then Return
        FdSetFields(Vellelio.UI.Common.Base.DirectionEnum.FromRow)
        FdUpdateUI()
    End Sub

    Protected Overrides Sub FdFromVideoToRow()
        With FdWorkingRow
            FdSetFields(Vellelio.UI.Common.Base.DirectionEnum.ToRow)
        End With
    End Sub
#End Region

#End Region

#Region "Input/Output Data"
    ''' <summary>
    ''' On failure the exception message is shown, and DialogResult is reset to None so the dialog
    ''' does not close; the caller gets False.
    ''' </summary>
    Protected Overrides Function FdCommitChanges() As Boolean
        Try
            DatabaseFunctions.CommitDatabase(FdDatabase, FdDataset)
        Catch ex As Exception
            MsgBox.Warning(Me, ex.Message, False)
            Me.DialogResult = Windows.Forms.DialogResult.None
            Return False
        End Try
        Return True
    End Function
#End Region

#Region "Default settings"
    ''' <summary>
    ''' Column defaults apply to new rows of the dataset table: Deposito becomes -1 and Postazione
    ''' becomes empty, while OnLoad then shows "Sistema" in the Postazione box for new records.
    ''' </summary>
    Protected Overrides Sub FdSetDefaults()
        Dim dt As SelveLia.DB.FdDataset.VellelioComandiSQLDataTable = DirectCast(FdDataset.Tables(FdTableName), SelveLia.DB.FdDataset.VellelioComandiSQLDataTable)
        dt.Columns("Deposito").DefaultValue = -1
        dt.Columns("Postazione").DefaultValue = ""
    End Sub
#End Region

#Region "UI settings"
    Protected Overrides Sub FdInitialize()
    End Sub

    Protected Overrides Sub FdUpdateUI()
    End Sub

#End Region

#End Region

#Region "Administration Pannel"

#End Region

    Private Sub btnSuggesci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuggesciSELECTstandard.Click
        ' A line break is added only when text already exists, so the template starts on its own
        ' line. Each template contains WHERE, so it passes the WHERE check once its placeholders
        ' are edited.
        If txtComando.Text <> "" Then txtComando.Text += CrLf()
        txtComando.Text += "SELECT * " + CrLf() + _
                           "FROM NomeTabella " + CrLf() + _
                           "WHERE CampoTesto = 'aaa' " + CrLf() + _
                           "ORDER BY CampoTesto"
    End Sub

    Private Sub btnSuggerisciConteggioRighe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuggerisciConteggioRighe.Click
        ' Appends a grouped count template with the same separation rule as the other suggestion
        ' buttons.
        If txtComando.Text <> "" Then txtComando.Text += CrLf()
        txtComando.Text += "SELECT CampoTesto, COUNT(*) As Quantita " + CrLf() + _
                           "FROM NomeTabella " + CrLf() + _
                           "WHERE CampoTesto = 'aaa' " + CrLf() + _
                           "GROUP BY CampoTesto " + CrLf() + _
                           "HAVING COUNT(*) > 0 "

    End Sub

    Private Sub btnSuggesciSELECTAnnidata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuggesciSELECTAnnidata.Click
        ' Appends a nested IN subquery template; the outer WHERE satisfies the validation check.
        If txtComando.Text <> "" Then txtComando.Text += CrLf()
        txtComando.Text += "SELECT *  " + CrLf() + _
                            "FROM NomeTabella1 " + CrLf() + _
                            "WHERE Campo1 IN " + CrLf() + _
                            "  ( " + CrLf() + _
                            "  SELECT Campo1  " + CrLf() + _
                            "  FROM NomeTabella2 " + CrLf() + _
                            "  WHERE CampoTesto2 = 'aaa' " + CrLf() + _
                            "  ) "
    End Sub

    Private Sub lsvTableName_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvTableName.DoubleClick
        ' Copies the first selected table name; passing True asks the clipboard to keep the data
        ' after the application exits.
        Clipboard.SetDataObject(lsvTableName.SelectedItems.Item(0).Text, True)
    End Sub

    Private Sub btnVisualizzaComando_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVisualizzaComando.Click
        ' Runs the same validation as saving, including the duplicate check on create, so only a
        ' complete command with WHERE is previewed.
        If Not FdCheckFields(Nothing) Then Return

        ' The preview form receives the command text, name and a context built from the category,
        ' and it shares this form's database and dataset; it is disposed after the modal dialog
        ' closes.
        Dim form As New VisualizzaQueryComandiSQLForm
        With form
            .AdSQLCommand = txtComando.Text
            .AdTableName = txtNome.Text
            .AdContext = "ComandiSQL " + txtCategoria.Text
            .AdDatabase = FdDatabase
            .AdDataset = FdDataset
            .ShowDialog(Me)
            .Dispose()
        End With
        form = Nothing
    End Sub
End Class
