' Shows a notification by starting a separate popup executable and handing it every popup field
' packed into one quoted command-line argument. Callers fill an FdPopUpStruttura, either through
' FdVisualizzaPopupBase with defaults or through the field-by-field overload. FdStrutturaInVettore
' turns it into a fixed 14-slot string array, and UI.Common.ParametriInUnicaStringaConSeparatori
' joins that array into one string. The string overload checks the field count, picks the
' executable path from the release and the shared sonoInTest flag, and calls LancioPopup.
' FdVettoreInStruttura performs the reverse conversion, so slot positions must stay the same in
' both directions.
Imports System.Diagnostics
Imports System.Runtime.InteropServices
Imports System.IO
Imports Vellelio.Drawing
Imports Vellelio.Configuration
Imports System.Drawing
Imports System.Windows.Forms
Imports System
Imports System.Web.HttpUtility

Public Class PopupManagementClass

  ''' <summary>
  ''' Standard mouse_event flags for pressing and releasing the left button; LancioPopup sends them
  ''' as a pair to produce one click.
  ''' </summary>
  Public Const MOUSEEVENTF_LEFTDOWN As Integer = &H2
  Public Const MOUSEEVENTF_LEFTUP As Integer = &H4

  ''' <summary>
  ''' Number of slots in the serialized array, indices 0 to 13. FdStrutturaInVettore sizes its array
  ''' from it and the string overload checks incoming data against it, so adding a structure field
  ''' means updating both conversions and this value.
  ''' </summary>
  Public Const FdNumeroCampiStrutturaPopUp As Integer = 14
  ''' <summary>
  ''' dx and dy are passed as zero and no move flag is set, so each event acts at the cursor's
  ''' current position, which LancioPopup sets beforehand.
  ''' </summary>
  Public Declare Sub EventiMouse Lib "user32" Alias "mouse_event" (ByVal dwFlags As Integer, ByVal dx As Integer, ByVal dy As Integer, ByVal cButtons As Integer, ByVal dwExtraInfo As IntPtr)

  ''' <summary>
  ''' When True, the executable comes from fixed development paths for each release instead of the
  ''' CommonApplicationData folder.
  ''' </summary>
  Private Shared sonoInTest As Boolean = False
  ''' <summary>
  ''' richiama altra funzione con semplificazione dei parametri
  ''' </summary>
  ''' <returns>
  ''' <para>True = lanciato</para>
  ''' <para>False = non lanciato  </para>
  ''' </returns>
  Public Shared Function FdVisualizzaPopup( _
    ByVal parentForm As Form, _
    ByVal destinatario As String, _
    ByVal mittente As String, _
    ByVal titolo As String, _
    ByVal oggetto As String, _
    ByVal testo As String, _
    ByVal colore As FdColoriPopUpEnum, _
    ByVal inviato As Date, _
    ByVal rispostaAbilitata As Boolean, _
    ByVal chiusuraManuale As Boolean, _
    ByVal movimentoMillisecondi As Integer, _
    ByVal pausaMillisecondi As Integer, _
    ByVal ID As Decimal, _
    ByVal stringaDiConnessione As String, _
    ByVal processPrecedenteKill As Boolean) _
    As Boolean

    Dim mioPopUpStruttura As New FdPopUpStruttura

    mioPopUpStruttura.destinatario = destinatario
    mioPopUpStruttura.mittente = mittente
    mioPopUpStruttura.titolo = titolo
    mioPopUpStruttura.oggetto = oggetto
    mioPopUpStruttura.testo = testo
    mioPopUpStruttura.colore = colore
    mioPopUpStruttura.inviato = inviato
    mioPopUpStruttura.rispostaAbilitata = rispostaAbilitata
    mioPopUpStruttura.chiusuraManuale = chiusuraManuale
    mioPopUpStruttura.movimentoMillisecondi = movimentoMillisecondi
    mioPopUpStruttura.pausaMillisecondi = pausaMillisecondi
    mioPopUpStruttura.ID = ID
    mioPopUpStruttura.stringaDiConnessione = stringaDiConnessione
    mioPopUpStruttura.processPrecedenteKill = processPrecedenteKill

    ' Forwards to the structure overload with accodaSeOccupato left at its default.
    Return FdVisualizzaPopup(parentForm, mioPopUpStruttura)

  End Function

  Public Shared Function FdVisualizzaPopup( _
    ByVal parentForm As Form, _
    ByVal struttura As FdPopUpStruttura, _
    Optional ByVal accodaSeOccupato As Boolean = True) As Boolean

    Dim miaStringa As String
    Dim mioVettore() As String
    ReDim mioVettore(-1)

    mioVettore = FdStrutturaInVettore(struttura)
    ' Joining into one string lets the whole structure travel as a single process argument.
    miaStringa = UI.Common.ParametriInUnicaStringaConSeparatori.VettoreInStringa(mioVettore)

    Return FdVisualizzaPopup(parentForm, miaStringa)

  End Function

  ''' <summary>
  ''' Visualizzazione popup con parametri passati dentro una unica stringa (usata per processi lanciati in parallelo)
  ''' </summary>
  Public Shared Function FdVisualizzaPopup( _
    ByVal parentForm As Form, _
    ByVal parametri As String) As Boolean

    Dim mioVettore() As String
    mioVettore = UI.Common.ParametriInUnicaStringaConSeparatori.StringaInVettore(parametri)
    ' A count other than FdNumeroCampiStrutturaPopUp is reported through MsgBox_Fatto.Stop with a
    ' translated message.
    If mioVettore.Length <> FdNumeroCampiStrutturaPopUp Then
      MsgBox_Fatto.Stop(Nothing, Traduci("'FdVisualizzaPopup' il numero di parametri è cambiato"), True)
    End If

    ' Stays empty when the release is neither VS2003 nor VS2015 in test mode; File.Exists on an
    ' empty path is False, so nothing is launched.
    Dim applicazionePopup As String = ""

    If sonoInTest Then
      If Env.ProductRelease = vellelio.configuration.env.ProductReleaseEnum.VS2003 Then
        applicazionePopup = "Y:\Vellelio310.System\Applications\Vellelio310.PopUpNotifica\bin\Vellelio310.PopUpNotifica.exe"
      ElseIf Env.ProductRelease = vellelio.configuration.env.ProductReleaseEnum.VS2015 Then
        applicazionePopup = "Y:\Vellelio__2015.System\Applications\Vellelio.PopUpNotifica\bin\Vellelio.PopUpNotifica.exe"
      End If
    Else
      ' Outside test the helper is expected at CommonApplicationData\Vellelio\<MenuUI
      ' folder>\<exe>, and the folder name depends on the release.
      applicazionePopup = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "Vellelio")
      If Env.ProductRelease = vellelio.configuration.env.ProductReleaseEnum.VS2003 Then
        applicazionePopup = Path.Combine(applicazionePopup, "Vellelio310.MenuUI")
        applicazionePopup = Path.Combine(applicazionePopup, "Vellelio310.PopUpNotifica.exe")
      ElseIf Env.ProductRelease = vellelio.configuration.env.ProductReleaseEnum.VS2015 Then
        applicazionePopup = Path.Combine(applicazionePopup, "Vellelio.MenuUI")
        applicazionePopup = Path.Combine(applicazionePopup, "Vellelio.PopUpNotifica.exe")
      End If
    End If

    ' Outside test mode, an unmatched release leaves only the Vellelio folder path. File.Exists
    ' returns False for a directory, so the call returns False instead of starting anything.
    If Not File.Exists(applicazionePopup) Then
      Return False
    End If

    ' The surrounding double quotes keep the separated string together as one argument even when
    ' fields contain spaces.
    LancioPopup(parentForm, applicazionePopup, """" & parametri & """")

    ' True only means the process was started, not that the popup was displayed.
    Return True

  End Function

  Public Shared Function FdVisualizzaPopupBase(ByVal parentForm As Form, _
                                        ByVal mittente As String, _
                                        ByVal titolo As String, _
                                        ByVal oggetto As String, _
                                        ByVal testo As String, _
                                        Optional ByVal movimentoMillisecondi As Integer = 15, _
                                        Optional ByVal pausaMillisecondi As Integer = 3000, _
                                        Optional ByVal processPrecedenteKill As Boolean = False, _
                                        Optional ByVal rispostaAbilitata As Boolean = False, _
                                        Optional ByVal chiusuraManuale As Boolean = False, _
                                        Optional ByVal colore As FdColoriPopUpEnum = FdColoriPopUpEnum.Verde) As Boolean

    ' A Structure needs no New; every field below is assigned before use.
    Dim mioPopUpStruttura As FdPopUpStruttura

    ' The recipient is always the current user. ID 0 and an empty connection string are written to
    ' the array as "0" and "".
    mioPopUpStruttura.destinatario = Env.User.Name
    mioPopUpStruttura.mittente = mittente
    mioPopUpStruttura.titolo = titolo
    mioPopUpStruttura.oggetto = oggetto
    mioPopUpStruttura.testo = testo
    mioPopUpStruttura.colore = colore
    mioPopUpStruttura.inviato = Now
    mioPopUpStruttura.rispostaAbilitata = rispostaAbilitata
    mioPopUpStruttura.chiusuraManuale = chiusuraManuale
    mioPopUpStruttura.movimentoMillisecondi = movimentoMillisecondi
    mioPopUpStruttura.pausaMillisecondi = pausaMillisecondi
    mioPopUpStruttura.ID = 0D
    mioPopUpStruttura.stringaDiConnessione = ""
    mioPopUpStruttura.processPrecedenteKill = processPrecedenteKill

    Return FdVisualizzaPopup(parentForm, mioPopUpStruttura)

  End Function


  Private Shared Sub LancioPopup(ByVal parentForm As Form, ByVal applicazionePopup As String, ByVal parametri As String)

    Dim mioNuovoProcesso As Process = New Process
    mioNuovoProcesso.StartInfo.FileName = applicazionePopup
    mioNuovoProcesso.StartInfo.Arguments = parametri

    ' Dispose only releases this Process object's resources; the started popup keeps running and
    ' is not waited for.
    mioNuovoProcesso.Start()
    mioNuovoProcesso.Dispose()

    Dim posizionePrecedente As Point
    Dim posizioneNuova As Point

    'presenta problema sulle pc win2003 terminal server
    'tengo conto del caso in cui chi lancia le popup non c'è
    'non si può inserire la workstation visto che nei servizi gira come utente maschera...
    If parentForm IsNot Nothing Then
      ' Saved so the user's pointer returns to where it was after the simulated click.
      posizionePrecedente = Cursor.Position
      ' Left edge, vertical midpoint. For example, Top 100 and Bottom 500 give y = CInt(400 / 2) +
      ' 100 = 300.
      posizioneNuova = New Point(parentForm.Left, _
                                 CInt((parentForm.Bottom - parentForm.Top) / 2) + parentForm.Top)
      'simula click su titolo finestra, impedendo ad altra di andare sopra... per il minimo periodo di tempo (iInvertitasuWindowsVista)
      Cursor.Position = posizioneNuova
      ' Down followed by up forms one full click at the point set just above.
      EventiMouse(MOUSEEVENTF_LEFTDOWN, 0, 0, 0, IntPtr.Zero)
      EventiMouse(MOUSEEVENTF_LEFTUP, 0, 0, 0, IntPtr.Zero)
      ' Restores the pointer immediately, so it moves only for the duration of the click.
      Cursor.Position = posizionePrecedente
    End If

  End Sub

#Region "da stringa a struttura... e viceversa"

  ''' <summary>
  ''' Colours travel by name: ToString gives "Rosso", "Verde" or "Giallo", and Enum.Parse turns the
  ''' name back into the value.
  ''' </summary>
  Enum FdColoriPopUpEnum
    Rosso = 0
    Verde = 1
    Giallo = 2
  End Enum

  Structure FdPopUpStruttura
    ''' <summary>
    ''' destinatario comunicazione
    ''' </summary>
    Public destinatario As String
    ''' <summary>
    ''' mittente comunicazione
    ''' </summary>
    Public mittente As String
    ''' <summary>
    ''' titolo comunicazione
    ''' </summary>
    Public titolo As String
    ''' <summary>
    ''' oggetto comunicazione
    ''' </summary>
    Public oggetto As String
    ''' <summary>
    ''' testo comunicazione
    ''' </summary>
    Public testo As String
    ''' <summary>
    ''' colore comunicazione
    ''' </summary>
    Public colore As FdColoriPopUpEnum
    ''' <summary>
    ''' momento di invio comunicazione
    ''' </summary>
    Public inviato As DateTime
    ''' <summary>
    ''' risposta attivata
    ''' </summary>
    Public rispostaAbilitata As Boolean
    ''' <summary>
    ''' richiede chiusura manuale
    ''' </summary>
    Public chiusuraManuale As Boolean
    ''' <summary>
    ''' numero di millisecondi tra una cosa e l'altro (se lo metto molto grande scaglioni diventano più lunghi)
    ''' </summary>
    Public movimentoMillisecondi As Integer
    ''' <summary>
    ''' numero di millisecondi di pausa dopo che ho messo ogni pezzo
    ''' </summary>
    Public pausaMillisecondi As Integer

    ''' <summary>
    ''' identificativo della frase (in caso va reimpostata)
    ''' </summary>
    Public ID As Decimal
    ''' <summary>
    ''' stringa perchè ancora non risolvo spazi vari...
    ''' </summary>
    Public stringaDiConnessione As String

    ''' <summary>
    ''' kill processo precedente
    ''' </summary>
    Public processPrecedenteKill As Boolean
  End Structure

  ''' <summary>
  ''' conversione struttura in vettore
  ''' </summary>
  Public Shared Function FdStrutturaInVettore(ByVal struttura As FdPopUpStruttura) As String()

    ' Slot order here must match the indices read in FdVettoreInStruttura.
    Dim mioVettore(FdNumeroCampiStrutturaPopUp - 1) As String

    ' In Visual Basic, comparing Nothing with String.Empty using = gives True, so both null and
    ' empty text fields get the placeholder label, for example "Mittente" for a missing sender.
    If struttura.destinatario = String.Empty Then mioVettore(0) = "Destinatario" Else mioVettore(0) = struttura.destinatario
    If struttura.mittente = String.Empty Then mioVettore(1) = "Mittente" Else mioVettore(1) = struttura.mittente
    If struttura.titolo = String.Empty Then mioVettore(2) = "Titolo" Else mioVettore(2) = struttura.titolo
    If struttura.oggetto = String.Empty Then mioVettore(3) = "Oggetto" Else mioVettore(3) = struttura.oggetto
    If struttura.testo = String.Empty Then mioVettore(4) = "Testo" Else mioVettore(4) = struttura.testo
    ' An undefined numeric colour would serialize as digits, which Enum.Parse also accepts.
    If struttura.colore.ToString = String.Empty Then mioVettore(5) = FdColoriPopUpEnum.Verde.ToString Else mioVettore(5) = struttura.colore.ToString


    ' The date is written in the current culture's default format and read back by an implicit
    ' conversion, so the writing and reading sides need compatible culture settings.
    If struttura.inviato.ToString = String.Empty Then mioVettore(6) = Today.ToString("dd-MM-yyyy") Else mioVettore(6) = struttura.inviato.ToString
    If struttura.rispostaAbilitata.ToString = String.Empty Then mioVettore(7) = False.ToString Else mioVettore(7) = struttura.rispostaAbilitata.ToString
    If struttura.chiusuraManuale.ToString = String.Empty Then mioVettore(8) = False.ToString Else mioVettore(8) = struttura.chiusuraManuale.ToString
    ' Zero stands for unset: movement becomes "15" and pause becomes "2000". A caller who wants a
    ' real zero cannot pass it through this conversion.
    If struttura.movimentoMillisecondi = 0 Then mioVettore(9) = "15" Else mioVettore(9) = struttura.movimentoMillisecondi.ToString
    If struttura.pausaMillisecondi = 0 Then mioVettore(10) = "2000" Else mioVettore(10) = struttura.pausaMillisecondi.ToString
    ' Both branches produce "0" when ID is zero.
    If struttura.ID = 0 Then mioVettore(11) = "0" Else mioVettore(11) = struttura.ID.ToString


    ' A Nothing connection string is sent as an empty slot.
    If struttura.stringaDiConnessione = String.Empty Then mioVettore(12) = "" Else mioVettore(12) = struttura.stringaDiConnessione
    ' Boolean.ToString yields "True" or "False", which the reverse conversion accepts.
    If struttura.processPrecedenteKill.ToString = String.Empty Then mioVettore(13) = True.ToString Else mioVettore(13) = struttura.processPrecedenteKill.ToString
    Return mioVettore
  End Function


  ''' <summary>
  ''' conversione vettore in struttura
  ''' </summary>
  Public Shared Function FdVettoreInStruttura(ByVal vettore() As String) As FdPopUpStruttura

    ' Needs at least 14 elements; a shorter array throws IndexOutOfRangeException at the first
    ' missing index.
    Dim mioPopUpStruttura As FdPopUpStruttura

    mioPopUpStruttura.destinatario = vettore(0)
    mioPopUpStruttura.mittente = vettore(1)
    mioPopUpStruttura.titolo = vettore(2)
    mioPopUpStruttura.oggetto = vettore(3)
    mioPopUpStruttura.testo = vettore(4)
    ' Enum.Parse throws ArgumentException for text that is neither a member name nor a number.
    mioPopUpStruttura.colore = CType([Enum].Parse(GetType(FdColoriPopUpEnum), vettore(5)), FdColoriPopUpEnum)
    ' The assignments from here on rely on implicit string conversion. Text that cannot become a
    ' Date, Boolean, Integer or Decimal throws InvalidCastException.
    mioPopUpStruttura.inviato = vettore(6)

    ' Parses the "True" or "False" text written by FdStrutturaInVettore.
    mioPopUpStruttura.rispostaAbilitata = vettore(7)
    mioPopUpStruttura.chiusuraManuale = vettore(8)
    mioPopUpStruttura.movimentoMillisecondi = vettore(9)
    mioPopUpStruttura.pausaMillisecondi = vettore(10)
    mioPopUpStruttura.ID = vettore(11)

    mioPopUpStruttura.stringaDiConnessione = vettore(12)
    mioPopUpStruttura.processPrecedenteKill = vettore(13)
    Return mioPopUpStruttura

  End Function

#End Region


End Class
