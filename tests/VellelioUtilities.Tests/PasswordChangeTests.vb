Imports System.Windows.Forms
Imports Vellelio.Utilities
Imports VellelioCommerce.DB
Imports Xunit

''' <summary>
''' The password change dialog keeps the new password as an encrypted parameter.
''' </summary>
Public Class PasswordChangeTests

    <Fact>
    Public Sub TheNewPasswordIsSavedEncryptedWhenTheOldOneMatches()
        Dim categoria = StandIn.NewName("Categoria")
        Dim db As New AdDBVellelioCommerce
        db.InitializeWithConnectionString(StandIn.ConnectionString("VellelioCommerce"))

        ' Texts of the refusal message boxes, counted at the end.
        Dim warnings As New List(Of String)
        Dim typed As Boolean = False
        ' Set on each fill, so it holds the measurement from the last try.
        Dim overhang As Integer
        ' A Windows Forms Timer ticks on the UI thread inside ShowDialog's modal loop.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim forms = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).ToList()
                ' The message box is handled first: the password dialog stays visible under it and
                ' would otherwise be filled and confirmed again.
                Dim box = forms.FirstOrDefault(Function(f) f.GetType.Name = "FdMessageBoxForm")
                If box IsNot Nothing Then
                    ' A refusal: note it and close it.
                    warnings.Add(box.Controls.Find("lblMessage", True)(0).Text)
                    box.Controls.Find("pnlButtons", True)(0).Controls.OfType(Of Button).First().PerformClick()
                    Return
                End If
                Dim dialog = forms.OfType(Of SicurezzaPasswordCambiaForm).FirstOrDefault()
                ' No dialog open yet, so wait for the next tick.
                If dialog Is Nothing Then Return
                dialog.Controls.Find("txtPasswordOld", True)(0).Text = "vecchia01"
                dialog.Controls.Find("txtNuovaPassword", True)(0).Text = "nuova0123"
                ' The first try repeats it wrongly, the next ones right.
                dialog.Controls.Find("txtRipetiNuovaPassword", True)(0).Text = If(typed, "nuova0123", "nuova0124")
                typed = True
                ' Clicked after this tick ends, so the timer keeps ticking under the refusal's message box.
                Dim conferma = CType(dialog.Controls.Find("btnConferma", True)(0), Button)
                ' How far the buttons reach below the window's client area.
                overhang = Math.Max(conferma.Bottom, dialog.Controls.Find("btnAnnulla", True)(0).Bottom) - dialog.ClientSize.Height
                ' Posted so the click runs after this tick has returned.
                dialog.BeginInvoke(New MethodInvoker(AddressOf conferma.PerformClick))
            End Sub
        timer.Start()
        Dim result As DialogResult
        Using dialog As New SicurezzaPasswordCambiaForm
            ' The old password passed in matches the one typed, so only the repeat field decides
            ' the first refusal.
            result = dialog.ShowDialog(Nothing, "vecchia01", db.Database, db.Parametri.Table, categoria, "Password", -1, "Sistema")
            ' Disposed before the assertions so that no further tick fills anything.
            timer.Dispose()
            Assert.Equal(DialogResult.OK, result)
            Assert.Equal("nuova0123", dialog.PasswordNew)
        End Using

        ' A value of 0 or less means both buttons fit inside the client area.
        Assert.True(overhang <= 0, "buttons cut by " & overhang & " pixels")
        ' Exactly one refusal: the first, mismatched try, with the second one accepted.
        Assert.Single(warnings)
        Assert.Contains("non coincidono", warnings(0))
        Dim other As New AdDBVellelioCommerce
        other.InitializeWithConnectionString(StandIn.ConnectionString("VellelioCommerce"))
        ' The raw value differs from the new password, while the decrypted read on the next line
        ' equals it.
        Assert.NotEqual("nuova0123", Parameters.GetString(other.Database, other.Parametri.Table, categoria, "Password", -1, "Sistema"))
        Assert.Equal("nuova0123", Parameters.GetOptionalObject(other.Database, other.Parametri.Table, categoria, "Password", -1, "Sistema", Parameters.ParameterTypes.String, True, ""))
    End Sub

End Class
