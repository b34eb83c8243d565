' Dialog form for picking an ODBC file DSN. On load it points the open-file dialog at the
' machine's default file DSN directory from the registry. The browse button copies the chosen path
' into the text box, and OK is enabled only while that box is not empty. A separate button starts
' the ODBC administrator and waits for it to close, so a DSN can be created before browsing.
Imports System.IO
Imports Microsoft.Win32

Namespace DAC

    Partial Friend Class FdFormDSN

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call

        End Sub

        Private Sub FdFormODBCLink_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

            Using registry As Microsoft.Win32.RegistryKey = _
                      Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\ODBC\ODBC.INI\ODBC File DSN")

                ' If the registry key or the DefaultDSNDir value is missing, InitialDirectory
                ' keeps its default.
                If registry IsNot Nothing Then
                    Dim dsnDir As Object = registry.GetValue("DefaultDSNDir")
                    If dsnDir IsNot Nothing Then ofdFileDSN.InitialDirectory = dsnDir.ToString()
                End If
            End Using

        End Sub

        ReadOnly Property FdFileDSN() As String
            Get
                Return Me.txtFileDSN.Text
            End Get
        End Property
        '' FdFileDSN

        Private Sub btnAdminODBC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdminODBC.Click

            Dim process As New System.Diagnostics.ProcessStartInfo("ODBCAD32.EXE")
            Using odbcAdmin As System.Diagnostics.Process = System.Diagnostics.Process.Start(process)
                ' WaitForExit blocks the form's UI thread until the administrator is closed.
                odbcAdmin.WaitForExit()
            End Using

        End Sub
        '' btnAdminODBC_Click

        Private Sub btnBrowseFileDSN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowseFileDSN.Click

            If ofdFileDSN.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then txtFileDSN.Text = ofdFileDSN.FileName

        End Sub
        '' btnBrowseFileDSN_Click

        Private Sub txtFileDSN_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFileDSN.TextChanged

            ' An empty path disables OK, so FdFileDSN is never empty when the dialog returns OK.
            Me.btnOK.Enabled = Me.txtFileDSN.Text <> String.Empty

        End Sub
        '' txtFileDSN_TextChanged

    End Class

End Namespace
