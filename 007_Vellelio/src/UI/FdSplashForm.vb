#Region "Imports"

Imports Vellelio.Env

#End Region

Namespace UI
#Region "Class"
''' <summary>
''' Questa è la classe che definisce il logo Splash di start
''' dell'applicazione.
''' </summary>
Class FdSplashForm

#Region "Load"

    ''' <summary>
    ''' Carico e valorizzo i testi della "Splash form"
    ''' </summary>
    Private Sub FdFormSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblCopyright.Text = FdEnv.ApplicationCopyright
        lblTitle.Text = FdEnv.ApplicationTitle
        lblDescription.Text = FdEnv.ApplicationDescription
        ' This appends to the designer text, so the version follows the "Versione applicazione: "
        ' prefix.
        lblVersion.Text &= FdEnv.ApplicationVersion

    End Sub

#End Region

End Class
#End Region

#Region "Class SplashScreen"

    ''' <summary>
    ''' Questa classe la identificano la splashform per la gestione in automatico dell'apertura e la chiusura.
    ''' </summary>
    Public MustInherit Class FdSplashScreen

        Private Shared _FormSplash As FdSplashForm

        Private Shared _closedBySelveLia As Boolean = True

        Public Shared Sub Show()
            ' Only one splash exists at a time; later calls just repaint it.
            If _FormSplash Is Nothing Then
                _FormSplash = New FdSplashForm()
                _FormSplash.Show()
            End If

            'Forzo il ridisegno della SplashForm
            _FormSplash.Invalidate()
            ' Update paints at once, so the splash stays drawn even while the startup thread is
            ' busy and not pumping messages.
            _FormSplash.Update()

        End Sub

        Public Shared Sub Close()

            Try

                If _FormSplash IsNot Nothing Then
                    _FormSplash.Close()
                    _FormSplash.Dispose()
                    ' Clearing the field makes IsAlive return False and lets the next Show build a
                    ' new form.
                    _FormSplash = Nothing
                End If

            Catch ex As Exception
            End Try

        End Sub

        Public Shared Function IsAlive() As Boolean
            If _FormSplash Is Nothing Then
                Return False
            Else
                Return True
            End If
        End Function

        Public Shared Property FdClosedBySelveLia() As Boolean
            Get
                Return _closedBySelveLia
            End Get
            Set(ByVal value As Boolean)
                _closedBySelveLia = value
            End Set
        End Property
    End Class

#End Region
End Namespace
