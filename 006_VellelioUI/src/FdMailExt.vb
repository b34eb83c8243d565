' Builds a mailto address from a recipient, cc, subject and body, and hands it to the shell so the
' default mail client opens a new message. The one-argument overload passes empty parts. The
' two-argument overload pulls cc, subject and body out of a tagged text, encodes subject and body,
' and passes them on. The four-argument overload assembles the address that the other two reach.
Imports System.Windows.Forms
Imports System.Web

Public Class FdMailExt

  ''' <summary>
  ''' Creazione nuova email
  ''' </summary>
  ''' <param name="destinatario">Parametro destinatario</param>
  Public Shared Sub NewMail(ByVal destinatario As String)
    NewMail(destinatario, "", "", "")
  End Sub

  ''' <summary>
  ''' Creazione nuova email
  ''' </summary>
  ''' <param name="destinatario">Parametro destinatario</param>
  ''' <param name="testoComposto">Parametro testo combinato in modo automatico</param>
  Public Shared Sub NewMail(ByVal destinatario As String, ByVal testoComposto As String)
    Dim cc As String = ""
    Dim corpo As String = ""
    Dim soggetto As String = ""

    Dim posStart As Integer
    Dim posEnd As Integer

    ' Each tag is found case-insensitively, and its value runs from just after the tag to the next
    ' '<' or to the end of the text, so a '<' inside a value cuts it short; for example
    ' "<CC>a@b<SOGGETTO>Hi" gives posStart 0, posEnd 7 and cc "a@b".
    posStart = testoComposto.ToUpper.IndexOf("<CC>")
    If posStart <> -1 Then
      posEnd = testoComposto.ToUpper.IndexOf("<", posStart + 1)
      If posEnd = -1 Then
        cc = testoComposto.Substring(posStart + "<CC>".Length)
      Else
        cc = testoComposto.Substring(posStart + "<CC>".Length, posEnd - posStart - "<CC>".Length)
      End If
    End If

    posStart = testoComposto.ToUpper.IndexOf("<SOGGETTO>")
    If posStart <> -1 Then
      posEnd = testoComposto.ToUpper.IndexOf("<", posStart + 1)
      If posEnd = -1 Then
        soggetto = testoComposto.Substring(posStart + "<SOGGETTO>".Length)
      Else
        soggetto = testoComposto.Substring(posStart + "<SOGGETTO>".Length, posEnd - posStart - "<SOGGETTO>".Length)
      End If
    End If

    posStart = testoComposto.ToUpper.IndexOf("<CORPO>")
    If posStart <> -1 Then
      posEnd = testoComposto.ToUpper.IndexOf("<", posStart + 1)
      If posEnd = -1 Then
        corpo = testoComposto.Substring(posStart + "<CORPO>".Length)
      Else
        corpo = testoComposto.Substring(posStart + "<CORPO>".Length, posEnd - posStart - "<CORPO>".Length)
      End If
    End If
    ' Only subject and body are encoded; cc is passed on as it stands.
    NewMail(destinatario, cc, CodificaPerMailto(soggetto), CodificaPerMailto(corpo))
  End Sub

  ''' <summary>
  ''' Codifica i caratteri che troncherebbero o spezzerebbero un valore dell'indirizzo mailto
  ''' </summary>
  Private Shared Function CodificaPerMailto(ByVal testo As String) As String
    ' '%' is replaced first so that the percent signs added by the later replacements are not
    ' encoded a second time.
    Return testo.Replace("%", "%25").Replace("&", "%26").Replace("#", "%23").Replace(vbCr, "%0D").Replace(vbLf, "%0A")
  End Function

  ''' <summary>
  ''' Creazione nuova email
  ''' </summary>
  ''' <param name="destinatario">Parametro destinatario</param>
  ''' <param name="cc">Parametro cc</param>
  ''' <param name="soggetto">Parametro soggetto</param>
  ''' <param name="corpo">Parametro corpo</param>
  Public Shared Sub NewMail(ByVal destinatario As String, ByVal cc As String, ByVal soggetto As String, ByVal corpo As String)
    ' Each part that is present is followed by '&', so the address always ends in '?' or '&'.
    Dim message As String = "mailto:" & destinatario & "?"
    If cc <> "" Then message &= "cc=" & cc & "&"
    If soggetto <> "" Then message &= "subject=" & soggetto & "&"
    If corpo <> "" Then message &= "body=" & corpo & "&"
    Common.Base.FdShellOpen(message)
  End Sub

End Class
