' Shared WinForms helpers that copy values between controls and DataRow columns in either
' direction, size controls from database column metadata, and fill combo boxes; every combo binder
' ends in the in-memory ComboBoxBindToTable overload. Search dialogs read a per-user XML search
' configuration before showing and write it back after closing. It is kept in the SearchXML table
' through the lazily opened DbLocale, or in a file when the context starts with "#NOSQL ". Module
' fields hold shared state: the per-table schema cache, queued field suggestions consumed by the
' next dialog, and the cached record-limit parameter.
Imports System.IO
Imports System.Reflection
Imports System.Xml.Serialization
Imports System.Data.OleDb
Imports System.Data.SqlTypes
Imports System.Collections.Specialized
Imports Vellelio.Configuration
Imports Vellelio.Data
Imports Vellelio.Util
Imports SelveLia.DB

Namespace Common
Public Module Base
    ''' <summary>
    ''' Selects what ComboBoxBindToEnum puts in the Value column. BindToDescription stores the
    ''' translated Description text, BindToName the field name, and BindToValue the underlying
    ''' numeric value; for BindToValue the column is typed with the enum's underlying type. The
    ''' Description column always shows the translated description, or the field name when the field
    ''' has no Description attribute.
    ''' </summary>
    Public Enum ComboBoxEnumBindType
        BindToDescription
        BindToName
        BindToValue
    End Enum

    ''' <summary>
    ''' Connection to the local settings database. It is Nothing until ConnettiDBLocale first runs,
    ''' and is then reused for the life of the process. ReadFromDocumentsAndSettings and
    ''' WriteToDocumentsAndSettings call ConnettiDBLocale before touching its SearchXML and
    ''' VellelioParametri members, so any new caller of those members must do the same first.
    ''' </summary>
    Public DbLocale As AdDBSelveLia

    ''' <summary>
    ''' Filter mode for the combo binders. ShowNamesInList keeps only entries found in the filter
    ''' collection, and HideNamesInList keeps every entry not found in it. ComboBoxBindToClass
    ''' treats [nothing] as no filtering. The enum overload without filter arguments gets the same
    ''' effect by passing HideNamesInList with an empty collection.
    ''' </summary>
    Public Enum filterType
        [nothing]
        ShowNamesInList
        HideNamesInList
    End Enum

    Public FdFormClosedForAutomaticButtonActionComponent As Boolean
    Public FdFormClosedForAutomaticButtonActionComponent_UltimaExtensionFormAperta_Name As String
    Friend searchControlErroriDuranteValidateCampiDiRicerca As Boolean
    ''' <summary>
    ''' Set to skip the next validation of a search field (for a search not to be run, or after ESC
    ''' in a key press); the validation that finds one of them clears both.
    ''' </summary>
    Friend FdDontPerformSearch As Boolean
    Friend MessageEscInKeyPressEventOccurred As Boolean

#Region "EnumerativiPerCatturaSchermate"
    Public Enum CatchScreenOperativityEnum
        Print
        CopyAndPrint
    End Enum
#End Region

    ''' <summary>
    ''' Win32 window message numbers for cut and paste, the same values the Windows API defines for
    ''' WM_CUT and WM_PASTE.
    ''' </summary>
    Public Const WM_CUT As Int32 = &H300
    Public Const WM_PASTE As Int32 = &H302

#Region "Enumerativo per gestire l'accesso alle configurazioni"
#Region "Funzioni di gestione della condivisione e dei permessi delle cartelle"
    ''' <summary>
    ''' Managed entry point for the netapi32 NetShareAdd function. A Nothing servername targets the
    ''' local machine, and level 2 tells the API that buf is a SHARE_INFO_2. The return value is 0
    ''' (NERR_Success) or an error code such as those in NetError. When the result is
    ''' ERROR_INVALID_PARAMETER, parm_err receives the index of the offending field.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("netapi32.dll", EntryPoint:="NetShareAdd", ExactSpelling:=True, CharSet:=System.Runtime.InteropServices.CharSet.Unicode, SetLastError:=True)> _
    Public Function NetShareAdd(<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPWStr)> ByVal servername As String, ByVal level As Integer, ByRef buf As SHARE_INFO_2, ByRef parm_err As Integer) As Integer
    End Function

    ''' <summary>
    ''' Codes NetShareAdd can return. NERR values are offsets from NERR_BASE, so NERR_DuplicateShare
    ''' is 2100 + 18 = 2118, the literal that ShareDirectory compares against.
    ''' </summary>
    Public Enum NetError As Integer
        NERR_Success = 0
        ERROR_ACCESS_DENIED = 5
        ERROR_INVALID_PARAMETER = 87
        ERROR_INVALID_NAME = 123
        ERROR_INVALID_LEVEL = 124
        NERR_BASE = 2100
        NERR_UnknownDevDir = (NERR_BASE + 16)
        NERR_RedirectedPath = (NERR_BASE + 17)
        NERR_DuplicateShare = (NERR_BASE + 18)
        NERR_BufTooSmall = (NERR_BASE + 23)
    End Enum
    ''' <summary>
    ''' Values for shi2_type. Special is the high bit and combines with the other values. As an
    ''' Integer enum it is a negative number, but the U4 marshalling in SHARE_INFO_2 passes the same
    ''' 32 bits.
    ''' </summary>
    Public Enum ShareType
        Disk = 0
        Printer = 1
        Device = 2
        IPC = 3
        Special = &H80000000
    End Enum
    ''' <summary>
    ''' Managed mirror of the native SHARE_INFO_2 record. Sequential layout and Unicode strings make
    ''' the field order and widths match what NetShareAdd reads, so fields must not be reordered,
    ''' added or removed. Each string field travels as a pointer to a wide-character buffer.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, CharSet:=System.Runtime.InteropServices.CharSet.Unicode)> _
    Public Structure SHARE_INFO_2
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPWStr)> Public shi2_netname As String
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U4)> Public shi2_type As ShareType
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPWStr)> Public shi2_remark As String
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U4)> Public shi2_permissions As SharePermissions
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U4)> Public shi2_max_uses As Integer
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U4)> Public shi2_current_uses As Integer
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPWStr)> Public shi2_path As String
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPWStr)> Public shi2_passwd As String
    End Structure

    ''' <summary>
    ''' Bit flags for shi2_permissions; they combine with Or. ACCESS_ALL is the sum of the seven
    ''' single-bit rights, 64 + 32 + 16 + 8 + 4 + 2 + 1 = 127. ACCESS_GROUP is a separate bit
    ''' outside that range.
    ''' </summary>
    Public Enum SharePermissions
        ACCESS_NONE = 0
        ACCESS_READ = 1
        ACCESS_WRITE = 2
        ACCESS_CREATE = 4
        ACCESS_EXEC = 8
        ACCESS_DELETE = 16
        ACCESS_ATRIB = 32
        ACCESS_PERM = 64
        ACCESS_ALL = 64 + 32 + 16 + 8 + 4 + 2 + 1
        ACCESS_GROUP = &H8000
    End Enum
#End Region
    ''' <summary>
    ''' Sets how far ReadFromDocumentsAndSettings falls back when the user has no stored row. Utente
    ''' stops after the user and the configured source user. Sistema also tries the row stored under
    ''' the user key "Sistema", and Sviluppatore additionally tries "Sviluppatore". The member names
    ''' are used as those keys through ToString, so renaming them changes which rows are read.
    ''' </summary>
    Public Enum ProfonditaDiLetturaXMLEnum
        Utente
        Sistema
        Sviluppatore
    End Enum
#End Region

#Region "Funzioni per la gestione delle mie enumerazioni"
    'funzione per tradurre il testo incliente della voce di enumerazione (definito con l'atributo ChildDescrizioneAttribute) nel valore dell'enumerativo
    Public Function EnumGetValueFromDescription(ByVal enumType As Type, ByVal description As String) As Object

        ' Matching compares lower-cased strings, so case does not matter. A field that carries a
        ' DescriptionAttribute is matched only by that description, never by its name; a field
        ' without one is matched by its name. For a field Rosso described as "Colore rosso",
        ' "COLORE ROSSO" returns Rosso, while "Rosso" finds nothing. The first match in reflection
        ' order wins, and no match at all throws ArgumentException naming the enum and the
        ' searched text.
        Dim objAttribute As System.ComponentModel.DescriptionAttribute

        For Each Item As FieldInfo In enumType.GetFields

            objAttribute = System.Attribute.GetCustomAttribute(Item, GetType(System.ComponentModel.DescriptionAttribute))

            If Not objAttribute Is Nothing Then
                If objAttribute.Description.ToLower() = description.ToLower() Then
                    Return Item.GetValue(Nothing)
                End If
            Else
                If Item.Name.ToLower() = description.ToLower() Then
                    Return Item.GetValue(Nothing)
                End If
            End If


        Next

        Throw New ArgumentException("Valore non trovato all'interno dell'enumerativo" & Shortcut.TraApici(enumType.Name, "'", "'", True) & Shortcut.CrLf() & "in corrispondenza della decrizione" & Shortcut.TraApici(description, "'", "'", True))

    End Function

    'funzione per tradurre il testo incliente della voce di enumerazione  nel valore dell'enumerativo
    Public Function EnumGetDescriptionFromValue(ByVal enumType As Type, ByVal value As Object) As String

        ' Delegates entirely to FdEnum.GetDescription. EnumGetArrayDescriptions and
        ' EnumGetDescriptionFromIndex both reach the description text through here.
        Return FdEnum.GetDescription(enumType, value)

    End Function

    'funzione per tradurre il testo incliente della voce di enumerazione nel suo indice all'interno dell'enumerativo
    Public Function EnumGetIndexFromValue(ByVal enumType As Type, ByVal value As String) As Integer

        ' Enum.Parse accepts either a member name or a numeric string and throws on an unknown
        ' name. The enum object it returns is converted to Integer on return, so "IPC" parsed
        ' against ShareType gives 3. Name matching here is case-sensitive, unlike
        ' EnumGetValueFromDescription.
        Return [Enum].Parse(enumType, value)

    End Function

    'funzione per acquisire il valore di un enumerativo (in formato stringa) specificando l'indice
    Public Function EnumGetValueFromIndex(ByVal enumTipo As Type, ByVal indice As Integer) As String
        ' Linear scan of the enum's values for the first whose integer equals indice; the match is
        ' returned as its name through ToString. With ShareType, indice 3 gives "IPC". An index
        ' that no member has gives an empty string instead of throwing.
        Dim vettoreValoriEnumTipo As Array
        vettoreValoriEnumTipo = System.Enum.GetValues(enumTipo)

        For intIndex As Integer = 0 To vettoreValoriEnumTipo.Length - 1
            If CInt(vettoreValoriEnumTipo.GetValue(intIndex)) = indice Then
                Return vettoreValoriEnumTipo.GetValue(intIndex).ToString()
            End If
        Next
        Return ""
    End Function
    'funzione per acquisire la descrizione di un enumerativo (in formato stringa) specificando l'indice
    Public Function EnumGetDescriptionFromIndex(ByVal enumTipo As Type, ByVal indice As Integer) As String
        ' Same scan as EnumGetValueFromIndex, but on a match it returns a description, passing the
        ' integer indice itself to EnumGetDescriptionFromValue. An index that no member has yields
        ' an empty string.
        Dim vettoreValoriEnumTipo As Array
        vettoreValoriEnumTipo = System.Enum.GetValues(enumTipo)

        For intIndex As Integer = 0 To vettoreValoriEnumTipo.Length - 1
            If CInt(vettoreValoriEnumTipo.GetValue(intIndex)) = indice Then
                Return EnumGetDescriptionFromValue(enumTipo, indice)
            End If
        Next

        Return ""
    End Function

    'funzione per tradurre la decrizione della voce di enumerazione al suo indice all'interno dell'enumerativo
    Public Function EnumGetIndexFromDescription(ByVal enumType As Type, ByVal description As String) As Integer
        ' Two-step lookup: first the description is turned into an enum value, which throws when
        ' no field matches; then the value's name goes back through Enum.Parse to its integer. A
        ' description that matches a field whose value is 2 therefore returns 2.
        Dim value As String
        value = EnumGetValueFromDescription(enumType, description).ToString()
        Return EnumGetIndexFromValue(enumType, value)
    End Function

    'funzione per acquisire un array di valori di un enumerativo dato il suo tipo
    Public Function EnumGetArrayValues(ByVal enumTipo As Type) As String()
        ' Enum.GetValues orders values by their unsigned magnitude, so the array follows that
        ' order rather than declaration order. For example, ShareType.Special (&H80000000) comes
        ' last. An enum with no members gives a zero-length array, because ReDim to -1 creates no
        ' elements.
        Dim vettoreValoriEnumTipo As Array
        Dim vettoreValoriEnumTipo_string() As String
        vettoreValoriEnumTipo = System.Enum.GetValues(enumTipo)
        ReDim vettoreValoriEnumTipo_string(vettoreValoriEnumTipo.Length - 1)
        For I As Integer = 0 To vettoreValoriEnumTipo.Length - 1
            vettoreValoriEnumTipo_string(I) = vettoreValoriEnumTipo.GetValue(I).ToString
        Next
        Return vettoreValoriEnumTipo_string
    End Function

    'funzione per acquisire un array di descrizioni di un enumerativo dato il suo tipo
    Public Function EnumGetArrayDescriptions(ByVal enumTipo As Type) As String()
        ' Built in parallel to EnumGetArrayValues. Element i is the description of the value at
        ' position i of Enum.GetValues, so the two arrays can be paired index by index.
        Dim vettoreDescrizioniEnumTipo As Array
        Dim vettoreDescrizioniEnumTipo_string() As String

        vettoreDescrizioniEnumTipo = System.Enum.GetValues(enumTipo)
        ReDim vettoreDescrizioniEnumTipo_string(vettoreDescrizioniEnumTipo.Length - 1)
        For I As Integer = 0 To vettoreDescrizioniEnumTipo.Length - 1
            vettoreDescrizioniEnumTipo_string(I) = EnumGetDescriptionFromValue(enumTipo, vettoreDescrizioniEnumTipo.GetValue(I))
        Next
        Return vettoreDescrizioniEnumTipo_string
    End Function
#End Region

#Region "Funzioni ed enumerativi generico per il trasferimento dei dati da controllo a riga"
    ''' <summary>
    ''' Chooses the direction of each *MoveValue helper. FromRow copies the column value into the
    ''' control; any other value writes the control's value into the column.
    ''' </summary>
    Public Enum DirectionEnum
        FromRow
        ToRow
    End Enum
#End Region

