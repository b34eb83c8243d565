Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml

Namespace UserGroupWebService
    
    ''' <summary>
    ''' Client of the SharePoint UserGroup service (_vti_bin/usergroup.asmx), in the generated style of the Dws
    ''' and Views clients beside it, with the operations SharepointWebServiceClass calls. The address is set by
    ''' SharepointWebServiceClass from the site.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="UserGroupSoap", [Namespace]:="http://schemas.microsoft.com/sharepoint/soap/directory/")>  _
    Public Class UserGroup
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Has the same role as in the Lists client: False only while default credentials are the
        ''' constructor's automatic choice for a local address.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Credentials follow the starting address and are switched on only for localhost on port
        ''' 1024 or above.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = "http://sharepoint.example/_vti_bin/UserGroup.asmx"
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Reset after the line above, because the shadowed setter it went through has just
                ' set the flag to True.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A remote address keeps the base default, and the choice is marked final for
                ' later Url changes.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Set on the base property, so the flag is not touched.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Assigned after the test, which reads the old address.
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment, even of the same value, disables the automatic reset in the Url
                ' setter.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Has no return value, so Invoke's result is ignored and a failure shows only as an
        ''' exception. The five strings are sent in parameter order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/sharepoint/soap/directory/AddUserToGroup", RequestNamespace:="http://schemas.microsoft.com/sharepoint/soap/directory/", ResponseNamespace:="http://schemas.microsoft.com/sharepoint/soap/directory/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub AddUserToGroup(ByVal groupName As String, ByVal userName As String, ByVal userLoginName As String, ByVal userEmail As String, ByVal userNotes As String)
            Me.Invoke("AddUserToGroup", New Object() {groupName, userName, userLoginName, userEmail, userNotes})
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/sharepoint/soap/directory/GetGroupCollectionFromWeb", RequestNamespace:="http://schemas.microsoft.com/sharepoint/soap/directory/", ResponseNamespace:="http://schemas.microsoft.com/sharepoint/soap/directory/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGroupCollectionFromWeb() As System.Xml.XmlNode
            ' The argument array is empty because the operation takes no parameters; results(0) is
            ' the reply XML.
            Dim results() As Object = Me.Invoke("GetGroupCollectionFromWeb", New Object(-1) {})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://schemas.microsoft.com/sharepoint/soap/directory/GetUserCollectionFromSite", RequestNamespace:="http://schemas.microsoft.com/sharepoint/soap/directory/", ResponseNamespace:="http://schemas.microsoft.com/sharepoint/soap/directory/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserCollectionFromSite() As System.Xml.XmlNode
            ' The reply is cast to XmlNode and handed to the caller unparsed.
            Dim results() As Object = Me.Invoke("GetUserCollectionFromSite", New Object(-1) {})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Checks for port 1024 or above on host localhost, compared without case. Nothing or empty
        ''' gives False before New Uri is reached, and New Uri throws on a relative or malformed
        ''' address.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
