Imports System.IO
Imports System.Xml
Imports Vellelio.Configuration

''' <summary>
''' One field of a form as FdExtensionBaseForm saves it: control name, type name, parent name and
''' the value as text.
''' </summary>
Public Class FdSaveFormDataControlStructure
    Public Name As String
    Public Type As String
    Public ParentName As String
    Public Data As String

    Public Sub New(ByVal name As String, ByVal type As String, ByVal parentName As String, ByVal data As String)
        Me.Name = name
        Me.Type = type
        Me.ParentName = parentName
        Me.Data = data
    End Sub
End Class

''' <summary>
''' The saved fields of one form, in the order they were collected.
''' </summary>
Public Class FdSaveFormDataControlStructureCollection
    Inherits List(Of FdSaveFormDataControlStructure)

    ''' <summary>
    ''' The saved field of the control with this name inside a parent of this name, or Nothing.
    ''' </summary>
    Public Function FindByName(ByVal name As String, ByVal parentName As String) As FdSaveFormDataControlStructure
        For Each item As FdSaveFormDataControlStructure In Me
            If item IsNot Nothing AndAlso item.Name = name AndAlso item.ParentName = parentName Then Return item
        Next
        Return Nothing
    End Function
End Class

''' <summary>
''' The values of a form's fields saved per user in the system database (FdExtensionBaseForm
''' DataSavingMode, 013 Visualizzatore's zoom). They are kept in table SearchXML beside the search
''' layouts: the row of the user and of the database use (Vellelio.Configuration.Env.ApplicationDatabaseUse), with the
''' structure name (form type name, plus "_" and the saving context) as NomeTabella and Contesto
''' "FdSaveFormData"; Dati holds the fields as XML.
''' </summary>
Public Class FdSaveFormData

    Private Const Contesto As String = "FdSaveFormData"

    ''' <summary>
    ''' Whether the data last read was saved "with popup": the form then tells the user that its
    ''' fields were restored.
    ''' </summary>
    Public Shared conPopup As Boolean = False

    Private _formName As String
    Private _structureName As String
    Private _controls As New FdSaveFormDataControlStructureCollection

    ''' <summary>
    ''' dummyName, when not empty, is stored as the form name in place of formName.
    ''' </summary>
    Public Sub New(ByVal formName As String, ByVal structureName As String, ByVal dummyName As String)
        If dummyName <> "" Then _formName = dummyName Else _formName = formName
        _structureName = Key(structureName)
    End Sub

    Public Property FormName() As String
        Get
            Return _formName
        End Get
        Set(ByVal value As String)
            _formName = value
        End Set
    End Property

    Public ReadOnly Property StructureName() As String
        Get
            Return _structureName
        End Get
    End Property

    Public ReadOnly Property Controls() As FdSaveFormDataControlStructureCollection
        Get
            Return _controls
        End Get
    End Property

