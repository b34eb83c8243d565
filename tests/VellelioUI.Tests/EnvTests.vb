Imports Vellelio.Configuration
Imports Vellelio.Data
Imports Xunit

''' <summary>
''' What the application form base and the shared helpers do for the user of Env on
''' the SelveLia and OrologioFULL databases of the SQL Server stand-in.
''' </summary>
Public Class EnvTests
    Implements IDisposable

    Private ReadOnly _messages As New MessageBoxes
    Private ReadOnly _user As String = UseNewUser()
    Private ReadOnly _culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    Public Sub New()
        ' The culture the programs run in (day-first dates).
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("it-IT")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Threading.Thread.CurrentThread.CurrentCulture = _culture
        _messages.Dispose()
        ForgetUser(_user)
    End Sub

    Private Shared Sub ClickPanel(ByVal form As FdExtensionBaseForm, ByVal panel As StatusBarPanel)
        Raise(form.stbMain, "OnPanelClick", New StatusBarPanelClickEventArgs(panel, MouseButtons.Left, 1, 0, 0))
    End Sub

    ''' <summary>The work date chosen from the status bar becomes Env's and is kept in the user's row.</summary>
    <Fact>
    Public Sub WorkdateIsChangedFromTheStatusBar()
        Dim form As New FdExtensionBaseForm
        form.Show()
        Try
            Using Answer(Of FdWorkdateForm)(
                Sub(f)
                    f.chkWorkdateAutomatica.Checked = False
                    f.dtpWorkdateIn.FdValue = New Date(2024, 3, 15)
                    f.btnOK.PerformClick()
                End Sub)
                ClickPanel(form, form.stpMainWorkdate)
            End Using
            Assert.Equal(New Date(2024, 3, 15), Env.Workdate)
            Assert.True(Env.WorkdateManual)
            Assert.Equal(New Date(2024, 3, 15).ToShortDateString, form.stpMainWorkdate.Text)
            Assert.Equal(New Date(2024, 3, 15), CDate(Scalar("SelveLia", "SELECT WorkDate FROM CfgNomiUtenti_AmbientiDiEsecuzione WHERE NomeUtente = @0", _user)))
        Finally
            form.Close()
            ' The work date is Env's, shared by the other tests: back to automatic.
            Env.WorkdateChange(Today, True, Me)
        End Try
    End Sub

    ''' <summary>The fields saved from the status bar come back in the next opening of the form, for this user.</summary>
    <Fact>
    Public Sub SavedFieldsComeBackAtTheNextOpening()
        Dim form As New SavedFieldsForm
        form.Show()
        Try
            form.txtFiltro.Text = "Milano"
            form.chkAttivi.Checked = True
            Using Answer(Of FdSaveVideoSettingsForm)(Sub(f) f.btnSalvaSenzaPopup.PerformClick())
                ClickPanel(form, form.stpMainSaveData)
            End Using
        Finally
            form.Close()
        End Try
        Assert.Equal(1, CInt(Scalar("SelveLia", "SELECT COUNT(*) FROM SearchXML WHERE Utente = @0", _user)))

        Dim again As New SavedFieldsForm
        again.Show()
        Try
            Assert.Equal("Milano", again.txtFiltro.Text)
            Assert.True(again.chkAttivi.Checked)
        Finally
            again.Close()
        End Try
    End Sub

    ''' <summary>
    ''' A committed new row gets the user and time of its creation, a changed row those of its
    ''' change, and the rows are read back from the database.
    ''' </summary>
    <Fact>
    Public Sub CommitStampsTheUserOfCreationAndChange()
        Dim key = 2000000 + New Random().Next(100000)
        Dim db As New FdDatabase(ConnectionString("OrologioFULL"))
        Dim ds As New OrologioFULL.DB.FdDataset
        Try
            Dim row = ds.Negozi.NewNegoziRow
            row.Negozio = key
            row.GruppoDiNegozi = _user
            row.Descrizione = "Nuovo"
            ds.Negozi.AddNegoziRow(row)
            DatabaseFunctions.CommitDatabase(db, ds)
            Assert.Equal(_user, Scalar("OrologioFULL", "SELECT UtenteCreazione FROM Negozi WHERE Negozio = @0", key))
            Assert.IsType(Of Date)(Scalar("OrologioFULL", "SELECT DataCreazione FROM Negozi WHERE Negozio = @0", key))
            Assert.Equal(DataRowState.Unchanged, row.RowState)

            ' The row is read again after the commit: it holds the times as the database keeps them.
            Assert.Equal(CDate(Scalar("OrologioFULL", "SELECT DataCreazione FROM Negozi WHERE Negozio = @0", key)), row("DataCreazione"))

            row.Descrizione = "Cambiato"
            DatabaseFunctions.CommitDatabase(db, ds)
            Assert.Equal(_user, Scalar("OrologioFULL", "SELECT UtenteModifica FROM Negozi WHERE Negozio = @0", key))
            Assert.Equal("Cambiato", Scalar("OrologioFULL", "SELECT Descrizione FROM Negozi WHERE Negozio = @0", key))
        Finally
            Scalar("OrologioFULL", "DELETE FROM Negozi WHERE Negozio = @0", key)
        End Try
    End Sub

End Class

''' <summary>A program form whose fields the user saves (FdDataSavingMode Manual).</summary>
Public Class SavedFieldsForm
    Inherits FdExtensionBaseForm

    Public ReadOnly txtFiltro As New FdTextBoxExt With {.Name = "txtFiltro", .Location = New Point(10, 10), .MaxLength = 30, .FdMaxLengthManualSet = True}
    Public ReadOnly chkAttivi As New FdCheckBoxExt With {.Name = "chkAttivi", .Location = New Point(10, 40)}

    Public Sub New()
        MyBase.New()
        Me.Name = "SavedFieldsForm"
        Me.FdDataSavingMode = DataSavingMode.Manual
        Me.Controls.Add(txtFiltro)
        Me.Controls.Add(chkAttivi)
    End Sub

End Class
