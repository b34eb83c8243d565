' Shows operating system and hardware details of the local computer or of a remote one, read
' through wrapper objects built on System.Management. Selecting a tree node builds the matching
' wrapper on first use, either locally or with the server, user name and password typed in the
' form, caches it in a field, and fills a two-column list view with label/value rows. Categories
' that hold several items add one child node per item and then select the first child, which
' raises the selection handler again to show that item's details. A successful remote connection,
' or unchecking the remote option after one, disposes every cached wrapper and rebuilds the tree's
' child nodes, so data is read again from the new source; closing the form also disposes the
' wrappers.
Imports System.Management

Namespace Management
Friend Class FdFormSystemInfo

    ''' <summary>
    ''' Cached wrapper objects, one per category; each stays Nothing until its tree node is first
    ''' selected, and FdDispose disposes it and sets it back to Nothing.
    ''' </summary>
    Dim _FdOperatingSystem As FdOperatingSystem
    Dim _FdComputerSystem As FdComputerSystem
    Dim _FdBaseBoard As FdBaseBoard
    Dim _FdBios As FdBios
    Dim _FdProcessors As FdProcessorCollection
    Dim _FdFdPhysicalMemories As FdPhysicalMemoryCollection
    Dim _FdDiskDrives As FdDiskDriveCollection
    Dim _FdNetworkAdapters As FdNetworkAdapterCollection
    ''' <summary>
    ''' Backing field of FdShowRemoteConnection; the setter compares against it to decide whether
    ''' pnlMain must be re-docked.
    ''' </summary>
    Dim _FdShowRemoteConnection As Boolean
    ''' <summary>
    ''' Set True only after btnConnect_Click connects successfully; when chkRemoteComputer is then
    ''' unchecked, it decides whether the cached data must be thrown away.
    ''' </summary>
    Dim _FdRemoteConnetion As Boolean

    Public Sub New()

        MyBase.New()

        ' The backing field is set directly rather than through the property, so no control is
        ' touched here; the controls keep their designer settings.
        _FdShowRemoteConnection = True
        _FdRemoteConnetion = False

        ' Must run so that the controls used by the property setter and the event handlers exist.
        Me.InitializeComponent()

    End Sub

#Region "Proprieta'"

    ''' <summary>
    ''' Shows or hides the server, credential and connect controls as one group, and moves pnlMain
    ''' between top and fill docking.
    ''' </summary>
    Public Property FdShowRemoteConnection() As Boolean
        Get
            Return _FdShowRemoteConnection
        End Get
        Set(ByVal value As Boolean)

            ' Each control's Enabled follows value directly, not chkRemoteComputer.Checked; only
            ' chkRemoteComputer_CheckedChanged ties Enabled to the check box.
            chkRemoteComputer.Enabled = value
            chkRemoteComputer.Visible = value
            txtServer.Enabled = value
            txtServer.Visible = value
            lblUsername.Enabled = value
            lblUsername.Visible = value
            txtUsername.Enabled = value
            txtUsername.Visible = value
            lblPassword.Enabled = value
            lblPassword.Visible = value
            txtPassword.Enabled = value
            txtPassword.Visible = value
            btnConnect.Enabled = value
            btnConnect.Visible = value

            ' Docking changes only when the value actually differs, so setting the same value
            ' twice leaves the layout as it is: top-docked while the remote controls are shown,
            ' filling the area while they are hidden.
            If value <> _FdShowRemoteConnection Then

                If value Then
                    pnlMain.Dock = DockStyle.Top
                Else
                    pnlMain.Dock = DockStyle.Fill
                End If

            End If


            ' Stored after the comparison above, because that comparison needs the previous value.
            _FdShowRemoteConnection = value

        End Set
    End Property

#End Region

