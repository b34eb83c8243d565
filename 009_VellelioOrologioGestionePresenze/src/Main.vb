Imports Vellelio
Imports Vellelio.Configuration
Imports Vellelio.UI.Common
Imports System
Imports System.IO
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.ApplicationServices

Public Module Main

  ''' <summary>
  ''' Entry point: ResponseCode keeps its default, so the process returns 0 once the main window
  ''' closes.
  ''' </summary>
  <STAThread()> _
  Public Function Main() As Integer


    Dim NomeDatabase As String
    Dim ConnectionString As String


    Dim ResponseCode As Integer


    ' Licence and configuration checks run before Env.Initialize; a refused or failed licence
    ' import ends the process there with exit code -1.
    Call AzioniPreliminariSpecifiche()


    Env.ApplicationDatabaseUse = "VellelioOrologio"
    Env.ApplicationDatasetVersion = "01-11-2007"


    ' Initialize receives this single fixed argument instead of the real command line.
    Dim argomenti(0) As String
    argomenti(0) = "##OrologioSulCloud##"

    ' Set before Initialize so it is already in place when Env starts up.
    Env.VersioneFramework = Global.Vellelio.Orologio.Library.Globale.MessaggioApplicazioneIButton
    Env.Initialize(argomenti)


    ' collegamento ai database
    NomeDatabase = DatabaseClass.GetDBName(Env.ApplicationDatabaseUse, True)
    ConnectionString = DatabaseClass.GetConnectionString(NomeDatabase)

    ' One connection string feeds this program's db and the library's db and dbRO, so all three
    ' work on the same database.
    Globale.db.InitializeWithConnectionString(ConnectionString)

    Vellelio.Orologio.Library.Globale.db.InitializeWithConnectionString(ConnectionString)
    Vellelio.Orologio.Library.Globale.dbRO.InitializeWithConnectionString(ConnectionString)

    ' Same two steps for the SelveLia database, shared by the local and the library dbSys.
    NomeDatabase = DatabaseClass.GetDBName("SelveLia", True)
    ConnectionString = DatabaseClass.GetConnectionString(NomeDatabase)

    Globale.dbSys.InitializeWithConnectionString(ConnectionString)
    Vellelio.Orologio.Library.Globale.dbSys.InitializeWithConnectionString(ConnectionString)


    Dim frm_ As GestioneTimbratureForm
    frm_ = New GestioneTimbratureForm

    Application.Run(frm_)

    Return ResponseCode


  End Function

  'PPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPPP

  Public Sub AzioniPreliminariSpecifiche()

    Dim PathFileLicenza As String

    Env.LicenzaObbligatoriaNomeFile = "VellelioLicenzaTimbrature.txt_Criptato"

    Env.LicenzaObbligatoriaPathBinApplications = "Y:\Vellelio__2015.Orologio\Bin.Applications"

    PathFileLicenza = System.IO.Path.Combine(System.IO.Directory.GetCurrentDirectory, Env.LicenzaObbligatoriaNomeFile)

    Dim NomeDelFile As String


    Dim miaPathFileXmlSystem, NomeFileConPath As String

    Dim ret As Boolean = True


    ' Licence lookup: the current directory first, then the fixed Bin.Applications folder only
    ' when running from a folder ending in \BIN (ToUpper makes that match case-insensitive);
    ' otherwise it counts as missing.
    If Not System.IO.File.Exists(PathFileLicenza) Then

      If (System.IO.Directory.GetCurrentDirectory.ToUpper.EndsWith("\BIN")) Then

        PathFileLicenza = System.IO.Path.Combine(Env.LicenzaObbligatoriaPathBinApplications, Env.LicenzaObbligatoriaNomeFile)

        If Not System.IO.File.Exists(PathFileLicenza) Then
          ret = False
        End If

      Else

        ret = False

      End If

    End If


    ' Without a licence the user either declines (exit -1) or imports one; startup goes on only if
    ' the import succeeds.
    If Not ret Then

      MsgBox_Fatto.AutoSize = True

      If MsgBox_Fatto.Question(Nothing, Global.Vellelio.Orologio.Library.FunzioniSharedClass.MessaggiosenzaLicenza) = DialogResult.No Then


        Environment.Exit(-1)
      End If

      If Not Global.Vellelio.Orologio.Library.FunzioniSharedClass.ImportazioneDellaLicenza(Global.Vellelio.Orologio.Library.Globale.MessaggioApplicazioneIButton) Then
        Environment.Exit(-1)
      End If

    End If


    ' The part after '#' picks this program's copy inside the per-user Vellelio folder.
    NomeDelFile = "Vellelio310System.xml#OrologioSulCloud" '@@@@@


    'Primo scenario: XmlSystem gia' esistente in ApplicationData\Vellelio
    miaPathFileXmlSystem = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Vellelio")

    NomeFileConPath = System.IO.Path.Combine(miaPathFileXmlSystem, NomeDelFile)

    Dim vecchioContenutoDelConfig As String = ""
    Dim NomeDelFileCripatto As String


    ' If the per-user file is absent, or present but empty, the content stays "" and the first-run
    ' branch below applies.
    If ((IO.File.Exists(NomeFileConPath))) Then

      vecchioContenutoDelConfig = Base.FdLeggiFile(NomeFileConPath)

    End If

    'Secondo scenario: nella cartella del programma c'è già un file decriptato (quindi in chiaro) ma non c'è ancora quello in ApplicationData\Vellelio (o è stato cancellato a seguito dell'aggiornamento della licenza):
    'in questo caso va copiato il contenuto del file decriptato, anziché leggere quello criptato (che è la cosa più sicura)
    'Infatti, inizialmente è stato implementato lo scenario in cui la cartella ApplicationData\Vellelio contiene un file Xml per ogni applicazione (n.b: il file criptato c'è uno solo (quello della licenza).
    'Successivamente, dovendo risolvere alcuni problemi, come quello della longPath, è stato deciso che in quella cartella ci sarà un file unico con dentro piu' chiavi separate (identificate dal nome del programma).
    'In questa fase, quando ApplicationData\Vellelio contiene piu' chiavi (cioè più cartelle del database), il file in chiaro viene deciso a runtime.
    'Siccome il file criptato e' solo uno (e' della Licenza), e ho bisogno anche di questo nome file (quando aggiorno o attivo la licenza) nelle procedure automatiche, il comportamento di puo' riepilogare cosi:
    '- Si legge il contenuto del file Criptato (della licenza)
    '- se la cartella ApplicationData\Vellelio contiene gia' un Xml (ad esempio il seguente "Vellelio310System.xml#OrologioSulCloud"), allora si confronta il suo contenuto con il file decriptato e si usa quello.

    NomeDelFileCripatto = "Vellelio310System.xml_Criptato"
    PathFileLicenza = System.IO.Path.Combine(System.IO.Directory.GetCurrentDirectory, NomeDelFileCripatto)

    Dim NuovoContenutoDelConfig As String

    ' The encrypted configuration is searched with the same two-step rule as the licence.
    If Not System.IO.File.Exists(PathFileLicenza) Then
      If (System.IO.Directory.GetCurrentDirectory.ToUpper.EndsWith("\BIN")) Then
        PathFileLicenza = System.IO.Path.Combine("Y:\Vellelio__2015.Orologio\Bin.Applications", NomeDelFileCripatto)

        If Not System.IO.File.Exists(PathFileLicenza) Then
          MsgBox_Fatto.Stop(Nothing, "Manca il file criptato:" & Vellelio.Shortcut.TraApici(PathFileLicenza, "'", "'", True) & Vellelio.Shortcut.CrLfDoppio() & "L'applicazione non può essere eseguita", True)
        End If
      Else
        MsgBox_Fatto.Stop(Nothing, "Manca il file criptato:" & Vellelio.Shortcut.TraApici(PathFileLicenza, "'", "'", True) & Vellelio.Shortcut.CrLfDoppio() & "L'applicazione non può essere eseguita", True)
      End If
    End If

    ' The decrypted text is compared with the per-user copy as an exact string, so any difference,
    ' even in whitespace, counts as a mismatch.
    NuovoContenutoDelConfig = Global.Vellelio.Orologio.Library.FunzioniSharedClass.GetContenutoDelFileDecriptato(PathFileLicenza)

    'Primo scenario: nessun file config salvato nella cartella dell'utente
    If vecchioContenutoDelConfig = "" Then


      ' First run: the decrypted content becomes the per-user copy and nothing more is checked.
      If Not Base.FdScriviFile(NomeFileConPath, NuovoContenutoDelConfig, False) Then
        MsgBox_Fatto.AutoSize = True

        MsgBox_Fatto.Stop(Nothing, "Errore durante la scrittura del file Xml nella cartella dell'utente" & Vellelio.Shortcut.CrLfDoppio() & "L'applicazione non può essere eseguita", True)

      End If

      Exit Sub

    End If

    'Secondo scenario: file config gia' salvato nella cartella dell'utente ma non corrispone con quello della Licenza):

    If NuovoContenutoDelConfig <> vecchioContenutoDelConfig Then


      ' The stale copy is deleted so the next start goes through the first-run branch and rewrites
      ' it from the licence file.
      IO.File.Delete(NomeFileConPath)

      MsgBox_Fatto.AutoSize = True
      MsgBox_Fatto.Stop(Nothing, "Il file di configurazione non corrisponde con quello della licenza" & Vellelio.Shortcut.CrLfDoppio() & "Il file di configurazione è stato cancellato" & Vellelio.Shortcut.CrLfDoppio() & "Provare a riavviare il programma", True)

      Return

    End If


  End Sub

End Module