#Region "Funsioni per gestire la conversione e il numero massimo della lunghezza di un controllo"
    ''' <summary>
    ''' Shows a MsgBox_Fatto error when one of the four Fd box types has not been marked as
    ''' configured; TextBoxSetConstraints sets that mark. Plain TextBox instances and other types
    ''' leave maxLength True and never warn. Both TextBoxFromRow and TextBoxToRow call it on every
    ''' transfer, so a field that skipped TextBoxSetConstraints shows the message on each load and
    ''' each save.
    ''' </summary>
    Private Sub IsMaxLengthManualSet(ByVal txtBox As TextBox)
        Dim maxLength As Boolean = True
        If TypeOf txtBox Is FdTextBoxExt Then
            maxLength = CType(txtBox, FdTextBoxExt).FdMaxLengthManualSet
        ElseIf TypeOf txtBox Is FdIntegerBoxExt Then
            maxLength = CType(txtBox, FdIntegerBoxExt).FdMaxLengthManualSet
        ElseIf TypeOf txtBox Is FdDecimalBoxExt Then
            maxLength = CType(txtBox, FdDecimalBoxExt).FdMaxLengthManualSet
        ElseIf TypeOf txtBox Is FdDateBoxExt Then
            maxLength = CType(txtBox, FdDateBoxExt).FdMaxLengthManualSet
        End If
        If Not maxLength Then
            MsgBox_Fatto.Error(Nothing, Shortcut.Traduci("Attenzione! Non è stata settata la proprietà 'MaxLength' per il campo") & Shortcut.TraApici(txtBox.Name, "'", "'", True), True)
        End If
    End Sub

#Region "Textbox"
    ''' <summary>
    ''' A DBNull column clears the text. Date boxes show the full date and time when FdShowTime is
    ''' set, otherwise only the short date, both in the current culture. Time boxes receive the raw
    ''' column value through FdValue. Every other text box gets the value's ToString.
    ''' </summary>
    Public Sub TextBoxFromRow(ByVal columnName As String, ByVal row As DataRow, ByVal txtBox As TextBox)
        IsMaxLengthManualSet(txtBox)
        If txtBox Is Nothing Then
            Exit Sub
        End If

        If Not IsDBNull(row(columnName)) Then
            If TypeOf txtBox Is FdDateBoxExt Then
                If CType(txtBox, FdDateBoxExt).FdShowTime Then
                    txtBox.Text = CDate(row(columnName)).ToString()
                Else
                    txtBox.Text = CDate(row(columnName)).ToShortDateString()
                End If
            ElseIf TypeOf txtBox Is FdTimeBoxExt Then
                CType(txtBox, FdTimeBoxExt).FdValue = row(columnName)
            Else
                txtBox.Text = row(columnName).ToString()
            End If
        Else
            txtBox.Text = String.Empty
        End If
    End Sub

    'Aggiunto il 6 FEBBRAIO 2008
    Public Sub TextBoxToRow(ByVal columnName As String, ByVal row As DataRow, ByVal txtBox As TextBox)
        ' nel passaggio orizzontale, scrivendo i dati dal controllo alla corrispondente colonna di
        ' una riga della tabella, è necessario gestire correttamente i campi non riempiti.
        ' per questa ragione controlliamo che il controllo sia stato riempito con un valore
        ' che potrà poi trasferire regolarmente alla colonna; in caso contrario
        ' sarà convertita a DBNull se il campo ammette tale valore, altrimenti inizializzata
        ' al suo valore di default, inteso come valore solitamente associato al tipo
        ' (es. ""  per le stringhe e 0 per gli interi)
        IsMaxLengthManualSet(txtBox)

        ' Beyond the rule stated above, date columns that refuse nulls receive
        ' Configuration.Env.Workdate rather than a type default. Every other non-string column
        ' gets integer 0, which the DataRow converts to the column's type, for example 0D for a
        ' decimal column.
        If txtBox.Text = String.Empty Then
            If row.Table.Columns(columnName).AllowDBNull Then
                row(columnName) = Convert.DBNull
            ElseIf row.Table.Columns(columnName).DataType Is GetType(String) Then
                row(columnName) = String.Empty
            ElseIf row.Table.Columns(columnName).DataType Is GetType(Date) Then
                row(columnName) = Configuration.Env.Workdate
            Else
                row(columnName) = CInt(0)
            End If
            ' lo stesso principio è stato applicato per i campi non vuoti.
            ' in precedenza li copiavamo nella colonna della riga senza adattarlo al tipo
            ' di dato in essa contenuta, con la modifica lo convertiamo
        Else
            Dim dataType As Type
            dataType = row.Table.Columns(columnName).DataType
            ' Convert.ChangeType parses the text with the current culture. Text that does not fit
            ' the column type, such as "12a" for an Int32 column, throws FormatException to the
            ' caller, and the column keeps its previous value.
            row(columnName) = Convert.ChangeType(txtBox.Text, dataType)
        End If

    End Sub

    'Aggiunto il 6 FEBBRAIO 2008
    Public Sub TextBoxMoveValue(ByVal direction As DirectionEnum, ByVal columnName As String, ByVal row As DataRow, ByVal txtBox As TextBox)
        ' eseguiamo il trasferimento del dato contenuto nella colonna della riga
        ' all'interno del controllo (passaggio verticale) oppure la sua scrittura
        ' nella colonna procedendo dal controllo alla riga (passaggio orizzontale)

        If direction = DirectionEnum.FromRow Then
            ' Only FromRow reads from the row; every other direction value takes the write path.
            TextBoxFromRow(columnName, row, txtBox)
        Else
            TextBoxToRow(columnName, row, txtBox)
        End If

    End Sub

    ''' <summary>
    ''' Configures the control from the column's schema, fetched once per table name through
    ''' ManageHash. Integer boxes are checked to be bound to integer columns and take the column's
    ''' nullability. Decimal boxes take precision, scale and nullability. Plain Fd text boxes and
    ''' other TextBox types take the character maximum length. Date boxes take a fixed length. Each
    ''' Fd type is also marked as configured, so IsMaxLengthManualSet stays quiet later.
    ''' </summary>
    Public Sub TextBoxSetConstraints(ByVal database As FdDatabase, ByVal columnName As String, ByVal tableName As String, ByVal txtBox As TextBox)
        If database Is Nothing Then
            MsgBox_Fatto.Stop(Nothing, Shortcut.Traduci("Il set della proprietà 'MaxLenght' per la tabella") & Shortcut.TraApici(tableName, "'", "'", True) & Shortcut.Traduci("colonna") & Shortcut.TraApici(columnName, "'", "'", True) & Shortcut.Traduci("non può essere eseguito perchè il parametro 'Database' è a 'Nothing'", "Funzione 'TextBoxMaxLenght' in 'Common' progetto 'Vellelio310.Framework'"), True)
        End If
        If TypeOf txtBox Is FdIntegerBoxExt Then
            Base.CheckInteger(database, tableName, columnName)
            CType(txtBox, FdIntegerBoxExt).FdMaxLengthManualSet = True
            CType(txtBox, FdIntegerBoxExt).FdAllowNull = Base.GetAllowNull(database, tableName, columnName)
        ElseIf TypeOf txtBox Is FdDecimalBoxExt Then
            With CType(txtBox, FdDecimalBoxExt)
                .FdPrecision = Base.GetNumericPrecision(database, tableName, columnName)
                .FdScale = Base.GetNumericScale(database, tableName, columnName)
            End With
            CType(txtBox, FdDecimalBoxExt).FdMaxLengthManualSet = True
            CType(txtBox, FdDecimalBoxExt).FdAllowNull = Base.GetAllowNull(database, tableName, columnName)
        ElseIf TypeOf txtBox Is FdTextBoxExt Then
            ' GetMaxLength gives the declared length only for character column types. It gives 0
            ' for any other type, and also when the schema or the column cannot be found.
            txtBox.MaxLength = Base.GetMaxLength(database, tableName, columnName)
            CType(txtBox, FdTextBoxExt).FdMaxLengthManualSet = True
        ElseIf TypeOf txtBox Is FdDateBoxExt Then
            Base.CheckDate(database, tableName, columnName)
            ' The length does not depend on the column: 19 characters are 10 for the date, one
            ' space and 8 for hh:mm:ss; without time only the 10 date characters are allowed.
            If CType(txtBox, FdDateBoxExt).FdShowTime Then
                txtBox.MaxLength = 19
            Else
                txtBox.MaxLength = 10
            End If
            CType(txtBox, FdDateBoxExt).FdMaxLengthManualSet = True
        Else
            txtBox.MaxLength = Base.GetMaxLength(database, tableName, columnName)
        End If
    End Sub

    ''' <summary>
    ''' Stops FdModified from turning on for keystrokes that do not change the text. The flag is
    ''' reached through reflection, non-public members included, so this works for any FdTextBoxBase
    ''' subclass with a property of that name. If no such property exists, info is Nothing and the
    ''' call throws NullReferenceException. The method only clears the flag or writes back the value
    ''' it read; it never sets it, so marking a real change stays the control's own job.
    ''' </summary>
    Public Sub TextBoxCheckAndUpdateFdModified(ByVal txt As FdTextBoxBase, ByVal e As KeyEventArgs)
        Dim isModified As Boolean = False

        'Acquisizione della proprietà
        Dim info As System.Reflection.PropertyInfo = txt.GetType().GetProperty("FdModified", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.NonPublic)
        isModified = CType(info.GetValue(txt, Nothing), Boolean)

        ' Modifiers is compared for equality, so combinations such as Ctrl+Shift match no branch
        ' and leave the flag as read. With Ctrl alone, copy (C or Insert) and arrow moves count as
        ' unchanged, and Ctrl+X counts as unchanged only when nothing is selected. Ctrl+V and
        ' other Ctrl keys keep the current flag.
        If e.Modifiers = Keys.Control Then
            If (e.KeyCode = Keys.C OrElse e.KeyCode = Keys.Insert) OrElse (e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Left OrElse e.KeyCode = Keys.Right) Then
                'Copia o spostamento: lo stato viene impostato come non modificato
                isModified = False
            ElseIf (e.KeyCode = Keys.X) Then
                ' A zero selection length means Ctrl+X removes nothing, so the flag is cleared.
                If CType(txt, TextBoxBase).SelectionLength = 0 Then
                    'Se non ha selezionato nulla non ha tagliato alcun testo
                    isModified = False
                End If
            ElseIf e.KeyCode = Keys.ControlKey Then
                'Se premo una combinazione di tasti con il bottone CTRL, NON cambio lo stato della proprietà FdModified
                isModified = False
            End If
        ElseIf e.Modifiers = Keys.Alt Then
            'Ho premuto ALT e quindi non ho modificato il valore del campo
            isModified = False
        ElseIf e.Modifiers = Keys.Shift Then
            'Se premo una combinazione di tasti con il bottone MAIUSC, NON cambio lo stato della proprietà FdModified
            If e.KeyCode = Keys.Tab OrElse e.KeyCode = Keys.ShiftKey Then
                ' With Shift alone, only Tab and the Shift key itself count as unchanged; Shift
                ' plus a letter keeps the flag as read.
                isModified = False
            End If
        Else
            'I tasti MAIUSC, CTRL ed ALT, ESC, ENTER, i tasti Win e dell'applicazione contestuale,
            'i tasti di navigazione ed i tasti funzione non modificano il valore del campo
            If e.KeyCode = Keys.Menu OrElse e.KeyCode = Keys.ControlKey OrElse e.KeyCode = Keys.ShiftKey OrElse _
               e.KeyCode = Keys.Escape OrElse e.KeyCode = Keys.Enter OrElse _
               e.KeyCode = Keys.LWin OrElse e.KeyCode = Keys.RWin OrElse e.KeyCode = Keys.Apps OrElse _
               e.KeyCode = Keys.Insert OrElse e.KeyCode = Keys.Home OrElse e.KeyCode = Keys.End OrElse _
               e.KeyCode = Keys.PageUp OrElse e.KeyCode = Keys.PageDown OrElse _
               e.KeyCode = Keys.F1 OrElse e.KeyCode = Keys.F2 OrElse e.KeyCode = Keys.F3 OrElse e.KeyCode = Keys.F4 OrElse _
               e.KeyCode = Keys.F5 OrElse e.KeyCode = Keys.F6 OrElse e.KeyCode = Keys.F7 OrElse e.KeyCode = Keys.F8 OrElse _
               e.KeyCode = Keys.F9 OrElse e.KeyCode = Keys.F10 OrElse e.KeyCode = Keys.F11 OrElse e.KeyCode = Keys.F12 OrElse _
               e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Left OrElse e.KeyCode = Keys.Right Then
                ' Without modifiers, the listed navigation, function and system keys clear the
                ' flag. Delete and Back are not in the list, so they, like printable keys, leave
                ' the flag as read.
                isModified = False
            End If
        End If

        ' Writes the result back through the same reflected property. The flag therefore ends
        ' either False or at the value it had before the key.
        info.SetValue(txt, isModified, Nothing)

    End Sub
#End Region

#Region "CheckBox"
    ''' <summary>
    ''' Three-state check boxes show a DBNull column as Indeterminate; two-state boxes show it as
    ''' unchecked. Non-null values go through CBool, so in a numeric column 0 unchecks the box and
    ''' any other number checks it.
    ''' </summary>
    Public Sub CheckBoxFromRow(ByVal columnName As String, ByVal row As DataRow, ByVal chkBox As CheckBox)
        If chkBox Is Nothing Then
            Exit Sub
        End If

        If chkBox.ThreeState Then
            If Not IsDBNull(row(columnName)) Then
                If CBool(row(columnName)) Then
                    chkBox.CheckState = CheckState.Checked
                Else
                    chkBox.CheckState = CheckState.Unchecked
                End If
            Else
                chkBox.CheckState = CheckState.Indeterminate
            End If
        Else
            If Not IsDBNull(row(columnName)) Then
                chkBox.Checked = CBool(row(columnName))
            Else
                chkBox.Checked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the checked state converted by Convert.ChangeType to the column type. True becomes 1
    ''' in an integer column and "True" in a string column. Only a three-state box can write DBNull,
    ''' by being Indeterminate; a two-state box always writes a value, even when the column allows
    ''' nulls.
    ''' </summary>
    Public Sub CheckBoxToRow(ByVal columnName As String, ByVal row As DataRow, ByVal chkBox As CheckBox)
        Dim dataType As Type
        dataType = row.Table.Columns(columnName).DataType

        If chkBox.ThreeState Then
            If chkBox.CheckState = CheckState.Indeterminate Then
                row(columnName) = Convert.DBNull
            Else
                row(columnName) = Convert.ChangeType(chkBox.Checked, dataType)
            End If
        Else
            row(columnName) = Convert.ChangeType(chkBox.Checked, dataType)
        End If

    End Sub

    Public Sub CheckBoxMoveValue(ByVal direction As DirectionEnum, ByVal columnName As String, ByVal row As DataRow, ByVal chkBox As CheckBox)

        If direction = DirectionEnum.FromRow Then
            CheckBoxFromRow(columnName, row, chkBox)
        Else
            CheckBoxToRow(columnName, row, chkBox)
        End If

    End Sub
#End Region

#Region "DateTimePicker"
    ''' <summary>
    ''' A DBNull column sets the picker to Configuration.Env.Workdate and, when the picker shows a
    ''' check box, unchecks it. That check box state is how DateTimePickerToRow later tells an empty
    ''' value from a real one. setDateOnly trims the time after either branch.
    ''' </summary>
    Public Sub DateTimePickerFromRow(ByVal columnName As String, ByVal row As DataRow, ByVal dtp As DateTimePicker, Optional ByVal setDateOnly As Boolean = False)
        If dtp Is Nothing Then
            Exit Sub
        End If

        If Not IsDBNull(row(columnName)) Then
            dtp.Value = CDate(row(columnName))
            If dtp.ShowCheckBox Then
                dtp.Checked = True
            End If
        Else
            dtp.Value = Configuration.Env.Workdate
            If dtp.ShowCheckBox Then
                dtp.Checked = False
            End If
        End If
        If setDateOnly Then
            ' Drops the time and keeps the date part.
            dtp.Value = dtp.Value.Date
        End If

    End Sub

    ''' <summary>
    ''' With a check box, only a checked picker writes its value. An unchecked one writes DBNull if
    ''' the column allows it, otherwise the working date. Without a check box, the picker value is
    ''' always written. setDateOnly then truncates the stored value to midnight, but only when it is
    ''' not null, so an unchecked nullable picker stays DBNull.
    ''' </summary>
    Public Sub DateTimePickerToRow(ByVal columnName As String, ByVal row As DataRow, ByVal dtp As DateTimePicker, Optional ByVal setDateOnly As Boolean = False)
        Dim dataType As Type
        If dtp.ShowCheckBox Then
            If dtp.Checked Then
                dataType = row.Table.Columns(columnName).DataType
                row(columnName) = Convert.ChangeType(dtp.Value, dataType)
            Else
                If row.Table.Columns(columnName).AllowDBNull Then
                    row(columnName) = Convert.DBNull
                Else
                    row(columnName) = Configuration.Env.Workdate
                End If
            End If
        Else
            dataType = row.Table.Columns(columnName).DataType
            row(columnName) = Convert.ChangeType(dtp.Value, dataType)

        End If
        If setDateOnly AndAlso Not IsDBNull(row(columnName)) Then
            row(columnName) = CDate(row(columnName)).Date
        End If

    End Sub

    Public Sub DateTimePickerMoveValue(ByVal direction As DirectionEnum, ByVal columnName As String, ByVal row As DataRow, ByVal dtp As DateTimePicker, Optional ByVal setDateOnly As Boolean = False)

        If direction = DirectionEnum.FromRow Then
            DateTimePickerFromRow(columnName, row, dtp, setDateOnly)
        Else
            DateTimePickerToRow(columnName, row, dtp, setDateOnly)
        End If

    End Sub
#End Region

