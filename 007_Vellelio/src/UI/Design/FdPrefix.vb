' Maps Windows Forms control, component and data classes to three-letter name prefixes, and strips
' those prefixes from component names. Three class-group enums hold class names whose numeric
' values equal those of the matching Prefixes members, and that shared number is the only link
' between a class and its prefix. GetPrefix walks a type's inheritance chain. At each level it
' looks up the simple type name in the group enum chosen by the base class, and it falls back to a
' generic prefix for that group. The GetNameWithoutPrefix overloads build on GetPrefix, applying
' it to a component's design-time site name.
Namespace UI.Design

    ''' <summary>
    ''' Declared MustInherit and holding only enums, a constant and Shared functions, so it is used
    ''' through its Shared members rather than as an instance.
    ''' </summary>
    Public MustInherit Class FdPrefix

        '''<summary>Prefissi dei nomi dei controlli.</summary>
        '''<remarks>Tutti i prefissi devono essere di 3 caratteri.</remarks>
        Public Enum Prefixes

            ''' <summary>
            ''' Values must stay numerically aligned with the class-group enums below, because a
            ''' class's number picks its prefix; inserting or reordering a member shifts every
            ''' implicit value after it.
            ''' </summary>
            btn = 0         ' Button
            chk             ' CheckBox
            cmb             ' ComboBox
            ''' <summary>
            ''' Value 3 is the generic control fallback; ControlClasses skips 3, so no class name
            ''' maps to it.
            ''' </summary>
            cnt             ' Control
            crv             ' CrystalReportViewer
            dgr             ' DataGrid           
            dtp             ' DateTimePicker    
            dud             ' DomainUpDown
            frm             ' Form
            grb             ' GroupBox   
            hsb             ' HScrollBar
            lbl             ' Label
            llb             ' LinkLabel
            lst             ' ListBox
            lsv             ' ListView
            mcl             ' MonthCalendar
            nup             ' NumericUpDown
            pcb             ' PictureBox
            pnl             ' Panel
            ppc             ' PrintPreviewControl
            ppd             ' PrintPreviewDialog
            prb             ' ProgressBar
            prg             ' PropertyGrid
            rdb             ' RadioButton
            rtb             ' RichTextBox
            spl             ' Splitter
            stb             ' StatusBar
            tbc             ' TabControl
            tbp             ' TabPage
            tlb             ' ToolBar
            txt             ' TextBox
            trv             ' TreeView
            vsb             ' VScrollBar
            ''' <summary>
            ''' The explicit 33 starts the component range, matching ComponentClasses.ColorDialog;
            ''' values then rise by one up to tmr at 67.
            ''' </summary>
            cld = 33        ' ColorDialog
            clh             ' ColumnHeader
            cmn             ' ContextMenu
            ''' <summary>
            ''' Value 36 is the generic component fallback, the gap left in ComponentClasses.
            ''' </summary>
            cmp             ' Component
            dgc             ' DataGridColumnStyle
            dgt             ' DataGridTableStyle
            dre             ' DirectoryEntry
            drs             ' DirectorySearcher
            evl             ' EventLog
            fbd             ' FolderBrowserDialog
            fsw             ' FileSystemWatcher
            fnd             ' FontDialog
            iml             ' ImageList
            mnu             ' MainMenu
            mni             ' MenuItem
            msq             ' MessageQueue
            ocb             ' OleDbCommandBuilder
            ocm             ' OleDbCommand
            ocn             ' OleDbConnection
            oda             ' OleDbDataAdapter
            ofd             ' OpenFileDialog
            psd             ' PageSetupDialog
            prf             ' PerformanceCounter
            prc             ' Process
            prd             ' PrintDialog
            sfd             ' SaveFileDialog
            scb             ' SqlCommandBuilder
            scm             ' SqlCommand
            scn             ' SqlConnection
            sda             ' SqlDataAdapter
            src             ' ServiceController
            stp             ' StatusBarPanel
            tbb             ' ToolBarButton
            tlt             ' ToolTip
            tmr             ' Timer
            ''' <summary>
            ''' Fixed at 68 to match ComponentClasses.ReportDocument; the data prefixes that follow
            ''' continue implicitly from 69.
            ''' </summary>
            rpt = 68


            '=== DATA CLASSES ===


            'Tabelle
            dcl     'DataColumn
            drw     'DataRow
            dst     'DataSet
            dtb     'DataTable
            ''' <summary>
            ''' Value 73 is the generic data-object fallback, skipped by DataObjectClasses, while
            ''' the explicit values below keep DataView at 74 and DataViewManager at 75.
            ''' </summary>
            dto = 73
            'Viste
            dvw = 74        ' DataView
            ' Gestioni
            dvm = 75        ' DataViewManager     


        End Enum

        ''' <summary>
        ''' Names must equal the simple type name that GetPrefix extracts, since lookup is by
        ''' case-sensitive field name; values run from 33 to 68 in step with Prefixes.
        ''' </summary>
        Public Enum ComponentClasses
            ColorDialog = 33
            ColumnHeader
            ContextMenu
            DataGridColumnStyle = 37
            DataGridTableStyle
            DirectoryEntry
            DirectorySearcher
            EventLog
            FolderBrowserDialog
            FileSystemWatcher
            FontDialog
            ImageList
            MainMenu
            MenuItem
            MessageQueue
            OleDbCommandBuilder
            OleDbCommand
            OleDbConnection
            OleDbDataAdapter
            OpenFileDialog
            PageSetupDialog
            PerformanceCounter
            Process
            PrintDialog
            SaveFileDialog
            SqlCommandBuilder
            SqlCommand
            SqlConnection
            SqlDataAdapter
            ServiceController
            StatusBarPanel
            ToolBarButton
            ToolTip
            Timer
            ReportDocument = 68
        End Enum

        ''' <summary>
        ''' Starts at 0 like Prefixes, and CrystalReportViewer = 4 leaves 3 free so that cnt is
        ''' reachable only as the fallback.
        ''' </summary>
        Public Enum ControlClasses
            Button
            CheckBox
            ComboBox
            CrystalReportViewer = 4
            DataGrid
            DateTimePicker
            DomainUpDown
            Form
            GroupBox
            HScrollBar
            Label
            LinkLabel
            ListBox
            ListView
            MonthCalendar
            NumericUpDown
            PictureBox
            Panel
            PrintPreviewControl
            PrintPreviewDialog
            ProgressBar
            PropertyGrid
            RadioButton
            RichTextBox
            Splitter
            StatusBar
            TabControl
            TabPage
            ToolBar
            TextBox
            TreeView
            VScrollBar
        End Enum

        ''' <summary>
        ''' Values 69 to 75 follow the data section of Prefixes, with 73 left out for the fallback.
        ''' </summary>
        Public Enum DataObjectClasses

            DataColumn = 69
            DataRow
            DataSet
            DataTable
            DataView = 74
            DataViewManager

        End Enum

        ' Lunghezza prefissi
        Public Const Lenght As Int32 = 3

        '''<summary>Restituisce il prefisso dato un componente.</summary>
        Overloads Shared Function GetPrefix(ByVal type As Type) As String

            ' Each flag records that some level of the chain fell into that group, even if the
            ' lookup there failed; after the loop the flags choose the fallback prefix.
            Dim FlgComponent As Boolean = False
            Dim FlgControl As Boolean = False
            Dim FlgDataObject As Boolean = False
            Dim s As String
            Dim objMember As System.Reflection.FieldInfo = Nothing
            Dim strTypeName As String
            Dim arStr() As String
            Dim typeAux As Type = type

            ' Climbs from the given type through BaseType until one level's simple name is found
            ' in its group enum, or until the chain ends above Object.
            While (typeAux IsNot Nothing)

                s = typeAux.ToString
                ' Prendi l'ultima stringa dopo il punto dell'entire namespace del tipo del componente
                arStr = s.ToString.Split(CType(".", Char))
                ' ToString gives the full name, e.g. System.Windows.Forms.TextBox, and the last
                ' dot-separated piece, TextBox, is the field name looked up.
                strTypeName = arStr(arStr.Length - 1)

                ' Control is tested first because every Control is also a Component. IsSubclassOf
                ' is strict, so when the walk reaches Control itself it takes the Component
                ' branch, finds no field named Control and sets FlgComponent as well.
                If typeAux.IsSubclassOf(GetType(System.Windows.Forms.Control)) Then

                    objMember = GetType(Vellelio.UI.Design.FdPrefix.ControlClasses).GetField(strTypeName)
                    FlgControl = True

                ElseIf typeAux.IsSubclassOf(GetType(System.ComponentModel.Component)) Then

                    objMember = GetType(Vellelio.UI.Design.FdPrefix.ComponentClasses).GetField(strTypeName)
                    FlgComponent = True

                ElseIf typeAux.IsSubclassOf(GetType(System.ComponentModel.MarshalByValueComponent)) Then

                    objMember = GetType(Vellelio.UI.Design.FdPrefix.DataObjectClasses).GetField(strTypeName)
                    FlgDataObject = True

                End If

                ' GetField returns Nothing for an absent name, which moves the walk to the base
                ' type. For example, a class MyBox inheriting TextBox sets FlgControl without a
                ' match, and the next level then finds ControlClasses.TextBox.
                If objMember Is Nothing Then
                    typeAux = typeAux.BaseType
                Else
                    Exit While
                End If

            End While

            ' Restituisco il prefisso
            If objMember IsNot Nothing Then
                ' The field's static value is the class-group member, matched by number against
                ' Prefixes: TextBox is 30, so the result is txt.
                Return System.Enum.GetName(GetType(Vellelio.UI.Design.FdPrefix.Prefixes), objMember.GetValue(Nothing))
            ElseIf FlgControl Then
                ' Checked before FlgComponent because a control's walk sets both flags; an
                ' unlisted Control subclass therefore gets cnt.
                Return CType(Vellelio.UI.Design.FdPrefix.Prefixes.cnt, System.Enum).ToString()
            ElseIf FlgComponent Then
                Return CType(Vellelio.UI.Design.FdPrefix.Prefixes.cmp, System.Enum).ToString()
            ElseIf FlgDataObject Then
                ' Reached by MarshalByValueComponent subclasses not listed in DataObjectClasses,
                ' which get dto.
                Return CType(Vellelio.UI.Design.FdPrefix.Prefixes.dto, System.Enum).ToString()
            Else
                ' Types outside all three hierarchies, such as String, end here.
                Throw New Exception("Il prefisso per la classe " & type.ToString & " non è gestito.")
            End If

        End Function

        Overloads Shared Function GetPrefix(ByVal component As Object) As String
            ' component must not be Nothing, since its runtime type is read first.
            Return GetPrefix(component.GetType())
        End Function

        '''<devdoc>Se esiste, elimina il prefisso che identifica la tipologia di oggetto.</devdoc>
        Overloads Shared Function GetNameWithoutPrefix(ByVal type As Type, ByVal name As String) As String

            ' GetPrefix throws for types with no prefix, before the name is examined.
            Dim strPrefix As String = GetPrefix(type)

            ' The match is case-sensitive: for a TextBox, txtName becomes Name, while Name or
            ' TxtName come back unchanged.
            If name.StartsWith(strPrefix.ToString) = True Then
                Return name.Remove(0, strPrefix.Length)
            Else
                Return name
            End If

        End Function

        '''<summary>Restituisce il nome di un componente senza il prefisso.</summary>
        Overloads Shared Function GetNameWithoutPrefix(ByVal component As System.ComponentModel.Component) As String
            ' Site.Name is the design-time name, so the component must be sited; otherwise Site is
            ' Nothing and this line fails.
            Return Vellelio.UI.Design.FdPrefix.GetNameWithoutPrefix(component.GetType(), component.Site.Name)
        End Function

        '''<summary>Restituisce il nome di un componente senza il prefisso.</summary>
        Overloads Shared Function GetNameWithoutPrefix(ByVal component As System.ComponentModel.MarshalByValueComponent) As String
            ' A separate overload is needed because MarshalByValueComponent does not derive from
            ' Component; it likewise needs a site.
            Return Vellelio.UI.Design.FdPrefix.GetNameWithoutPrefix(component.GetType(), component.Site.Name)
        End Function

    End Class

End Namespace
