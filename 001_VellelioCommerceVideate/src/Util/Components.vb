Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing
Imports System.Reflection
Imports System.Drawing.Drawing2D
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms

Imports Vellelio.Data
Imports Vellelio.Commerce.Videate.ComponentModel
Imports Vellelio.Commerce.Videate.Common.Structs
Imports Vellelio.Commerce.Videate.Serialization
Imports Vellelio.Commerce.Videate.UI
Imports Vellelio.Commerce.Videate.UI.Design

Imports VellelioCommerce.DB

Namespace Util
    ''' <summary>
    ''' Classe che gestisce i componenti del Designer
    ''' </summary>
    Partial Public Class Components
        ''' <summary>
        ''' Categoria delle proprietà per le estensioni di inizializzazione delle classi
        ''' </summary>
        Public Const CategoryExtension As String = "Extension"
        ''' <summary>
        ''' Categoria delle proprietà che descrivono il disegno di un oggetto
        ''' </summary>
        Public Const CategoryDesign As String = "Design"
        ''' <summary>
        ''' Categoria delle proprietà generiche
        ''' </summary>
        Public Const CategoryInfo As String = "Info"

        ''' <summary>
        ''' Formato di trascinamento dei controlli dalla ToolBox
        ''' </summary>
        Public Const DataFormatDragToolBoxItem As String = "ToolboxDrag"
        ''' <summary>
        ''' Formato di trascinamento di controlli già inseriti nella Work Area
        ''' </summary>
        Public Const DataFormatDragControl As String = "ControlDrag"
        ''' <summary>
        ''' Formato di copia dei controlli
        ''' </summary>
        Public Const DataFormatCopyControl As String = "ControlCopy"
        ''' <summary>
        ''' Formato di incolla dei controlli
        ''' </summary>
        Public Const DataFormatPasteControl As String = "ControlPaste"

        ''' <summary>
        ''' Restituisce la collezione delle proprietà da visualizzare nel FdPropertyGrid
        ''' corrispondenti alla lista delle proprietà dell'oggetto specificato reflection
        ''' con gli attributo specificato
        ''' </summary>
        ''' <param name="component">Oggetto dal quale estrarre il reflection degli attributi</param>
        ''' <param name="attributes">Attributi da cui filtrare la lista proprietà di BaseProperties</param>
        ''' <param name="typeListingProperty">Tipo di oggetto cui rendere le proprietà e le relative class default non modificabli</param>
        ''' <returns>GridItemCollection di proprietà da visualizzare nel FdPropertyGrid</returns>
        ''' <remarks></remarks>
        Public Shared Function GetProperties(component As Component, attributes As Attribute(), _
                                             typeListingProperty As PropertyList) As PropertyDescriptorCollection

            ' Starts empty and is filled only with descriptors whose names also appear as public
            ' instance properties of the listing type, in the order reflection returns those
            ' properties.
            Dim propertyGridItemCollection As PropertyDescriptorCollection = _
                New PropertyDescriptorCollection(Nothing)

            Dim rawGridItemCollection As PropertyDescriptorCollection
            Dim propertyGridItem As PropertyDescriptor

            'TRUCCI PER OTTENERE SOLO LE PROPRIETA' DI BASEPROPERTIES
            Dim _listingTypeOf As System.Type = Nothing
            ' Descriptors of the component's actual type, already filtered by the given
            ' attributes. A property must pass this filter and also exist on the listing type to
            ' be shown.
            rawGridItemCollection = TypeDescriptor.GetProperties(component.[GetType](), attributes)
            'Scorro su tutte le proprietà relative all'attributo specificato (estensionProperties o design)
            'e filtro le proprietà relative all'oggetto specificato se class componente o classProperties
            'Se l'oggetto è a modalità design verranno visualizzate nel PropertyGrid solo quelle proprietà potenzialmente
            'utilizzabili corrispondenti alle BaseProperties

            If (typeListingProperty = PropertyList.WorkingArea) Then
                _listingTypeOf = GetType(BaseProperties)
            ElseIf (typeListingProperty = PropertyList.Class) Then
                _listingTypeOf = GetType(ClassProperties)
            ElseIf (typeListingProperty = PropertyList.Component) Then
                _listingTypeOf = GetType(ComponentProperties)
            End If

            ' Only the three PropertyList values set the listing type; any other value leaves it
            ' Nothing here.
            For Each _propertyInfo As PropertyInfo In _listingTypeOf.GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                ' ignoreCase True, so a listing property matches a component property that differs
                ' only in letter case.
                propertyGridItem = rawGridItemCollection.Find(_propertyInfo.Name, True)
                If Not propertyGridItem Is Nothing Then
                    propertyGridItemCollection.Add(propertyGridItem)
                End If
            Next


            Return propertyGridItemCollection
        End Function

        ''' <summary>
        ''' Enumerazione che specifica la tipologia di oggetto del listing delle proprietà relative
        ''' </summary>
        Public Enum PropertyList As Integer
            [Class] = 0
            Component = 1
            WorkingArea = 2
        End Enum

        ''' <summary>
        ''' Funzione che espande un rettangolo
        ''' </summary>
        ''' <param name="rect">Rettangolo da espandere</param>
        ''' <param name="amount">Spostamento</param>
        ''' <returns>Restituisce il rettangolo espanso</returns>
        Friend Shared Function AdjustRectangle(rect As Rectangle, amount As Integer) As Rectangle
            ' Grows the rectangle by amount on every side while keeping the same centre, e.g.
            ' (10,10,100,50) with amount 2 becomes (8,8,104,54). A negative amount shrinks it.
            rect.X -= amount
            rect.Y -= amount
            rect.Width += amount * 2
            rect.Height += amount * 2
            Return rect
        End Function

        ''' <summary>
        ''' Rimozione dei controlli contenuti del pannello
        ''' </summary>
        ''' <param name="container">Pannello contenitore</param>        
        ''' <param name="disposeChilds">Se i controlli inizializzati devono essere anche disposed
        ''' altrimenti esco solo dalla visualizzazione ma non gestisco più il .Dispose, è suggeribile
        ''' attivare il .Dispose al momento in cui questi controlli comunque resteranno senza utilizzo
        ''' altrimenti è a carico del programmatore il dispose che viene fatto nel _designerProxy</param>        
        ''' <remarks>In questa routine è possibile gestire la pulizia del Panell</remarks>
        Public Shared Sub ClearPanel(container As Panel, Optional disposeChilds As Boolean = False)
            Dim _oldControl As Control

            ' Runs backwards because RemoveAt shifts later indexes down; a forward loop would skip
            ' every other control.
            For _index As Integer = container.Controls.Count - 1 To 0 Step -1
                _oldControl = container.Controls(_index)

                container.Controls.RemoveAt(_index)
                ' Without disposeChilds the removed controls stay alive, and disposing them is up
                ' to the caller.
                If disposeChilds Then
                    _oldControl.Dispose()
                    _oldControl = Nothing
                End If
            Next
        End Sub


        ''' <summary>
        ''' Creazione dell'oggetto relativo alla rispettiva classe .Net
        ''' </summary>
        ''' <param name="objTypeName">Path della classe di cui istanziare l'oggetto corrispondente</param>
        ''' <returns>Control da inserire nella work area o detector</returns>
        ''' <remarks></remarks>
        Public Shared Function CreateObject(objTypeName As String) As Control
            Dim _type As Type
            Dim _obj As Control
            ' throwOnError True makes an unknown type name throw instead of returning Nothing. The
            ' type must also have a public parameterless constructor and derive from Control, or
            ' the next line throws.
            _type = type.GetType(objTypeName, True)
            _obj = CType(Activator.CreateInstance(_type), Control)
            Return _obj
        End Function

        ''' <summary>
        ''' Creazione di tutti gli oggetti per un determinato set di record di controllo (proprieta e classe)
        ''' ho separato le due creazioni perchè, in questo modo è possibile manipolare i controlli, ancora prima
        ''' della loro assegnazione ai pannelli, ad esempio la propietà PanelName è già valorizzata nel controllo
        ''' e rappresenta in quale container posizionare il controllo
        ''' </summary>
        ''' <param name="dataset">ComponentSearchForm prelevato il FdDataset</param>
        ''' <returns>ObjectInfo con il control e la PanelName</returns>
        ''' <remarks></remarks>
        Public Shared Function CreateObjects(dataset As DataSet) As ObjectInfo()
            Return CreateObjects(dataset, Nothing)
        End Function

        ''' <summary>
        ''' Crea i controlli dei record di dettaglio (vwUISceltaArticoliPannelliDettaglio) di un pannello,
        ''' o di tutti i pannelli se panelName è Nothing, in ordine di Progressivo: ogni controllo è un
        ''' DesignerControl con nel Tag la sua classe (nome e proprietà da vwUISceltaArticoliClassi) e
        ''' le proprietà del record applicate sopra quelle della classe
        ''' </summary>
        ''' <param name="dataset">Dataset con le tabelle vwUISceltaArticoliPannelliDettaglio e vwUISceltaArticoliClassi caricate</param>
        ''' <param name="panelName">Nome del pannello, Nothing per tutti</param>
        ''' <returns>ObjectInfo con il control e la PanelName del record</returns>
        Public Shared Function CreateObjects(dataset As DataSet, panelName As String) As ObjectInfo()
            Dim _detailTable As DataTable = dataset.Tables(FdvwUISceltaArticoliPannelliDettaglioSchema.GetTableName)
            Dim _classTable As DataTable = dataset.Tables(FdvwUISceltaArticoliClassiSchema.GetTableName)
            Dim _filter As String = String.Empty
            Dim _objects As New List(Of ObjectInfo)

            If panelName IsNot Nothing Then
                _filter = FdvwUISceltaArticoliPannelliDettaglioSchema.GetPannelloColumnName & " = " & Shortcut.TraApici(panelName, "'", "'", True)
            End If

            For Each _detailRow As DataRow In _detailTable.Select(_filter, "Progressivo")
                Dim _control As Control = CreateObject(GetType(Vellelio.Commerce.Videate.UI.DesignerControl).AssemblyQualifiedName)
                Dim _dragDropInfo As New DataDragDropBaseInfo
                _dragDropInfo.ClassName = CStr(_detailRow("Classe"))
                _dragDropInfo.ObjTypeName = GetType(Vellelio.Commerce.Videate.UI.DesignerControl).AssemblyQualifiedName

                Dim _classRows As DataRow() = _classTable.Select("Classe = " & Shortcut.TraApici(_dragDropInfo.ClassName, "'", "'", True))
                If _classRows.Length > 0 AndAlso Not _classRows(0).IsNull("Proprieta") Then
                    _dragDropInfo.ClassSerializedValues = CStr(_classRows(0)("Proprieta"))
                End If
                _control.Tag = _dragDropInfo

                ComponentProperties.DeSerialize(_control, CStr(_detailRow("Proprieta")))
                CType(_control, IObject).AdControlCreationCompleted(True)

                _objects.Add(New ObjectInfo(CStr(_detailRow(FdvwUISceltaArticoliPannelliDettaglioSchema.GetPannelloColumnName)), _control))
            Next

            Return _objects.ToArray()
        End Function

        ''' <summary>
        ''' Creazione del layout di un singolo pannello
        ''' </summary>
        ''' <param name="container">ContainerControl nel quale inserire la controlCollection appartenente al pannello indicato</param>
        ''' <param name="listObjectInfo">Array di ObjectInfo prelevato da una precedente chiamata a CreateObjects</param>
        ''' <param name="panelName">Nome del pannello da creare</param>
        ''' <param name="panelProperties">proprièta del Panello</param>
        ''' <remarks></remarks>
        Public Shared Sub CreatePanelLayout(container As ContainerBase, listObjectInfo As ObjectInfo(), _
                                            ByVal panelName As String, ByVal panelProperties As String)

            ' Previous children are only detached here, not disposed.
            ClearPanel(container)
            For Each _objectInfo As ObjectInfo In listObjectInfo

                ' Objects for other panels are skipped, so one ObjectInfo array can feed several
                ' calls, one per panel.
                If _objectInfo.PanelName = panelName Then
                    container.Controls.Add(_objectInfo.Obj)
                End If
            Next
            ' The name is set after the children are added and before the serialized panel
            ' properties are applied.
            container.Name = panelName
            BaseProperties.DeSerialize(container, panelProperties)
        End Sub

        ''' <summary>
        ''' Routine che estrae tutti i Panelli dal database e li inserisce nel ControlCollection
        ''' </summary>
        ''' <param name="database">Descrittore della connessione al database</param>
        ''' <param name="dataset">FdDataset</param>
        ''' <param name="container">Container in cui inserire i controlli caricati</param>
        ''' <remarks></remarks>
        Public Shared Sub FillDesignerEditor(database As FdDatabase, dataset As VellelioCommerce.DB.FdDataset, container As ContainerBase)

            ' Does nothing outside design mode. In design mode it needs at least one row in
            ' vwUISceltaArticoliPannelli, because row 0 holds the panel's properties.
            Dim _control As Control
            Dim _classRow As VellelioCommerce.DB.FdDataset.vwUISceltaArticoliClassiRow
            Dim _detailRow As VellelioCommerce.DB.FdDataset.vwUISceltaArticoliPannelliDettaglioRow
            Dim _dragDropInfo As DataDragDropBaseInfo

            ' Lo eseguo solo in design mode affinchè il designer ToolBox non carichi anche i componenti
            ' d'insterimento 
            If container.AdIsDesigneMode Then
                ' Imposta le Proprieta del pannello
                BaseProperties.DeSerialize(container, dataset.vwUISceltaArticoliPannelli(0).Proprieta)

                For Each _detailRow In dataset.vwUISceltaArticoliPannelliDettaglio

                    ' Every detail row becomes a DesignerControl whatever its class; the class is
                    ' only recorded in the Tag below.
                    _control = CreateObject(GetType(Vellelio.Commerce.Videate.UI.DesignerControl).AssemblyQualifiedName)

                    container.Controls.Add(_control)
                    ' Hidden while it is registered and configured, and shown again only after
                    ' AdControlCreationCompleted.
                    _control.Visible = False

                    container.AdControlManager.AddControl(_control)
                    ' Made the current child before its properties are deserialized.
                    CType(container, Vellelio.Commerce.Videate.UI.IContainer).AdChildCurrentControl = _control

                    'Se il contenitore ha associato un MenuContext lo duplico per tutti i controlli
                    If _control.ContextMenu Is Nothing And Not container.ContextMenu Is Nothing Then _
                        _control.ContextMenu = container.ContextMenu

                    _dragDropInfo = New DataDragDropBaseInfo
                    _dragDropInfo.ClassName = _detailRow.Classe
                    _dragDropInfo.ObjTypeName = GetType(Vellelio.Commerce.Videate.UI.DesignerControl).AssemblyQualifiedName

                    _classRow = Nothing

                    ' Looks up the class among the rows already loaded, with the class name quoted
                    ' for the Select filter. The database is read only when no loaded row matches.
                    If dataset.vwUISceltaArticoliClassi.Select("Classe = " & Shortcut.TraApici(_detailRow.Classe, "'", "'", True)).Length > 0 Then _
                    _classRow = CType(dataset.vwUISceltaArticoliClassi.Select("Classe = " & Shortcut.TraApici(_detailRow.Classe, "'", "'", True))(0), VellelioCommerce.DB.FdDataset.vwUISceltaArticoliClassiRow)


                    If _classRow Is Nothing Then _
                    _classRow = database.Read(dataset.vwUISceltaArticoliClassi, _detailRow.Classe)

                    _dragDropInfo.ClassSerializedValues = _classRow.Proprieta
                    ' The Tag carries the class name, the type name and the class's serialized
                    ' properties together with the control.
                    _control.Tag = _dragDropInfo

                    'Deserializzo le Proprieta
                    ComponentProperties.DeSerialize(_control, _detailRow.Proprieta)

                    CType(_control, IObject).AdControlCreationCompleted(True)
                    _control.Visible = True

                Next

                ' Uso più ricorsivo per strutturare il valore dei indici di tab.
                ' D'altro canto nella modalità Design ciò mi causava un doppio set
                ' Questo perchè lo stessa istruzione (nella corrispondente clearPanel)
                ' la eseguivano sia il designer Control che Usercontrol
                UpdateMaxTabInder(GetBaseParentContainer(container))

            End If
        End Sub

        ''' <summary>
        ''' Costruisce il nome della variabile dell'istanza di un nuovo control da instanziare in design
        ''' </summary>
        ''' <param name="container">Contenitore</param>
        ''' <param name="type">Tipo del control</param>
        ''' <returns>Nome della variabile</returns>
        ''' <remarks>In questa funzione è possibile irrigidire le regole sul naming delle variabili-componenti</remarks>
        Public Shared Function CreateControlName(container As Control, type As Type) As String
            ' Uses the short type name without namespace, e.g. TextBox rather than
            ' System.Windows.Forms.TextBox.
            Return CreateControlName(container, type.Name)
        End Function

        ''' <summary>
        ''' Costruisce il nome della variabile dell'istanza di un nuovo control da instanziare in design
        ''' </summary>
        ''' <param name="container">Contenitore</param>
        ''' <param name="typeName">Nome del tipo del control</param>
        ''' <returns>Nome della variabile</returns>
        ''' <remarks>In questa funzione è possibile irrigidire le regole sul naming delle variabili-componenti</remarks>
        Public Shared Function CreateControlName(container As Control, typeName As String) As String
            Dim counter As Integer
            Dim name As String = ""

            name = typeName

            ' The underscore only cures a name that is empty or starts with a digit; a name
            ' containing a space still fails IsCorrectControlName after the prefix.
            If Not IsCorrectControlName(name) AndAlso name.Length <= 30 Then
                name = "_" & name
            End If

            ' Cut to 26 characters to leave room for the counter, e.g. a 28-character type name
            ' keeps its first 26 characters and then gets "1".
            If name.Length > 26 Then
                name = name.Substring(0, 26)
            End If

            Do
                ' The counter starts at 1 and the first free suffix is taken, e.g. TextBox1, then
                ' TextBox2 if TextBox1 exists anywhere under the outermost container.
                counter += 1
            Loop While ExistControlName(GetBaseParentContainer(container), name & counter.ToString)

            Return name & counter.ToString()
        End Function

        ''' <summary>
        ''' Shared cache: the outermost container last found, returned for every control under it
        ''' (and for controls already taken off their parent).
        ''' </summary>
        Private Shared _baseContainer As ContainerBase

        ''' <summary>
        ''' Restituisce il BaseContainer più esterno a seconda del controlcollection specificato
        ''' </summary>
        ''' <param name="control">Container di cui trovare il Container più esterno</param>
        ''' <returns>ContainerBase più esterno</returns>
        ''' <remarks></remarks>
        Public Shared Function GetBaseParentContainer(control As Control) As ContainerBase
            If control Is Nothing Then Return Nothing
            ' The cache holds the work space of one designer or viewer: a control placed under
            ' another one (a second designer, or the same form opened again) climbs again. A control
            ' already taken off its parent still gets the cached container.
            If _baseContainer Is Nothing OrElse (control.Parent IsNot Nothing AndAlso control IsNot _baseContainer _
                                                 AndAlso Not _baseContainer.Contains(control)) Then
                ' Climbs while the parent implements IContainer. When the cache is empty,
                ' control.Parent must not be Nothing.
                If Not control.Parent.[GetType]().[GetInterface](GetType(Vellelio.Commerce.Videate.UI.IContainer).ToString(), True) Is Nothing Then
                    _baseContainer = GetBaseParentContainer(control.Parent)
                Else

                    ' The topmost control reached must be a ContainerBase, or the cast throws.
                    _baseContainer = CType(control, ContainerBase)
                End If
            End If
            Return _baseContainer
        End Function

        ''' <summary>
        ''' Mappa un oggetto che fa riferimento a uno specifico componente grafico
        ''' alla sua rappresentazione nella ToolBox
        ''' </summary>
        ''' <param name="t">Tipo del componente di cui calcolare la rappresentazione</param>
        ''' <returns>Nome visualizzato della rappresentazione nella toolBox</returns>
        ''' <remarks></remarks>
        Public Shared Function GetToolboxName(t As Type) As String

            ' in mancanza di attributi specificati si usa il nome della classe
            Dim datas As Object() = t.GetCustomAttributes(GetType(ComponentModel.ToolBoxItemAttribute), True)
            ' Inherited attributes are included, and only the first one found is used.
            If datas.Length <> 0 Then
                Return (CType(datas.GetValue(0), ComponentModel.ToolBoxItemAttribute)).GetToolboxItemVisualizedName(t)
            End If
            Return t.Name
        End Function

        ''' <summary>
        ''' Recupera l'immagine di un tipo particolare
        ''' </summary>
        ''' <param name="t">Tipo</param>
        ''' <returns>Ritorna un'istanza della immagine associata al tipo</returns>
        ''' <remarks>Se il tipo non supporta la interfaccia appropriata
        ''' non recupererà mai l'immagine</remarks>
        Public Shared Function GetToolboxImage(t As Type, Optional large As Boolean = False) As Image
            Dim datas As Object() = t.GetCustomAttributes(GetType(ToolBoxBitmapAttribute), True)
            If datas.Length <> 0 Then
                Return (CType(datas.GetValue(0), ToolBoxBitmapAttribute)).GetImage(large)
            End If
            Return Nothing
        End Function
        ''' <summary>
        ''' Dichiarazione del Namespace corrispondete all'AssemblyQualifiedName
        ''' </summary>
        ''' <param name="FullyQualifiedType">Path del type.AssemblyQualifiedName</param>
        ''' <returns>Namespace del type</returns>
        ''' <remarks></remarks>
        Public Shared Function GetTypeNameSpace(fullyQualifiedType As String) As String
            ' Takes the text before the first comma, e.g. "Ns.Type, Asm, Version=..." gives
            ' "Ns.Type".
            Return fullyQualifiedType.Split(New [Char]() {","c})(0).Trim()
        End Function

        ''' <summary>
        ''' Dichiarazione dell'AssemblyClass corrispondete all'AssemblyQualifiedName
        ''' </summary>
        ''' <param name="FullyQualifiedType">Path del type.AssemblyQualifiedName</param>
        ''' <returns>AssemblyClass del type</returns>
        ''' <remarks></remarks>
        Public Shared Function GetAssemblyName(fullyQualifiedType As String) As String
            ' Takes the second comma-separated part, e.g. "Asm" from "Ns.Type, Asm, Version=...".
            ' A string with no comma makes the index throw.
            Return fullyQualifiedType.Split(New [Char]() {","c})(1).Trim()
        End Function

        ''' <summary>
        ''' Controlla l'esistenza del nome di un control nel pannello padre specificato e nei suoi controlli interni
        ''' esclusi i controlli interni ai controlli interni, rif. proprietà Private di BaseProperties
        ''' </summary>
        ''' <param name="container">Pannello padre nel quale cercare il nome del control</param>
        ''' <param name="controlName">Nome del control da verificare</param>
        ''' <returns>True                 se è stato trovato un control avente lo stesso nome</returns>
        ''' <remarks></remarks>
        Public Shared Function ExistControlName(container As ContainerBase, controlName As String) As Boolean
            ' Searches depth-first: every child implementing IContainer is searched inside before
            ' its own name is compared.
            For index As Integer = 0 To container.Controls.Count - 1
                If Not container.Controls(index).[GetType]().[GetInterface](GetType(Vellelio.Commerce.Videate.UI.IContainer).ToString()) Is Nothing Then
                    If ExistControlName(CType(container.Controls(index), ContainerBase), controlName) Then
                        Return True
                    End If
                End If

                If container.Controls(index).Name = controlName Then
                    Return True
                End If
            Next
            Return False
        End Function

        ''' <summary>
        ''' Verifica la validità del nome del control da inserire nella ControlCollection
        ''' </summary>
        ''' <param name="name">Nome dell'oggetto da controllare</param>
        ''' <returns>True se il nome è valido</returns>
        ''' <remarks>
        ''' Regole per il nome del controllo
        ''' - Nessuno spazio all'interno del nome
        ''' - Il nome deve iniziare con un carattere
        ''' - Lunghezza massima (30 x sicurezza l'unione con un contatore di 4 posizioni non superi la lunghezza di 35 caratteri)
        ''' </remarks>
        Public Shared Function IsCorrectControlName(name As String) As Boolean
            ' A Nothing name also counts as empty here, because VB treats Nothing as equal to
            ' String.Empty.
            If name = [String].Empty Then
                Return False
            End If

            If name.IndexOf(" "c) <> -1 Then
                Return False
            End If

            ' Only a leading digit is rejected; other leading characters such as an underscore
            ' pass.
            If IsNumeric(name.Substring(0, 1)) Then
                Return False
            End If

            ' 30 characters plus a counter of up to 4 digits stays within 35 characters, as stated
            ' in the remarks above.
            If name.Length > 30 Then
                Return False
            End If

            Return True
        End Function

        ''' <summary>
        ''' Verifica la validità del nome del control da inserire nella ControlCollection
        ''' </summary>
        ''' <param name="control">Control in uso o appena modificato</param>
        ''' <param name="name">Nome dell'oggetto da controllare</param>
        ''' <returns>True se il nome è valido</returns>
        ''' <remarks>
        ''' Regole per il nome del controllo
        ''' - Nessuno spazio all'interno del nome
        ''' - Il nome deve iniziare con un carattere
        ''' - Lunghezza massima (30 x sicurezza l'unione con un contatore di 4 posizioni non superi la lunghezza di 35 caratteri)
        ''' </remarks>
        Public Shared Function IsCorrectControlName(control As Control, name As String) As Boolean
            Dim _control As Control

            ' CheckName
            ' In questa routine posso gestire la validità del nome del control
            Dim _result As Boolean = True

            ' Syntax is checked first; uniqueness is searched over the outermost container only
            ' when the syntax is valid.
            _result = IsCorrectControlName(name)

            If _result Then
                _control = GetBaseParentContainer(control)
                _result = IsCorrectControlName(_control, control, name)
            End If

            Return _result
        End Function

        ''' <summary>
        ''' Verifica la validità del nome del control da inserire nella ControlCollection
        ''' </summary>
        ''' <param name="controlParent">Container contenente i controlli da verificare</param>"
        ''' <param name="currentControl">Control appena modificato che già "esiste" nella controlcollection</param>"
        ''' <param name="name">Nome dell'oggetto da controllare</param>
        ''' <returns>True se il nome è valido</returns>
        ''' <remarks>
        ''' Regole per il nome del controllo:
        ''' - Nessuno spazio nel nome
        ''' - Il nome deve iniziare con un carattere
        ''' - Lunghezza massima (30 x sicurezza l'unione con un contatore di 4 cifre non superi i 35)
        ''' - Unicita del nome verificata in tuttal la ControlCollection
        ''' </remarks>
        Private Shared Function IsCorrectControlName(controlParent As Control, currentControl As Control, name As String) As Boolean
            Dim _contentMaxTabindex As Integer
            Dim _controlCollection = controlParent.Controls

            For _contentMaxTabindex = 0 To _controlCollection.Count - 1

                'verifico se l'oggetto corret implementi l'interface IobjectInternal 
                If Not _controlCollection(_contentMaxTabindex).[GetType]().[GetInterface](GetType(IObjectInternal).ToString(), True) Is Nothing Then
                    If Not _controlCollection(_contentMaxTabindex) Is currentControl AndAlso _
                        _controlCollection(_contentMaxTabindex).Name = name Then
                        Return False  'il nome non è corretto
                    End If
                End If

                ' verifico l'oggetto stesso se non è IobjectInternal
                ' allora potrebbe essere IContainer
                If Not _controlCollection(_contentMaxTabindex).[GetType]().[GetInterface](GetType(Vellelio.Commerce.Videate.UI.IContainer).ToString(), True) Is Nothing Then
                    If Not IsCorrectControlName(_controlCollection(_contentMaxTabindex), currentControl, name) Then
                        Return False
                    End If
                End If
            Next _contentMaxTabindex
            ' Se il ciclo di verifica è andato a buon fine allora
            _controlCollection = Nothing
            Return True
        End Function

        Public Shared Function IsTouchScreenMode() As Boolean
            Return DesignerEditor.AdGetTouchScreenMode()
        End Function

        ''' <summary>
        ''' Case-insensitive depth-first search. A parent is matched before its children, the first
        ''' match in control order wins, and Nothing is returned when no control matches or
        ''' controlParent is Nothing.
        ''' </summary>
        Public Shared Function FindControlByName(controlParent As Control, name As String) As Control
            Dim Result As Control
            Dim _controlCollection As Control.ControlCollection

            If controlParent Is Nothing Then Return Nothing

            _controlCollection = controlParent.Controls

            For _contentIndex As Integer = 0 To _controlCollection.Count - 1

                If String.Compare(_controlCollection(_contentIndex).Name, name, True) = 0 Then

                    Return _controlCollection(_contentIndex)
                End If

                'verico se l'oggetto corrente è un container
                If Not _controlCollection(_contentIndex).[GetType]().[GetInterface](GetType(Vellelio.Commerce.Videate.UI.IContainer).ToString(), True) Is Nothing Then
                    Result = FindControlByName(_controlCollection(_contentIndex), name)
                    If Not Result Is Nothing Then
                        Return Result
                    End If
                End If
            Next _contentIndex

            _controlCollection = Nothing
            Return Nothing
        End Function

        ''' <summary>
        ''' Routine che scandisce ricorsivamente il ControlCollection ed elimina i controlli anche da i Container
        ''' </summary>
        ''' <param name="control">Control corrente</param>
        ''' <param name="clearContainedControls">boolean che indica il tipo di Clear </param>
        ''' <remarks></remarks>
        Friend Shared Sub ClearControlBeforeRemove(control As Control, Optional clearContainedControls As Boolean = True)
            Dim _control As Control
            ' Se il controllo è un container
            If Not control.GetType().GetInterface(GetType(Vellelio.Commerce.Videate.UI.IContainer).FullName, True) Is Nothing Then

                ' Recurses only into children that implement IObjectInternal; other children are
                ' not visited.
                For Each _control In control.Controls

                    'Controlla ricorsivamente se i controlli sono Container
                    If Not _control.GetType().GetInterface(GetType(IObjectInternal).FullName, True) Is Nothing Then
                        ClearControlBeforeRemove(_control)
                    End If

                Next
            End If

        End Sub

        ''' <summary>
        ''' Routine che scandisce ricorsivamente il ControlList ed elimina i controlli anche da i Container 
        ''' </summary>
        ''' <param name="controlList">ControlList da scandire</param> 
        ''' <remarks></remarks>
        Friend Shared Sub ClearControlBeforeRemove(controlList As ArrayList)
            Dim _control As Control

            For tmpIndex As Integer = 0 To controlList.Count - 1

                _control = CType(controlList(tmpIndex), Control)

                'ricerco il Control del Control da eliminare 
                If controlList.IndexOf(_control.Parent, 0, tmpIndex) = -1 Then

                    ClearControlBeforeRemove(_control)
                End If

            Next
            _control = Nothing

        End Sub

        ''' <summary>
        ''' Routine che scandisce ricorsivamente un Array ed elimina i controlli anche nei Container
        ''' </summary>
        ''' <param name="controlList">Array da scandire</param> 
        ''' <remarks></remarks>
        Friend Shared Sub ClearControlBeforeRemove(controlList() As Control)
            Dim _arraylist As ArrayList

            'carica l'ArrayList con gli elementi dell'array
            _arraylist = New ArrayList
            ' Copies the array into an ArrayList so the ArrayList overload, with its parent check,
            ' can be reused.
            _arraylist.AddRange(controlList)

            'ciano l'array list        
            ClearControlBeforeRemove(_arraylist)
            _arraylist = Nothing
        End Sub
        ''' <summary>s
        ''' Trova il TabIndex Massimo del contenitore
        ''' </summary>
        ''' <param name="container">Container del quale trovare il tabIndex massimo</param>
        ''' <returns>intero corrispondente al Tab Index massimo</returns>
        ''' <remarks></remarks>
        Private Shared Function GetMaxTabIndex(container As Control) As Integer
            Dim _contentIndex As Integer = 0
            ' Stays -1 when the container has no children.
            Dim _maxTabIndex As Integer = -1

            For _contentIndex = 0 To container.Controls.Count - 1
                If _maxTabIndex < container.Controls(_contentIndex).TabIndex Then
                    _maxTabIndex = container.Controls(_contentIndex).TabIndex
                End If
            Next
            Return _maxTabIndex
        End Function

        ''' <summary>
        ''' Serializza il tabIndex massimo 
        ''' </summary>
        ''' <param name="container">Container che contiene il TabIndex referenziale </param>
        ''' <remarks></remarks>
        Private Shared Sub UpdateMaxTabInder(container As Control)
            Dim _contentIndex As Integer = 0
            Dim _maxTabIndex As Integer = 0

            'prendo il TabIndex massimo
            _maxTabIndex = GetMaxTabIndex(container)
            'aggiorno il TabIndex massimo 
            CType(container, IObjectInternal).AdControlManager.UpdateMaxTabIndex(container, _maxTabIndex)

            For _contentIndex = 0 To container.Controls.Count - 1

                'verico se l'oggetto corrente è un container
                If container.Controls(_contentIndex).[GetType]().IsSubclassOf(GetType(ContainerBase)) Then
                    UpdateMaxTabInder(container.Controls(_contentIndex))
                End If
            Next _contentIndex
        End Sub
    End Class
End Namespace
