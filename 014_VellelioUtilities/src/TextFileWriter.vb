' Writes values one after another into a single text file, suited to delimited or fixed-width
' records. A caller calls Open first, then any mix of WriteString, WriteDate, WriteNumber,
' WriteTab and WriteLineEnd, and finally Close or Dispose. The open StreamWriter and its file name
' are the only shared state. Date and number writers turn the value into text and pass it to the
' WriteString overloads. Those overloads pad, truncate or reject the text against a length, then
' the basic WriteString writes and flushes it.
Imports System.IO
Imports System.Text
Imports Vellelio.Framework
Imports Vellelio.FrameworkBase

Public Class TextFileWriter
    Implements IDisposable

#Region "Costructor e Dispose"

#End Region

#Region "Open e close"

    Public Function Open(ByVal fileFullName As String, ByVal append As Boolean) As Boolean
        ' Defaults to ASCII, so characters outside that range are written as '?'.
        Return Open(fileFullName, append, Encoding.ASCII)
    End Function

    Public Function Open(ByVal fileFullName As String, ByVal append As Boolean, ByVal encoding As Encoding) As Boolean

        ' An instance holds one file at a time; reopening without Close is reported as a usage
        ' error.
        If (_writer IsNot Nothing) Then
            MsgBox.Stop(Nothing, String.Format("Errore di implementazione!{0}Il {1} è già posizionato sul un file {2}.{3}Utilizzare il metodo 'Close' prima di riaprire un nuovo file", Shortcut.CrLfDoppio, Me.GetType.Name, _currentFileName, Shortcut.CrLfDoppio), True)
        End If

        Try
            ' With append False an existing file is replaced; with True, text is added at its end.
            ' The file name is stored only after the writer is created.
            _writer = New StreamWriter(fileFullName, append, encoding)
            _currentFileName = fileFullName
        Catch ex As Exception
            MsgBox.Stop(Nothing, Shortcut.Traduci("Errore nell'apertura del file '{0}'", fileFullName) & Shortcut.CrLfDoppio & Shortcut.Traduci("Causa dell'errore:") & Shortcut.CrLf & ex.Message, True)
        End Try

        Return True
    End Function

    Public Function IsOpen() As Boolean
        Return _writer IsNot Nothing
    End Function

    ''' <summary>
    ''' _writer is Nothing whenever no file is open; IsOpen, CanWrite and Close all test it.
    ''' </summary>
    Private _isDisposed As Boolean = False
    Private _writer As StreamWriter
    Private _currentFileName As String
#End Region

#Region "CanWrite"
    Private Function CanWrite() As Boolean
        If (_writer Is Nothing) Then
            MsgBox.Stop(Nothing, String.Format("Errore di implementazione!{0}Prima di effettuare operazioni di scrittura chiamare il metodo 'Open' dell'oggetto {1} ", Shortcut.CrLfDoppio, Me.GetType.Name), True)

        End If
        Return True
    End Function
#End Region

#Region "String"

    ''' <summary>
    ''' Every other write overload ends here. If the write throws, a warning quoting the value is
    ''' shown and False is returned.
    ''' </summary>
    Public Function WriteString(ByVal value As String) As Boolean
        Dim result As Boolean = False
        If (Not CanWrite()) Then Return result
        Try
            _writer.Write(value)
            ' Flushing after each value passes it to the file before the call returns. WriteTab
            ' and WriteLineEnd do not flush and rely on the next WriteString or Close.
            _writer.Flush()
            result = True
        Catch ex As Exception
            MsgBox.Warning(Nothing, "Errore durante la scrittura del valore" & Shortcut.CrLf & Shortcut.TraApici(value, "'", "'", True) & Shortcut.CrLfDoppio & ex.Message, False)
        End Try
        Return result
    End Function

    Public Function WriteString(ByVal value As String, ByVal maxLength As Integer, Optional ByVal stopIfGreaterOfMaxLength As Boolean = False) As Boolean
        Dim newValue As String = value
        ' Over-long values are either refused with a message and False, or cut to the first
        ' maxLength characters. For example, "ABCDEF" with maxLength 4 writes "ABCD". A value
        ' exactly maxLength long passes unchanged.
        If (value.Length > maxLength) Then
            If (stopIfGreaterOfMaxLength) Then
                MsgBox.Stop(Nothing, Shortcut.Traduci("La lunghezza del valore inserito {0} supera il numero massimo di caratteri a sua disposizione ({1}).", Shortcut.CrLfDoppio & Shortcut.TraApici(newValue, "'", "'", True) & Shortcut.CrLfDoppio, maxLength), True)
                Return False
            Else
                newValue = newValue.Substring(0, maxLength)
            End If
        End If
        Return WriteString(newValue)
    End Function

    Public Enum FillTypeEnum
        Left
        Right
    End Enum

    Public Function WriteString(ByVal value As String, ByVal minLength As Integer, ByVal fillDirection As FillTypeEnum, Optional ByVal stopIfGreaterOfMinLength As Boolean = False) As Boolean
        ' Same as the overload below, with a space as the fill character.
        Return WriteString(value, minLength, " "c, fillDirection, stopIfGreaterOfMinLength)
    End Function

    Public Function WriteString(ByVal value As String, ByVal length As Integer, ByVal fillChar As Char, ByVal fillDirection As FillTypeEnum, ByVal stopIfGreaterOfLength As Boolean) As Boolean
        Dim newValue As String = value
        ' Values up to length are padded to exactly length. For example, "42" with length 5 and
        ' fill '0' gives "00042" when filled Left and "42000" when filled Right.
        If (value.Length <= length) Then
            If (fillDirection = FillTypeEnum.Left) Then
                newValue = newValue.PadLeft(length, fillChar)
            Else
                newValue = newValue.PadRight(length, fillChar)
            End If
            Return Me.WriteString(newValue)
        ElseIf (stopIfGreaterOfLength) Then
            ' Re-enters the maxLength overload with the stop flag set. The value is known to be
            ' longer, so that overload shows the length message and returns False, and nothing is
            ' written.
            Return Me.WriteString(newValue, length, True)
        Else
            ' Without the stop flag, a value that is longer than length is not written at
            ' all.
            Return False
        End If

    End Function

    ''' <summary>
    ''' Trims whitespace from the chosen ends before writing, so "  ab " with both flags writes
    ''' "ab".
    ''' </summary>
    Public Function WriteString(ByVal value As String, ByVal trimStart As Boolean, ByVal trimEnd As Boolean) As Boolean
        Dim newValue As String = value

        If (trimStart) Then
            newValue = newValue.TrimStart()
        End If
        If (trimEnd) Then
            newValue = newValue.TrimEnd()
        End If

        Return WriteString(newValue)

    End Function

    Public Function WriteString(ByVal value As String, ByVal trimStart As Boolean, ByVal trimEnd As Boolean, ByVal maxLength As Integer) As Boolean
        Dim newValue As String = value

        If (trimStart) Then
            newValue = newValue.TrimStart()
        End If
        If (trimEnd) Then
            newValue = newValue.TrimEnd()
        End If

        ' Passing False means an over-long trimmed value is truncated rather than refused.
        Return WriteString(newValue, maxLength, False)

    End Function

#End Region

#Region "Date"

    Public Function WriteDate(ByVal value As Date) As Boolean
        ' Parameterless ToString uses the current culture's default date format, so the text width
        ' can vary by machine.
        Return WriteString(value.ToString)
    End Function

    Public Function WriteDate(ByVal value As Date, ByVal format As String) As Boolean
        Return WriteString(value.ToString(format))
    End Function

    Public Function WriteDate(ByVal value As Date, ByVal minLength As Integer, ByVal fillDirection As FillTypeEnum, Optional ByVal stopIfGreaterOfMinLength As Boolean = False) As Boolean
        Return WriteString(value.ToString, minLength, fillDirection, stopIfGreaterOfMinLength)
    End Function

    Public Function WriteDate(ByVal value As Date, ByVal format As String, ByVal minLength As Integer, ByVal fillDirection As FillTypeEnum, Optional ByVal stopIfGreaterOfMinLength As Boolean = False) As Boolean
        Return WriteString(value.ToString(format), minLength, fillDirection, stopIfGreaterOfMinLength)
    End Function

    Public Function WriteDate(ByVal value As Date, ByVal maxLength As Integer) As Boolean
        ' Passes True, so a date longer than maxLength is refused, not truncated; the maxLength
        ' number overloads behave the same way.
        Return WriteString(value.ToString, maxLength, True)
    End Function

    Public Function WriteDate(ByVal value As Date, ByVal format As String, ByVal maxLength As Integer) As Boolean
        Dim strValue As String = value.ToString(format)
        Return WriteString(strValue, maxLength, True)
    End Function

#End Region

#Region "Numeri"


    Public Function WriteNumber(ByVal value As Double) As Boolean
        Return WriteString(value.ToString)
    End Function

    Public Function WriteNumber(ByVal value As Double, ByVal format As String) As Boolean
        Return WriteString(value.ToString(format))
    End Function

    Public Function WriteNumber(ByVal value As Double, ByVal minLength As Integer, ByVal fillChar As Char, Optional ByVal stopIfGreaterOfMinLength As Boolean = False) As Boolean
        ' Numbers are always right-aligned by padding on the left. For example, 7.5 with minLength
        ' 6 and '0' gives "0007.5", with the decimal separator taken from the current culture.
        Return WriteString(value.ToString, minLength, fillChar, FillTypeEnum.Left, stopIfGreaterOfMinLength)
    End Function

    Public Function WriteNumber(ByVal value As Double, ByVal format As String, ByVal minLength As Integer, ByVal fillChar As Char, Optional ByVal stopIfGreaterOfMinLength As Boolean = False) As Boolean
        Return WriteString(value.ToString(format), minLength, fillChar, FillTypeEnum.Left, stopIfGreaterOfMinLength)
    End Function

    Public Function WriteNumber(ByVal value As Double, ByVal maxLength As Integer) As Boolean
        Dim strValue As String = value.ToString
        Return WriteString(strValue, maxLength, True)
    End Function

    Public Function WriteNumber(ByVal value As Double, ByVal format As String, ByVal maxLength As Integer) As Boolean
        Dim strValue As String = value.ToString(format)
        Return WriteString(strValue, maxLength, True)
    End Function

#End Region

#Region "Capi a capo"

    Public Sub WriteLineEnd()
        If (Not CanWrite()) Then Return
        ' Writes CR+LF whatever the platform's line ending.
        _writer.Write(ControlChars.CrLf)
    End Sub

    Public Sub WriteTab()
        If (Not CanWrite()) Then Return
        _writer.Write(ControlChars.Tab)
    End Sub

#End Region

#Region "Close"
    Public Sub Close()
        If (_writer Is Nothing) Then Return
        ' Flushing before Close and then clearing _writer lets the same instance Open another
        ' file. Calling Close with nothing open does nothing.
        _writer.Flush()
        _writer.Close()
        _writer = Nothing
        _currentFileName = ""
    End Sub
#End Region

#Region "IDisposable"

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code, put cleanup code in Dispose(ByVal disposing As Boolean) below.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ' Implementare IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose closes the file and marks the instance disposed; a second call
        ' does nothing.
        If Not _isDisposed Then
            If disposing Then
                ' Release the open writer.
                Close()
                _isDisposed = True
            End If
        End If
    End Sub

#End Region
End Class
