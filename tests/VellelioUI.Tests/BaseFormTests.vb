Imports Xunit

''' <summary>
''' The application form base opens with its status bar (licence holder, server, user, work date,
''' language, lock keys) filled from Env.
''' </summary>
Public Class BaseFormTests

    <Fact>
    Public Sub ExtensionBaseFormOpensWithItsStatusBar()
        Dim form As New FdExtensionBaseForm
        Try
            form.Show()
            Application.DoEvents()
            Assert.True(form.stbMain.Visible)
            Assert.Equal(13, form.stbMain.Panels.Count)
            ' No licence holder in a new environment.
            Assert.Equal("Non configurato", form.stpMainEnterprise.Text)
            Assert.Equal(Vellelio.Configuration.Env.Workdate.ToShortDateString, form.stpMainWorkdate.Text)
            Assert.Equal("Intestatario licenza", form.stpMainEnterprise.ToolTipText)
        Finally
            ' Close disposes a form shown with Show.
            form.Close()
        End Try
    End Sub

End Class