#Region "ComboBox"
    ''' <summary>
    ''' For DropDownList combos, an unbound list is positioned by setting Text, which selects the
    ''' item with that text. A bound list is positioned through SelectedValue. Editable combos just
    ''' take the value converted by CStr. A DBNull column empties the text.
    ''' </summary>
    Public Sub ComboBoxFromRow(ByVal columnName As String, ByVal row As DataRow, ByVal cmbBox As ComboBox)
        If cmbBox Is Nothing Then
            Exit Sub
        End If

        If Not IsDBNull(row(columnName)) Then
            If cmbBox.DropDownStyle = ComboBoxStyle.DropDownList Then
                If cmbBox.DataSource Is Nothing Then
                    cmbBox.Text = row(columnName).ToString()
                Else
                    cmbBox.SelectedValue = row(columnName)
                End If
            Else
                cmbBox.Text = CStr(row(columnName))
            End If
        Else
            cmbBox.Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' A combo counts as empty when its text is empty or, for DropDownList, when the selected value
    ''' is DBNull. DBNull is the value of the blank row that ComboBoxBindToTable adds when allowNull
    ''' is set. Empty combos store DBNull when the column allows it, otherwise an empty string or
    ''' integer 0.
    ''' </summary>
    Public Sub ComboBoxToRow(ByVal columnName As String, ByVal row As DataRow, ByVal cmbBox As ComboBox)
        Dim isStringEmpty As Boolean

        If cmbBox.DropDownStyle = ComboBoxStyle.DropDownList Then
            isStringEmpty = (cmbBox.SelectedValue Is DBNull.Value) OrElse (cmbBox.Text = String.Empty)
        Else
            isStringEmpty = (cmbBox.Text = String.Empty)
        End If

        If isStringEmpty Then
            If row.Table.Columns(columnName).AllowDBNull Then
                row(columnName) = Convert.DBNull
            ElseIf row.Table.Columns(columnName).DataType Is GetType(String) Then
                row(columnName) = String.Empty
            Else
                row(columnName) = CInt(0)
            End If
        Else
            Dim dataType As Type
            dataType = row.Table.Columns(columnName).DataType

            If cmbBox.DropDownStyle = ComboBoxStyle.DropDownList Then
                ' An unbound DropDownList has a Nothing SelectedValue, so its text is stored. A
                ' bound one stores the value member, converted to the column type.
                If cmbBox.SelectedValue Is Nothing Then
                    row(columnName) = Convert.ChangeType(cmbBox.Text, dataType)
                Else
                    row(columnName) = Convert.ChangeType(cmbBox.SelectedValue, dataType)
                End If
            Else
                row(columnName) = Convert.ChangeType(cmbBox.Text, dataType)
            End If
        End If

    End Sub

    Public Sub ComboBoxMoveValue(ByVal direction As DirectionEnum, ByVal columnName As String, ByVal row As DataRow, ByVal cmbBox As ComboBox)

        If direction = DirectionEnum.FromRow Then
            ComboBoxFromRow(columnName, row, cmbBox)
        Else
            ComboBoxToRow(columnName, row, cmbBox)
        End If

    End Sub

    ''' <summary>
    ''' Only string columns get a length limit; other columns leave the combo's MaxLength as it was.
    ''' The table's TableName must equal the database table name for the schema lookup to find the
    ''' column.
    ''' </summary>
    Public Sub ComboBoxSetConstraints(ByVal database As FdDatabase, ByVal columnName As String, ByVal table As DataTable, ByVal cmbBox As ComboBox)
        If table.Columns(columnName).DataType Is GetType(String) Then
            cmbBox.MaxLength = Base.GetMaxLength(database, table.TableName, columnName)
        End If
    End Sub

    ''' <summary>
    ''' Runs a SELECT of the value and display columns, with the WHERE and ORDER BY texts appended
    ''' as given. It then binds the combo to a new table holding only those columns, named and typed
    ''' as in the passed table. Handlers are detached first and reattached only at the end, after
    ''' DataSource, ValueMember and DisplayMember have all been set again.
    ''' </summary>
    Public Sub ComboBoxBindToTable(ByVal combo As ComboBox, ByVal database As FdDatabase, ByVal table As DataTable, ByVal valueMember As String, ByVal displayMember As String, ByVal whereClause As String, ByVal orderByClause As String, Optional ByVal allowNull As Boolean = False, Optional ByVal exitOnFillErrorIFNotAllowNull As Boolean = True)

        Dim objcommand As New FdQuery(database, 30)
        Dim newTable As DataTable
        Dim newRow1 As DataRow
        ' Sorted is switched off so the row order, from ORDER BY and with the blank row first, is
        ' the order shown.
        combo.Sorted = False

        ' simulate comboBox detach events, for avoid intermediate state manage
        '----------------------------------------------------------------------------
        Dim comboEventsManager As EventsManager

        comboEventsManager = New EventsManager(combo)
        comboEventsManager.DetachEvents()
        combo.DataSource = Nothing
        combo.ValueMember = Nothing
        combo.DisplayMember = Nothing
        '----------------------------------------------------------------------------


        newTable = New DataTable
        ' The new table mirrors the value column, and the display column when it differs, with the
        ' source table's types and expressions. LoadDataRow later fills it by position from the
        ' query result, which is why the SELECT lists the columns in the same order.
        newTable.Columns.Add(New DataColumn(table.Columns(valueMember).ColumnName, table.Columns(valueMember).DataType, table.Columns(valueMember).Expression))

        If valueMember <> displayMember Then
            newTable.Columns.Add(New DataColumn(table.Columns(displayMember).ColumnName, table.Columns(displayMember).DataType, table.Columns(displayMember).Expression))
            objcommand.CommandText = String.Format("SELECT {0},{1} FROM {2}", valueMember, displayMember, table.TableName)
        Else
            objcommand.CommandText = String.Format("SELECT {0} FROM {1}", valueMember, table.TableName)
        End If

        If whereClause <> String.Empty Then
            objcommand.CommandText &= " WHERE " & whereClause
        End If
        If orderByClause <> String.Empty Then
            objcommand.CommandText &= " ORDER BY " & orderByClause
        End If

        objcommand.Execute()

        ' With allowNull, a blank row (empty display text, DBNull value) is added before the data
        ' rows, so it is the first item; ComboBoxToRow reads that DBNull as empty. Without
        ' allowNull, an empty result only raises the stop message when
        ' exitOnFillErrorIFNotAllowNull is set.
        If allowNull Then
            newRow1 = newTable.NewRow()
            newRow1(displayMember) = String.Empty
            newRow1(valueMember) = DBNull.Value
            newTable.Rows.Add(newRow1)
        Else
            If objcommand.Table.Rows.Count = 0 Then
                If exitOnFillErrorIFNotAllowNull Then
                    MsgBox_Fatto.Stop(Nothing, Shortcut.Traduci("La tabella") & Shortcut.TraApici(table.TableName, "'", "'", True) & Shortcut.Traduci("richiesta per lo riempimento di un combo che non ammette null, è vuota"), True)
                End If
            End If
        End If

        For Each di As DataRow In objcommand.Table.Rows
            ' LoadDataRow with acceptChanges True and no primary key appends each row as
            ' Unchanged, matching values by position.
            newTable.LoadDataRow(di.ItemArray, True)
        Next
        objcommand.Dispose()

        combo.DataSource = newTable
        combo.ValueMember = valueMember
        combo.DisplayMember = displayMember

        ' simulate comboBox re-attach events
        '//--------------------------------
        comboEventsManager.AttachEvents()
        comboEventsManager.Dispose()
        comboEventsManager = Nothing
        '//--------------------------------
    End Sub

    ''' <summary>
    ''' In-memory twin of the database overload. Rows come from DataTable.Select, so whereClause and
    ''' orderByClause use DataTable expression syntax rather than SQL, and an empty string for
    ''' either means no filter or the table's own order. The emptiness check looks at the whole
    ''' source table before filtering, so a filter that matches nothing raises no message.
    ''' </summary>
    Public Sub ComboBoxBindToTable(ByVal combo As ComboBox, ByVal table As DataTable, ByVal valueMember As String, ByVal displayMember As String, ByVal whereClause As String, ByVal orderByClause As String, Optional ByVal allowNull As Boolean = False, Optional ByVal exitOnFillErrorIFNotAllowNull As Boolean = True)

        Dim newTable As DataTable
        Dim newRow1 As DataRow

        Dim rows As DataRow()

        combo.Sorted = False

        ' simulate comboBox detach events, for avoid intermediate state manage
        '----------------------------------------------------------------------------
        Dim comboEventsManager As EventsManager

        comboEventsManager = New EventsManager(combo)
        comboEventsManager.DetachEvents()
        combo.DataSource = Nothing
        combo.ValueMember = Nothing
        combo.DisplayMember = Nothing
        '----------------------------------------------------------------------------


        newTable = New DataTable
        newTable.Columns.Add(New DataColumn(table.Columns(valueMember).ColumnName, table.Columns(valueMember).DataType, table.Columns(valueMember).Expression))

        If valueMember <> displayMember Then
            newTable.Columns.Add(New DataColumn(table.Columns(displayMember).ColumnName, table.Columns(displayMember).DataType, table.Columns(displayMember).Expression))
        End If

        If allowNull Then
            newRow1 = newTable.NewRow()
            newRow1(displayMember) = String.Empty
            newRow1(valueMember) = DBNull.Value
            newTable.Rows.Add(newRow1)
        Else
            If table.Rows.Count = 0 Then
                If exitOnFillErrorIFNotAllowNull Then
                    MsgBox_Fatto.Stop(Nothing, Shortcut.Traduci("La tabella") & Shortcut.TraApici(table.TableName, "'", "'", True) & Shortcut.Traduci("richiesta per lo riempimento di un combo che non ammette null, è vuota"), True)
                End If
            End If
        End If

        rows = table.Select(whereClause, orderByClause)

        For Each oldRow As DataRow In rows
            If valueMember <> displayMember Then
                ' Rows are added by position, value first and display second, matching the column
                ' order built above.
                newTable.Rows.Add(New Object() {oldRow(valueMember), oldRow(displayMember)})
            Else
                newTable.Rows.Add(New Object() {oldRow(valueMember)})
            End If

        Next

        combo.DataSource = newTable
        combo.ValueMember = valueMember
        combo.DisplayMember = displayMember

        ' simulate comboBox re-attach events
        '//--------------------------------
        comboEventsManager.AttachEvents()
        comboEventsManager.Dispose()
        comboEventsManager = Nothing
        '//--------------------------------

    End Sub

    ''' <summary>
    ''' Builds "code - description" texts in SQL, padding codes with spaces to a common width so
    ''' descriptions line up in a fixed-width font, then binds the result through the in-memory
    ''' overload. leftAlign pads after the code, otherwise before it. With width 6, code "AB" and
    ''' description "Penna" give "AB     - Penna" left-aligned or "    AB - Penna" right-aligned.
    ''' The composed text takes the display column's name, and a null description shows as empty.
    ''' </summary>
    Public Sub ComboBoxBindToTableWithDecode(ByVal combo As ComboBox, ByVal database As FdDatabase, ByVal table As DataTable, ByVal valueMember As String, ByVal displayMember As String, ByVal whereClause As String, ByVal orderByClause As String, Optional ByVal allowNull As Boolean = False, Optional ByVal exitOnFillErrorIfNotAllowNull As Boolean = True, Optional ByVal codeMaxLenght As Integer = -1, Optional ByVal leftAlign As Boolean = True)

        Dim cmdQuery As FdQuery = Nothing
        Dim commandText As String
        Dim commandTextAggiuntivo As String = "" 'serve per far ordare per colonne aggiuntive

        Try

            cmdQuery = New FdQuery(database, 30)

            'determina il numero massimo di caratteri del campo valueMember
            Try
                ' When no width is passed, the widest code in the filtered table is measured with
                ' MAX(Len(...)). The width stays 6 when that query fails, returns no row or
                ' returns NULL, as it does for an empty table.
                If codeMaxLenght = -1 Then
                    codeMaxLenght = 6
                    commandText = String.Format("SELECT MAX(Len({0})) FROM {1}", valueMember, table.TableName)
                    If whereClause <> "" Then commandText &= " WHERE " & whereClause
                    cmdQuery.CommandText = commandText
                    cmdQuery.Execute()
                    If cmdQuery.Execute Then
                        If cmdQuery.Table.Rows.Count > 0 Then
                            cmdQuery.MoveAt(0)
                            If CObj(cmdQuery.Row(0)) IsNot DBNull.Value Then
                                codeMaxLenght = cmdQuery.Row(0)
                            End If
                        End If
                    End If
                End If
            Catch ex As Exception
                codeMaxLenght = 6
            End Try

            ' determina il valore di commandTextAggiuntivo usato per duplicare l'order by sulle colonne aggiuntive
            ' es se ho l'order by = Nome, Cognome diventa commandText = ... ORDER BY (fisso) Codice, quello qua sotto = ,Nome, Cognome
            '------------------------------------------------------------------------------------------------------
            If orderByClause <> "" Then
                ' Strips the value and display column names from the ORDER BY text, leaving only
                ' extra sort columns, then removes stray commas. With display member Descrizione
                ' and value member Codice, "Descrizione,Citta" becomes ",Citta" and then "Citta".
                commandTextAggiuntivo = orderByClause.Replace(displayMember, "")
                commandTextAggiuntivo = commandTextAggiuntivo.Replace(valueMember, "")
                If commandTextAggiuntivo.StartsWith(",") Then commandTextAggiuntivo = commandTextAggiuntivo.Substring(1)
                If commandTextAggiuntivo.EndsWith(",") Then commandTextAggiuntivo = commandTextAggiuntivo.Substring(0, commandTextAggiuntivo.Length - 1)
                commandTextAggiuntivo = commandTextAggiuntivo.Replace(",,", ",")

            End If
            '-----------------------------------------------------------------------------------------------------

            If leftAlign Then
                If table.Columns(displayMember).DataType Is GetType(String) Then
                    commandText = String.Format("SELECT  (Convert(varchar, {1}) + REPLICATE(' ', {0} - Len({1})) + ' - ' + (CASE WHEN {2} IS NULL THEN '' ELSE {2} END)) AS {2}, {1}", codeMaxLenght, valueMember, displayMember)
                Else
                    commandText = String.Format("SELECT  (Convert(varchar, {1}) + REPLICATE(' ', {0} - Len({1})) + ' - ' + (CASE WHEN {2} IS NULL THEN '' ELSE Convert(varchar,{2}) END)) AS {2}, {1}", codeMaxLenght, valueMember, displayMember)
                End If

            Else
                If table.Columns(displayMember).DataType Is GetType(String) Then
                    commandText = String.Format("SELECT  (REPLICATE(' ', {0} - Len({1}))  + Convert(varchar, {1}) + ' - ' + (CASE WHEN {2} IS NULL THEN '' ELSE {2} END)) AS {2}, {1}", codeMaxLenght, valueMember, displayMember)
                Else
                    commandText = String.Format("SELECT  (REPLICATE(' ', {0} - Len({1})) + Convert(varchar, {1}) +  ' - ' + (CASE WHEN {2} IS NULL THEN '' ELSE Convert(varchar,{2}) END)) AS {2}, {1}", codeMaxLenght, valueMember, displayMember)

                End If
            End If

            ' The extra sort columns are selected too because the ORDER BY is not sent to the
            ' server. The in-memory overload applies orderByClause through DataTable.Select, which
            ' can sort only on columns present in the result.
            If commandTextAggiuntivo <> "" Then commandText &= "," & commandTextAggiuntivo

            commandText &= String.Format(" FROM {0}", table.TableName)
            If whereClause <> "" Then commandText &= " WHERE " & whereClause

            cmdQuery.CommandText = commandText
            cmdQuery.Execute()
            cmdQuery.Table.TableName = table.TableName
            ' The filter has already been applied in SQL, so the in-memory overload gets an empty
            ' filter. TableName is copied so its empty-table message names the real table.
            ComboBoxBindToTable(combo, cmdQuery.Table, valueMember, displayMember, "", orderByClause, allowNull, exitOnFillErrorIfNotAllowNull)

        Catch ex As Exception
            MsgBox_Fatto.Stop(Nothing, Shortcut.Traduci("Errore di programmazione in fase di binding del combobox sulla tabella") & Shortcut.TraApici(table.TableName, "'", "'", True), True)
            Exit Sub
        Finally
            cmdQuery.Dispose() : cmdQuery = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Fills the combo with the values of the fields of a type nested in baseType, each value used
    ''' as both value and text. When currentType is not nested in baseType, GetSubClassValues shows
    ''' a message and returns an empty array, so only the blank row (if allowNull) is bound. The
    ''' filter is matched against field values, not field names, and filterCollection is read only
    ''' when a filter mode is set.
    ''' </summary>
    Public Sub ComboBoxBindToClass(ByVal combo As ComboBox, ByVal baseType As Type, ByVal currentType As Type, ByVal allowNull As Boolean, ByVal filterCollection As StringCollection, ByVal filterMode As filterType)
        Dim values() As String
        Dim bindTable As DataTable
        Dim colValue As DataColumn
        Dim colDescrizione As DataColumn

        values = GetSubClassValues(baseType, currentType)
        bindTable = New DataTable
        colValue = New DataColumn("Value")
        colDescrizione = New DataColumn("Description")
        bindTable.Columns.AddRange(New DataColumn() {colValue, colDescrizione})

        Dim Applica As Boolean
        For I As Integer = 0 To values.Length - 1

            Applica = True

            If filterMode <> filterType.nothing Then
                If (filterMode = filterType.ShowNamesInList AndAlso filterCollection.IndexOf(values(I)) > -1) Then
                    Applica = True
                ElseIf (filterMode = filterType.HideNamesInList AndAlso filterCollection.IndexOf(values(I)) = -1) Then
                    Applica = True
                Else
                    Applica = False
                End If
            End If

            If Applica Then
                bindTable.Rows.Add(New Object() {values(I), values(I)})
            End If

        Next

        ComboBoxBindToTable(combo, bindTable, colValue.ColumnName, colDescrizione.ColumnName, String.Empty, String.Empty, allowNull, True)
    End Sub

    ''' <summary>
    ''' Unfiltered form; Nothing is passed for the collection, which is never read when the mode is
    ''' [nothing].
    ''' </summary>
    Public Sub ComboBoxBindToClass(ByVal combo As ComboBox, ByVal baseType As Type, ByVal currentType As Type, ByVal allowNull As Boolean)
        ComboBoxBindToClass(combo, baseType, currentType, allowNull, Nothing, filterType.nothing)
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------
    Private Sub ComboBoxBindToEnum(ByVal combo As ComboBox, ByVal sourceEnumType As Type, ByVal bindingMode As ComboBoxEnumBindType, ByVal filterCollection As StringCollection, ByVal filterMode As filterType, Optional ByVal allowNull As Boolean = False)
        ' Walks only the public static fields, which are the enum members, and skips the instance
        ' field that stores the value. Descriptions are translated through Shortcut.Traduci before
        ' use, so BindToDescription stores the translated text in both columns.
        combo.Sorted = False
        Dim bindTable As New DataTable
        Dim allEnumFields As FieldInfo()
        Dim enumFld As FieldInfo
        Dim descriptionAttributes() As Object
        Dim descriptionText As String
        Dim valueColumn As DataColumn = New DataColumn("Value")
        Dim displayMemberColumn As DataColumn = New DataColumn("Description")
        Dim nomeCampo As String

        If bindingMode = ComboBoxEnumBindType.BindToValue Then
            ' For BindToValue the Value column takes the enum's underlying type, Int32 for a
            ' default enum, so SelectedValue returns a number; in the other modes the column stays
            ' String.
            valueColumn.DataType = [Enum].GetUnderlyingType(sourceEnumType)
        End If

        bindTable.Columns.AddRange(New DataColumn() {valueColumn, displayMemberColumn})
        allEnumFields = sourceEnumType.GetFields(BindingFlags.Static Or BindingFlags.Public)

        Dim Applica As Boolean
        For Each enumFld In allEnumFields
            nomeCampo = enumFld.Name

            ' The filter compares field names exactly, since StringCollection.IndexOf is
            ' case-sensitive.
            If filterMode = filterType.ShowNamesInList AndAlso filterCollection.IndexOf(nomeCampo) > -1 Then
                Applica = True
            ElseIf filterMode = filterType.HideNamesInList AndAlso filterCollection.IndexOf(nomeCampo) = -1 Then
                Applica = True
            Else
                Applica = False
            End If

            If Applica Then
                descriptionAttributes = enumFld.GetCustomAttributes(GetType(System.ComponentModel.DescriptionAttribute), False)

                If descriptionAttributes.Length > 0 Then
                    descriptionText = CType(descriptionAttributes(0), System.ComponentModel.DescriptionAttribute).Description
                    descriptionText = Shortcut.Traduci(descriptionText)

                    If bindingMode = ComboBoxEnumBindType.BindToDescription Then
                        bindTable.Rows.Add(New Object() {descriptionText, descriptionText})
                    ElseIf bindingMode = ComboBoxEnumBindType.BindToName Then
                        bindTable.Rows.Add(New Object() {nomeCampo, descriptionText})
                    ElseIf bindingMode = ComboBoxEnumBindType.BindToValue Then
                        bindTable.Rows.Add(New Object() {enumFld.GetValue(sourceEnumType), descriptionText})
                    End If

                Else
                    If bindingMode = ComboBoxEnumBindType.BindToValue Then
                        bindTable.Rows.Add(New Object() {enumFld.GetValue(sourceEnumType), nomeCampo})
                    Else
                        bindTable.Rows.Add(New Object() {nomeCampo, nomeCampo})
                    End If
                End If
            End If
        Next

        ComboBoxBindToTable(combo, bindTable, valueColumn.ColumnName, displayMemberColumn.ColumnName, String.Empty, String.Empty, allowNull, True)
    End Sub

    ''' <summary>
    ''' The name array is copied into a StringCollection, and Nothing yields an empty one. With an
    ''' empty collection, HideNamesInList keeps every member and ShowNamesInList keeps none.
    ''' </summary>
    Public Sub ComboBoxBindToEnum(ByVal combo As ComboBox, ByVal sourceEnumType As Type, ByVal bindingMode As ComboBoxEnumBindType, ByVal filterNames() As String, ByVal filterMode As filterType, Optional ByVal allowNull As Boolean = False)
        Dim cs As New StringCollection
        If Not filterNames Is Nothing Then cs.AddRange(filterNames)
        ComboBoxBindToEnum(combo, sourceEnumType, bindingMode, cs, filterMode, allowNull)
    End Sub
    ''' <summary>
    ''' Unfiltered form: HideNamesInList with an empty list hides nothing.
    ''' </summary>
    Public Sub ComboBoxBindToEnum(ByVal combo As ComboBox, ByVal sourceEnumType As Type, ByVal bindingMode As ComboBoxEnumBindType, Optional ByVal allowNull As Boolean = False)
        ComboBoxBindToEnum(combo, sourceEnumType, bindingMode, New StringCollection, filterType.HideNamesInList, allowNull)
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------

    Public Sub ComboBoxBindToArray(ByVal combo As ComboBox, ByVal vettore() As String, Optional ByVal allowNull As Boolean = False)
        ' Each element is both value and text, kept in array order; the two columns are untyped
        ' and therefore String.
        combo.Sorted = False
        Dim bindTable As New DataTable
        Dim colValue As DataColumn
        Dim colDescrizione As DataColumn

        colValue = New DataColumn("Value")
        colDescrizione = New DataColumn("Description")

        bindTable.Columns.AddRange(New DataColumn() {colValue, colDescrizione})
        For I As Integer = 0 To vettore.Length - 1
            bindTable.Rows.Add(New Object() {vettore(I), vettore(I)})
        Next
        ComboBoxBindToTable(combo, bindTable, colValue.ColumnName, colDescrizione.ColumnName, String.Empty, String.Empty, allowNull, True)
    End Sub
    ''' <summary>
    ''' Integer elements land in String columns, so SelectedValue gives "5" for 5. ComboBoxToRow
    ''' converts it back to the row's column type.
    ''' </summary>
    Public Sub ComboBoxBindToArray(ByVal combo As ComboBox, ByVal vettore() As Integer, Optional ByVal allowNull As Boolean = False)
        combo.Sorted = False
        Dim bindTable As New DataTable
        Dim colValue As DataColumn
        Dim colDescrizione As DataColumn

        colValue = New DataColumn("Value")
        colDescrizione = New DataColumn("Description")

        bindTable.Columns.AddRange(New DataColumn() {colValue, colDescrizione})
        For I As Integer = 0 To vettore.Length - 1
            bindTable.Rows.Add(New Object() {vettore(I), vettore(I)})
        Next
        ComboBoxBindToTable(combo, bindTable, colValue.ColumnName, colDescrizione.ColumnName, String.Empty, String.Empty, allowNull, True)
    End Sub

#End Region

#Region "RichTextBox"
    ''' <summary>
    ''' The value is tried as RTF first. Text that is not valid RTF makes the Rtf setter throw
    ''' ArgumentException, and it is then shown as plain text instead. DBNull clears the box by
    ''' assigning an empty string to Rtf.
    ''' </summary>
    Public Sub RichTextBoxFromRow(ByVal columnName As String, ByVal row As DataRow, ByVal richTxtBox As RichTextBox)

        If richTxtBox Is Nothing Then
            Exit Sub
        End If

        If Not IsDBNull(row(columnName)) Then
            Try
                richTxtBox.Rtf = row(columnName).ToString()
            Catch ex As Exception
                richTxtBox.Text = row(columnName).ToString()
            End Try


        Else
            richTxtBox.Rtf = String.Empty
        End If

    End Sub

    ''' <summary>
    ''' Emptiness is judged on the plain Text, but a non-empty box stores its Rtf markup. The column
    ''' therefore receives formatting codes with the text, which RichTextBoxFromRow can restore. An
    ''' empty box stores DBNull, an empty string or 0 by column rules.
    ''' </summary>
    Public Sub RichTextBoxToRow(ByVal columnName As String, ByVal row As DataRow, ByVal richTxtBox As RichTextBox)
        Dim dataType As Type

        If richTxtBox.Text = String.Empty Then
            If row.Table.Columns(columnName).AllowDBNull Then
                row(columnName) = Convert.DBNull
            ElseIf row.Table.Columns(columnName).DataType Is GetType(String) Then
                row(columnName) = String.Empty
            Else
                row(columnName) = CInt(0)
            End If
        Else
            dataType = row.Table.Columns(columnName).DataType
            row(columnName) = Convert.ChangeType(richTxtBox.Rtf, dataType)
        End If

    End Sub

    Public Sub RichTextBoxMoveValue(ByVal direction As DirectionEnum, ByVal columnName As String, ByVal row As DataRow, ByVal richTxtBox As RichTextBox)

        If direction = DirectionEnum.FromRow Then
            RichTextBoxFromRow(columnName, row, richTxtBox)
        Else
            RichTextBoxToRow(columnName, row, richTxtBox)
        End If

    End Sub

    ''' <summary>
    ''' The character limit comes from the column schema; non-character columns give 0.
    ''' </summary>
    Public Sub RichTextBoxSetConstraints(ByVal database As FdDatabase, ByVal columnName As String, ByVal tableName As String, ByVal richTxtBox As RichTextBox)
        If database Is Nothing Then
            MsgBox_Fatto.Stop(Nothing, Shortcut.Traduci("Il set della proprietà 'MaxLenght' per la tabella") & Shortcut.TraApici(tableName, "'", "'", True) & Shortcut.Traduci("colonna") & Shortcut.TraApici(columnName, "'", "'", True) & Shortcut.Traduci("non può essere eseguito perchè il parametro 'Database' è a 'Nothing'", "Funzione 'RichTextBoxMaxLenght' in 'Common' progetto 'Vellelio310.Framework'"), True)
        End If
        richTxtBox.MaxLength = Base.GetMaxLength(database, tableName, columnName)
    End Sub