#Region " Lettura e scrittura "

    ''' <summary>
    ''' The structure name FdExtensionBaseForm saves a form under.
    ''' </summary>
    Private Shared Function GetStructureName(ByVal form As FdExtensionBaseForm) As String
        Dim structureName As String = form.GetType.FullName
        If form.FdDataSavingModeContext <> "" Then structureName &= "_" & form.FdDataSavingModeContext
        Return Key(structureName)
    End Function

    ''' <summary>
    ''' The structure name as SearchXML.NomeTabella keeps it (60 characters): a longer one keeps its last 60.
    ''' </summary>
    Private Shared Function Key(ByVal structureName As String) As String
        If structureName.Length <= 60 Then Return structureName
        Return structureName.Substring(structureName.Length - 60)
    End Function

    ''' <summary>
    ''' The fields the current user saved for this form, or Nothing. Sets conPopup.
    ''' </summary>
    Public Shared Function ReadFromDatabase(ByVal form As FdExtensionBaseForm) As FdSaveFormData
        Common.Base.ConnettiDBLocale()
        Dim table As SelveLia.DB.FdSearchXML = Common.Base.DbLocale.SearchXML
        If Not table.Read(Vellelio.Configuration.Env.User.Name, Vellelio.Configuration.Env.ApplicationDatabaseUse, GetStructureName(form), Contesto) Then Return Nothing
        Dim popup As Boolean
        Dim data As FdSaveFormData = FromXml(table.Row.Dati, GetStructureName(form), popup)
        conPopup = popup
        Return data
    End Function

    ''' <summary>
    ''' Writes the fields for the current user, replacing what was saved before.
    ''' </summary>
    Public Shared Sub SaveToDatabase(ByVal data As FdSaveFormData, ByVal withPopup As Boolean)
        Common.Base.ConnettiDBLocale()
        WriteRow(Vellelio.Configuration.Env.User.Name, data, ToXml(data, withPopup))
    End Sub

    Public Shared Sub DeleteFromDatabase(ByVal form As FdExtensionBaseForm)
        Common.Base.ConnettiDBLocale()
        Dim table As SelveLia.DB.FdSearchXML = Common.Base.DbLocale.SearchXML
        If table.Read(Vellelio.Configuration.Env.User.Name, Vellelio.Configuration.Env.ApplicationDatabaseUse, GetStructureName(form), Contesto) Then
            table.Delete()
            table.Commit()
        End If
    End Sub

    ''' <summary>
    ''' Copies what another user saved for this structure to the current user, under the current
    ''' form name.
    ''' </summary>
    Public Shared Sub CopyFromUser(ByVal data As FdSaveFormData, ByVal user As String)
        Common.Base.ConnettiDBLocale()
        Dim table As SelveLia.DB.FdSearchXML = Common.Base.DbLocale.SearchXML
        If Not table.Read(user, Vellelio.Configuration.Env.ApplicationDatabaseUse, data.StructureName, Contesto) Then Exit Sub
        Dim popup As Boolean
        Dim other As FdSaveFormData = FromXml(table.Row.Dati, data.StructureName, popup)
        data.Controls.Clear()
        data.Controls.AddRange(other.Controls)
        WriteRow(Vellelio.Configuration.Env.User.Name, data, ToXml(data, popup))
    End Sub

    ''' <summary>
    ''' The other users who saved this structure, sorted by name.
    ''' </summary>
    Public Shared Function GetUsers(ByVal data As FdSaveFormData) As String()
        Common.Base.ConnettiDBLocale()
        Dim users As New List(Of String)
        Using query As New Vellelio.Data.FdQuery(Common.Base.DbLocale.Database)
            query.CommandText = "SELECT Utente FROM SearchXML WHERE UtilizzoDatabase = @uso AND NomeTabella = @nome AND Contesto = @contesto AND Utente <> @utente ORDER BY Utente"
            query.CreateParameter("@uso", Vellelio.Configuration.Env.ApplicationDatabaseUse)
            query.CreateParameter("@nome", data.StructureName)
            query.CreateParameter("@contesto", Contesto)
            query.CreateParameter("@utente", Vellelio.Configuration.Env.User.Name)
            If query.Execute() Then
                For Each row As DataRow In query.Table.Rows
                    users.Add(row("Utente").ToString)
                Next
            End If
        End Using
        Return users.ToArray()
    End Function

    Private Shared Sub WriteRow(ByVal user As String, ByVal data As FdSaveFormData, ByVal xml As String)
        Dim table As SelveLia.DB.FdSearchXML = Common.Base.DbLocale.SearchXML
        Dim uso As String = Vellelio.Configuration.Env.ApplicationDatabaseUse
        If table.Read(user, uso, data.StructureName, Contesto) Then
            table.Row.Dati = xml
            table.Row.UtenteModifica = user
            table.Row.DataModifica = Now
        Else
            table.NewRow(False, True)
            table.Row.Utente = user
            table.Row.UtilizzoDatabase = uso
            table.Row.NomeTabella = data.StructureName
            table.Row.Contesto = Contesto
            table.Row.Dati = xml
            table.Row.UtenteCreazione = user
            table.Row.DataCreazione = Now
            table.Add()
        End If
        table.Commit()
    End Sub

#End Region

#Region " XML "

    Private Shared Function ToXml(ByVal data As FdSaveFormData, ByVal withPopup As Boolean) As String
        Dim sw As New StringWriter
        Using w As XmlWriter = XmlWriter.Create(sw, New XmlWriterSettings With {.OmitXmlDeclaration = True})
            w.WriteStartElement("FdSaveFormData")
            w.WriteAttributeString("FormName", data.FormName)
            w.WriteAttributeString("ConPopup", withPopup.ToString)
            For Each c As FdSaveFormDataControlStructure In data.Controls
                If c Is Nothing Then Continue For
                w.WriteStartElement("Control")
                w.WriteAttributeString("Name", c.Name)
                w.WriteAttributeString("Type", c.Type)
                w.WriteAttributeString("ParentName", c.ParentName)
                w.WriteAttributeString("Data", c.Data)
                w.WriteEndElement()
            Next
            w.WriteEndElement()
        End Using
        Return sw.ToString
    End Function

    Private Shared Function FromXml(ByVal xml As String, ByVal structureName As String, ByRef withPopup As Boolean) As FdSaveFormData
        Dim doc As New XmlDocument
        doc.LoadXml(xml)
        Dim root As XmlElement = doc.DocumentElement
        Dim data As New FdSaveFormData(root.GetAttribute("FormName"), structureName, "")
        withPopup = root.GetAttribute("ConPopup") = Boolean.TrueString
        For Each node As XmlElement In root.SelectNodes("Control")
            data.Controls.Add(New FdSaveFormDataControlStructure(node.GetAttribute("Name"), node.GetAttribute("Type"), node.GetAttribute("ParentName"), node.GetAttribute("Data")))
        Next
        Return data
    End Function

#End Region

End Class
