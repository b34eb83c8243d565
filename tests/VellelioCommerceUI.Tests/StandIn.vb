Imports System.IO
Imports Vellelio.Configuration

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The commerce tests' own part of the stand-ins (tests/Shared): a user loaded into Env as Env.Initialize
''' loads one (its environment reaches the commerce database, Globals.ApplicationDatabase), and dialogs
''' answered by a timer as a user would answer them.
''' </summary>
Friend Module CommerceUIStandIn

    ''' <summary>Runs one statement on the commerce database, its values as parameters @0, @1...</summary>
    Sub Commerce(ByVal statement As String, ParamArray values() As Object)
        Scalar("VellelioCommerce", statement, values)
    End Sub

    ''' <summary>A key (text) no other test run has used.</summary>
    Function NewCode(ByVal prefix As String) As String
        Return prefix & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpperInvariant
    End Function

    Private _user As String

    ''' <summary>
    ''' Starts the commerce environment once for the test run as a commerce program starts it (002's
    ''' Env.Initialize with Env.ApplicationDatabaseUse = VellelioCommerce): a user of its own in an
    ''' environment whose SelveLia and VellelioCommerce mnemonics reach the stand-in, its settings file
    ''' under an application-data folder of the run, its workstation (Postazioni, depot 1). Returns the user.
    ''' </summary>
    Function UseCommerceEnvironment() As String
        If _user IsNot Nothing Then Return _user
        Dim user = "cu" & Guid.NewGuid.ToString("N").Substring(0, 10)
        Scalar("SelveLia", "INSERT INTO CfgAmbientiDiEsecuzione (AmbienteDiEsecuzione, Descrizione, MostraInStatusBar) VALUES (@0, @0, 1)", user)
        For Each use In {"SelveLia", "VellelioCommerce"}
            Scalar("SelveLia", "INSERT INTO CfgMnemoniciDatabases (MnemonicoDatabase, Descrizione, TipoConnessione, StringaDiConnessione, UtilizzoDatabase, Attivo, Aggiornabile, Owner) VALUES (@0, @0, 0, @1, @2, 1, 1, 'Vellelio')",
                   user & use, "Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security Info=False;Initial Catalog=" & use & ";Data Source=" & Setting("VELLELIO_SQL_DATASOURCE"), use)
            Scalar("SelveLia", "INSERT INTO CfgAmbientiDiEsecuzione_MnemoniciDatabases (AmbienteDiEsecuzione, MnemonicoDatabase) VALUES (@0, @1)", user, user & use)
        Next
        Scalar("SelveLia", "INSERT INTO CfgNomiUtenti_AmbientiDiEsecuzione (NomeUtente, AmbienteDiEsecuzione, AmbienteDiEsecuzioneInUso, Attivo, SelezioneSoloDaMenu, LoginAliasAmmesso, CambioDiIdentitaAmmesso, WorkDate, WorkDateManual, Lingua, Personalita) VALUES (@0, @0, 1, 1, 0, 1, 0, @1, 0, 'IT', 'Utente')",
               user, New Date(2024, 1, 1))
        Scalar("VellelioCommerce", "INSERT INTO Postazioni (Postazione, Deposito, Reparto, Sequenza) VALUES (@0, 1, 1, 99)", user)
        Dim home = Path.Combine(Path.GetTempPath, user)
        SettingsClass.Save(NewSettings(user), Path.Combine(home, "Vellelio", "Vellelio310System.xml"))
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", home)
        Env.ApplicationDatabaseUse = "VellelioCommerce"
        Env.CheckApplicationDatasetVersion = False
        Vellelio.Commerce.Sistema.Env.Initialize()
        _user = user
        Return user
    End Function

    ''' <summary>
    ''' Runs answer on the form of type T when it is the one on top (and ready says its Load is over) (every 100 ms), once; dispose to stop.
    ''' </summary>
    Function Answer(Of T As Form)(ByVal action As Action(Of T), Optional ByVal ready As Func(Of T, Boolean) = Nothing) As IDisposable
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                ' The form the user sees: the last one opened and shown (a dialog it opens comes after it).
                Dim form = TryCast(Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible), T)
                If form Is Nothing OrElse (ready IsNot Nothing AndAlso Not ready(form)) Then Return
                timer.Stop()
                action(form)
            End Sub
        timer.Start()
        Return timer
    End Function

    ''' <summary>Raises a protected On... event method of a control, as a click or key of the user does.</summary>
    Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        Dim info = control.GetType.GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public, Nothing, {e.GetType}, Nothing)
        info.Invoke(control, {e})
    End Sub

    ''' <summary>A control of a form or control by name (the designers' fields are Friend).</summary>
    Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        Return CType(parent.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>A search form is ready when its Load has shown its list (cntSearch).</summary>
    Function SearchShown(ByVal form As Form) As Boolean
        Return Find(Of Vellelio.UI.FdSearchControl)(form, "cntSearch").Visible
    End Function

    ''' <summary>Double-clicks row index of a search control's list, as the user does.</summary>
    Sub DoubleClickRow(ByVal search As Vellelio.UI.FdSearchControl, ByVal index As Integer)
        search.FdSelectItem(index)
        Raise(search.lsvSearchResults, "OnDoubleClick", EventArgs.Empty)
    End Sub

    ''' <summary>The index of the first listed row whose column has value.</summary>
    Function RowIndex(ByVal search As Vellelio.UI.FdSearchControl, ByVal column As String, ByVal value As String) As Integer
        Return Enumerable.Range(0, search.FdRowsCount).First(Function(i) search.FdRowAt(i)(column).ToString = value)
    End Function

End Module