#End Region

#End Region

#Region "Funzione di gestione delle schede estese"
    ''' <summary>
    ''' Adds the three offsets to the date without normalising them, so large or negative parts roll
    ''' over. Adding 1 hour, 90 minutes and 0 seconds to midnight gives 02:30 on the same day, and
    ''' 25 hours move to the next day. Any time already in the date is kept and added to.
    ''' </summary>
    Public Function Combine(ByVal [date] As Date, ByVal hours As Integer, ByVal minutes As Integer, ByVal seconds As Integer) As Date
        Dim retVal As Date
        retVal = [date]
        retVal = retVal.AddHours(hours)
        retVal = retVal.AddMinutes(minutes)
        retVal = retVal.AddSeconds(seconds)

        Return retVal
    End Function
#End Region

#Region "Funzioni da spostare nelle funzioni e query"
    '----------------------------------------------------------------------------------------------------------------
    'da spostare nelle funzioni e query
    '----------------------------------------------------------------------------------------------------------------
    Private Function GetDBColumns(ByVal database As FdDatabase, ByVal tableName As String) As DataTable
        ' Returns a table named COLUMNS with COLUMN_NAME, DATA_TYPE (an OleDbType number),
        ' CHARACTER_MAXIMUM_LENGTH, IS_NULLABLE, NUMERIC_PRECISION and NUMERIC_SCALE, the columns
        ' the schema helpers read. Exceptions propagate to ManageHash, which then caches nothing
        ' for that table.
        Dim schemaTable As DataTable
        If database.ConnectionType = FdDatabase.ConnectionTypes.SqlClient Then
            ' SQL Server, opened through SqlClient (Mono has no OLE DB): the same columns from the schema of a
            ' SELECT on the database's own connection, the type (by SqlDbType) as the OleDbType OLE DB reports.
            Dim oleDbTypes() As OleDbType = {OleDbType.BigInt, OleDbType.Binary, OleDbType.Boolean, OleDbType.Char, OleDbType.DBTimeStamp, OleDbType.Numeric, OleDbType.Double, OleDbType.Binary, OleDbType.Integer, OleDbType.Currency, OleDbType.WChar, OleDbType.WChar, OleDbType.WChar, OleDbType.Single, OleDbType.Guid, OleDbType.DBTimeStamp, OleDbType.SmallInt, OleDbType.Currency, OleDbType.Char, OleDbType.Binary, OleDbType.UnsignedTinyInt, OleDbType.Binary, OleDbType.Char, OleDbType.Variant}
            schemaTable = New DataTable("COLUMNS")
            schemaTable.Columns.AddRange({New DataColumn("COLUMN_NAME"), New DataColumn("DATA_TYPE", GetType(Integer)), New DataColumn("CHARACTER_MAXIMUM_LENGTH", GetType(Integer)), New DataColumn("IS_NULLABLE", GetType(Boolean)), New DataColumn("NUMERIC_PRECISION", GetType(Integer)), New DataColumn("NUMERIC_SCALE", GetType(Integer))})
            ' The connection is closed again only if it was closed on entry, so a caller's open
            ' connection stays open.
            Dim wasClosed As Boolean = database.ConnectionState = ConnectionState.Closed
            database.ConnectionOpen()
            Try
                Using reader As IDataReader = database.ExecuteReader("SELECT * FROM " & tableName, CommandBehavior.SchemaOnly)
                    For Each column As DataRow In reader.GetSchemaTable().Rows
                        Dim sqlType As Integer = CInt(column("ProviderType"))
                        ' ProviderType is used as an index into the array above; a number past its
                        ' end maps to Variant, which none of the type checks below accept.
                        schemaTable.Rows.Add(column("ColumnName"), If(sqlType < oleDbTypes.Length, oleDbTypes(sqlType), OleDbType.Variant), column("ColumnSize"), column("AllowDBNull"), column("NumericPrecision"), column("NumericScale"))
                    Next
                End Using
            Finally
                If wasClosed Then database.ConnectionClose()
            End Try
            Return schemaTable
        End If
        ' OLE DB path: a separate connection is opened from the same connection string. The
        ' restriction array (catalog, schema, table, column) limits the schema to tableName in any
        ' schema.
        Dim cn As OleDbConnection = New OleDbConnection(database.ConnectionString)

        cn.Open()
        schemaTable = cn.GetOleDbSchemaTable(OleDbSchemaGuid.Columns, New Object() {Nothing, Nothing, tableName, Nothing})
        schemaTable.TableName = "COLUMNS"
        cn.Close()

        Return schemaTable
    End Function

    ''' <summary>
    ''' Looks the column up by name in the cached schema, with single quotes doubled for the Select
    ''' filter. It returns Nothing, that is 0, when the schema or the column is missing. Character
    ''' types return the declared length and all other types return 0.
    ''' </summary>
    Private Function GetMaxLength(ByVal database As FdDatabase, ByVal tableName As String, ByVal columnName As String) As Integer
        Dim columnsTable As DataTable
        columnsTable = ManageHash(database, tableName)

        If columnsTable Is Nothing Then Return Nothing

        Dim rows() As DataRow
        ' The lower-case column_name resolves to COLUMN_NAME because DataTable column lookup
        ' ignores case when only one column matches. The value comparison also ignores case while
        ' the table's CaseSensitive is False.
        rows = columnsTable.Select("column_name = '" & Replace(columnName, "'", "''") & "'")

        If rows.Length = 0 Then Return Nothing

        Select Case CType(rows(0)("DATA_TYPE"), OleDbType)
            Case OleDbType.BSTR, OleDbType.Char, OleDbType.LongVarChar, OleDbType.LongVarWChar, OleDbType.VarChar, OleDbType.VarWChar, OleDbType.WChar
                Return CInt(rows(0)("CHARACTER_MAXIMUM_LENGTH"))
            Case Else
                Return 0
        End Select
    End Function
    '----------------------------------------------------------------------------------------------------------------

    Private Function GetAllowNull(ByVal database As FdDatabase, ByVal tableName As String, ByVal columnName As String) As Boolean
        ' Answers True (nulls allowed) when the schema or the column is not found, so an unknown
        ' column never forces a value.
        Dim columnsTable As DataTable
        columnsTable = ManageHash(database, tableName)
        If columnsTable Is Nothing Then
            Return True
        End If

        Dim rows() As DataRow
        rows = columnsTable.Select("column_name = '" & Replace(columnName, "'", "''") & "'")

        If rows.Length = 0 Then
            Return True
        End If

        Return CBool(rows(0)("IS_NULLABLE"))
    End Function

    ''' <summary>
    ''' Returns the precision of numeric, decimal, currency and double columns, or 0 when the schema
    ''' or the column is missing. Any other column type shows an error message naming the column and
    ''' table.
    ''' </summary>
    Private Function GetNumericPrecision(ByVal database As FdDatabase, ByVal tableName As String, ByVal columnName As String) As Integer
        Dim columnsTable As DataTable
        columnsTable = ManageHash(database, tableName)
        If columnsTable Is Nothing Then
            Return 0
        End If
        Dim rows() As DataRow
        rows = columnsTable.Select("column_name = '" & Replace(columnName, "'", "''") & "'")

        If rows.Length = 0 Then
            Return 0
        End If

        Select Case CType(rows(0)("DATA_TYPE"), OleDbType)
            Case OleDbType.Currency, OleDbType.Decimal, OleDbType.Double, OleDbType.Numeric, OleDbType.VarNumeric
                Return CInt(rows(0)("NUMERIC_PRECISION"))
            Case Else
                MsgBox_Fatto.Error(Nothing, Shortcut.Traduci("Il campo") & Shortcut.TraApici(columnName, "'", "'", True) & Shortcut.Traduci("della tabella") & Shortcut.TraApici(tableName, "'", "'", True) & Shortcut.Traduci("non è di tipo decimale"), Shortcut.Traduci("Funzione per il controllo della lunghezza di un campo decimale"), True)
        End Select
    End Function

    ''' <summary>
    ''' Same lookup and type test as GetNumericPrecision, reading NUMERIC_SCALE instead; a
    ''' decimal(10,2) column gives 2.
    ''' </summary>
    Private Function GetNumericScale(ByVal database As FdDatabase, ByVal tableName As String, ByVal columnName As String) As Integer
        Dim columnsTable As DataTable
        columnsTable = ManageHash(database, tableName)
        If columnsTable Is Nothing Then
            Return 0
        End If
        Dim rows() As DataRow
        rows = columnsTable.Select("column_name = '" & Replace(columnName, "'", "''") & "'")

        If rows.Length = 0 Then
            Return 0
        End If

        Select Case CType(rows(0)("DATA_TYPE"), OleDbType)
            Case OleDbType.Currency, OleDbType.Decimal, OleDbType.Double, OleDbType.Numeric, OleDbType.VarNumeric
                Return CInt(rows(0)("NUMERIC_SCALE"))
            Case Else
                MsgBox_Fatto.Error(Nothing, Shortcut.Traduci("Il campo") & Shortcut.TraApici(columnName, "'", "'", True) & Shortcut.Traduci("della tabella") & Shortcut.TraApici(tableName, "'", "'", True) & Shortcut.Traduci("non è di tipo decimale"), Shortcut.Traduci("Funzione per il controllo della lunghezza di un campo decimale"), True)
        End Select
    End Function

    ''' <summary>
    ''' A check only: the return value carries nothing, and TextBoxSetConstraints ignores it. Only a
    ''' 32-bit Integer column passes silently; other numeric types such as SmallInt or BigInt raise
    ''' the not-integer message. A missing schema or column also passes silently.
    ''' </summary>
    Private Function CheckInteger(ByVal database As FdDatabase, ByVal tableName As String, ByVal columnName As String) As Integer
        Dim columnsTable As DataTable
        columnsTable = ManageHash(database, tableName)
        If columnsTable Is Nothing Then
            Return Nothing
        End If

        Dim rows() As DataRow
        rows = columnsTable.Select("column_name = '" & Replace(columnName, "'", "''") & "'")

        If rows.Length = 0 Then
            Return Nothing
        End If

        Select Case CType(rows(0)("DATA_TYPE"), OleDbType)
            Case OleDbType.Integer
                Return Nothing
            Case Else
                MsgBox_Fatto.Error(Nothing, Shortcut.Traduci("Il campo") & Shortcut.TraApici(columnName, "'", "'", True) & Shortcut.Traduci("della tabella") & Shortcut.TraApici(tableName, "'", "'", True) & Shortcut.Traduci("non è di tipo intero"), Shortcut.Traduci("Funzione per il controllo di un campo intero"), True)
        End Select
    End Function

    ''' <summary>
    ''' Accepts the three OLE DB date types; anything else raises the not-a-date message. A missing
    ''' schema or column passes silently.
    ''' </summary>
    Private Function CheckDate(ByVal database As FdDatabase, ByVal tableName As String, ByVal columnName As String) As Integer
        Dim columnsTable As DataTable
        columnsTable = ManageHash(database, tableName)
        If columnsTable Is Nothing Then
            Return Nothing
        End If

        Dim rows() As DataRow
        rows = columnsTable.Select("column_name = '" & Replace(columnName, "'", "''") & "'")

        If rows.Length = 0 Then
            Return Nothing
        End If

        Select Case CType(rows(0)("DATA_TYPE"), OleDbType)
            Case OleDbType.Date, OleDbType.DBDate, OleDbType.DBTimeStamp
                Return Nothing
            Case Else
                MsgBox_Fatto.Error(Nothing, Shortcut.Traduci("Il campo") & Shortcut.TraApici(columnName, "'", "'", True) & Shortcut.Traduci("della tabella") & Shortcut.TraApici(tableName, "'", "'", True) & Shortcut.Traduci("non è di tipo DateTime"), Shortcut.Traduci("Funzione per il controllo di un campo Data"), True)
        End Select
    End Function
