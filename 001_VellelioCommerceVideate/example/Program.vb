''' <summary>
''' Example host of 001 (a library): a commerce program's start (its database use, then
''' Vellelio.Configuration.Env.Initialize on the configuration of SelveLia), then a form with the panel
''' designer. Optional arguments: utilizzo=U (the use of the panels, default Vendita), pannello=P (the
''' panel loaded at the start).
''' </summary>
Module Program

    <STAThread>
    Function Main(ByVal args As String()) As Integer
        Vellelio.Configuration.Env.ApplicationDatabaseUse = "VellelioCommerce"
        ' The commerce database keeps no dataset version (VellelioVersione) to check.
        Vellelio.Configuration.Env.CheckApplicationDatasetVersion = False
        Dim options As New Dictionary(Of String, String)
        For Each arg As String In Vellelio.Configuration.Env.Initialize(args)
            If arg.Contains("=") Then options(arg.Substring(0, arg.IndexOf("="c))) = arg.Substring(arg.IndexOf("="c) + 1)
        Next
        Dim utilizzo As String = If(options.ContainsKey("utilizzo"), options("utilizzo"), "Vendita")
        Dim pannello As String = If(options.ContainsKey("pannello"), options("pannello"), "")

        Application.EnableVisualStyles()
        Application.Run(New DesignerForm(Common.Globals.CommerceDatabase, utilizzo, pannello))
        Return 0
    End Function

End Module
