Partial Class ComboBoxPrinters
    Inherits ComboBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents imlMain As System.Windows.Forms.ImageList
    Friend WithEvents dstMain As System.Data.DataSet
    Friend WithEvents dtbPrinters As System.Data.DataTable
    Friend WithEvents dclName As System.Data.DataColumn
    Friend WithEvents dclPrinterName As System.Data.DataColumn
    Friend WithEvents dclLocal As System.Data.DataColumn
    Friend WithEvents dclComputerName As System.Data.DataColumn
    Friend WithEvents dclDescription As System.Data.DataColumn
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ComboBoxPrinters))
        Me.imlMain = New System.Windows.Forms.ImageList(Me.components)
        Me.dstMain = New System.Data.DataSet
        Me.dtbPrinters = New System.Data.DataTable
        Me.dclName = New System.Data.DataColumn
        Me.dclPrinterName = New System.Data.DataColumn
        Me.dclLocal = New System.Data.DataColumn
        Me.dclComputerName = New System.Data.DataColumn
        Me.dclDescription = New System.Data.DataColumn
        CType(Me.dstMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtbPrinters, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'imlMain
        '
        Me.imlMain.ImageSize = New System.Drawing.Size(16, 16)
        Me.imlMain.ImageStream = CType(resources.GetObject("imlMain.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMain.TransparentColor = System.Drawing.Color.Transparent
        '
        'dstMain
        '
        Me.dstMain.DataSetName = "NewDataSet"
        Me.dstMain.Locale = New System.Globalization.CultureInfo("it-IT")
        Me.dstMain.Tables.AddRange(New System.Data.DataTable() {Me.dtbPrinters})
        '
        'dtbPrinters
        '
        Me.dtbPrinters.Columns.AddRange(New System.Data.DataColumn() {Me.dclName, Me.dclPrinterName, Me.dclLocal, Me.dclComputerName, Me.dclDescription})
        Me.dtbPrinters.Constraints.AddRange(New System.Data.Constraint() {New System.Data.UniqueConstraint("Constraint1", New String() {"Name"}, True)})
        Me.dtbPrinters.PrimaryKey = New System.Data.DataColumn() {Me.dclName}
        Me.dtbPrinters.TableName = "Printers"
        '
        'dclName
        '
        Me.dclName.AllowDBNull = False
        Me.dclName.ColumnName = "Name"
        '
        'dclPrinterName
        '
        Me.dclPrinterName.ColumnName = "PrinterName"
        '
        'dclLocal
        '
        Me.dclLocal.ColumnName = "Local"
        Me.dclLocal.DataType = GetType(System.Boolean)
        '
        'dclComputerName
        '
        Me.dclComputerName.ColumnName = "ComputerName"
        '
        'dclDescription
        '
        Me.dclDescription.ColumnName = "Description"
        '
        'ComboBoxPrinters
        '
        Me.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ValueMember = "Name"
        CType(Me.dstMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtbPrinters, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