#End Region

    ''' <summary>
    ''' The earliest day the SQL Server datetime type stores, the same day as SqlDateTime.MinValue.
    ''' </summary>
    Public SqlDateTimeMinValue As DateTime = #1/1/1753#

    ''' <summary>
    ''' Trims the address and rejects an empty one without any message. The pattern takes a quoted
    ''' or dotted local part, then @, then a bracketed IPv4 literal or dotted domain labels ending
    ''' in a label of 2 to 24 characters. Matching ignores case. silentMode suppresses only the
    ''' warning, not the result, and any regex exception yields False.
    ''' </summary>
    Public Function CheckEmailAddressIsValid(ByVal emailAddress As String, ByVal silentMode As Boolean) As Boolean
        emailAddress = emailAddress.Trim()
        If emailAddress = "" Then Return False

        Try
            Const pattern As String = "^(?("")("".+?(?<!\\)""@)|(([0-9a-z]((\.(?!\.))|[-!#\$%&'\*\+/=\?\^`\{\}\|~\w])*)(?<=[0-9a-z])@))(?(\[)(\[(\d{1,3}\.){3}\d{1,3}\])|(([0-9a-z][-\w]*[0-9a-z]*\.)+[a-z0-9][\-a-z0-9]{0,22}[a-z0-9]))$"

            Dim result As Boolean = System.Text.RegularExpressions.Regex.IsMatch(emailAddress, pattern, System.Text.RegularExpressions.RegexOptions.IgnoreCase)

            If Not result And Not silentMode Then
                MsgBox_Fatto.Warning(Nothing, Shortcut.Traduci("L'indirizzo email" & Shortcut.TraApici(emailAddress, "'", "'", True) & "non è valido.") & Shortcut.CrLfDoppio() & Shortcut.Traduci("Inserire un valore nel formato 'nome@dominio.estensione'."), False)
            End If

            Return result
        Catch ex As Exception
            Return False
        End Try
    End Function

    '-------------------------------------------------------------------------------------
    'Gestione di una cache delle tabelle che vengono usate largamente
    '-------------------------------------------------------------------------------------
    Private Function ManageHash(ByVal database As FdDatabase, ByVal tableName As String) As DataTable
        ' Caches each table's column schema by table name for the whole process and for every
        ' database. A second database with a same-named table therefore reuses the first one's
        ' schema. A failed lookup returns Nothing and is not cached, so the next call tries again.
        ' Entries are never removed, so schema changes made while the program runs are not seen.
        Dim returnedValue As DataTable = Nothing

        If Not tableHash.Contains(tableName) Then 'non è presente nella cache
            Try 'verifica se la posso generare senza errori
                returnedValue = GetDBColumns(database, tableName)
            Catch ex As Exception
                Return Nothing
            End Try
            tableHash.Add(tableName, returnedValue)
        Else 'la tabella è presente nella cache (quindi veniva correttamente generata in precendenza)
            returnedValue = CType(tableHash(tableName), DataTable)
        End If
        Return returnedValue
    End Function

    ''' <summary>
    ''' Key is the table name as passed; Hashtable keys are case-sensitive, so "Clienti" and
    ''' "clienti" are cached separately. Value is the COLUMNS table from GetDBColumns.
    ''' </summary>
    Private tableHash As New Hashtable
    '-------------------------------------------------------------------------------------

    Friend Sub ConnettiDBLocale()
        ' Created once per process and reused; connection details come from the configured
        ' SelveLia database.
        If DbLocale Is Nothing Then
            ' The new instance is assigned to DbLocale only after it is initialised. A failure in
            ' GetDBName, GetConnectionString or the initialisation therefore leaves DbLocale
            ' Nothing, and the next call retries.
            Dim nuovoDbLocale As New AdDBSelveLia
            Dim connectionString As String
            Dim dbName As String
            dbName = Configuration.DatabaseClass.GetDBName("SelveLia", True)
            connectionString = Configuration.DatabaseClass.GetConnectionString(dbName)
            nuovoDbLocale.InitializeWithConnectionString(connectionString)
            DbLocale = nuovoDbLocale
        End If
    End Sub

    '-------------------------------------------------------------------------------------
    'Gestione delle clausole di ricerca salvate nel database
    '-------------------------------------------------------------------------------------
    'Inizializza le variabili
    Private contextWithOutSQLServer As String = "#NOSQL "
    ''' <summary>
    ''' Of these four fields, this module reads and writes only
    ''' FdMassimoNumeroDiRecordPerAvvisoInSearchDaParametri. ReadFromDocumentsAndSettings writes the
    ''' literal -200001, the same number as MaxRecordsSystemFixedValueSenzaDatabaseSystem.
    ''' </summary>
    Public MaxRecordsSystemMinValue As Integer = 20000
    Public MaxRecordsSystemMaxValue As Integer = 200000
    Public MaxRecordsSystemFixedValueSenzaDatabaseSystem As Integer = -200001
    ''' <summary>
    ''' -1 means not read yet. ReadFromDocumentsAndSettings reloads the value whenever the field
    ''' holds -1 or -200001. It then caches the stored number, or -100000 when the parameter is
    ''' null, absent or unreadable, and that value persists for the process.
    ''' </summary>
    Public FdMassimoNumeroDiRecordPerAvvisoInSearchDaParametri As Int32 = -1

    ''' <summary>
    ''' Reads the stored configuration, then checks it against queryCommand unless the caller
    ''' vouches that the columns are unchanged. It is accepted only when both queries have the same
    ''' text before their WHERE. Both are normalised first: line breaks become spaces, runs of
    ''' spaces collapse and the text is upper-cased, so layout and case differences do not matter.
    ''' </summary>
    Public Function ReadFromDocumentsAndSettingsOverview(ByVal tableName As String, ByVal context As String, ByVal queryCommand As String, ByVal leColonneNonCambieranno_NonControllareIlComandoMemorizzato As Boolean, Optional ByVal utente As String = "", Optional ByVal profonditaDiLetturaXML As Base.ProfonditaDiLetturaXMLEnum = Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, Optional ByVal visualizzaImpostazioniDiAltriContesti As Boolean = True) As FdSearchConfiguration
        Dim XMLQueryCommand As String
        Dim XMLQueryCommandText As String
        Dim XMLQueryCommandPerConteggio As String
        Dim indice As Integer

        Dim searchConfig As FdSearchConfiguration = ReadFromDocumentsAndSettings(tableName, context, utente, profonditaDiLetturaXML, visualizzaImpostazioniDiAltriContesti)

        If searchConfig Is Nothing Then Return Nothing

        If leColonneNonCambieranno_NonControllareIlComandoMemorizzato Then
            Return searchConfig
        End If

        'TROVO IL COMANDO ORIGINE
        XMLQueryCommand = queryCommand
        XMLQueryCommandText = searchConfig.XMLQueryCommandText

        ' Keeps only the part after the last "##" marker, so "A##B##SELECT ..." becomes "SELECT
        ' ...". A command without markers is used as is.
        While True
            indice = XMLQueryCommand.IndexOf("##")
            If indice = -1 Then
                Exit While
            Else
                XMLQueryCommand = XMLQueryCommand.Substring(indice + 2)
            End If
        End While

        'Verifica delle clausole WHERE:
        'è possibile verificare esclusivamente che sia rispettata la struttura del comando
        'memorizzato nella configurazione rispetto al nuovo quando è presente al più una clausola WHERE
        Dim nWhere As Integer = 0

        XMLQueryCommandPerConteggio = XMLQueryCommand
        indice = XMLQueryCommandPerConteggio.IndexOf(" WHERE ")
        ' Counts occurrences of " WHERE " with spaces on both sides, so a WHERE inside a subquery
        ' counts too. A command with more than one gets a warning and Nothing, since its structure
        ' cannot be compared.
        While indice >= 0
            nWhere = nWhere + 1
            XMLQueryCommandPerConteggio = XMLQueryCommandPerConteggio.Substring(indice + 8)
            indice = XMLQueryCommandPerConteggio.IndexOf(" WHERE ")
        End While
        If nWhere > 1 Then
            MsgBox_Fatto.Warning(Nothing, Shortcut.Traduci("Funzione 'ReadFromDocumentsAndSettingsOverview'") & Shortcut.CrLfDoppio() & _
                                 Shortcut.Traduci("Il comando attuale contiene più di una clausola WHERE ed il parametro 'leColonneNonCambieranno_NonControllareIlComandoMemorizzato' è a 'FALSO'") & Shortcut.CrLf() & _
                                 Shortcut.Traduci("Read & Write verranno ignorate") & Shortcut.CrLf() & _
                                 Shortcut.Traduci("Si consiglia di togliere la chiamata alle funzioni") & Shortcut.CrLfDoppio() & _
                                 Shortcut.Traduci("Il comando è:") & Shortcut.CrLf() & _
                                 XMLQueryCommand, False)

            Return Nothing
        End If

        'Ora lavoriamo la variabile per rimuovere eventuali spazi CrLf, TAB o quant'altro per rendere leggibile la clausola semplice
        XMLQueryCommandText = XMLQueryCommandText.Replace(Shortcut.CrLf, " ").ToUpper
        XMLQueryCommand = XMLQueryCommand.Replace(Shortcut.CrLf, " ").ToUpper
        XMLQueryCommandText = XMLQueryCommandText.Replace(vbCr, " ").ToUpper
        XMLQueryCommand = XMLQueryCommand.Replace(vbCr, " ").ToUpper
        XMLQueryCommandText = XMLQueryCommandText.Replace(vbLf, " ").ToUpper
        XMLQueryCommand = XMLQueryCommand.Replace(vbLf, " ").ToUpper

        'Rimuovo gli spazi doppi
        Do
            XMLQueryCommandText = XMLQueryCommandText.Replace("  ", " ").ToUpper
            XMLQueryCommand = XMLQueryCommand.Replace("  ", " ").ToUpper

            If XMLQueryCommandText.IndexOf("  ") = -1 And XMLQueryCommand.IndexOf("  ") = -1 Then Exit Do
        Loop

        'Ho bisogno di verificare qui se le query sono uguali fino alla WHERE ossia se il FROM è compatibile o no
        'Condizione necessaria ma non sufficiente per la compatibilità dei due comandi
        indice = XMLQueryCommandText.IndexOf(" WHERE ")
        ' Both texts are cut at their first " WHERE ", so only the SELECT list and FROM part are
        ' compared. A changed filter keeps the stored configuration, while a changed column list
        ' or join discards it.
        If Not indice = -1 Then
            XMLQueryCommandText = XMLQueryCommandText.Substring(0, indice)
        End If

        indice = XMLQueryCommand.IndexOf(" WHERE ")
        If Not indice = -1 Then
            XMLQueryCommand = XMLQueryCommand.Substring(0, indice)
        End If

        'Verifica della struttura del FROM
        If Not XMLQueryCommandText = XMLQueryCommand Then
            'Se non hanno la stessa struttura prima della WHERE non verifica il resto
            Return Nothing
        End If

        Return searchConfig
    End Function
    ''' <summary>
    ''' Lookup order: the user's own row, then the configured source user, then the "Sistema" row
    ''' when depth is Sistema or Sviluppatore, then the "Sviluppatore" row when depth is
    ''' Sviluppatore. The first row found is deserialised from its Dati XML, and malformed XML gives
    ''' Nothing. With no row found, a dialog can offer another context's settings. A returned
    ''' configuration is stamped with table, context and user.
    ''' </summary>
    Public Function ReadFromDocumentsAndSettings(ByVal tableName As String, ByVal context As String, Optional ByVal utente As String = "", Optional ByVal profonditaDiLetturaXML As Base.ProfonditaDiLetturaXMLEnum = Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, Optional ByVal visualizzaImpostazioniDiAltriContesti As Boolean = True, Optional ByVal inChiusuraSaveOnExitAFAlse As Boolean = False) As FdSearchConfiguration
        'Inizializza le variabili per la gestione XML
        If context Is Nothing Then context = ""
        If tableName Is Nothing Then tableName = ""
        Dim returnedValue As FdSearchConfiguration = Nothing
        'Esamina se siamo in modalità "NOSQL" e se lo siamo lavora sul file
        If context.ToUpper.StartsWith(contextWithOutSQLServer) Then
            ' A context beginning with "#NOSQL ", in any case, bypasses the database: the prefix
            ' is stripped and the rest names the file for FdSearchConfiguration.Read. The record
            ' limit is set to -200001, so a later database read reloads it.
            context = context.Substring(contextWithOutSQLServer.Length)
            returnedValue = FdSearchConfiguration.Read(context)
            'Nascondo la lettura dei dati con un valore non ammissibile
            'perchè non deve essere presa in considerazione durante il configuratore
            'di parametri in quanto non ha a disposizione il DBSistema per il recupero
            'di questo record
            FdMassimoNumeroDiRecordPerAvvisoInSearchDaParametri = -200001
            Return returnedValue
        End If

        ConnettiDBLocale()
        'Acquisisce il massimo numero di record da Parametri di gestione
        If FdMassimoNumeroDiRecordPerAvvisoInSearchDaParametri = -1 Or FdMassimoNumeroDiRecordPerAvvisoInSearchDaParametri = -200001 Then
            Try
                Dim prova As Boolean = DbLocale.VellelioParametri.Read("Search", "Massimo numero di record", -1, Vellelio.Configuration.Env.User.Name)
                If prova Then
                    If Not DbLocale.VellelioParametri.Row.IsValoreInteroNull Then
                        FdMassimoNumeroDiRecordPerAvvisoInSearchDaParametri = DbLocale.VellelioParametri.Row.ValoreIntero
                    Else
                        FdMassimoNumeroDiRecordPerAvvisoInSearchDaParametri = -100000

                    End If
                Else
                    DbLocale.VellelioParametri.NewRow(False, True)
                    DbLocale.VellelioParametri.Row.Categoria = "Search"
                    DbLocale.VellelioParametri.Row.Parametro = "Massimo numero di record"
                    DbLocale.VellelioParametri.Row.Deposito = -1
                    DbLocale.VellelioParametri.Row.Postazione = Vellelio.Configuration.Env.User.Name
                    DbLocale.VellelioParametri.Row.ValoreIntero = -100000
                    DbLocale.VellelioParametri.Row.UtenteCreazione = Vellelio.Configuration.Env.User.Name
                    DbLocale.VellelioParametri.Row.DataCreazione = Now
                    DbLocale.VellelioParametri.Add()
                    DbLocale.VellelioParametri.Commit()
                    FdMassimoNumeroDiRecordPerAvvisoInSearchDaParametri = -100000
                End If
            Catch ex As Exception
                'Se non è possibile caricare il valore per errori
                'allora assumo il valore di default
                FdMassimoNumeroDiRecordPerAvvisoInSearchDaParametri = -100000
            End Try
        End If

        Dim leggi As Boolean = False

        'acquisisce i dati per la classe XML
        If utente = "" Then utente = Vellelio.Configuration.Env.User.Name
        Dim utilizzoDatabase As String = Vellelio.Configuration.Env.ApplicationDatabaseUse
        ' An empty context still proceeds, after an information message that lists the user, the
        ' database use and the table.
        If context = "" Then
            MsgBox_Fatto.Information(Nothing, Shortcut.Traduci("Chiamata di 'ReadFromDocumentsAndSettings' senza contesto") & Shortcut.CrLfDoppio() & _
                                     Shortcut.Traduci("Il programma prosegue regolarmente (avvertire il programmatore)") & Shortcut.CrLfDoppio() & _
                                     Shortcut.Traduci("Utente") & ": " & utente & Shortcut.CrLf() & _
                                     Shortcut.Traduci("Utilizzo") & ": " & utilizzoDatabase & Shortcut.CrLf() & _
                                     Shortcut.Traduci("Tabella") & ": " & tableName)
        End If

        'Legge alla ricerca dell'utente
        If DbLocale.SearchXML.Read(utente, utilizzoDatabase, tableName, context) Then
            leggi = True
        Else
            ' With inChiusuraSaveOnExitAFAlse, only the user's own row counts: a miss returns
            ' Nothing at once, skipping the fallbacks and the picker dialog.
            ' WriteToDocumentsAndSettings uses this to learn whether the user has a row of their
            ' own.
            If inChiusuraSaveOnExitAFAlse Then Return Nothing

            'acquisisce dati della postazione fittizia
            If Configuration.Env.User.SearchConfigurationSourceUser <> "" Then
                If DbLocale.SearchXML.Read(Configuration.Env.User.SearchConfigurationSourceUser, utilizzoDatabase, tableName, context) Then
                    leggi = True
                    ' GoTo Fine leaves the fallback chain at the first hit, so a source user's row
                    ' wins over the system and developer rows.
                    GoTo Fine
                End If
            End If

            'acquisisce i dati del sistema
            If profonditaDiLetturaXML = Base.ProfonditaDiLetturaXMLEnum.Sistema Or profonditaDiLetturaXML = Base.ProfonditaDiLetturaXMLEnum.Sviluppatore Then
                If DbLocale.SearchXML.Read(Base.ProfonditaDiLetturaXMLEnum.Sistema.ToString(), utilizzoDatabase, tableName, context) Then
                    leggi = True
                    GoTo Fine
                End If
            End If

            'acquisisce i dati dello sviluppatore
            If profonditaDiLetturaXML = Base.ProfonditaDiLetturaXMLEnum.Sviluppatore Then
                If DbLocale.SearchXML.Read(Base.ProfonditaDiLetturaXMLEnum.Sviluppatore.ToString(), utilizzoDatabase, tableName, context) Then
                    leggi = True
                    GoTo Fine
                End If
            End If

        End If

