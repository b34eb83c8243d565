' Holds the company's identity data and switches in shared fields, which LoadFromDataBase fills
' from a parameters table and other code then reads. The load first reads the identity strings. It
' then reads optional boolean switches, some of which it writes into Env and the spool
' descriptions. It shows startup warnings and matches codiceDitta against the enabled-company
' list. Last, it builds the footer text from the fields read earlier. The three PasswordRequired
' functions test the first four characters of the matched codiceDitta, so they need
' LoadFromDataBase to have run first.
Imports Vellelio.Configuration

Public Class Ditta


  ''' <summary>
  ''' After loading, this is either the full entry from the enabled-company list whose start matches
  ''' the stored code, or the stored code plus a space and the enterprise name.
  ''' </summary>
  Public Shared codiceDitta As String
  Public Shared ragioneSociale As String
  Public Shared indirizzo As String
  Public Shared cap As String
  Public Shared citta As String
  Public Shared provincia As String
  Public Shared partitaIva As String
  Public Shared codiceFiscale As String
  Public Shared capitaleSociale As String
  Public Shared registroImprese As String
  Public Shared REA As String

  ''' <summary>
  ''' Built at the end of LoadFromDataBase from the address and tax fields, unless the
  ''' footer-description parameter replaces it entirely.
  ''' </summary>
  Public Shared piePagina As String

  ''' <summary>
  ''' Reset to a fixed early date on every load, so it only restricts dates when the cutoff
  ''' parameter is present.
  ''' </summary>
  Public Shared CutoffData As Date


  ''' <summary>
  ''' These flags keep their initializer value False whenever their optional parameter comes back as
  ''' Nothing.
  ''' </summary>
  Public Shared ArchiviazioneVisualizzaSempreFormAllegati As Boolean = False

  Public Shared ConsentiStampaSuA3 As Boolean = False
  Public Shared eCommerceAbilitato As Boolean = False


  ''' <summary>
  ''' Each call overwrites every shared field and Env setting it touches, so reloading with a
  ''' different table fully replaces the previous company's values.
  ''' </summary>
  Public Shared Sub LoadFromDataBase(ByVal db As Data.FdDatabase, ByVal tabella As DataTable)
    ' All identity strings come from the Parameters.Ditta category. Their values are needed before
    ' the footer text is built at the end of this method.
    ragioneSociale = Vellelio.Utilities.Parameters.GetString(db, tabella, Parameters.Ditta.GetCategoryName, "Ragione sociale", -1, "")
    indirizzo = Vellelio.Utilities.Parameters.GetString(db, tabella, Parameters.Ditta.GetCategoryName, "Indirizzo", -1, "")
    cap = Vellelio.Utilities.Parameters.GetString(db, tabella, Parameters.Ditta.GetCategoryName, "CAP", -1, "")
    citta = Vellelio.Utilities.Parameters.GetString(db, tabella, Parameters.Ditta.GetCategoryName, "Citta", -1, "")
    provincia = Vellelio.Utilities.Parameters.GetString(db, tabella, Parameters.Ditta.GetCategoryName, "Provincia", -1, "")
    registroImprese = Vellelio.Utilities.Parameters.GetString(db, tabella, Parameters.Ditta.GetCategoryName, "Registro imprese", -1, "")
    REA = Vellelio.Utilities.Parameters.GetString(db, tabella, Parameters.Ditta.GetCategoryName, "Repertorio economico amministrativo (REA)", -1, "")
    partitaIva = Vellelio.Utilities.Parameters.GetString(db, tabella, Parameters.Ditta.GetCategoryName, "Partita iva", -1, "")
    codiceFiscale = Vellelio.Utilities.Parameters.GetString(db, tabella, Parameters.Ditta.GetCategoryName, "Codice fiscale", -1, "")
    capitaleSociale = Vellelio.Utilities.Parameters.GetString(db, tabella, Parameters.Ditta.GetCategoryName, "Capitale sociale", -1, "")

    codiceDitta = Vellelio.Utilities.Parameters.GetString(db, tabella, Parameters.Ditta.GetCategoryName, "Codice Ditta", -1, "")

    ' These optional reads also pass the current user's name. The values go straight into Env and
    ' are not kept on this class.
    Env.NascondiPulsanteConfigura = Vellelio.Utilities.Parameters.GetOptionalObject(db, tabella, Parameters.Ditta.GetCategoryName, "Nascondi pulsante configura in componente search", -1, Env.User.Name, Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False, "")
    Env.NascondiPulsanteEsporta = Vellelio.Utilities.Parameters.GetOptionalObject(db, tabella, Parameters.Ditta.GetCategoryName, "Nascondi pulsante esporta in componente search", -1, Env.User.Name, Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False, "")

    ' CType of Nothing to Boolean gives False in Visual Basic, so a missing parameter counts as
    ' not configured. In that case the matching spool description is blanked.
    If Not CType(Vellelio.Utilities.Parameters.GetOptionalObject(db, tabella, Parameters.Ditta.GetCategoryName, "E' stato configurato il sistema di invio MAIL", -1, Env.User.Name, Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False, ""), Boolean) Then
      Spool.GestioneSpoolImmediato.FdDescrizioneInvioMail = ""
    End If

    If Not CType(Vellelio.Utilities.Parameters.GetOptionalObject(db, tabella, Parameters.Ditta.GetCategoryName, "E' stato configurato il sistema di invio FAX", -1, Env.User.Name, Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False, ""), Boolean) Then
      Spool.GestioneSpoolImmediato.FdDescrizioneInvioFax = ""
    End If
    If Not CType(Vellelio.Utilities.Parameters.GetOptionalObject(db, tabella, Parameters.Ditta.GetCategoryName, "E' stato configurato il sistema di archiviazione Sharepoint", -1, Env.User.Name, Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False, ""), Boolean) Then
      Spool.GestioneSpoolImmediato.FdDescrizioneArchiviaSuSharepoint = ""
    End If

    If Not CType(Vellelio.Utilities.Parameters.GetOptionalObject(db, tabella, Parameters.Ditta.GetCategoryName, "E' stato configurato il sistema di stampa in differita", -1, Env.User.Name, Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False, ""), Boolean) Then
      Spool.GestioneSpoolImmediato.FdDescrizioneStampaInDifferita = ""
    End If
    ' The workdate warning shows only when this switch is on and Env also reports a manual
    ' workdate.
    If CType(Vellelio.Utilities.Parameters.GetOptionalObject(db, tabella, Parameters.Ditta.GetCategoryName, "Quando avvia il programma avvisa se Workdate in manuale", -1, Env.User.Name, Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False, ""), Boolean) Then
      If Configuration.Env.WorkdateManual Then
        MsgBox_Fatto.Information(Nothing, Traduci("Attenzione la") + TraApici("Workdate", "'", "'", True) + (Traduci("è impostata su manuale")))
      End If
    End If
    If CType(Vellelio.Utilities.Parameters.GetOptionalObject(db, tabella, Parameters.Ditta.GetCategoryName, "Quando avvia il programma avvisa se si è posizionati su TEST", -1, Env.User.Name, Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False, ""), Boolean) Then
      Dim nomeDatabase As String
      ' The configured database name is resolved to its real name on the server. That name is
      ' upper-cased before each comparison, so matching ignores case.
      nomeDatabase = Configuration.DatabaseClass.GetDBName(Configuration.Env.ApplicationDatabaseUse, True)
      ' Example: a server name of "shop_test" becomes "SHOP_TEST" and triggers the warning, and so
      ' do exactly "PROVA" or "TEST". Because Or does not short-circuit, GetDBNameRealOnServer is
      ' called three times.
      If (Configuration.DatabaseClass.GetDBNameRealOnServer(nomeDatabase).ToUpper.EndsWith("_TEST")) Or
          (Configuration.DatabaseClass.GetDBNameRealOnServer(nomeDatabase).ToUpper = "PROVA") Or
          (Configuration.DatabaseClass.GetDBNameRealOnServer(nomeDatabase).ToUpper = "TEST") Then
        MsgBox_Fatto.Information(Nothing, Traduci("Attenzione stai operando sull'ambiente di TEST"))
      End If
    End If

    Dim archiviazioneVisualizzaSempreFormAllegatiObj As Object = Nothing
    ' The value is converted to Boolean before it is stored as Object, so a missing parameter
    ' arrives here as False rather than Nothing.
    archiviazioneVisualizzaSempreFormAllegatiObj = CType(Vellelio.Utilities.Parameters.GetOptionalObject(db, tabella, Parameters.Archiviazione.GetCategoryName, "Form allegati sempre visibile (anche se solo padre)", -1, Env.User.Name, Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False, ""), Boolean)
    If Not (archiviazioneVisualizzaSempreFormAllegatiObj Is Nothing) Then
      ArchiviazioneVisualizzaSempreFormAllegati = CType(archiviazioneVisualizzaSempreFormAllegatiObj, Boolean)
    End If


    ' For this enterprise name the stored code is treated as a prefix. The first list entry that
    ' starts with it replaces it. Entries shorter than the code are skipped so Substring cannot go
    ' out of range.
    If Env.EnterpriseName = "Vellelio Srl" Then
      Dim values() As String = Vellelio.UI.Common.Base.GetSubClassValues(GetType(SetupEnumerativiDitte), GetType(SetupEnumerativiDitte.DitteAbilitate))
      For i = 0 To values.Length - 1
        ' Edge case: an empty codiceDitta has length 0, so it matches the first entry in the list
        ' and takes its value.
        If values(i).Length >= codiceDitta.Length Then
          If codiceDitta = values(i).Substring(0, codiceDitta.Length) Then
            codiceDitta = values(i)
            Exit For
          End If
        End If
      Next
    Else
      ' For any other enterprise the code must equal a list entry exactly after the enterprise
      ' name is appended. For example, code "X" with enterprise "Y" must appear as "X Y".
      codiceDitta &= " " & Env.EnterpriseName
      Dim values() As String = Vellelio.UI.Common.Base.GetSubClassValues(GetType(SetupEnumerativiDitte), GetType(SetupEnumerativiDitte.DitteAbilitate))
      Dim trovato As Boolean = False
      For i = 0 To values.Length - 1
        If codiceDitta = values(i) Then
          trovato = True
          Exit For
        End If
      Next
      ' Codes beginning with "1002 " skip the not-found error even when they do not appear in the
      ' list.
      If Not codiceDitta.StartsWith("1002 ") Then
        If Not trovato Then
          MsgBox_Fatto.Error(Nothing, Traduci("Il codice ditta non è tra quelli codificati") + TraApici(codiceDitta, "'", "'", True) + Traduci("( impossibile proseguire )"), "Lettura codice ditta", True)
        End If
      End If
    End If

    'Ditte senza CUTOFF
    CutoffData = New Date(1900, 1, 1)

    ' The cutoff is read as a DateTime and replaces the default only when the parameter exists.
    Dim CutoffDataObj As Object = Nothing
    CutoffDataObj = Vellelio.Utilities.Parameters.GetOptionalObject(db, tabella, Parameters.Ditta.GetCategoryName, "Data Cutoff (Inserimenti abilitati solo in date posteriori)", -1, Env.User.Name, Vellelio.Utilities.Parameters.ParameterTypes.DateTime, False, "")
    If Not (CutoffDataObj Is Nothing) Then
      CutoffData = CType(CutoffDataObj, Date)
    End If

    Dim ConsentiStampaSuA3Obj As Object = Nothing
    ConsentiStampaSuA3Obj = Vellelio.Utilities.Parameters.GetOptionalObject(db, tabella, Parameters.Ditta.GetCategoryName, "Consenti stampa su A3", -1, Env.User.Name, Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False, "")
    If Not (ConsentiStampaSuA3Obj Is Nothing) Then
      ConsentiStampaSuA3 = CType(ConsentiStampaSuA3Obj, Boolean)
    End If

    Dim eCommerceAbilitatoObj As Object = Nothing
    eCommerceAbilitatoObj = Vellelio.Utilities.Parameters.GetOptionalObject(db, tabella, Parameters.eCommerce.GetCategoryName, "Abilitato", -1, Env.User.Name, Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False, "")
    If Not (eCommerceAbilitatoObj Is Nothing) Then
      eCommerceAbilitato = CType(eCommerceAbilitatoObj, Boolean)
    End If


    'Default
    Configuration.Env.InvioMailAllegatoUtilizzaOutlookInterop = False
    ' The Outlook switch is first reset to False so that a reload without this parameter does not
    ' keep an earlier company's value.
    Dim InvioMailAllegatoUtilizzaOutlookObj As Object = Nothing
    InvioMailAllegatoUtilizzaOutlookObj = Vellelio.Utilities.Parameters.GetOptionalObject(db, tabella, Parameters.Ditta.GetCategoryName, "Invio mail allegato - Utilizza sempre Outlook", -1, Configuration.Env.User.Name, Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False, "")
    If Not (InvioMailAllegatoUtilizzaOutlookObj Is Nothing) Then
      Configuration.Env.InvioMailAllegatoUtilizzaOutlookInterop = CType(InvioMailAllegatoUtilizzaOutlookObj, Boolean)
    End If

    ' The signature name is likewise cleared first, then set from the parameter's ToString when
    ' present.
    Configuration.Env.InvioMailAllegatoUtilizzaOutlookNomeFirma = ""
    Dim InvioMailAllegatoUtilizzaOutlookNomeFirmatObj As Object = Nothing
    InvioMailAllegatoUtilizzaOutlookNomeFirmatObj = Vellelio.Utilities.Parameters.GetOptionalObject(db, tabella, Parameters.Ditta.GetCategoryName, "Invio mail allegato - Nome firma di Outlook", -1, Configuration.Env.User.Name, Vellelio.Utilities.Parameters.ParameterTypes.String, False, "")
    If Not (InvioMailAllegatoUtilizzaOutlookNomeFirmatObj Is Nothing) Then
      Configuration.Env.InvioMailAllegatoUtilizzaOutlookNomeFirma = InvioMailAllegatoUtilizzaOutlookNomeFirmatObj.ToString
    End If


    ' Worked example: if codiceFiscale equals partitaIva, the footer ends "- P.I./C.F. " followed
    ' by the number once. Otherwise it contains "- C.F. " followed by the fiscal code, then "-
    ' P.I. " followed by the VAT number.
    Dim siglaPartita As String = ""
    Ditta.piePagina = Ditta.ragioneSociale
    Ditta.piePagina &= " - " & Ditta.indirizzo
    Ditta.piePagina &= " - " & Ditta.cap
    Ditta.piePagina &= " " & Ditta.citta
    Ditta.piePagina &= " (" & Ditta.provincia & ")"
    If Not Ditta.codiceFiscale = Ditta.partitaIva Then
      Ditta.piePagina &= " - C.F. " & Ditta.codiceFiscale
    Else
      siglaPartita = "/C.F."
    End If
    Ditta.piePagina &= " - P.I." & siglaPartita & " " & Ditta.partitaIva


    Dim DescrizionePie As Object = ""

    ' Unlike the other optional reads, this one passes an empty user name. A non-Nothing result
    ' discards the footer just built.
    DescrizionePie = Vellelio.Utilities.Parameters.GetOptionalObject(db, tabella, Parameters.Ditta.GetCategoryName, "Descrizione piè pagina", -1, "", Vellelio.Utilities.Parameters.ParameterTypes.String, False, "")
    If Not (DescrizionePie Is Nothing) Then
      Ditta.piePagina = DescrizionePie.ToString
    End If


  End Sub

  ''' <summary>
  ''' Returns True when the first four characters of codiceDitta equal an entry of the
  ''' DitteConPasswordParametri list. codiceDitta must be loaded and at least four characters long,
  ''' otherwise Substring throws.
  ''' </summary>
  Public Shared Function PasswordRequiredParametri() As Boolean
    Dim values() As String = Vellelio.UI.Common.Base.GetSubClassValues(GetType(SetupEnumerativiDitte), GetType(SetupEnumerativiDitte.DitteConPasswordParametri))
    Dim ret As Boolean = False
    For i = 0 To values.Length - 1
      If Ditta.codiceDitta.Substring(0, 4) = values(i) Then
        ret = True
        Exit For
      End If
    Next
    Return ret
  End Function
  ''' <summary>
  ''' Same four-character prefix test as PasswordRequiredParametri, against the
  ''' DitteConPasswordCutOff list, with the same length precondition.
  ''' </summary>
  Public Shared Function PasswordRequiredCutOff() As Boolean
    Dim values() As String = Vellelio.UI.Common.Base.GetSubClassValues(GetType(SetupEnumerativiDitte), GetType(SetupEnumerativiDitte.DitteConPasswordCutOff))
    Dim ret As Boolean = False
    For i = 0 To values.Length - 1
      If Ditta.codiceDitta.Substring(0, 4) = values(i) Then
        ret = True
        Exit For
      End If
    Next
    Return ret
  End Function
  ''' <summary>
  ''' Same four-character prefix test, against the DitteConPasswordListini list. It returns False
  ''' when the list is empty.
  ''' </summary>
  Public Shared Function PasswordRequiredListini() As Boolean
    Dim values() As String = Vellelio.UI.Common.Base.GetSubClassValues(GetType(SetupEnumerativiDitte), GetType(SetupEnumerativiDitte.DitteConPasswordListini))
    Dim ret As Boolean = False
    For i = 0 To values.Length - 1
      If Ditta.codiceDitta.Substring(0, 4) = values(i) Then
        ret = True
        Exit For
      End If
    Next
    Return ret
  End Function

End Class