#Region "Event Handler"

    ''' <summary>
    ''' Releases every cached wrapper when the form closes.
    ''' </summary>
    Private Sub FdFormSystemInfo_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed

        FdDispose()

    End Sub

    ''' <summary>
    ''' Clears the list, then finds out which node was picked by comparing it against the eight root
    ''' nodes and their children. Roots build and cache their wrapper; collection roots also add
    ''' children and select the first one; a child shows the item at its own index.
    ''' </summary>
    Private Sub trvMain_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvMain.AfterSelect

        Dim i As Integer

        lsvMain.Items.Clear()

        ' Repaints the form so the emptied list shows before any wrapper below is built or read.
        Me.Update()

        ' The category roots must sit at these fixed positions; a tree with fewer than eight root
        ' nodes makes the indexer throw ArgumentOutOfRangeException.
        Dim tvnOperatingSystemNode As TreeNode = trvMain.Nodes(0)
        Dim tvnComputerNode As TreeNode = trvMain.Nodes(1)
        Dim tvnBaseBoardNode As TreeNode = trvMain.Nodes(2)
        Dim tvnBiosNode As TreeNode = trvMain.Nodes(3)
        Dim tvnProcessorNode As TreeNode = trvMain.Nodes(4)
        Dim tvnPhysicalMemoryNode As TreeNode = trvMain.Nodes(5)
        Dim tvnDiskDriveNode As TreeNode = trvMain.Nodes(6)
        Dim tvnNetworkAdapterNode As TreeNode = trvMain.Nodes(7)

        If e.Node Is tvnOperatingSystemNode Then

            ' Local or remote is decided only when the object is first built, from the check box
            ' state and the text boxes at that moment; later selections reuse the cached object
            ' until FdClear or FdDispose runs.
            If _FdOperatingSystem Is Nothing Then
                If chkRemoteComputer.Checked = False Then
                    _FdOperatingSystem = New FdOperatingSystem
                Else
                    _FdOperatingSystem = New FdOperatingSystem(txtServer.Text, txtUsername.Text, txtPassword.Text)
                End If

            End If

            FdFillOperatingSystemListView()

        ElseIf e.Node Is tvnComputerNode Then

            If _FdComputerSystem Is Nothing Then
                If chkRemoteComputer.Checked = False Then
                    _FdComputerSystem = New FdComputerSystem
                Else
                    _FdComputerSystem = New FdComputerSystem(txtServer.Text, txtUsername.Text, txtPassword.Text)
                End If

            End If

            FdFillComputerListView()

        ElseIf e.Node Is tvnBaseBoardNode Then

            ' The base board object is built only on first selection and reused afterwards.
            If _FdBaseBoard Is Nothing Then
                If chkRemoteComputer.Checked = False Then
                    _FdBaseBoard = New FdBaseBoard
                Else
                    _FdBaseBoard = New FdBaseBoard(txtServer.Text, txtUsername.Text, txtPassword.Text)
                End If

            End If

            FdFillComputerBaseBoardListView()

        ElseIf e.Node Is tvnBiosNode Then

            If _FdBios Is Nothing Then
                If chkRemoteComputer.Checked = False Then
                    _FdBios = New FdBios
                Else
                    _FdBios = New FdBios(txtServer.Text, txtUsername.Text, txtPassword.Text)
                End If

            End If

            FdFillComputerBiosListView()

        ElseIf e.Node Is tvnProcessorNode Then

            ' Child nodes are created only when the collection is first built, so reselecting the
            ' root does not duplicate them. For example, two processors give the children
            ' "Processore 1" and "Processore 2", which use the parent's icons.
            If _FdProcessors Is Nothing Then
                If chkRemoteComputer.Checked = False Then
                    _FdProcessors = New FdProcessorCollection
                Else
                    _FdProcessors = New FdProcessorCollection(txtServer.Text, txtUsername.Text, txtPassword.Text)
                End If

                Dim tvnProcessor As TreeNode

                For i = 0 To _FdProcessors.Count - 1

                    tvnProcessor = e.Node.Nodes.Add(String.Format("Processore {0}", i + 1))
                    tvnProcessor.ImageIndex = e.Node.ImageIndex
                    tvnProcessor.SelectedImageIndex = e.Node.SelectedImageIndex

                    tvnProcessor = Nothing

                Next

            End If

            ' Selecting the first child raises AfterSelect again for that child, which takes the
            ' branch below and fills the list. With no items there are no children, and the list
            ' stays empty.
            If e.Node.Nodes.Count > 0 Then
                trvMain.SelectedNode = tvnProcessorNode.Nodes(0)
            End If

        ElseIf tvnProcessorNode.Nodes.Contains(e.Node) Then
            ' A child's Index equals its item's position in the collection, because the children
            ' were added in collection order and are removed only all together by FdClear.
            FdFillComputerProcessorListView(_FdProcessors(e.Node.Index))

        ElseIf e.Node Is tvnPhysicalMemoryNode Then

            If _FdFdPhysicalMemories Is Nothing Then
                If chkRemoteComputer.Checked = False Then
                    _FdFdPhysicalMemories = New FdPhysicalMemoryCollection
                Else
                    _FdFdPhysicalMemories = New FdPhysicalMemoryCollection(txtServer.Text, txtUsername.Text, txtPassword.Text)
                End If

                Dim tvnPhysicalMemory As TreeNode

                For i = 0 To _FdFdPhysicalMemories.Count - 1

                    tvnPhysicalMemory = e.Node.Nodes.Add(String.Format("Banco {0}", i + 1))
                    tvnPhysicalMemory.ImageIndex = e.Node.ImageIndex
                    tvnPhysicalMemory.SelectedImageIndex = e.Node.SelectedImageIndex

                    tvnPhysicalMemory = Nothing

                Next
            End If

            If e.Node.Nodes.Count > 0 Then
                trvMain.SelectedNode = tvnPhysicalMemoryNode.Nodes(0)
            End If

        ElseIf tvnPhysicalMemoryNode.Nodes.Contains(e.Node) Then
            ' Same index-to-item mapping as for processors: the n-th "Banco" child shows the n-th
            ' memory module.
            FdFillComputerPhysicalMemoriesListView(_FdFdPhysicalMemories(e.Node.Index))

        ElseIf e.Node Is tvnDiskDriveNode Then

            If _FdDiskDrives Is Nothing Then
                If chkRemoteComputer.Checked = False Then
                    _FdDiskDrives = New FdDiskDriveCollection
                Else
                    _FdDiskDrives = New FdDiskDriveCollection(txtServer.Text, txtUsername.Text, txtPassword.Text)
                End If

                Dim tvnDiskDrive As TreeNode

                For i = 0 To _FdDiskDrives.Count - 1

                    tvnDiskDrive = e.Node.Nodes.Add(String.Format("Disco {0}", i + 1))
                    tvnDiskDrive.ImageIndex = e.Node.ImageIndex
                    tvnDiskDrive.SelectedImageIndex = e.Node.SelectedImageIndex

                    tvnDiskDrive = Nothing

                Next
            End If

            If e.Node.Nodes.Count > 0 Then
                trvMain.SelectedNode = tvnDiskDriveNode.Nodes(0)
            End If

        ElseIf tvnDiskDriveNode.Nodes.Contains(e.Node) Then
            ' The disk child at index i shows element i of _FdDiskDrives.
            FdFillComputerDiskDriveListView(_FdDiskDrives(e.Node.Index))

        ElseIf e.Node Is tvnNetworkAdapterNode Then

            ' Unlike the other collections, children are built only when the node has none and the
            ' collection is not yet cached; FdClear resets both conditions together. The
            ' constructor receives an extra True argument here.
            If e.Node.Nodes.Count = 0 Then

                If _FdNetworkAdapters Is Nothing Then
                    If chkRemoteComputer.Checked = False Then
                        _FdNetworkAdapters = New FdNetworkAdapterCollection(True)
                    Else
                        _FdNetworkAdapters = New FdNetworkAdapterCollection(txtServer.Text, txtUsername.Text, txtPassword.Text, True)
                    End If

                    Dim tvnNetworkAdapter As TreeNode

                    For i = 0 To _FdNetworkAdapters.Count - 1

                        tvnNetworkAdapter = e.Node.Nodes.Add(String.Format("Scheda {0}", i + 1))
                        tvnNetworkAdapter.ImageIndex = e.Node.ImageIndex
                        tvnNetworkAdapter.SelectedImageIndex = e.Node.SelectedImageIndex

                        tvnNetworkAdapter = Nothing

                    Next
                End If

            End If

            If e.Node.Nodes.Count > 0 Then
                trvMain.SelectedNode = tvnNetworkAdapterNode.Nodes(0)
            End If

        ElseIf tvnNetworkAdapterNode.Nodes.Contains(e.Node) Then
            ' The adapter child at index i shows element i of _FdNetworkAdapters.
            FdFillComputerNetworkAdapterListView(_FdNetworkAdapters(e.Node.Index))

        End If

    End Sub

    ''' <summary>
    ''' Enables the server, credential and connect controls only while the remote option is checked.
    ''' </summary>
    Private Sub chkRemoteComputer_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRemoteComputer.CheckedChanged

        txtServer.Enabled = chkRemoteComputer.Checked
        lblUsername.Enabled = chkRemoteComputer.Checked
        txtUsername.Enabled = chkRemoteComputer.Checked
        lblPassword.Enabled = chkRemoteComputer.Checked
        txtPassword.Enabled = chkRemoteComputer.Checked
        btnConnect.Enabled = chkRemoteComputer.Checked

        If chkRemoteComputer.Checked Then
            ' Moves focus to the server field, the first value btnConnect_Click checks for.
            txtServer.Focus()
        Else
            ' Unchecking after a successful connection clears the cached remote data and reselects
            ' the first node, so the data is read again locally; without a prior connection the
            ' cache is kept.
            If _FdRemoteConnetion Then
                FdClear()
            End If
            _FdRemoteConnetion = False
        End If

    End Sub

    ''' <summary>
    ''' Checks the typed credentials by opening a management scope. The scope is not kept: after a
    ''' success the cache is cleared, and wrappers are rebuilt later from the text boxes.
    ''' </summary>
    Private Sub btnConnect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConnect.Click

        Dim errorConnection As Boolean
        Dim managementScope As ManagementScope

        ' The server name and user name must be non-empty; an empty password is allowed.
        If txtServer.Text = String.Empty Then
            MsgBox("Non è stato digitato il nome del computer remoto.", MsgBoxStyle.Exclamation)
            txtServer.Focus()
            Return
        ElseIf txtUsername.Text = String.Empty Then
            MsgBox("Non è stato digitato il nome utente.", MsgBoxStyle.Exclamation)
            txtUsername.Focus()
            Return
        End If

        ' A new ManagementScope starts on its default path; only the server part is replaced, so
        ' the namespace stays the default one.
        managementScope = New ManagementScope
        managementScope.Path.Server = txtServer.Text
        managementScope.Options.Username = txtUsername.Text
        managementScope.Options.Password = txtPassword.Text

        errorConnection = False
        ' The wait cursor is reset below on both outcomes, because the exception is caught here
        ' and execution always reaches that line.
        Cursor.Current = Cursors.WaitCursor
        Try
            managementScope.Connect()
        Catch ex As Exception
            MsgBox("Connessione fallita." & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            txtPassword.Focus()
            errorConnection = True
        End Try

        ' On success FdClear drops everything cached before and selects the first root. That
        ' rebuilds the operating system data, remote while chkRemoteComputer is checked, before
        ' the confirmation message appears.
        If errorConnection = False Then
            FdClear()
            _FdRemoteConnetion = True
            MsgBox("Connessione riuscita.")
        End If

        Cursor.Current = Cursors.Default

    End Sub

#End Region

#Region "Menage listview"

    ''' <summary>
    ''' Needs _FdOperatingSystem to be non-Nothing; trvMain_AfterSelect creates it just before
    ''' calling this method.
    ''' </summary>
    Private Sub FdFillOperatingSystemListView()

        Dim lstFdItem As ListViewItem

        lstFdItem = FdAddListViewItem("Nome")
        lstFdItem.SubItems(clhValore.Index).Text = _FdOperatingSystem.Caption

        lstFdItem = FdAddListViewItem("ServicePack")
        lstFdItem.SubItems(clhValore.Index).Text = _FdOperatingSystem.CSDVersion

        lstFdItem = FdAddListViewItem("Produttore")
        lstFdItem.SubItems(clhValore.Index).Text = _FdOperatingSystem.Manufacturer

        lstFdItem = FdAddListViewItem("Data installazione")
        lstFdItem.SubItems(clhValore.Index).Text = _FdOperatingSystem.InstallDate.ToString

        lstFdItem = FdAddListViewItem("Registrato a nome di")
        lstFdItem.SubItems(clhValore.Index).Text = _FdOperatingSystem.RegisteredUser

        lstFdItem = FdAddListViewItem("Organizzazione")
        lstFdItem.SubItems(clhValore.Index).Text = _FdOperatingSystem.Organization

        lstFdItem = FdAddListViewItem("Numero di serie")
        lstFdItem.SubItems(clhValore.Index).Text = _FdOperatingSystem.SerialNumber

        lstFdItem = FdAddListViewItem("Sistema operativo primario")
        ' When Primary is False the value cell keeps the empty text set by FdAddListViewItem; no
        ' "No" is written, unlike the BIOS view.
        If _FdOperatingSystem.Primary = True Then
            lstFdItem.SubItems(clhValore.Index).Text = "Sì"
        End If

        lstFdItem = FdAddListViewItem("Profili utente")
        lstFdItem.SubItems(clhValore.Index).Text = _FdOperatingSystem.NumberOfUsers.ToString

        lstFdItem = FdAddListViewItem("Directory Windows")
        lstFdItem.SubItems(clhValore.Index).Text = _FdOperatingSystem.WindowsDirectory

        lstFdItem = FdAddListViewItem("Directory di sistema")
        lstFdItem.SubItems(clhValore.Index).Text = _FdOperatingSystem.SystemDirectory

        lstFdItem = FdAddListViewItem("Boot Device")
        lstFdItem.SubItems(clhValore.Index).Text = _FdOperatingSystem.BootDevice

        lstFdItem = FdAddListViewItem("System Device")
        lstFdItem.SubItems(clhValore.Index).Text = _FdOperatingSystem.SystemDevice

        lstFdItem = FdAddListViewItem("Memoria fisica disponibile")
        ' "#,###" groups digits with the current culture's separator. For example, 8388608 becomes
        ' "8,388,608 KB" under en-US and "8.388.608 KB" under it-IT, while 0 becomes an empty
        ' string, so the cell reads " KB".
        lstFdItem.SubItems(clhValore.Index).Text = _FdOperatingSystem.TotalVisibleMemorySize.ToString("#,###") & " KB"

        lstFdItem = FdAddListViewItem("Memoria fisica libera")
        lstFdItem.SubItems(clhValore.Index).Text = _FdOperatingSystem.FreePhysicalMemory.ToString("#,###") & " KB"

        lstFdItem = FdAddListViewItem("Dimensione massima file paging")
        lstFdItem.SubItems(clhValore.Index).Text = _FdOperatingSystem.SizeStoredInPagingFiles.ToString("#,###") & " KB"

        lstFdItem = FdAddListViewItem("Spazio libero nel file paging")
        lstFdItem.SubItems(clhValore.Index).Text = _FdOperatingSystem.FreeSpaceInPagingFiles.ToString("#,###") & " KB"

        lstFdItem = FdAddListViewItem("Memoria virtuale")
        lstFdItem.SubItems(clhValore.Index).Text = _FdOperatingSystem.TotalVirtualMemorySize.ToString("#,###") & " KB"

        lstFdItem = FdAddListViewItem("Memoria virtuale libera")
        lstFdItem.SubItems(clhValore.Index).Text = _FdOperatingSystem.FreeVirtualMemory.ToString("#,###") & " KB"

        lstFdItem = FdAddListViewItem("Avvio sistema")
        lstFdItem.SubItems(clhValore.Index).Text = _FdOperatingSystem.LastBootUpTime.ToString

    End Sub

    ''' <summary>
    ''' Needs _FdComputerSystem to be non-Nothing. Multi-valued properties add one row per value,
    ''' and only the first row of each carries a label.
    ''' </summary>
    Private Sub FdFillComputerListView()

        Dim i As Integer
        Dim lstFdItem As ListViewItem

        With _FdComputerSystem

            lstFdItem = FdAddListViewItem("Descrizione")
            lstFdItem.SubItems(clhValore.Index).Text = .Description

            lstFdItem = FdAddListViewItem("Produttore")
            lstFdItem.SubItems(clhValore.Index).Text = .Manufacturer

            lstFdItem = FdAddListViewItem("Modello")
            lstFdItem.SubItems(clhValore.Index).Text = .Model

            lstFdItem = FdAddListViewItem("Tipo sistema")
            lstFdItem.SubItems(clhValore.Index).Text = .SystemType

            lstFdItem = FdAddListViewItem("Memoria fisica totale")
            ' Bytes are turned into megabytes: ^ binds tighter than /, so the divisor is 1048576
            ' and the result is a Double. For example, 8589934592 / 1048576 = 8192 gives "8,192
            ' MB"; fractions are rounded by the format.
            lstFdItem.SubItems(clhValore.Index).Text = CStr((Convert.ToInt64(.TotalPhysicalMemory) / 1024 ^ 2).ToString("#,###") & " MB")

            lstFdItem = FdAddListViewItem("Processori")
            lstFdItem.SubItems(clhValore.Index).Text = .NumberOfProcessors.ToString

            Dim oemString As String()

            ' OEMStringArray must not be Nothing, because its Length is read; an empty array adds
            ' no rows. Rows after the first get an empty label so they read as a continuation.
            oemString = .OEMStringArray

            For i = 0 To oemString.Length - 1

                If i = 0 Then
                    lstFdItem = FdAddListViewItem("OEM Info")
                Else
                    lstFdItem = FdAddListViewItem(String.Empty)
                End If

                lstFdItem.SubItems(clhValore.Index).Text = oemString.GetValue(i).ToString

            Next

            oemString = Nothing

            lstFdItem = FdAddListViewItem("Nome sistema")
            lstFdItem.SubItems(clhValore.Index).Text = .Name

            lstFdItem = FdAddListViewItem("Dominio appartenenza")
            lstFdItem.SubItems(clhValore.Index).Text = .Domain

            lstFdItem = FdAddListViewItem("Ruolo")
            lstFdItem.SubItems(clhValore.Index).Text = .DomainRole.ToString

            lstFdItem = FdAddListViewItem("Utente connesso")
            lstFdItem.SubItems(clhValore.Index).Text = .UserName

            Dim supportContactDescription As String()

            supportContactDescription = .SupportContactDescription

            ' Same pattern as the OEM rows: only the first row gets the "Support contact" label.
            For i = 0 To supportContactDescription.Length - 1

                If i = 0 Then
                    lstFdItem = FdAddListViewItem("Support contact")
                Else
                    lstFdItem = FdAddListViewItem(String.Empty)
                End If

                lstFdItem.SubItems(clhValore.Index).Text = supportContactDescription.GetValue(i).ToString

            Next

            supportContactDescription = Nothing

        End With

    End Sub

    ''' <summary>
    ''' Needs _FdBaseBoard to be non-Nothing; one row per property, in fixed order.
    ''' </summary>
    Private Sub FdFillComputerBaseBoardListView()

        Dim lstFdItem As ListViewItem

        With _FdBaseBoard

            lstFdItem = FdAddListViewItem("Prodotto")
            lstFdItem.SubItems(clhValore.Index).Text = .Product

            lstFdItem = FdAddListViewItem("Produttore")
            lstFdItem.SubItems(clhValore.Index).Text = .Manufacturer

            lstFdItem = FdAddListViewItem("Descrizione")
            lstFdItem.SubItems(clhValore.Index).Text = .Description

            lstFdItem = FdAddListViewItem("Modello")
            lstFdItem.SubItems(clhValore.Index).Text = .Model

            lstFdItem = FdAddListViewItem("Versione")
            lstFdItem.SubItems(clhValore.Index).Text = .Version

            lstFdItem = FdAddListViewItem("PartNumber")
            lstFdItem.SubItems(clhValore.Index).Text = .PartNumber

            lstFdItem = FdAddListViewItem("SerialNumber")
            lstFdItem.SubItems(clhValore.Index).Text = .SerialNumber

            lstFdItem = FdAddListViewItem("Altre informazioni")
            lstFdItem.SubItems(clhValore.Index).Text = .OtherIdentifyingInfo

        End With

    End Sub

    ''' <summary>
    ''' Needs _FdBios to be non-Nothing. The number of rows varies with SMBIOSPresent.
    ''' </summary>
    Private Sub FdFillComputerBiosListView()

        Dim lstFdItem As ListViewItem

        lstFdItem = FdAddListViewItem("Produttore")
        lstFdItem.SubItems(clhValore.Index).Text = _FdBios.Manufacturer

        lstFdItem = FdAddListViewItem("Versione")
        lstFdItem.SubItems(clhValore.Index).Text = _FdBios.Version

        lstFdItem = FdAddListViewItem("SMBIOS")
        ' The SMBIOS version row is added only when SMBIOS is reported as present, directly under
        ' the presence row; otherwise only "Assente" is shown.
        If _FdBios.SMBIOSPresent = True Then
            lstFdItem.SubItems(clhValore.Index).Text = "Presente"
            lstFdItem = FdAddListViewItem("Versione SMBIOS")
            lstFdItem.SubItems(clhValore.Index).Text = _FdBios.SMBIOSBIOSVersion
        Else
            lstFdItem.SubItems(clhValore.Index).Text = "Assente"
        End If

        lstFdItem = FdAddListViewItem("Numero di serie")
        lstFdItem.SubItems(clhValore.Index).Text = _FdBios.SerialNumber

        lstFdItem = FdAddListViewItem("Codice di identificazine")
        lstFdItem.SubItems(clhValore.Index).Text = _FdBios.IdentificationCode

        lstFdItem = FdAddListViewItem("Data")
        lstFdItem.SubItems(clhValore.Index).Text = _FdBios.ReleaseDate.ToString

        lstFdItem = FdAddListViewItem("Bios primario")
        If _FdBios.PrimaryBIOS = True Then
            lstFdItem.SubItems(clhValore.Index).Text = "Sì"
        Else
            lstFdItem.SubItems(clhValore.Index).Text = "No"
        End If

    End Sub

    ''' <summary>
    ''' Receives the processor that trvMain_AfterSelect picked by the selected child node's index.
    ''' </summary>
    Private Sub FdFillComputerProcessorListView(ByVal processor As FdProcessor)

        Dim lstFdItem As ListViewItem

        With processor

            lstFdItem = FdAddListViewItem("Nome")
            lstFdItem.SubItems(clhValore.Index).Text = .Name

            lstFdItem = FdAddListViewItem("Produttore")
            lstFdItem.SubItems(clhValore.Index).Text = .Manufacturer

            lstFdItem = FdAddListViewItem("Descrizione")
            lstFdItem.SubItems(clhValore.Index).Text = .Description

            ' The extra family text appears only when non-empty, with a blank label so it reads as
            ' a second line of "Descrizione".
            If .OtherFamilyDescription <> String.Empty Then
                lstFdItem = FdAddListViewItem(String.Empty)
                lstFdItem.SubItems(clhValore.Index).Text = .OtherFamilyDescription
            End If

            lstFdItem = FdAddListViewItem("Revisione")
            lstFdItem.SubItems(clhValore.Index).Text = .Revision.ToString

            lstFdItem = FdAddListViewItem("ID")
            lstFdItem.SubItems(clhValore.Index).Text = .UniqueId

            lstFdItem = FdAddListViewItem("Clock")
            ' With "#,###" a clock value of 0 becomes an empty number, giving " MHz".
            lstFdItem.SubItems(clhValore.Index).Text = .CurrentClockSpeed.ToString("#,###") & " MHz"

            lstFdItem = FdAddListViewItem("Socket")
            lstFdItem.SubItems(clhValore.Index).Text = .SocketDesignation

            lstFdItem = FdAddListViewItem("Bus indirizzi")
            lstFdItem.SubItems(clhValore.Index).Text = .AddressWidth.ToString & " bits"

            lstFdItem = FdAddListViewItem("Bus dati")
            lstFdItem.SubItems(clhValore.Index).Text = .DataWidth.ToString & " bits"

            lstFdItem = FdAddListViewItem("Clock esterno")
            lstFdItem.SubItems(clhValore.Index).Text = .ExtClock.ToString & " MHz"

            lstFdItem = FdAddListViewItem("Cache secondo livello")
            lstFdItem.SubItems(clhValore.Index).Text = .L2CacheSize.ToString & " KB"

            lstFdItem = FdAddListViewItem("Clock cache secondo livello")
            lstFdItem.SubItems(clhValore.Index).Text = .L2CacheSpeed.ToString & " MHz"

            lstFdItem = FdAddListViewItem("Ruolo")
            lstFdItem.SubItems(clhValore.Index).Text = .Role

        End With

    End Sub

    ''' <summary>
    ''' Receives the module picked by the "Banco" child node's index; rows follow the fixed order
    ''' below.
    ''' </summary>
    Private Sub FdFillComputerPhysicalMemoriesListView(ByVal physicalMemory As FdPhysicalMemory)

        Dim lstFdItem As ListViewItem

        With physicalMemory

            lstFdItem = FdAddListViewItem("Produttore")
            lstFdItem.SubItems(clhValore.Index).Text = .Manufacturer

            lstFdItem = FdAddListViewItem("Descrizione")
            lstFdItem.SubItems(clhValore.Index).Text = .Description

            lstFdItem = FdAddListViewItem("Versione")
            lstFdItem.SubItems(clhValore.Index).Text = .Version

            lstFdItem = FdAddListViewItem("Numero di serie")
            lstFdItem.SubItems(clhValore.Index).Text = .SerialNumber

            ' This row is left out entirely when the text is empty, so the row count can vary
            ' between modules.
            If .OtherIdentifyingInfo <> String.Empty Then
                lstFdItem = FdAddListViewItem("Altre informazioni")
                lstFdItem.SubItems(clhValore.Index).Text = .OtherIdentifyingInfo
            End If

            lstFdItem = FdAddListViewItem("Capacità")
            ' Same bytes-to-megabytes conversion as the total memory. For example, 4294967296 /
            ' 1048576 gives "4,096 MB".
            lstFdItem.SubItems(clhValore.Index).Text = CStr((Convert.ToInt64(.Capacity) / 1024 ^ 2).ToString("#,###") & " MB")

            lstFdItem = FdAddListViewItem("Velocità")
            lstFdItem.SubItems(clhValore.Index).Text = .Speed.ToString & " ns"

            lstFdItem = FdAddListViewItem("Bus dati")
            lstFdItem.SubItems(clhValore.Index).Text = .DataWidth.ToString & " bits"

            lstFdItem = FdAddListViewItem("Bus totale")
            lstFdItem.SubItems(clhValore.Index).Text = .TotalWidth.ToString & " bits"

            lstFdItem = FdAddListViewItem("Banco")
            lstFdItem.SubItems(clhValore.Index).Text = .BankLabel

            lstFdItem = FdAddListViewItem("Posizione")
            lstFdItem.SubItems(clhValore.Index).Text = .DeviceLocator

        End With

    End Sub

    ''' <summary>
    ''' Receives the disk picked by the "Disco" child node's index.
    ''' </summary>
    Private Sub FdFillComputerDiskDriveListView(ByVal diskDrive As FdDiskDrive)

        Dim lstFdItem As ListViewItem

        With diskDrive

            lstFdItem = FdAddListViewItem("Modello")
            lstFdItem.SubItems(clhValore.Index).Text = .Model

            lstFdItem = FdAddListViewItem("Produttore")
            lstFdItem.SubItems(clhValore.Index).Text = .Manufacturer

            lstFdItem = FdAddListViewItem("Tipo")
            lstFdItem.SubItems(clhValore.Index).Text = .MediaType

            lstFdItem = FdAddListViewItem("Interfaccia")
            lstFdItem.SubItems(clhValore.Index).Text = .InterfaceType

            lstFdItem = FdAddListViewItem("Partizioni")
            lstFdItem.SubItems(clhValore.Index).Text = .Partitions.ToString

            lstFdItem = FdAddListViewItem("Capacità")
            ' Size in bytes divided by 1048576. For example, 500107862016 gives 476940.0234375,
            ' which is shown as "476,940 MB" after rounding.
            lstFdItem.SubItems(clhValore.Index).Text = CStr((Convert.ToInt64(.Size) / 1024 ^ 2).ToString("#,###") & " MB")

            lstFdItem = FdAddListViewItem("PNP Device ID")
            lstFdItem.SubItems(clhValore.Index).Text = .PNPDeviceID

        End With

    End Sub

    ''' <summary>
    ''' Receives the adapter picked by the "Scheda" child node's index; every value is written as
    ''' returned, with no formatting.
    ''' </summary>
    Private Sub FdFillComputerNetworkAdapterListView(ByVal networkAdapter As FdNetworkAdapter)

        Dim lstFdItem As ListViewItem

        With networkAdapter

            lstFdItem = FdAddListViewItem("Prodotto")
            lstFdItem.SubItems(clhValore.Index).Text = .ProductName

            lstFdItem = FdAddListViewItem("Produttore")
            lstFdItem.SubItems(clhValore.Index).Text = .Manufacturer

            lstFdItem = FdAddListViewItem("Tipo")
            lstFdItem.SubItems(clhValore.Index).Text = .AdapterType

            lstFdItem = FdAddListViewItem("MAC")
            lstFdItem.SubItems(clhValore.Index).Text = .MACAddress

            lstFdItem = FdAddListViewItem("Servizio")
            lstFdItem.SubItems(clhValore.Index).Text = .ServiceName

            lstFdItem = FdAddListViewItem("PNP Device ID")
            lstFdItem.SubItems(clhValore.Index).Text = .PNPDeviceID

        End With

    End Sub

#End Region

#Region "Utility"

    ''' <summary>
    ''' Appends a row whose first column is the label and whose second sub-item starts empty, so
    ''' each row has exactly two sub-items, at indexes 0 and 1. The fill methods write the value at
    ''' clhValore.Index, so that column must be at index 1; index 0 would overwrite the label, and a
    ''' higher index would throw.
    ''' </summary>
    Private Function FdAddListViewItem(ByVal text As String) As ListViewItem

        Dim listViewItem As ListViewItem

        listViewItem = lsvMain.Items.Add(text)
        listViewItem.SubItems.Add(String.Empty)

        Return listViewItem

    End Function

#End Region

#Region "Personalizzazione"

    ''' <summary>
    ''' Resets the form for a new data source: drops the cached wrappers, the rows and every root's
    ''' children, then selects the first root again.
    ''' </summary>
    Private Sub FdClear()

        Dim i As Integer

        FdDispose()
        lsvMain.Items.Clear()

        ' Only the children are removed; the eight roots stay, because trvMain_AfterSelect finds
        ' them by position.
        For i = 0 To trvMain.Nodes.Count - 1
            trvMain.Nodes(i).Nodes.Clear()
        Next

        ' Clearing the selection first makes selecting node 0 a real change, so AfterSelect is
        ' raised even if node 0 was already selected, and the operating system data is rebuilt.
        trvMain.SelectedNode = Nothing
        trvMain.SelectedNode = trvMain.Nodes(0)

    End Sub

    ''' <summary>
    ''' Disposes each cached wrapper and sets its field to Nothing, so the next selection builds a
    ''' fresh one. A second call finds every field Nothing and does nothing.
    ''' </summary>
    Private Sub FdDispose()

        If Not _FdOperatingSystem Is Nothing Then
            _FdOperatingSystem.Dispose()
            _FdOperatingSystem = Nothing
        End If

        If Not _FdComputerSystem Is Nothing Then
            _FdComputerSystem.Dispose()
            _FdComputerSystem = Nothing
        End If

        If Not _FdBaseBoard Is Nothing Then
            _FdBaseBoard.Dispose()
            _FdBaseBoard = Nothing
        End If

        If Not _FdBios Is Nothing Then
            _FdBios.Dispose()
            _FdBios = Nothing
        End If

        If Not _FdProcessors Is Nothing Then
            _FdProcessors.Dispose()
            _FdProcessors = Nothing
        End If

        If Not _FdFdPhysicalMemories Is Nothing Then
            _FdFdPhysicalMemories.Dispose()
            _FdFdPhysicalMemories = Nothing
        End If

        If Not _FdDiskDrives Is Nothing Then
            _FdDiskDrives.Dispose()
            _FdDiskDrives = Nothing
        End If

        If Not _FdNetworkAdapters Is Nothing Then
            _FdNetworkAdapters.Dispose()
            _FdNetworkAdapters = Nothing
        End If

    End Sub

#End Region


End Class
End Namespace
