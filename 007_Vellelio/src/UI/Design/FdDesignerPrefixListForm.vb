' Fills three list views when the form loads, one each for controls, components and data objects,
' listing every class name from the matching FdPrefix enum. Next to each name it shows the
' Prefixes member with the same numeric value, so the listing is only as correct as the numeric
' alignment between the enums.
Namespace UI.Design

    Partial Public Class FdDesignerPrefixListForm

        Public Sub New()
            MyBase.New()

            'Chiamata richiesta da Progettazione Windows Form.
            InitializeComponent()

        End Sub

        ''' <summary>
        ''' Each list view receives its rows in the enum's value order, one row per member.
        ''' </summary>
        Private Sub FdDialogDesignerPrefixList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

            '-- Carica il tab Controls
            FdFillListView(GetType(Vellelio.UI.Design.FdPrefix.ControlClasses), lsvControls)

            '-- Carica il tab Components
            FdFillListView(GetType(Vellelio.UI.Design.FdPrefix.ComponentClasses), lsvComponents)

            '-- Carica il tab Data Objects
            FdFillListView(GetType(Vellelio.UI.Design.FdPrefix.DataObjectClasses), lsvDataObjects)

        End Sub

        ''' <summary>
        ''' Enum.GetNames and Enum.GetValues return members in the same value-sorted order, so index
        ''' i of both arrays describes the same member.
        ''' </summary>
        Private Sub FdFillListView(ByVal typeEnum As Type, ByVal lsvTarget As ListView)

            Dim intIndex As Int32
            Dim itmItem As ListViewItem
            Dim objDataClassName As String
            Dim arNames As System.Array
            Dim objDataTypeDescr As String
            Dim objDataType As Object
            Dim arValues As System.Array = System.Enum.GetValues(typeEnum)
            arNames = System.Enum.GetNames(typeEnum)

            For intIndex = 0 To arValues.Length - 1

                objDataType = arValues.GetValue(intIndex)
                objDataClassName = arNames.GetValue(intIndex).ToString

                ' Aggiungi il valore dell'enumerato alla listbox
                itmItem = New ListViewItem(objDataClassName)

                ' Aggiungi se esiste il prefisso della corrispondente proprietà dell'enumerato
                objDataTypeDescr = System.Enum.GetName(GetType(Vellelio.UI.Design.FdPrefix.Prefixes), objDataType)
                ' Enum.GetName accepts a value of another enum type and matches it by number:
                ' ControlClasses.TextBox is 30, and the Prefixes member with value 30 is txt,
                ' giving the row TextBox | txt.
                itmItem.SubItems.Add(objDataTypeDescr)

                lsvTarget.Items.Add(itmItem)

            Next

        End Sub

    End Class

End Namespace
