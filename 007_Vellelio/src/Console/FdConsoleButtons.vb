' Builds Windows Forms buttons from the rows of a ButtonsDataTable, keeps them in one shared
' collection that links each button to its row, and starts the program that a row names. Create
' first clears any earlier set. It then makes one button per row, registers it with its row,
' applies text, position, size, colours and font from that row (with fixed defaults for null
' columns), and adds it to the form. Only after that does it attach one click handler to every
' button. That handler is kept in a shared field so Clear can detach it before disposing the
' buttons. OpenApplication reads the clicked button's row and may copy the program's folder to a
' local cache before starting it.
Imports Vellelio.Diagnostics
Imports System.IO

Namespace Console
'''<summary><c>Vellelio Framework</c>. Classe per la manipolazione dei pulsanti.</summary>
Public Class FdConsoleButtons

#Region " Variables "

  '''<summary>Reference al gestore click.</summary>
  Private Shared _ClickHandler As EventHandler

  '''<summary>Riferimento alla collezione interna FdConsoleButtonCollection.</summary>
  Private Shared _Buttons As FdConsoleButtonCollection = New FdConsoleButtonCollection()

#End Region

#Region " Properties "

  '''<summary>Restituisce la collezione FdConsoleButtonCollecton corrente.</summary>
  Public Shared ReadOnly Property Buttons() As FdConsoleButtonCollection
    Get
      Return _Buttons
    End Get
  End Property

#End Region

#Region " Set Properties "

  Public Shared Sub SetText(ByVal button As Button)
    ' Looks up the row that Create stored for this button; every one-argument setter below works
    ' the same way, so they apply only to buttons registered in the collection.
    SetText(button, _Buttons.Row(button))
  End Sub

  Public Shared Sub SetText(ByVal button As Button, ByVal dataRow As FdConsoleSchema.ButtonsRow)
    If dataRow.IsTextNull Then
      button.ResetText()
    Else
      button.Text = dataRow.Text
    End If
  End Sub

  Public Shared Sub SetTop(ByVal button As Button)
    SetTop(button, _Buttons.Row(button))
  End Sub

  Public Shared Sub SetTop(ByVal button As Button, ByVal dataRow As FdConsoleSchema.ButtonsRow)
    If dataRow.IsTopNull Then
      button.Top = 0
    Else
      button.Top = dataRow.Top
    End If
  End Sub

  Public Shared Sub SetLeft(ByVal button As Button)
    SetLeft(button, _Buttons.Row(button))
  End Sub

  Public Shared Sub SetLeft(ByVal button As Button, ByVal dataRow As FdConsoleSchema.ButtonsRow)
    If dataRow.IsLeftNull Then
      button.Left = 0
    Else
      button.Left = dataRow.Left
    End If
  End Sub

  Public Shared Sub SetWidth(ByVal button As Button)
    SetWidth(button, _Buttons.Row(button))
  End Sub

  Public Shared Sub SetWidth(ByVal button As Button, ByVal dataRow As FdConsoleSchema.ButtonsRow)
    If dataRow.IsWidthNull Then
      ' A null width falls back to 100 pixels, and the height setter below falls back to 23 in the
      ' same way.
      button.Width = 100
    Else
      button.Width = dataRow.Width
    End If
  End Sub

  Public Shared Sub SetHeight(ByVal button As Button)
    SetHeight(button, _Buttons.Row(button))
  End Sub

  Public Shared Sub SetHeight(ByVal button As Button, ByVal dataRow As FdConsoleSchema.ButtonsRow)
    If dataRow.IsHeightNull Then
      button.Height = 23
    Else
      button.Height = dataRow.Height
    End If
  End Sub

  Public Shared Sub SetForeColor(ByVal button As Button)
    SetForeColor(button, _Buttons.Row(button))
  End Sub

  Public Shared Sub SetForeColor(ByVal button As Button, ByVal dataRow As FdConsoleSchema.ButtonsRow)
    If dataRow.IsForeColorNull Then
      button.ForeColor = Control.DefaultForeColor
    Else
      ' The column holds a packed ARGB integer; for example -16777216 (alpha 255, all channels 0)
      ' yields opaque black.
      button.ForeColor = Color.FromArgb(dataRow.ForeColor)
    End If
  End Sub

  Public Shared Sub SetBackColor(ByVal button As Button)
    SetBackColor(button, _Buttons.Row(button))
  End Sub

  Public Shared Sub SetBackColor(ByVal button As Button, ByVal dataRow As FdConsoleSchema.ButtonsRow)
    If dataRow.IsBackColorNull Then
      button.BackColor = Control.DefaultBackColor
    Else
      button.BackColor = Color.FromArgb(dataRow.BackColor)
    End If
  End Sub

  Public Shared Sub SetFont(ByVal button As Button)
    SetFont(button, _Buttons.Row(button))
  End Sub

  Public Shared Sub SetFont(ByVal button As Button, ByVal dataRow As FdConsoleSchema.ButtonsRow)
    ' If the Font constructor throws, the message is shown and result stays Nothing, so the button
    ' gets a Nothing font and falls back to its ambient font.
    Dim result As Font = Nothing
    Dim familyName As String = GetFontFamilyName(dataRow)
    Dim size As Single = GetFontSize(dataRow)
    Dim fontStyle As FontStyle = GetFontStyle(dataRow)
    Try
      result = New Font(familyName, size, fontStyle)
    Catch ex As Exception
      FdMsgBox.ErrorWarning(ex.Message, False)
    End Try
    button.Font = result
  End Sub

  Public Shared Function GetFontFamilyName(ByVal dataRow As FdConsoleSchema.ButtonsRow) As String
    If dataRow.IsFontNull Then
      Return Control.DefaultFont.FontFamily.Name
    Else
      Return dataRow.Font
    End If
  End Function

  Public Shared Function GetFontStyle(ByVal dataRow As FdConsoleSchema.ButtonsRow) As FontStyle
    ' With both flags null the style is Regular; otherwise each flag is OR-ed in only when present
    ' and True, so Bold True with Italic null gives Bold, and both True gives Bold Or Italic.
    If dataRow.IsBoldNull And dataRow.IsItalicNull Then Return FontStyle.Regular
    GetFontStyle = FontStyle.Regular
    If Not dataRow.IsBoldNull AndAlso dataRow.Bold Then GetFontStyle = GetFontStyle Or FontStyle.Bold
    If Not dataRow.IsItalicNull AndAlso dataRow.Italic Then GetFontStyle = GetFontStyle Or FontStyle.Italic
  End Function

  Public Shared Function GetFontSize(ByVal dataRow As FdConsoleSchema.ButtonsRow) As Single
    If Not dataRow.IsSizeNull Then
      Return dataRow.Size
    Else
      Return Control.DefaultFont.Size
    End If
  End Function

