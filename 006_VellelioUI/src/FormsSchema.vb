''' <summary>
''' The forms open in the MDI shell (Vellelio.MDIEnv.Forms): one Instances row per form shown
''' through Forms.ShowMDI, keyed by the form's hash code.
''' </summary>
Public Class FormsSchema
    Inherits DataSet

    ''' <summary>
    ''' The one table of the set; the constructor adds it to Tables, so Tables("Instances") and
    ''' Instances return the same object.
    ''' </summary>
    Private _instances As InstancesDataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "FormsSchema"
        _instances = New InstancesDataTable
        Me.Tables.Add(_instances)
    End Sub

    Public ReadOnly Property Instances() As InstancesDataTable
        Get
            Return _instances
        End Get
    End Property

    Public Class InstancesDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("Instances")
            ' HashCode becomes the primary key below, so Rows.Find can look rows up by it and
            ' adding a second row with the same hash code throws a ConstraintException.
            Dim hash As DataColumn = Me.Columns.Add("HashCode", GetType(Integer))
            Me.Columns.Add("FullTypeName", GetType(String))
            Me.Columns.Add("Title", GetType(String))
            Me.Columns.Add("ParentHashCode", GetType(Integer))
            Me.Columns.Add("CallingButtonHashCode", GetType(Integer))
            Me.Columns.Add("FirstCallingButtonHashCode", GetType(Integer))
            ' Object column, so the parameters of ShowMDI can be of any type; a row without
            ' parameters holds DBNull.
            Me.Columns.Add("Params", GetType(Object))
            Me.PrimaryKey = New DataColumn() {hash}
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As InstancesRow
            Get
                Return CType(Me.Rows(index), InstancesRow)
            End Get
        End Property

        Public Function FindByHashCode(ByVal hashCode As Integer) As InstancesRow
            ' Rows.Find searches the primary key (HashCode) and returns Nothing when no row
            ' matches.
            Return CType(Me.Rows.Find(hashCode), InstancesRow)
        End Function

        Public Function NewInstancesRow() As InstancesRow
            ' NewRow goes through NewRowFromBuilder, so the cast always holds; the row is detached
            ' until it is passed to Rows.Add.
            Return CType(Me.NewRow(), InstancesRow)
        End Function

        ''' <summary>
        ''' Every row the table builds is an InstancesRow, which is what lets Item, FindByHashCode
        ''' and NewInstancesRow cast without failing.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New InstancesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(InstancesRow)
        End Function
    End Class

    Public Class InstancesRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property HashCode() As Integer
            Get
                ' CInt cannot convert DBNull, so reading a column that was never set throws;
                ' Forms.ShowMDI sets all the integer columns before adding the row.
                Return CInt(Me("HashCode"))
            End Get
            Set(ByVal value As Integer)
                Me("HashCode") = value
            End Set
        End Property

        Public Property FullTypeName() As String
            Get
                Return CStr(Me("FullTypeName"))
            End Get
            Set(ByVal value As String)
                Me("FullTypeName") = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Return CStr(Me("Title"))
            End Get
            Set(ByVal value As String)
                Me("Title") = value
            End Set
        End Property

        ''' <summary>Hash code of the form that opened this one.</summary>
        Public Property ParentHashCode() As Integer
            Get
                ' 0 when the form was shown without a parent.
                Return CInt(Me("ParentHashCode"))
            End Get
            Set(ByVal value As Integer)
                Me("ParentHashCode") = value
            End Set
        End Property

        ''' <summary>Hash code of the toolbar button the form was opened under.</summary>
        Public Property CallingButtonHashCode() As Integer
            Get
                Return CInt(Me("CallingButtonHashCode"))
            End Get
            Set(ByVal value As Integer)
                Me("CallingButtonHashCode") = value
            End Set
        End Property

        ''' <summary>Hash code of the button that opened the first form of the chain.</summary>
        Public Property FirstCallingButtonHashCode() As Integer
            Get
                ' For a form opened straight from a button it equals CallingButtonHashCode; for a
                ' form opened by a registered form it is copied from that parent, so the whole
                ' chain shares one value.
                Return CInt(Me("FirstCallingButtonHashCode"))
            End Get
            Set(ByVal value As Integer)
                Me("FirstCallingButtonHashCode") = value
            End Set
        End Property

        Public Property Params() As Object
            Get
                Return Me("Params")
            End Get
            Set(ByVal value As Object)
                ' A DataRow column takes DBNull rather than Nothing, so after setting Nothing the
                ' getter returns DBNull.Value, not Nothing.
                Me("Params") = If(value, DBNull.Value)
            End Set
        End Property
    End Class

End Class