Fine:
        'Se una delle letture è andata a buon fine
        If leggi Then

            'Legge la stringa XML e la riconverte in oggetti
            Dim s As StringReader = New StringReader(DbLocale.SearchXML.Row.Dati)

            ' Dati is read from the row left current by the last successful Read, which is why
            ' each fallback jumps out right after its hit.
            Try
                Dim xmlSer As XmlSerializer = New XmlSerializer(GetType(FdSearchConfiguration))
                returnedValue = CType(xmlSer.Deserialize(s), FdSearchConfiguration)
            Catch ex As Exception
                'Se si verificano errori di interpretazione del testo XML non restituisce alcuna configurazione
                returnedValue = Nothing
            End Try

        End If

        ' The picker dialog appears only when no row was found and
        ' visualizzaImpostazioniDiAltriContesti is set. OK takes the object the dialog chose;
        ' Abort and any other result leave the value Nothing.
        If Not leggi AndAlso visualizzaImpostazioniDiAltriContesti Then
            Dim dialog As FdLeggiSalvaImpostazioniForm = New FdLeggiSalvaImpostazioniForm()
            dialog.tabella = tableName
            dialog.contesto = context
            dialog.abilitaIlTastoCancella = False
            Dim result As System.Windows.Forms.DialogResult = dialog.ShowDialog()
            If result = System.Windows.Forms.DialogResult.OK Then
                returnedValue = CType(dialog.destinationObject, FdSearchConfiguration)
            ElseIf result = System.Windows.Forms.DialogResult.Abort Then
                returnedValue = Nothing
            End If
            If dialog IsNot Nothing AndAlso Not dialog.IsDisposed Then
                dialog.Dispose()
                dialog = Nothing
            End If
        End If

        ' Only configurations read from the database reach this stamping, since the #NOSQL branch
        ' has already returned.
        If Not returnedValue Is Nothing Then
            returnedValue.XMLNomeTabella = tableName
            returnedValue.XMLContesto = context
            returnedValue.XMLNomeUtente = utente
        End If

        Return returnedValue
    End Function

    ''' <summary>
    ''' Public entry: asks the search control to copy its current state into FdConfiguration, then
    ''' saves that object. Without the update, changes made in the control since its last update
    ''' would not be saved.
    ''' </summary>
    Public Sub WriteToDocumentsAndSettings(ByVal searchControl As FdSearchControl, ByVal tableName As String, ByVal context As String, Optional ByVal utente As String = "", Optional ByVal cancella As Boolean = False, Optional ByVal forzaturaDaBottoneSaveOnExitForzato As Boolean = False)
        searchControl.FdUpdateConfiguration()
        WriteToDocumentsAndSettings(searchControl.FdConfiguration, tableName, context, utente, cancella, forzaturaDaBottoneSaveOnExitForzato)
    End Sub

    ''' <summary>
    ''' Saves a configuration keyed by user, database use, table and context. An empty context saves
    ''' nothing. In file mode (#NOSQL prefix) the file name is the context without its prefix. In
    ''' database mode, cancella deletes the user's row instead of writing one.
    ''' </summary>
    Friend Sub WriteToDocumentsAndSettings(ByVal config As FdSearchConfiguration, ByVal tableName As String, Optional ByVal context As String = "", Optional ByVal utente As String = "", Optional ByVal cancella As Boolean = False, Optional ByVal forzaturaDaBottoneSaveOnExitForzato As Boolean = False)
        'Inizializza le variabili per la gestione XML

        If context Is Nothing Then context = ""
        If context = "" Then Exit Sub

        If context.ToUpper.StartsWith(contextWithOutSQLServer) Then

            ' When SaveOnExit is off in file mode, the passed configuration is ignored. The one
            ' stored for the same context is read again and saved back with SaveOnExit False.
            If config.SaveOnExit Then
                context = context.Substring(contextWithOutSQLServer.Length)
                config.Save(context)
            Else

                config = ReadFromDocumentsAndSettings(tableName, context, "", Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True)
                config.SaveOnExit = False
                context = context.Substring(contextWithOutSQLServer.Length)

                config.Save(context)

            End If
            Exit Sub

        End If

        ConnettiDBLocale()

        'acquisisce dati per la classe XML
        If utente = "" Then utente = Vellelio.Configuration.Env.User.Name
        Dim utilizzoDatabase As String = Vellelio.Configuration.Env.ApplicationDatabaseUse
        If cancella Then
            ' Deletion targets only the user's own row; rows of the source user, "Sistema" and
            ' "Sviluppatore" are untouched. A missing row only produces a warning.
            If DbLocale.SearchXML.Read(utente, utilizzoDatabase, tableName, context) Then
                'Legge la configurazione da cancellare, la cancella (Setta il flag autocancellato a true)
                DbLocale.SearchXML.Delete()
                DbLocale.SearchXML.Commit()
            Else
                'cancellazione non eseguita perchè non esiste
                MsgBox_Fatto.Warning(Nothing, Shortcut.Traduci("Configurazione non trovata. (Nessuna cancellazione è stata eseguita)"), False)
            End If
        Else

            If Not config.SaveOnExit And Not forzaturaDaBottoneSaveOnExitForzato Then
                ' When neither SaveOnExit nor the forced flag is set, the passed configuration is
                ' discarded. The user's own stored row is re-read and written again only if it has
                ' SaveOnExit True, and then with SaveOnExit cleared, so a flagged save happens
                ' once; otherwise nothing is written.
                config = ReadFromDocumentsAndSettings(tableName, context, Configuration.Env.User.Name, ProfonditaDiLetturaXMLEnum.Utente, True, True)

                If config Is Nothing Then
                    'sono in errore e quindi devo uscire senza lavorare sul valore
                    Return
                End If

                If Not config.SaveOnExit Then
                    'non devo salvare perchè le impostazioni sono avvenute in chiusra con salvataggio configurazione a vuoto 
                    Return
                Else
                    config.SaveOnExit = False
                End If

            End If

            ' The XmlSerializer is built for the runtime type, so members added by a subclass of
            ' FdSearchConfiguration are written too.
            Dim xmlSer As XmlSerializer = New XmlSerializer(config.GetType())
            Dim sw As StringWriter = New StringWriter()

            'Scrittura sulla stringa
            xmlSer.Serialize(sw, config)
            'Se non esiste una record con la chiave di ricerca lo aggiunge
            If DbLocale.SearchXML.Read(utente, utilizzoDatabase, tableName, context) Then
                'Modifica un record gia esistente
                DbLocale.SearchXML.Row.Dati = sw.ToString()
                ' Updating an existing row keeps its creation fields and records the modifying
                ' user and time. A new row gets the full key and the creation fields. The Commit
                ' below saves either case.
                DbLocale.SearchXML.Row.UtenteModifica = utente
                DbLocale.SearchXML.Row.DataModifica = Now
            Else
                'Carica un nuovo record
                DbLocale.SearchXML.NewRow(False, True)
                DbLocale.SearchXML.Row.Utente = utente
                DbLocale.SearchXML.Row.UtilizzoDatabase = utilizzoDatabase
                DbLocale.SearchXML.Row.NomeTabella = tableName
                DbLocale.SearchXML.Row.Contesto = context
                DbLocale.SearchXML.Row.Dati = sw.ToString()
                DbLocale.SearchXML.Row.UtenteCreazione = utente
                DbLocale.SearchXML.Row.DataCreazione = Now()
                DbLocale.SearchXML.Add()
            End If
            'Salva su database
            DbLocale.SearchXML.Commit()
        End If
    End Sub

    '------------------------------------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------------------------------
    'Funzione di lettura/scrittura della classe XML su file delle impostazioni della ricerca usata in Vellelio33

    Public Function ReadFromCurrentDirectory(ByVal tableName As String, Optional ByVal context As String = "") As FdSearchConfiguration
        ' The file name is the table, an underscore, the context and ".xml"; a relative name
        ' resolves against the process's current directory. Table Clienti with an empty context
        ' gives "Clienti_.xml".
        Return FdSearchConfiguration.Read(tableName & "_" & context & ".xml")
    End Function

    Public Sub WriteToCurrentDirectory(ByVal tableName As String, ByVal config As FdSearchConfiguration, Optional ByVal context As String = "")
        config.Save(tableName & "_" & context & ".xml")
    End Sub
    'Fine della funzione in 33

    Private _searchControl As FdSearchControl
    ''' <summary>
    ''' Queue of field suggestions, filled by SearchFieldsSuggestionSetValue and emptied when the
    ''' next Search or SearchQuery hands them to its search control. It is module-wide, so
    ''' suggestions are consumed by whichever search dialog opens next.
    ''' </summary>
    Private _searchFieldSuggestions() As FdSearchControl.FdFieldsSuggestionParameter = {}

    ''' <summary>
    ''' Applies the queued suggestions in the order they were added, then empties the queue. ReDim
    ''' to -1 leaves a zero-length array rather than Nothing, so later Length reads stay valid.
    ''' Finally it disposes the module's _searchControl if one is set.
    ''' </summary>
    Private Sub SearchSetSuggestions(ByVal cntSearch As FdSearchControl)
        For indice As Integer = 0 To _searchFieldSuggestions.Length - 1
            cntSearch.FdFieldsSuggestionSetValue( _
                _searchFieldSuggestions(indice).searchType, _
                _searchFieldSuggestions(indice).fieldName, _
                _searchFieldSuggestions(indice).fieldValue)
        Next
        ReDim Preserve _searchFieldSuggestions(-1)

        If Not _searchControl Is Nothing Then
            _searchControl.Dispose()
            _searchControl = Nothing
        End If
    End Sub

    Public Sub SearchFieldsSuggestionSetValue(ByVal searchType As FdSearchControl.FdFieldsSuggestionEnum, ByVal fieldName As String, ByVal value As String)
        ' Grows the array by one and fills the new last slot. Duplicates are not merged; all of
        ' them are passed on in order.
        ReDim Preserve _searchFieldSuggestions(_searchFieldSuggestions.Length)
        _searchFieldSuggestions(_searchFieldSuggestions.Length - 1).searchType = searchType
        _searchFieldSuggestions(_searchFieldSuggestions.Length - 1).fieldName = fieldName
        _searchFieldSuggestions(_searchFieldSuggestions.Length - 1).fieldValue = value
    End Sub

    ''' <summary>
    ''' Overload chain: each shorter form fills in defaults and forwards to the full Search. The
    ''' defaults are findOnStart False, maximised True, close enabled True, no custom menu items and
    ''' maximum selection allowed.
    ''' </summary>
    Public Function Search(ByVal frmParent As Form, ByVal tableName As String, ByVal database As FdDatabase, ByVal dataset As DataSet, ByVal context As String, ByVal title As String, ByVal SQLFilter As String, ByVal cancelButtonName As String, Optional ByVal allowHistoryVisualization As Boolean = False) As DataRow
        Return Search(frmParent, tableName, database, dataset, context, title, SQLFilter, False, True, True, cancelButtonName, allowHistoryVisualization)
    End Function

    Public Function Search(ByVal frmParent As Form, ByVal tableName As String, ByVal database As FdDatabase, ByVal dataset As DataSet, ByVal context As String, ByVal title As String, ByVal SQLFilter As String, ByVal menuCloseEnabled As Boolean, ByVal cancelButtonName As String, Optional ByVal allowHistoryVisualization As Boolean = False) As DataRow
        Return Search(frmParent, tableName, database, dataset, context, title, SQLFilter, False, True, menuCloseEnabled, cancelButtonName, allowHistoryVisualization)
    End Function
    Public Function Search(ByVal frmParent As Form, ByVal tableName As String, ByVal database As FdDatabase, ByVal dataset As DataSet, ByVal context As String, ByVal title As String, ByVal SQLFilter As String, ByVal findOnStart As Boolean, ByVal menuCloseEnabled As Boolean, ByVal cancelButtonName As String, Optional ByVal allowHistoryVisualization As Boolean = False) As DataRow
        Return Search(frmParent, tableName, database, dataset, context, title, SQLFilter, findOnStart, True, menuCloseEnabled, cancelButtonName, allowHistoryVisualization)
    End Function
    Public Function Search(ByVal frmParent As Form, ByVal tableName As String, ByVal database As FdDatabase, ByVal dataset As DataSet, ByVal context As String, ByVal title As String, ByVal SQLFilter As String, ByVal findOnStart As Boolean, ByVal visualizeMaximized As Boolean, ByVal menuCloseEnabled As Boolean, ByVal cancelButtonName As String, Optional ByVal allowHistoryVisualization As Boolean = False) As DataRow
        Return Search(frmParent, tableName, database, dataset, context, title, SQLFilter, findOnStart, visualizeMaximized, menuCloseEnabled, Nothing, Nothing, cancelButtonName, allowHistoryVisualization)
    End Function

    Public Function Search(ByVal frmParent As Form, ByVal tableName As String, ByVal database As FdDatabase, ByVal dataset As DataSet, ByVal context As String, ByVal title As String, ByVal SQLFilter As String, ByVal findOnStart As Boolean, ByVal visualizeMaximized As Boolean, ByVal menuCloseEnabled As Boolean, ByVal customsMenuItemNames As String(), ByVal customsMenuItemEventHandler As System.EventHandler(), ByVal cancelButtonName As String, Optional ByVal allowHistoryVisualization As Boolean = False) As DataRow
        Return Search(frmParent, tableName, database, dataset, context, title, SQLFilter, findOnStart, visualizeMaximized, menuCloseEnabled, customsMenuItemNames, customsMenuItemEventHandler, cancelButtonName, True, allowHistoryVisualization)
    End Function

    ''' <summary>
    ''' Opens a single-selection search form on tableName and returns the first selected row, or
    ''' Nothing unless the dialog ends with OK. Stored settings are read only when a settings
    ''' database is configured. Queued field suggestions are applied before the form is shown. After
    ''' the dialog, the form's configuration goes to WriteToDocumentsAndSettings, also after a
    ''' cancel.
    ''' </summary>
    Public Function Search(ByVal frmParent As Form, ByVal tableName As String, ByVal database As FdDatabase, ByVal dataset As DataSet, ByVal context As String, ByVal title As String, ByVal SQLFilter As String, ByVal findOnStart As Boolean, ByVal visualizeMaximized As Boolean, ByVal menuCloseEnabled As Boolean, ByVal customsMenuItemNames As String(), ByVal customsMenuItemEventHandler As System.EventHandler(), ByVal cancelButtonName As String, ByVal allowMaxSelection As Boolean, ByVal allowHistoryVisualization As Boolean) As DataRow

        'Selezione del form
        Dim searchForm As FdSearchForm
        Dim searchConfig As FdSearchConfiguration
        Dim returnedValue As DataRow
        Dim creazionedelfileMaiEseguita As Boolean

        searchForm = New FdSearchForm
        searchConfig = Nothing
        returnedValue = Nothing
        creazionedelfileMaiEseguita = False

        'Acquisizione del file di configurazione (solo se presente una connessione al database DBSistema)

        If Not Configuration.DatabaseClass.GetDBName("SelveLia", True) = String.Empty Then
            ' Stored settings are read only when an SelveLia database is configured.
            searchConfig = Base.ReadFromDocumentsAndSettings(tableName, context)
        End If

        If searchConfig Is Nothing Then
            'Se il file di configurazione non è mai stato creato viene creato 
            creazionedelfileMaiEseguita = True
        End If


        'Settaggi delle impostazioni
        searchForm.FdAllowMultiSelect = False
        searchForm.FdTableName = tableName
        searchForm.FdDatabase = database
        searchForm.FdDataset = dataset

        If cancelButtonName = String.Empty Then
            searchForm.FdShowCancelButton = False
        Else
            searchForm.FdShowCancelButton = True
            searchForm.FdCancelButtonText = cancelButtonName
            searchForm.FdEnableCancelButtonOnEscape = True

        End If

        searchForm.FdShowConfirmButton = False
        searchForm.FdShowExportButton = True

        'Permessi
        searchForm.FdAllowDelete = False
        searchForm.FdAllowDuplicate = False
        searchForm.FdAllowNew = False
        searchForm.FdAllowModify = False
        searchForm.FdAllowMultiSelect = False
        searchForm.FdShowAllColumnsAtFirstVisualization = True

        'Attribuisce il modello della configurazione
        searchForm.FdConfiguration = searchConfig

        ' findOnStart applies only when no stored configuration was found; a stored one keeps its
        ' own FindOnStart.
        If creazionedelfileMaiEseguita Then
            searchForm.FdConfiguration.FindOnStart = findOnStart
        End If

        searchForm.FdConfiguration.EnableColumnHeaderLocalization = False

        searchForm.FdConfirmOnDoubleClick = True
        searchForm.FdAllowQueryMaxSelection = allowMaxSelection

        'Attribuzione di un titolo
        If Not title = String.Empty Then
            searchForm.Text = title
        End If
        If visualizeMaximized Then
            searchForm.WindowState = FormWindowState.Maximized
        Else
            searchForm.StartPosition = FormStartPosition.CenterScreen
            searchForm.WindowState = FormWindowState.Normal
        End If

        searchForm.FdSQLFilter = SQLFilter

        searchForm.FdShowInfoPanel = False
        searchForm.FdCloseEnabled = menuCloseEnabled

        If Not customsMenuItemNames Is Nothing Then
            ' Custom menu items come as two parallel arrays, name i paired with handler i. Unequal
            ' lengths throw ApplicationException before the form is shown.
            If Not customsMenuItemNames.Length = customsMenuItemEventHandler.Length Then Throw New ApplicationException("I vettori 'customsMenuItemNames' e 'customsMenuItemEventHandler' devono avere la stessa dimensione.")

            For I As Integer = 0 To customsMenuItemNames.Length - 1
                searchForm.FdAddRecordMenuItem(customsMenuItemNames(I), customsMenuItemEventHandler(I))
            Next
        End If

        ' Suggestions are applied before ShowDialog, so the queue is already empty by the time the
        ' dialog runs.
        Base.SearchSetSuggestions(searchForm.cntSearch)

        searchForm.cntSearch.FdAllowHistoryVisualization = allowHistoryVisualization

        If searchForm.ShowDialog(frmParent) = DialogResult.OK Then
            ' searchForm(0) uses the form's default indexer to take the first selected row.
            returnedValue = searchForm(0)
        End If

        'Acquisizione del file di configurazione
        Base.WriteToDocumentsAndSettings(searchForm.FdConfiguration, tableName, context)

        searchForm.Dispose()
        searchForm = Nothing

        Return returnedValue
    End Function

    '----------------------------------------------------------------
    '----------------------------------------------------------------
    'Search Query
    '----------------------------------------------------------------
    '----------------------------------------------------------------

    Public Structure FdAmbiguousDBColumnsStructure
        ''' <summary>
        ''' Pairs a column name as written in the query with a replacement name. SearchQuery only
        ''' hands the array to the form, which uses it.
        ''' </summary>
        Public ColumnNameOriginal As String
        Public ColumnNameModified As String
    End Structure

    ''' <summary>
    ''' SearchQuery overload chain, with the same defaults as Search: findOnStart False, maximised
    ''' True, close enabled True and no custom menu items.
    ''' </summary>
    Public Function SearchQuery(ByVal ambiguousDBColumns() As FdAmbiguousDBColumnsStructure, ByVal commandTextBeforeWhere As String, ByVal commandTextWhere As String, ByVal commandTextAfterWhere As String, ByVal database As FdDatabase, ByVal context As String, ByVal title As String, ByVal cancelButtonName As String, ByVal allowMultiSelect As Boolean) As DataRow
        Return SearchQuery(ambiguousDBColumns, commandTextBeforeWhere, commandTextWhere, commandTextAfterWhere, database, context, title, False, True, True, cancelButtonName, allowMultiSelect)
    End Function
    Public Function SearchQuery(ByVal ambiguousDBColumns() As FdAmbiguousDBColumnsStructure, ByVal commandTextBeforeWhere As String, ByVal commandTextWhere As String, ByVal commandTextAfterWhere As String, ByVal database As FdDatabase, ByVal context As String, ByVal title As String, ByVal menuCloseEnabled As Boolean, ByVal cancelButtonName As String, ByVal allowMultiSelect As Boolean) As DataRow
        Return SearchQuery(ambiguousDBColumns, commandTextBeforeWhere, commandTextWhere, commandTextAfterWhere, database, context, title, False, True, menuCloseEnabled, cancelButtonName, allowMultiSelect)
    End Function
    Public Function SearchQuery(ByVal ambiguousDBColumns() As FdAmbiguousDBColumnsStructure, ByVal commandTextBeforeWhere As String, ByVal commandTextWhere As String, ByVal commandTextAfterWhere As String, ByVal database As FdDatabase, ByVal context As String, ByVal title As String, ByVal findOnStart As Boolean, ByVal menuCloseEnabled As Boolean, ByVal cancelButtonName As String, ByVal allowMultiSelect As Boolean) As DataRow
        Return SearchQuery(ambiguousDBColumns, commandTextBeforeWhere, commandTextWhere, commandTextAfterWhere, database, context, title, findOnStart, True, menuCloseEnabled, cancelButtonName, allowMultiSelect)
    End Function
    Public Function SearchQuery(ByVal ambiguousDBColumns() As FdAmbiguousDBColumnsStructure, ByVal commandTextBeforeWhere As String, ByVal commandTextWhere As String, ByVal commandTextAfterWhere As String, ByVal database As FdDatabase, ByVal context As String, ByVal title As String, ByVal findOnStart As Boolean, ByVal visualizeMaximized As Boolean, ByVal menuCloseEnabled As Boolean, ByVal cancelButtonName As String, ByVal allowMultiSelect As Boolean) As DataRow
        Return SearchQuery(ambiguousDBColumns, commandTextBeforeWhere, commandTextWhere, commandTextAfterWhere, database, context, title, findOnStart, visualizeMaximized, menuCloseEnabled, Nothing, Nothing, cancelButtonName, allowMultiSelect)
    End Function
    ''' <summary>
    ''' Like Search, but for an arbitrary command split into its text before, inside and after
    ''' WHERE. Settings are stored under the fixed table name "Query", so every SearchQuery with the
    ''' same context shares one configuration. A missing configuration is created here with
    ''' findOnStart, and the object given to the form is saved after the dialog.
    ''' </summary>
    Public Function SearchQuery(ByVal ambiguousDBColumns() As FdAmbiguousDBColumnsStructure, ByVal commandTextBeforeWhere As String, ByVal commandTextWhere As String, ByVal commandTextAfterWhere As String, ByVal database As FdDatabase, ByVal context As String, ByVal title As String, ByVal findOnStart As Boolean, ByVal visualizeMaximized As Boolean, ByVal menuCloseEnabled As Boolean, ByVal customsMenuItemNames As String(), ByVal customsMenuItemEventHandler As System.EventHandler(), ByVal cancelButtonName As String, ByVal allowMultiSelect As Boolean) As DataRow
        Dim searchForm As FdSearchQueryForm = New FdSearchQueryForm
        Dim tableName As String
        Dim returnedValue As DataRow = Nothing
        tableName = "Query"

        'Acquisizione delle impostazioni
        Dim searchConfig As FdSearchConfiguration
        searchConfig = ReadFromDocumentsAndSettings(tableName, context)

        If searchConfig Is Nothing Then searchConfig = New FdSearchConfiguration() : searchConfig.FindOnStart = findOnStart

        '----
        'Settaggi delle impostazioni
        searchConfig.EnableColumnHeaderLocalization = False
        searchForm.FdAllowMultiSelect = False
        searchForm.FdCommandTextBeforeWhere = commandTextBeforeWhere
        searchForm.FdCommandTextWhere = commandTextWhere
        searchForm.FdCommandTextAfterWhere = commandTextAfterWhere
        searchForm.FDAmbiguousDBColumns = ambiguousDBColumns
        searchForm.FdDatabase = database

        If cancelButtonName = "" Then
            searchForm.FdShowCancelButton = False
        Else
            searchForm.FdShowCancelButton = True
            searchForm.FdCancelButtonText = cancelButtonName
            searchForm.FdEnableCancelButtonOnEscape = True
        End If

        searchForm.FdShowConfirmButton = False
        searchForm.FdShowExportButton = True
        ' This later assignment is the one that takes effect; the False set above is overwritten.
        searchForm.FdAllowMultiSelect = allowMultiSelect
        'Attribuisce il modello della configurazione
        searchForm.FdConfiguration = searchConfig
        searchForm.FdConfirmOnDoubleClick = True
        'Attribuzione di un titolo
        If Not title = String.Empty Then
            searchForm.Text = title
        End If
        If visualizeMaximized Then
            searchForm.WindowState = FormWindowState.Maximized
        Else
            searchForm.StartPosition = FormStartPosition.CenterScreen
            searchForm.WindowState = FormWindowState.Normal
        End If

        searchForm.FdShowInfoPanel = False
        searchForm.FdCloseEnabled = menuCloseEnabled


        If Not customsMenuItemNames Is Nothing Then
            If Not customsMenuItemNames.Length = customsMenuItemEventHandler.Length Then Throw New ApplicationException("I vettori 'customsMenuItemNames' e 'customsMenuItemEventHandler' devono avere la stessa dimensione.")

            For I As Integer = 0 To customsMenuItemNames.Length - 1
                searchForm.FdAddRecordMenuItem(customsMenuItemNames(I), customsMenuItemEventHandler(I))
            Next
        End If

        SearchSetSuggestions(searchForm.cntSearch)

        ' Shown without an explicit owner form, unlike Search. A confirmed dialog returns only the
        ' first selected row, even when multi-select allowed more.
        If searchForm.ShowDialog() = DialogResult.OK Then
            returnedValue = searchForm(0)
        End If


        'Acquisizione del file di configurazione
        WriteToDocumentsAndSettings(searchConfig, tableName, context)

        searchForm.Dispose()
        searchForm = Nothing

        Return returnedValue
    End Function


    ''' <summary>
    ''' Returns "Auto_Cancellato = 0" when the table has a column with exactly that name
    ''' (case-sensitive comparison), otherwise an empty string. The result suits DataTable.Select or
    ''' a DataView RowFilter, where an empty filter means all rows.
    ''' </summary>
    Public Function GetFilter_Auto_CancellatoColumn(ByVal table As DataTable) As String

        Dim strFilter As String = String.Empty

        For ind As Integer = table.Columns.Count - 1 To 0 Step -1
            If table.Columns(ind).ColumnName = "Auto_Cancellato" Then
                strFilter = "Auto_Cancellato = 0"
                Exit For
            End If
        Next

        Return strFilter
    End Function
    '----------------------------------------------------------------

    Public Function GetSubClassValues(ByVal baseType As Type, ByVal currentType As Type) As String()

        ' Acquisisce i tipi annidati nella classe base
        Dim i As Integer
        ' currentType must be a public nested type of baseType, because GetNestedTypes returns
        ' only public ones; otherwise the user gets an information message and the caller an empty
        ' array. The fields' values are returned as strings in reflection order: Const A = "X" and
        ' Const B = "Y" give {"X", "Y"}. GetValue is called without an instance, so the fields are
        ' expected to be Shared or Const.
        Dim types() As Type
        Dim returnedValue() As String

        types = baseType.GetNestedTypes()
        If Array.IndexOf(types, currentType) = -1 Then
            MsgBox_Fatto.Information(Nothing, Shortcut.Traduci("Il tipo specificato non appartiene alla classe base"))
            Return New String() {}
        End If

        returnedValue = Nothing
        ' Acquisisce i valori di tutti i campi del tipo
        i = 0
        Dim itemInfo As System.Reflection.FieldInfo
        For Each itemInfo In currentType.GetFields()
            ReDim Preserve returnedValue(i)
            returnedValue(i) = itemInfo.GetValue(Nothing).ToString()
            i = i + 1
        Next

        Return returnedValue

    End Function

    ''' <summary>
    ''' Renames only the first top-level item whose text matches, compared after upper-casing.
    ''' Submenus are not searched, and no match changes nothing.
    ''' </summary>
    Public Sub ContextMenuTextChange(ByVal contextMenu As ContextMenu, ByVal textValue As String, ByVal textValueNew As String)
        For I As Integer = 0 To contextMenu.MenuItems.Count - 1
            If contextMenu.MenuItems(I).Text.ToUpper = textValue.ToUpper Then
                contextMenu.MenuItems(I).Text = textValueNew
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Drops any view with the computed name, then creates it from commandText. A failure in either
    ''' step shows a stop message with the database error, and the name is returned either way.
    ''' </summary>
    Public Function TempViewCreation(ByVal database As FdDatabase, ByVal commandText As String, ByVal nameView As String) As String
        Dim viewName As String
        Dim cmdDrop As New FdNonQuery(database, 30)

        ' The name joins the user name, today's date as yyyy_MM_dd and nameView, e.g.
        ' vw_TmpVellelio_USER_yyyy_MM_dd_Report. A repeat call on the same day replaces the same
        ' view.
        viewName = "vw_TmpVellelio_" & Configuration.Env.User.Name & "_" & Today.ToString("yyyy_MM_dd") & "_" & nameView

        Try
            '---------------------------------------------------------------------------------------------------------------------------
            'compone il comando
            cmdDrop.CommandText = "IF EXISTS "
            ' The sysobjects type 'V' restricts the existence check to views, so a table with that
            ' name is not dropped.
            cmdDrop.CommandText &= " (SELECT name FROM sysobjects WHERE name = '" & viewName & "' AND type = 'V')" & vbNewLine
            cmdDrop.CommandText &= " DROP VIEW " & viewName
            'elimina la view
            cmdDrop.Execute()

            'crea la view
            cmdDrop.CommandText = "CREATE VIEW " & viewName.ToString & " AS "
            cmdDrop.CommandText &= commandText
            cmdDrop.Execute()

            '----------------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            MsgBox_Fatto.Stop(Nothing, Shortcut.Traduci("Errore in ricreazione vista temporanea") & Shortcut.TraApici(viewName, "'", "'", True) & Shortcut.CrLfDoppio() & ex.Message, True)
        End Try

        Return viewName
    End Function

    ''' <summary>
    ''' Wraps the table FdTableInfo builds for the table or view in a new DataSet; both
    ''' compatibility flags are passed through unchanged.
    ''' </summary>
    Public Function GetDataSetWithSingleTable(ByVal database As FdDatabase, ByVal nameTableOrView As String, Optional ByVal accessCompatibility As Boolean = False _
        , Optional ByVal SQLBaseCompatibility As Boolean = False) As DataSet

        'Inizializza il set dati
        Dim returnedValue As DataSet = New DataSet
        'Inizializza la tabella di info sulla tabella
        Dim infoTable As FdTableInfo = New FdTableInfo(database, nameTableOrView, accessCompatibility, SQLBaseCompatibility)
        returnedValue.Tables.Add(infoTable.Table)
        Return returnedValue

    End Function

    ''' <summary>
    ''' Returns a new row not yet added to the table, filled with type defaults: empty string, 0 for
    ''' the listed numeric types, the SQL datetime minimum for dates, a fresh Guid, False, or an
    ''' empty byte array. With soloCampiCheNonAmmettonoNULL, only non-nullable columns are filled,
    ''' and the others keep the column's DefaultValue. Unlisted types such as Byte or Single show a
    ''' stop message.
    ''' </summary>
    Public Function GetRowOfTableFilledWithDefault(ByVal tabella As DataTable, Optional ByVal soloCampiCheNonAmmettonoNULL As Boolean = False) As DataRow
        Dim nRiga As DataRow
        nRiga = tabella.NewRow
        For Each col As DataColumn In tabella.Columns
            Dim inserisci As Boolean = True
            If soloCampiCheNonAmmettonoNULL Then
                If col.AllowDBNull Then
                    'andrà inserito null
                    inserisci = False
                End If
            End If
            If inserisci Then
                'inserire il valore di default
                If col.DataType Is GetType(String) Then
                    nRiga(col.ColumnName) = ""
                ElseIf col.DataType Is GetType(Integer) Then
                    nRiga(col.ColumnName) = 0
                ElseIf col.DataType Is GetType(Short) Then
                    nRiga(col.ColumnName) = 0
                ElseIf col.DataType Is GetType(Int32) Then
                    nRiga(col.ColumnName) = 0
                ElseIf col.DataType Is GetType(Int64) Then
                    nRiga(col.ColumnName) = 0
                ElseIf col.DataType Is GetType(Decimal) Then
                    nRiga(col.ColumnName) = 0
                ElseIf col.DataType Is GetType(Double) Then
                    nRiga(col.ColumnName) = 0
                ElseIf col.DataType Is GetType(DateTime) Then
                    ' Date.MinValue lies outside the SQL Server datetime range;
                    ' SqlDateTime.MinValue.Value is the lower bound of that range.
                    nRiga(col.ColumnName) = SqlDateTime.MinValue.Value
                ElseIf col.DataType Is GetType(Date) Then
                    nRiga(col.ColumnName) = SqlDateTime.MinValue.Value
                ElseIf col.DataType Is GetType(Guid) Then
                    nRiga(col.ColumnName) = System.Guid.NewGuid()
                ElseIf col.DataType Is GetType(Boolean) Then
                    nRiga(col.ColumnName) = False
                ElseIf col.DataType Is GetType(Byte()) Then
                    Dim arr As Byte()
                    ReDim arr(-1)
                    nRiga(col.ColumnName) = arr
                Else
                    MsgBox_Fatto.Stop(Nothing, Shortcut.Traduci("Errore nella funzione 'GetRowOfTableFilledWithDefault'") & Shortcut.CrLf() & _
                                      Shortcut.Traduci("Tipo di campo non previsto") & Shortcut.TraApici(col.DataType.FullName, "'", "'", True), True)
                End If

            End If
        Next
        Return nRiga
    End Function

    ''' <summary>
    ''' Creates a network share for directoryName on PCName with the given type and permissions, no
    ''' remark, unlimited users (-1 for shi2_max_uses) and no password. The outcome is reported only
    ''' in a message; the caller receives no result.
    ''' </summary>
    Public Sub ShareDirectory( _
    ByVal directoryName As String, _
    ByVal sharedName As String, _
    ByVal PCName As String, _
    ByVal shareType As ShareType, _
    ByVal sharePermission As Base.SharePermissions)

        Dim info As New SHARE_INFO_2()
        info.shi2_netname = sharedName
        info.shi2_type = shareType
        info.shi2_remark = ""
        info.shi2_permissions = sharePermission
        info.shi2_max_uses = -1
        info.shi2_current_uses = 0
        info.shi2_path = directoryName
        info.shi2_passwd = Nothing
        ' Level 2 matches the SHARE_INFO_2 structure passed. parm_err gets a literal 0 by
        ' reference, so the index of an invalid parameter is not kept.
        Dim result As Integer = NetShareAdd(PCName, 2, info, 0)
        If result = 0 Then
            MsgBox_Fatto.Information(Nothing, Shortcut.Traduci("Directory") & Shortcut.TraApici(directoryName, "'", "'", True) & Shortcut.Traduci("condivisa con il nome") & Shortcut.TraApici(sharedName, "'", "'", True))
        Else
            If result = 2118 Then   'NERR_DuplicateShare
                MsgBox_Fatto.Information(Nothing, Shortcut.Traduci("Nome directory da condividere:") & Shortcut.TraApici(sharedName, "'", "'", True) & Shortcut.Traduci("già presente."))
            Else
                MsgBox_Fatto.Information(Nothing, Shortcut.Traduci("Condivisione non eseguita."))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Exact, case-sensitive text match on top-level items only, unlike ContextMenuTextChange.
    ''' Returns True after changing the first match, or False when none exists.
    ''' </summary>
    Public Function MenuItemEnable(ByVal contextMenu As ContextMenu, ByVal menuName As String, ByVal enable As Boolean) As Boolean
        For I As Integer = 0 To contextMenu.MenuItems.Count - 1
            If contextMenu.MenuItems(I).Text = menuName Then
                contextMenu.MenuItems(I).Enabled = enable
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Same exact-text search as MenuItemEnable, toggling Visible instead of Enabled.
    ''' </summary>
    Public Function MenuItemVisible(ByVal contextMenu As ContextMenu, ByVal menuName As String, ByVal visible As Boolean) As Boolean
        For I As Integer = 0 To contextMenu.MenuItems.Count - 1
            If contextMenu.MenuItems(I).Text = menuName Then
                contextMenu.MenuItems(I).Visible = visible
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' On Windows NT major version 6, starts lodctr.exe /R hidden from the system folder, without
    ''' waiting for it and ignoring any error. Every other NT major version, such as 5 or 10, and
    ''' every non-NT platform take the registry path instead.
    ''' </summary>
    Public Sub RegistroPerformanceCounterSet(Optional ByVal disable_BeforeVista As Boolean = False)
        Select Case System.Environment.OSVersion.Platform
            Case PlatformID.Win32NT
                Select Case System.Environment.OSVersion.Version.Major
                    Case 6
                        Try
                            ' Recupera il path corretto di LODCTR.EXE
                            Dim lodctr As String = System.IO.Path.Combine(System.Environment.GetFolderPath(Environment.SpecialFolder.System), "lodctr.exe")
                            If System.IO.File.Exists(lodctr) Then
                                ' Imposta e avvia il processo
                                Dim prc As New System.Diagnostics.Process()
                                prc.StartInfo.WindowStyle = System.Diagnostics.ProcessWindowStyle.Hidden
                                prc.StartInfo.FileName = lodctr
                                prc.StartInfo.Arguments = "/R"
                                prc.Start()
                            End If
                        Catch ex As Exception
                        End Try
                    Case Else
                        RegistroPerformanceCounterSetBeforeVista(disable_BeforeVista)
                End Select
            Case Else
                RegistroPerformanceCounterSetBeforeVista(disable_BeforeVista)
        End Select
    End Sub

    ''' <summary>
    ''' Sets the "Disable Performance Counters" value under the PerfProc performance key, to 1 when
    ''' disable is True and 0 otherwise, creating the key if it is missing. Writing under
    ''' HKEY_LOCAL_MACHINE needs administrative rights, and any failure is swallowed without a
    ''' message.
    ''' </summary>
    Private Sub RegistroPerformanceCounterSetBeforeVista(Optional ByVal disable As Boolean = False)
        Dim productsSubKey As String = "System\CurrentControlSet\Services\PerfProc\Performance"
        Dim productName As String = "Disable Performance Counters"

        Try
            Dim val As Integer = 0
            'True = Disable performance counters
            'False = Enable performance counters
            If disable Then val = 1
            Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(productsSubKey, True)

            If key Is Nothing Then
                key = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(productsSubKey)
                key.SetValue(productName, val)
            Else
                Dim pPV As Object = key.GetValue(productName)
                key.SetValue(productName, val)
            End If

            key.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Measures the text with GDI+ on a 1x1 bitmap, in pixels at that bitmap's resolution. The
    ''' width is rounded up to whole pixels and then widened by percentualeDiAumento percent.
    ''' </summary>
    Public Function FdMisuraLarghezzaTesto(ByVal testo As String, ByVal font As String, ByVal fontSize As Single, Optional ByVal percentualeDiAumento As Decimal = 5D) As Integer
        Dim fnt As New System.Drawing.Font(font, fontSize)
        Dim bmp As New System.Drawing.Bitmap(1, 1, Imaging.PixelFormat.Format32bppArgb)
        Dim g As Graphics = Graphics.FromImage(bmp)
        Dim SizeOfText As System.Drawing.SizeF = g.MeasureString(testo, fnt)
        g.Dispose()
        bmp.Dispose()
        fnt.Dispose()

        Dim puntuale As Integer = Math.Ceiling(SizeOfText.Width)

        ' Convert.ToInt32 on a Decimal rounds half to even. A width of 100 with 5% gives 105, one
        ' of 101 gives 106.05 returned as 106, and one of 10 gives 10.5 returned as 10.
        Return Convert.ToInt32(puntuale + (puntuale * percentualeDiAumento) / 100D)
    End Function

    ''' <summary>
    ''' Same measurement for the height, with no margin by default; multi-line text yields the
    ''' height of all its lines.
    ''' </summary>
    Public Function FdMisuraAltezzaTesto(ByVal testo As String, ByVal font As String, ByVal fontSize As Single, Optional ByVal percentualeDiAumento As Decimal = 0D) As Integer
        Dim fnt As New System.Drawing.Font(font, fontSize)

        Dim bmp As New System.Drawing.Bitmap(1, 1, Imaging.PixelFormat.Format32bppArgb)
        Dim g As Graphics = Graphics.FromImage(bmp)
        Dim SizeOfText As System.Drawing.SizeF = g.MeasureString(testo, fnt)
        g.Dispose() : bmp.Dispose()

        Dim puntuale As Integer = Math.Ceiling(SizeOfText.Height)

        Return Convert.ToInt32(puntuale + (puntuale * percentualeDiAumento) / 100D)
    End Function

    ''' <summary>
    ''' Reads the view's definition from sys.sql_modules and returns it from its first "SELECT "
    ''' onwards, so the CREATE VIEW header is cut off. Returns "-1" when no definition row exists or
    ''' it is empty. A definition without "SELECT " shows a stop message instead.
    ''' </summary>
    Public Function FdViewGetSqlScript(ByVal dbDatabase As Vellelio.Data.FdDatabase, ByVal nomeVista As String) As String
        Dim retStr As String
        Dim nQuery As New Vellelio.Data.FdQuery(dbDatabase, 30)
        nQuery.CommandText = "SELECT DEFINITION "
        nQuery.CommandText &= " FROM sys.sql_modules "
        nQuery.CommandText &= " WHERE object_id = OBJECT_ID (" & Shortcut.TraApici(nomeVista.Replace("'", "''"), "'", "'", True) & ") "
        nQuery.Execute()

        If nQuery.Count = 0 Then
            Return "-1"
        End If
        nQuery.MoveAt(0)
        retStr = nQuery.Row(0).ToString
        If nQuery.Count = 1 And retStr = "" Then Return "-1"

        Dim indice As Integer = retStr.ToUpper.IndexOf("SELECT ")
        If indice = -1 Then
            MsgBox_Fatto.AutoSize = True
            MsgBox_Fatto.Stop(Nothing, Shortcut.Traduci("Funzione 'ViewGetSqlScript' la vista indicata non esiste sul database (o non contiene la parola SELECT)") & Shortcut.CrLf() & nomeVista, True)
        Else
            retStr = retStr.Substring(indice)
            ' The loop repeats until no double space remains, because one Replace pass only halves
            ' a run: four spaces become two.
            While Not retStr.IndexOf("  ") = -1
                retStr = retStr.Replace("  ", " ")
            End While
            ' A line break followed by a space becomes just the line break; after the collapse
            ' above, at most one leading space per line is left to remove.
            retStr = retStr.Replace(Shortcut.CrLf() & " ", Shortcut.CrLf)
            Return retStr

        End If

    End Function

    ''' <summary>
    ''' Deletes stored search configurations created up to finoAl for a table, a context or both.
    ''' The date must be set and no later than 23:59 today. At least one of table and context is
    ''' required, so a single call cannot remove every row. Failures are reported by message and
    ''' return False; success shows a message and returns True.
    ''' </summary>
    Public Function FdXMLConfigurationPurge(ByVal dbDatabase As Vellelio.Data.FdDatabase, ByVal tabella As String, ByVal contesto As String, ByVal finoAl As Date) As Boolean
        ' finoAl = Nothing compares against Date's default value, so a date never assigned is
        ' rejected here.
        If finoAl = Nothing Then
            MsgBox_Fatto.Error(Nothing, Shortcut.Traduci("Chiamata della funzione 'FdXMLConfigurationPurge' senza aver impostato la data"), False)
            Return False
        End If
        If finoAl > Today.AddDays(1).AddMinutes(-1) Then
            MsgBox_Fatto.Error(Nothing, Shortcut.Traduci("Chiamata della funzione 'FdXMLConfigurationPurge' ma la data è superiore ad oggi"), False)
            Return False
        End If


        'Condizione di errore: tabella e contesto entrambi vuoti

        If tabella = "" And contesto = "" Then
            MsgBox_Fatto.Error(Nothing, Shortcut.Traduci("Chiamata della funzione 'FdXMLConfigurationPurge' senza avere indicato 'Tabella' e/o 'Contesto'"), False)
            Return False
        End If

        'Inizializza la query
        Dim cmd As New Vellelio.Data.FdNonQuery(dbDatabase, 30)
        cmd.CommandText = "DELETE FROM SearchXML "
        ' QueryAlVoloMandatoryClause supplies " WHERE 1=1 ", so each condition below can be
        ' appended with a leading AND, whether or not another condition comes before it.
        cmd.CommandText &= Base.QueryAlVoloMandatoryClause

        If tabella <> "" Then
            cmd.CommandText &= " AND NomeTabella = " & Shortcut.TraApici(tabella.Replace("'", "''"), "'", "'", True)
        End If

        If contesto <> "" Then
            cmd.CommandText &= " AND Contesto = " & Shortcut.TraApici(contesto.Replace("'", "''"), "'", "'", True)
        End If

        cmd.CommandText &= " AND DataCreazione <= " & Configuration.Env.SQLDateTimeToStringTraApici(finoAl)

        Try
            cmd.Execute()
        Catch ex As Exception
            MsgBox_Fatto.Error(Nothing, Shortcut.Traduci("Errore nella cancellazione delle configurazioni del componente Vellelio.UI.FdSearchControl.") & Shortcut.CrLfDoppio() & ex.Message, False)
            Return False
        End Try

        MsgBox_Fatto.Information(Nothing, Shortcut.Traduci("Cancellazione delle configurazioni del componente Vellelio.UI.FdSearchControl eseguita con successo."))
        Return True

    End Function

    Public Const QueryAlVoloMandatoryClause As String = " WHERE 1=1 "

    ''' <summary>
    ''' Tries to open the file for reading with FileShare.None; the open fails while any other
    ''' handle is open on it, and True is returned. Any other failure, including a missing file or
    ''' denied access, also returns True, so locked and absent files look the same.
    ''' </summary>
    Public Function FdFileIsLocked(ByVal fileFullPathName As String) As Boolean
        Dim fs As FileStream

        Try
            'NB: Share.None means 'please do not let anything else open this file while I have it open'
            fs = New FileStream(fileFullPathName, FileMode.Open, FileAccess.Read, FileShare.None)
            fs.Close()
        Catch
            Return True
        End Try

        Return False

    End Function

    ''' <summary>
    ''' Compares column header texts case-insensitively and returns the first matching index.
    ''' Returns -1 when no header matches, with a warning unless silenzioso is set.
    ''' </summary>
    Public Function ListViewGetColumnIndexByName(ByVal listview As ListView, ByVal nomeColonna As String, Optional ByVal silenzioso As Boolean = False) As Integer

        For I As Integer = 0 To listview.Columns.Count - 1
            If listview.Columns(I).Text.ToLower = nomeColonna.ToLower Then
                Return I
            End If
        Next

        If Not silenzioso Then
            MsgBox_Fatto.Warning(Nothing, Shortcut.Traduci("La colonna") & Shortcut.TraApici(nomeColonna, "'", "'", True) & Shortcut.Traduci("non è stata trovata.") & Shortcut.CrLfDoppio() & _
                             Shortcut.Traduci("Renderla visibile e riprovare."), False)
        End If

        Return -1
    End Function

    ''' <summary>
    ''' Text ending in CrLf loses those two characters and gets character 144 in their place. Text
    ''' made only of spaces becomes that single character. Anything else, including leading spaces
    ''' followed by words, is returned unchanged. "Nota" &amp; CrLf gives "Nota" followed by
    ''' character 144, and "   " gives character 144 alone. Empty input returns empty.
    ''' </summary>
    Public Function DescrizionePerCrystalConGestioneSoloSpaziEACapoFinali(ByVal testo As String) As String
        If testo = "" Then Return ""

        If testo.EndsWith(Shortcut.CrLf) Then
            Return testo.Substring(0, testo.Length - 2) & Convert.ToChar(144)
            'Strange UISTRING function applies to characters with decimal code less than 128
            'That are all basic characters, so we decided to use one of the basic that doesn't create contorsion to document and query
        End If

        If testo.StartsWith(" ") Then
            If testo.Trim(" ") = "" Then
                GoTo ReplaceAll
            End If
        End If

        Return testo

ReplaceAll:
        Return Convert.ToChar(144)

    End Function

    ''' <summary>
    ''' Replaces each listed symbol with the replacement string; the constant is split on spaces, so
    ''' each entry is one symbol and the space itself is not in the list. Spaces are replaced too
    ''' when ancheGliSpazi is set. Control characters always become "§", whatever replacement was
    ''' chosen. With "_", "a/b:c" gives "a_b_c", while a CrLf pair becomes "§§".
    ''' </summary>
    Public Function FileEDirectoryNome_EliminaCaratteriNonAmmessi(ByVal testo As String, _
                                                                  ByVal ancheGliSpazi As Boolean, _
                                                                  Optional ByVal carattereInSostituzioneDiQuelliNonAmmessi As String = "§") As String
        Const caratteriNonAmmessiPerNomiFile_E_Directory As String = "\ / : ; * ? "" < > | % , # $ ! + { } & [ ] • ' ` @ ="

        Dim caratteri() As String = caratteriNonAmmessiPerNomiFile_E_Directory.Split(" "c)
        For I As Integer = 0 To caratteri.Length - 1
            testo = testo.Replace(caratteri(I), carattereInSostituzioneDiQuelliNonAmmessi)
        Next
        If ancheGliSpazi Then testo = testo.Replace(" ", carattereInSostituzioneDiQuelliNonAmmessi)

        testo = testo.Replace(Microsoft.VisualBasic.vbBack, "§")
        testo = testo.Replace(Microsoft.VisualBasic.vbCr, "§")
        testo = testo.Replace(Microsoft.VisualBasic.vbFormFeed, "§")
        testo = testo.Replace(Microsoft.VisualBasic.vbLf, "§")
        testo = testo.Replace(Microsoft.VisualBasic.vbCrLf, "§")
        testo = testo.Replace(Microsoft.VisualBasic.vbNullChar, "§")
        testo = testo.Replace(Microsoft.VisualBasic.vbTab, "§")
        testo = testo.Replace(Microsoft.VisualBasic.vbVerticalTab, "§")

        Return testo
    End Function

    ''' <summary>
    ''' Reads the whole file with StreamReader's default encoding detection, UTF-8 unless a byte
    ''' order mark says otherwise. Any error shows a warning and returns an empty string, so an
    ''' empty file and a failed read look the same.
    ''' </summary>
    Public Function FdLeggiFile(ByVal pathCompletoFile As String) As String
        Dim retValue As String = ""
        Try
            Dim sr As New StreamReader(pathCompletoFile)
            retValue = sr.ReadToEnd
            sr.Close()
        Catch ex As Exception
            Vellelio.MsgBox.Warning(Nothing, Shortcut.Traduci("Si è verificato il seguente errore durante la lettura del file") & Shortcut.TraApici(pathCompletoFile, "'", "'", True) & " :" & Shortcut.CrLfDoppio() & ex.Message, False)
            retValue = ""
        End Try

        Return retValue
    End Function

    ''' <summary>
    ''' Writes the text with StreamWriter's default UTF-8 encoding without a byte order mark,
    ''' appending when append is True and otherwise replacing the file. Any error shows a warning
    ''' and returns False.
    ''' </summary>
    Public Function FdScriviFile(ByVal pathCompletoFile As String, ByVal testo As String, Optional ByVal append As Boolean = False) As Boolean
        Try
            Dim sw As New StreamWriter(pathCompletoFile, append)
            sw.Write(testo)
            sw.Close()

            Return True
        Catch ex As Exception
            Vellelio.MsgBox.Warning(Nothing, Shortcut.Traduci("Si è verificato il seguente errore durante la scrittura del file") & Shortcut.TraApici(pathCompletoFile, "'", "'", True) & " :" & Shortcut.CrLfDoppio() & ex.Message, False)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Formats endTick - startTick. The extended form lists non-zero days, hours, minutes and
    ''' seconds in Italian, singular or plural, and joins the last two parts with " e": 1 h 2 min 3
    ''' s gives "1 ora, 2 minuti e 3 secondi". The short form gives "1h 2m 3s". Milliseconds appear
    ''' only when nothing else did or showAlwaysMillisecond is set. A zero span gives "" in the
    ''' extended form and "0ms" in the short one.
    ''' </summary>
    Public Function FdGetTimeSpanInString(ByVal startTick As Long, ByVal endTick As Long, ByVal extendedFormat As Boolean, ByVal showAlwaysMillisecond As Boolean) As String
        Dim retVal As String = ""
        Dim ts As TimeSpan = TimeSpan.FromTicks(endTick - startTick)
        If extendedFormat Then
            If ts.Days = 1 Then
                retVal &= ts.Days & " giorno, "
            ElseIf ts.Days > 1 Then
                retVal &= ts.Days & " giorni, "
            End If

            If ts.Hours = 1 Then
                retVal &= ts.Hours & " ora, "
            ElseIf ts.Hours > 1 Then
                retVal &= ts.Hours & " ore, "
            End If

            If ts.Minutes = 1 Then
                retVal &= ts.Minutes & " minuto, "
            ElseIf ts.Minutes > 1 Then
                retVal &= ts.Minutes & " minuti, "
            End If

            If ts.Seconds = 1 Then
                retVal &= ts.Seconds & " secondo, "
            ElseIf ts.Seconds > 1 Then
                retVal &= ts.Seconds & " secondi, "
            End If

            If retVal = "" Or showAlwaysMillisecond Then
                If ts.Milliseconds = 1 Then
                    retVal &= ts.Milliseconds & " millisecondo "
                ElseIf ts.Milliseconds > 1 Then
                    retVal &= ts.Milliseconds & " millisecondi "
                End If
            End If

            ' Trailing spaces and commas are trimmed first, so LastIndexOf finds the separator
            ' between the last two parts. With a single part there is no comma and nothing
            ' changes.
            retVal = retVal.TrimEnd(" ,".ToCharArray)
            'sostituisco l'ultima virgola con la " e "
            Dim i As Integer = retVal.LastIndexOf(",")
            If Not i = -1 Then
                retVal = retVal.Substring(0, i) & " e" & retVal.Substring(i + 1)
            End If
        Else
            If ts.Days > 0 Then retVal &= ts.Days & "d "
            If ts.Hours > 0 Then retVal &= ts.Hours & "h "
            If ts.Minutes > 0 Then retVal &= ts.Minutes & "m "
            If ts.Seconds > 0 Then retVal &= ts.Seconds & "s "

            If retVal = "" Or showAlwaysMillisecond Then retVal &= ts.Milliseconds & "ms "
            retVal = retVal.TrimEnd(" "c)
        End If

        Return retVal

    End Function

    ''' <summary>
    ''' Funzione che sceglie a seconda di una label sample settata a fixed width ed un testo passato,
    ''' quanti spazi aggiungere alla fine del testo per essere molto simile o identico nella
    ''' larghezza alla prima.
    ''' Ciò è utile per realizzare Msgbox che siano sempre della stessa larghezza esattamente e senza
    ''' l'utilizzo di funzionalità di terze parti.
    ''' I caratteri speciali non vengono gestiti come | e I maiuscola.
    ''' </summary>
    ''' <param name="phrase">Testo da trattare</param>
    ''' <param name="labelLength">Larghezza prevista dal font Microsoft Sans Serif a 8.25 punti per il testo 
    ''' da gestire. Per ottener tale misura è necessario riempire la label con tanti $ quanti ne occorrono.</param>
    ''' <returns>Il testo con il giusto numero di caratteri di tabulazione</returns>
    Public Function FdGetPhraseNormalizedAtDefinedLength(ByVal phrase As String, ByVal labelLength As Integer) As String
        ' Pads phrase with tab characters until its measured width, trailing whitespace included,
        ' reaches the width of labelLength "$" characters in the message box font. The result is
        ' at least that wide and at most one tab wider. Both message box classes are switched to
        ' the system flat style here, and the setting stays for later messages.
        MsgBox_Fatto.MessageFlatStyle = System.Windows.Forms.FlatStyle.System
        Vellelio.MsgBox.MessageFlatStyle = System.Windows.Forms.FlatStyle.System

        Dim lbl As FdLabelExt
        Dim gdi As Graphics
        Dim sz As SizeF
        Dim fmt As New StringFormat(StringFormat.GenericDefault)
        ' MeasureTrailingSpaces makes the added tabs count in the measurement. Without it, the
        ' trailing tabs would not widen the phrase and the loop below could not reach the target
        ' width.
        fmt.FormatFlags = fmt.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces

        lbl = New FdLabelExt()
        lbl.Text = "".PadRight(labelLength, "$"c)

        gdi = lbl.CreateGraphics

        sz = gdi.MeasureString(phrase, MsgBox_Fatto.DefaultMessageFont, New PointF(0, 0), fmt)

        While sz.Width < gdi.MeasureString(lbl.Text, MsgBox_Fatto.DefaultMessageFont).Width

            phrase &= vbTab 'aggiungo un TAB

            sz = gdi.MeasureString(phrase, MsgBox_Fatto.DefaultMessageFont, New PointF(0, 0), fmt)
        End While

        fmt.Dispose()
        gdi.Dispose()
        lbl.Dispose()

        Return phrase
    End Function

    ''' <summary>
    ''' Holds the seven values GetVellelioApplicationAssemblyAttribute reads. Version is the
    ''' assembly version as text; the other fields come from the matching assembly attributes.
    ''' </summary>
    Public Structure VellelioApplicationAssemblyAttributeStructure
        Public Title As String
        Public Description As String
        Public Company As String
        Public Product As String
        Public Copyright As String
        Public Trademark As String
        Public Version As String
    End Structure

    'PATH,errori,visualizzazione
    Public Function GetVellelioApplicationAssemblyAttribute(ByVal filePath As String, ByVal silentMode As Boolean) As VellelioApplicationAssemblyAttributeStructure
        ' Loads the file as an assembly, which then stays loaded for the life of the process, and
        ' copies six attributes plus the version. A missing attribute makes CType yield Nothing
        ' and the property read throw, which lands in the Catch: a warning unless silentMode, then
        ' an all-Nothing structure. A missing file gives the same empty structure.
        If File.Exists(filePath) Then
            Try
                Dim files As System.Reflection.Assembly
                files = System.Reflection.Assembly.LoadFile(filePath)
                'Title 
                Return New VellelioApplicationAssemblyAttributeStructure With {.Title = CType(System.Attribute.GetCustomAttribute(files, GetType(System.Reflection.AssemblyTitleAttribute)), System.Reflection.AssemblyTitleAttribute).Title, _
                                                                            .Description = CType(System.Attribute.GetCustomAttribute(files, GetType(System.Reflection.AssemblyDescriptionAttribute)), System.Reflection.AssemblyDescriptionAttribute).Description, _
                                                                            .Company = CType(System.Attribute.GetCustomAttribute(files, GetType(System.Reflection.AssemblyCompanyAttribute)), System.Reflection.AssemblyCompanyAttribute).Company, _
                                                                            .Product = CType(System.Attribute.GetCustomAttribute(files, GetType(System.Reflection.AssemblyProductAttribute)), System.Reflection.AssemblyProductAttribute).Product, _
                                                                            .Copyright = CType(System.Attribute.GetCustomAttribute(files, GetType(System.Reflection.AssemblyCopyrightAttribute)), System.Reflection.AssemblyCopyrightAttribute).Copyright, _
                                                                            .Trademark = CType(System.Attribute.GetCustomAttribute(files, GetType(System.Reflection.AssemblyTrademarkAttribute)), System.Reflection.AssemblyTrademarkAttribute).Trademark, _
                                                                            .Version = files.GetName().Version.ToString()}
            Catch ex As Exception
                If Not silentMode Then
                    MsgBox_Fatto.Warning(Nothing, Shortcut.Traduci("Errore nella lettura delle informazione sull'assembly del file") & Shortcut.CrLf() & Shortcut.TraApici(filePath, "'", "'", True) & Shortcut.CrLfDoppio() & ex.Message, False)
                End If
                Return Nothing
            End Try
        Else
            If Not silentMode Then
                MsgBox_Fatto.Warning(Nothing, Shortcut.Traduci("Impossibile recuperare le informazione sull'assembly del file") & Shortcut.CrLf() & Shortcut.TraApici(filePath, "'", "'", True) & Shortcut.CrLf() & Shortcut.Traduci("Il file non esiste."), False)
            End If
        End If
    End Function

    ''' <summary>
    ''' A .chm file opens in the HTML Help viewer at the form's FdHelpPageName topic only when that
    ''' topic is set and the form's FdHelpFileName names this same file; otherwise it opens at the
    ''' file's default topic. Any other extension goes to FdShellOpen. The extension test ignores
    ''' case.
    ''' </summary>
    Public Sub FdHelpShowFile(ByVal parentForm As FdExtensionBaseForm, ByVal fileToShow As String)
        If System.IO.Path.GetExtension(fileToShow).ToUpper = ".CHM" Then
            If parentForm.FdHelpPageName = String.Empty Or parentForm.FdHelpFileName <> fileToShow Then
                Help.ShowHelp(parentForm, fileToShow, HelpNavigator.Topic)
            Else
                Help.ShowHelp(parentForm, fileToShow, HelpNavigator.Topic, parentForm.FdHelpPageName)
            End If
        Else
            FdShellOpen(fileToShow)
        End If
    End Sub

    ''' <summary>
    ''' Opens a document or an address (mailto:, http://) with the program the desktop associates with it,
    ''' as Process.Start does on Windows. Mono runs no desktop opener for them (Win32Exception): under Unix an
    ''' existing file or an address (scheme:...) is handed to the desktop's xdg-open; a path to no file fails
    ''' as a missing file does on Windows.
    ''' </summary>
    Public Function FdShellOpen(ByVal fileOrAddress As String) As Process
        ' The filter catches only a Win32Exception on Unix, and only for an existing file or text
        ' of the form letter...:.... Other exceptions, and any exception on other platforms,
        ' propagate unchanged. The path or address is wrapped in double quotes and passed to
        ' xdg-open as a single argument.
        Try
            Return Process.Start(fileOrAddress)
        Catch ex As System.ComponentModel.Win32Exception When Environment.OSVersion.Platform = PlatformID.Unix AndAlso (System.IO.File.Exists(fileOrAddress) OrElse fileOrAddress Like "[A-Za-z]*:*")
            ' A file's Windows path (MONO_IOMAP) reaches the desktop with its backslashes as slashes.
            Return Process.Start("xdg-open", """" & If(System.IO.File.Exists(fileOrAddress), fileOrAddress.Replace("\"c, "/"c), fileOrAddress) & """")
        End Try
    End Function
End Module
End Namespace