#End Region

#Region " Shared Methods "

  '''<summary>Azzera il controllo.</summary>
  Public Shared Sub Clear()
    ' The handler must be detached while _Buttons still lists the buttons, because once the
    ' collection is cleared they can no longer be reached.
    RemoveClickHandler()
    Dim item As Button
    For Each item In _Buttons
      ' Each button is taken off its form before being disposed, so the form no longer holds a
      ' disposed control.
      If item.FindForm() IsNot Nothing Then item.FindForm().Controls.Remove(item)
      item.Dispose()
    Next
    _Buttons.Clear()
  End Sub

  '''<summary>Aggiunge i pulsanti al form specificato.</summary>
  '''<param name="form">Form su cui inserire i controlli.</param>
  '''<param name="handler">Gestore click.</param>
  Public Shared Function Create(ByVal form As Form, ByVal handler As EventHandler) As Boolean
    Return Create(FdConsole.Console.Buttons, form, handler)
  End Function

  '''<summary>Aggiunge i pulsanti al form specificato.</summary>
  '''<param name="dataTable">Tabella da cui prelevare le informazioni.</param>
  '''<param name="form">FORM su cui inserire i controlli.</param>
  '''<param name="handler">Gestore click.</param>
  Public Shared Function Create(ByVal dataTable As FdConsoleSchema.ButtonsDataTable, ByVal form As Form, ByVal handler As EventHandler) As Boolean
    ' Clear runs before the empty check, so a Nothing or empty table still removes the current
    ' buttons, then returns False without attaching any handler.
    Clear()
    If dataTable Is Nothing OrElse dataTable.Rows.Count = 0 Then Return False
    Dim button As Button
    Dim dataRow As FdConsoleSchema.ButtonsRow
    For Each dataRow In dataTable.Rows
      button = New Button()
      ' Registering links the button to its row, which the one-argument setters and
      ' OpenApplication later look up.
      _Buttons.Add(button, dataRow)
      SetText(button, dataRow)
      SetTop(button, dataRow)
      SetLeft(button, dataRow)
      SetWidth(button, dataRow)
      SetHeight(button, dataRow)
      SetBackColor(button, dataRow)
      SetForeColor(button, dataRow)
      SetFont(button, dataRow)
      form.Controls.Add(button)
    Next
    ' The handler is attached after the loop because AddClickHandler only walks buttons already in
    ' _Buttons.
    AddClickHandler(handler)
    Return True
  End Function

  '''<summary>Aggiunge il gestore al click.</summary>
  Public Shared Sub AddClickHandler(ByVal handler As EventHandler)
    ' Only the latest handler is remembered, and that is the one RemoveClickHandler detaches.
    _ClickHandler = handler
    Dim button As Button
    For Each button In _Buttons
      AddHandler button.Click, handler
    Next
  End Sub

  '''<summary>Rimuove il gestore al click.</summary>
  Public Shared Sub RemoveClickHandler()
    Dim button As Button
    For Each button In _Buttons
      RemoveHandler button.Click, _ClickHandler
    Next
  End Sub

