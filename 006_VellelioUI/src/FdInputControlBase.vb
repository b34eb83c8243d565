''' <summary>
''' Base for labelled input controls: a caption label with a lookup button beside it. Derived
''' controls override FdValue to hold their value and extend FdUpdateUI to lay out their own
''' input.
''' </summary>
Friend Class FdInputControlBase

#Region " Control code "

    Public Event FdTouchScreenClick(ByVal sender As Object, ByVal e As FdTouchScreenEventArgs)
    Private _columnName As String
    Private _value As Object = System.DBNull.Value
    Private _preformValidation As Boolean = True
    Private _searchTableName As String
    Private _database As Data.FdDatabase

    Protected Overridable Sub OnFdTouchScreenClick(ByVal sender As Object, ByVal e As Vellelio.UI.FdTouchScreenEventArgs)
        RaiseEvent FdTouchScreenClick(sender, e)
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Title of the control displayed on the user interface
    ''' </summary>
    <System.ComponentModel.Browsable(True), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Shadows Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal Value As String)
            MyBase.Text = Value
            ' The label can still be Nothing if Text is set before InitializeComponent has
            ' created it.
            If Not lblDescription Is Nothing Then
                lblDescription.Text = Value
            End If
        End Set
    End Property

    <System.ComponentModel.Browsable(True), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overridable Shadows Property Enabled() As Boolean
        Get
            Return MyBase.Enabled
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Enabled = Value
        End Set
    End Property

    ''' <summary>
    ''' Persistent FieldName of the control that we bind our data record to
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Property FdColumnName() As String
        Get
            Return _columnName
        End Get
        Set(ByVal Value As String)
            _columnName = Value
        End Set
    End Property

    ''' <summary>
    ''' Get the current value of the control
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property FdValue() As Object
        Get
            ' The base holds no value and ignores writes, so a derived control must override
            ' this for lookups to have any effect.
            Return Nothing
        End Get
        Set(ByVal Value As Object)
        End Set
    End Property

    ''' <summary>
    ''' When set to TRUE the FdValidate function will be called to perform value validation
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Property FdPerformValidation() As Boolean
        Get
            Return _preformValidation
        End Get
        Set(ByVal Value As Boolean)
            _preformValidation = Value
        End Set
    End Property

    ''' <summary>
    ''' Sets the name of the table used to search
    ''' When the value is set to a blank string, the search button is hidden
    ''' </summary>
    Public Property FdSearchTableName() As String
        Get
            Return _searchTableName
        End Get
        Set(ByVal Value As String)
            ' Button visibility is not refreshed here. It changes on the next FdUpdateUI,
            ' which runs on handle creation, on resize or when FdLabelWidth is set.
            _searchTableName = Value
        End Set
    End Property

    ''' <summary>
    ''' Database connection for the control to use
    ''' </summary>
    Public Property FdDatabase() As Data.FdDatabase
        Get
            Return _database
        End Get
        Set(ByVal Value As Data.FdDatabase)
            _database = Value
        End Set
    End Property

    ''' <summary>
    ''' Width of the label of the input control
    ''' </summary>
    Public Property FdLabelWidth() As Integer
        Get
            Return Me.lblDescription.Width
        End Get
        Set(ByVal Value As Integer)
            Me.lblDescription.Width = Value
            ' Keeps the button flush against the label. With the designer width of 176, the
            ' button's Left is 176.
            Me.btnSearch.Left = lblDescription.Right
            ' Lets derived controls re-place their input against the new label width.
            FdUpdateUI(Me)
        End Set
    End Property

    Protected Overridable Sub FdUpdateUI(ByVal sender As Object)
        'If the search table name is a blank string...hide the search button
        If Me.FdSearchTableName = String.Empty Then
            Me.btnSearch.Visible = False
        Else
            Me.btnSearch.Visible = True
        End If
    End Sub

    Private Sub FdInputControlBase_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        ' Resize can fire while the control is still being built, before a handle exists.
        If Not Me.IsHandleCreated Then Exit Sub
        FdUpdateUI(sender)
    End Sub

    Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
        MyBase.OnHandleCreated(e)
        FdUpdateUI(Me)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim searchDialog As FdSearchForm = New FdSearchForm
        searchDialog.FdTableName = Me.FdSearchTableName
        searchDialog.FdDatabase = Me.FdDatabase

        If searchDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            ' Takes the FdColumnName field of the first returned record. It is assigned
            ' through the overridable FdValue so the derived control shows it.
            Me.FdValue = searchDialog.FdRows(0)(Me.FdColumnName)
        End If

        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        If Not searchDialog Is Nothing AndAlso Not searchDialog.IsDisposed Then
            searchDialog.Dispose()
            searchDialog = Nothing
        End If
    End Sub
#End Region

End Class
