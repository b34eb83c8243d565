''' <summary>
''' Shows the database names held by an embedded connection control in a list view. The connection
''' control's source combo, verify and disconnect buttons are hidden, and its panel and header
''' borders removed, so only its server part stays usable while its database combo supplies names.
''' ReloadListView copies those names into the list, skipping the system databases, VellelioSrl and,
''' when their flags are off, the two Vellelio310 databases. When the connection control reports an
''' invalid connection, the list is rebuilt and the event is passed on to this control's owner.
''' </summary>
Public Class DatabaseListControl
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Both flags start True, so both Vellelio310 databases are listed unless the owner sets the
    ''' write-only properties before ReloadListView runs.
    ''' </summary>
    Private _showVellelio310System As Boolean = True
    Private _showVellelio310Commerce As Boolean = True



    Public Sub New()
        MyBase.New()

        Me.InitializeComponent()
        Me.cntDatabaseConnection.pnlSource.BorderStyle = BorderStyle.None
        Me.cntDatabaseConnection.btnConnectionVerifySource.Visible = False
        Me.cntDatabaseConnection.btnDisconnectSource.Visible = False
        Me.cntDatabaseConnection.cmbDatabaseSource.Visible = False
        Me.cntDatabaseConnection.lblHeaderSource.BorderStyle = BorderStyle.None
    End Sub

    Public WriteOnly Property AdShowVellelio310System() As Boolean
        Set(ByVal Value As Boolean)
            Me._showVellelio310System = Value
        End Set
    End Property

    Public WriteOnly Property AdShowVellelio310Commerce() As Boolean
        Set(ByVal Value As Boolean)
            Me._showVellelio310Commerce = Value
        End Set
    End Property

    Public Event AdConnectionInvalid(ByVal sender As Object)
    Public Event AdListViewReloaded(ByVal sender As Object)

    Private Sub DatabaseListControl_Load(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) _
                                          Handles MyBase.Load
        ' Repeats the constructor's hiding steps and also empties the server combo, so no server
        ' is listed when the control first loads.
        Me.cntDatabaseConnection.pnlSource.BorderStyle = BorderStyle.None
        Me.cntDatabaseConnection.btnConnectionVerifySource.Visible = False
        Me.cntDatabaseConnection.btnDisconnectSource.Visible = False
        Me.cntDatabaseConnection.cmbDatabaseSource.Visible = False
        Me.cntDatabaseConnection.lblHeaderSource.BorderStyle = BorderStyle.None
        Me.cntDatabaseConnection.cmbServerSource.Items.Clear()
    End Sub

    Public Sub ReloadListView()
        Dim i As Integer

        Me.lsvElencoDatabase.Items.Clear()
        ' The empty Then branch skips excluded names. For example, the items "master", "Sales" and
        ' "Vellelio310System" with the System flag off leave only "Sales".
        For i = 0 To Me.cntDatabaseConnection.cmbDatabaseSource.Items.Count - 1
            If (Not Me._showVellelio310Commerce AndAlso _
                Me.cntDatabaseConnection.cmbDatabaseSource.Items(i).ToString = "Vellelio310Commerce") OrElse _
               (Not Me._showVellelio310System AndAlso _
                Me.cntDatabaseConnection.cmbDatabaseSource.Items(i).ToString = "Vellelio310System") OrElse _
               (Me.cntDatabaseConnection.cmbDatabaseSource.Items(i).ToString = "model" OrElse _
                Me.cntDatabaseConnection.cmbDatabaseSource.Items(i).ToString = "master" OrElse _
                Me.cntDatabaseConnection.cmbDatabaseSource.Items(i).ToString = "tempdb" OrElse _
                Me.cntDatabaseConnection.cmbDatabaseSource.Items(i).ToString = "msdb" OrElse _
                Me.cntDatabaseConnection.cmbDatabaseSource.Items(i).ToString = "VellelioSrl") Then
            Else
                Me.lsvElencoDatabase.Items.Add(Me.cntDatabaseConnection.cmbDatabaseSource.Items(i).ToString)
            End If
        Next
        ' An empty or fully filtered combo raises no event, so owners are not told about an empty
        ' list.
        If Me.lsvElencoDatabase.Items.Count > 0 Then
            RaiseEvent AdListViewReloaded(Nothing)
        End If
    End Sub

    Private Sub cntDatabaseConnection_AdConnectionInvalid(ByVal sender As Object) _
        Handles cntDatabaseConnection.AdConnectionInvalid

        ' Rebuilding first means owners handling the bubbled event already see the refreshed list.
        Me.ReloadListView()
        ' Throw a bubble up
        RaiseEvent AdConnectionInvalid(sender)
    End Sub


End Class
