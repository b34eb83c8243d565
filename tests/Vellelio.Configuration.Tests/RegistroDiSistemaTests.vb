Imports Xunit

''' <summary>
''' The registry helpers (Env.Initialize reads and deletes a value of HKCU with them) on Mono's registry.
''' </summary>
Public Class RegistroDiSistemaTests

    <Fact>
    Public Sub ValueIsWrittenReadAndDeleted()
        Dim reg As New RegistroDiSistema
        ' A fresh GUID in "N" format (32 hex digits, no hyphens) keeps each run's subkey apart, so
        ' the first read at the next line finds nothing.
        Dim subKey = "Software\VellelioTests-" & Guid.NewGuid.ToString("N")
        Dim value As Object = Nothing
        Try
            ' ReadValue reports with its Boolean result whether the value was found and hands the
            ' value back through the ByRef argument.
            Assert.False(reg.ReadValue(reg.HKeyCurrentUser, subKey, "Titolo", value))
            Assert.True(reg.WriteValue(reg.HKeyCurrentUser, subKey, "Titolo", "Gestione presenze"))
            Assert.True(reg.ReadValue(reg.HKeyCurrentUser, subKey, "Titolo", value))
            Assert.Equal("Gestione presenze", value)

            Assert.True(reg.DeleteValue(reg.HKeyCurrentUser, subKey, "Titolo"))
            value = Nothing
            ' The result of this read is not asserted; only the value left as Nothing is checked.
            reg.ReadValue(reg.HKeyCurrentUser, subKey, "Titolo", value)
            Assert.Null(value)
        Finally
            ' The subkey is removed in Finally even when an assertion fails.
            reg.DeleteSubKey(reg.HKeyCurrentUser, subKey)
        End Try
    End Sub

End Class