#End Region

#Region " Open Application "

  '''<summary>Esegue il programma specificato nel parametro Application.</summary>
  '''<param name="button">Pulsante associato.</param>
  Public Shared Sub OpenApplication(ByVal button As Button)
    Dim dataRow As FdConsoleSchema.ButtonsRow = _Buttons.Row(button)
    Dim applicationPath As String
    Dim psi As ProcessStartInfo
    Dim p As Process
    If dataRow IsNot Nothing AndAlso Not dataRow.IsApplicationNull Then
      applicationPath = dataRow.Application
    Else
      FdMsgBox.Exclamation("A questo pulsante non è stato assegnato alcun programma.")
      Exit Sub
    End If
    ' Single-instance handling applies only when MultiInstance is explicitly False, and a null
    ' value counts as multi-instance. A running process with the same executable file name is
    ' brought to the front; if that fails, a warning is shown and the process is activated by id.
    ' In either case no new instance is started.
    If Not dataRow.IsMultiInstanceNull AndAlso Not dataRow.MultiInstance Then
      p = FdProcess.GetProcessByExecutableName(Path.GetFileName(applicationPath))
      If Not p Is Nothing Then
        If FdProcess.SetForeground(p) Then
          Exit Sub
        Else
          FdMsgBox.Exclamation("L'applicazione è già attiva.")
          AppActivate(p.Id)
          Exit Sub
        End If
      End If
    End If
    ' When Cache is True, the start path is replaced by the cached copy's path, so parameters are
    ' passed to the copy.
    If Not dataRow.IsCacheNull AndAlso dataRow.Cache Then
      applicationPath = CacheApplication(applicationPath)
    End If
    psi = New ProcessStartInfo(applicationPath)
    psi.WindowStyle = ProcessWindowStyle.Normal
    If Not dataRow.IsParametersNull Then
      psi.Arguments = dataRow.Parameters
    End If
    ' The Using block disposes only the returned Process object; the started program keeps running
    ' and is not waited on.
    Using started As Process = Process.Start(psi)
    End Using
  End Sub

  '''<summary>Carica in cache l'applicazione specificata.</summary>
  Private Shared Function CacheApplication(ByVal applicationPath As String) As String
    ' Mirrors the program's folder under FdConsole.CachePath with its root stripped: for
    ' C:\Apps\Tool\tool.exe the directory C:\Apps\Tool loses root C:\, leaving Apps\Tool, so the
    ' cache folder is CachePath\Apps\Tool.
    Dim sourceDirectory As DirectoryInfo = _
      New DirectoryInfo(Path.GetDirectoryName(applicationPath))
    Dim directoryCache As String = Path.GetDirectoryName(applicationPath)
    directoryCache = directoryCache.Remove(0, _
      Path.GetPathRoot(applicationPath).Length)
    directoryCache = _
      FdConsole.CachePath & Path.DirectorySeparatorChar & directoryCache
    Dim directoryInfoCache As DirectoryInfo = New DirectoryInfo(directoryCache)
    If Not Directory.Exists(directoryCache) Then
      directoryInfoCache.Create()
    End If
    Dim item As FileInfo
    Dim fileCache As FileInfo
    Dim checkFile As Boolean
    Dim cachePath As String
    ' Only files at the top level of the source folder are considered. A file is skipped when its
    ' cached copy has the same length and an equal or newer write time; otherwise it is copied
    ' over any older copy.
    For Each item In sourceDirectory.GetFiles
      checkFile = True
      If File.Exists(directoryCache & Path.DirectorySeparatorChar & item.Name) Then
        fileCache = directoryInfoCache.GetFiles(item.Name)(0)
        If fileCache.Length = item.Length AndAlso fileCache.LastWriteTime >= item.LastWriteTime Then
          checkFile = False
        End If
      End If
      If checkFile Then
        cachePath = directoryCache & Path.DirectorySeparatorChar & item.Name
        item.CopyTo(cachePath, True)
      End If
    Next
    ' Returns the executable's path inside the cache folder, with the same file name as the
    ' original.
    Return directoryCache & Path.DirectorySeparatorChar & Path.GetFileName(applicationPath)
  End Function

#End Region

End Class
End Namespace
