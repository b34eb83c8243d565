''' <summary>
''' Exposes a fixed version string as a shared constant for callers.
''' </summary>
Public Class AdVersionClass
    Public Const Version As String = "01-11-2007"
End Class
