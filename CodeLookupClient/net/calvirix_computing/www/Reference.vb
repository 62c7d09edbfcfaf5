Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace net.calvirix_computing.www
    
    ''' <summary>
    ''' SOAP client proxy for the code lookup service. Each lookup posts a document/literal, wrapped
    ''' SOAP message to Url, and the synchronous methods block until the reply arrives.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="CodeLookupSoap", [Namespace]:="http://samplecoders.example/CodeLookupWS")>  _
    Public Class CodeLookup
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Sent as the SOAP header on both lookup calls, so set it before calling. The service
        ''' needs the user name and password.
        ''' </summary>
        Public AuthHeaderValue As AuthHeader
        
        Public Sub New()
            MyBase.New
            ' The endpoint comes from the appSettings key when present, else the default endpoint.
            ' Url may be reassigned per instance.
            Dim urlSetting As String = System.Configuration.ConfigurationManager.AppSettings("CodeLookupClient.net.calvirix_computing.www.CodeLookup")
            ' The endpoint is fixed when the proxy is built. An empty appSettings value is not
            ' Nothing, so it still replaces the default address.
            If (Not (urlSetting) Is Nothing) Then
                Me.Url = urlSetting
            Else
                Me.Url = "https://www.samplecoders.example/codelookup/codelookupws.asmx"
            End If
        End Sub
        
        ''' <summary>
        ''' The header attribute names the AuthHeaderValue field by string, so renaming that field
        ''' means changing this text too. Wrapped style puts sCode, sShort and sLong as child
        ''' elements of a request element named after the method.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://samplecoders.example/CodeLookupWS/GetHcpcsDescription", RequestNamespace:="http://samplecoders.example/CodeLookupWS", ResponseNamespace:="http://samplecoders.example/CodeLookupWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub GetHcpcsDescription(ByVal sCode As String, ByRef sShort As String, ByRef sLong As String)
            ' The ByRef values are also sent in the request. The reply returns the short
            ' description first, then the long one.
            Dim results() As Object = Me.Invoke("GetHcpcsDescription", New Object() {sCode, sShort, sLong})
            ' If the service leaves a reply element nil, it comes back as Nothing, and CType
            ' passes that through as a Nothing string.
            sShort = CType(results(0),String)
            sLong = CType(results(1),String)
        End Sub
        
        ''' <summary>
        ''' Outputs are only available through EndGetHcpcsDescription.
        ''' </summary>
        Public Function BeginGetHcpcsDescription(ByVal sCode As String, ByVal sShort As String, ByVal sLong As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns at once. The callback runs when the reply arrives, and asyncState is handed
            ' back on the IAsyncResult. sShort and sLong are only sent here and are never written.
            Return Me.BeginInvoke("GetHcpcsDescription", New Object() {sCode, sShort, sLong}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must get the IAsyncResult from BeginGetHcpcsDescription on this same proxy. EndInvoke
        ''' blocks until that call completes and rethrows any SOAP fault or transport error it met.
        ''' </summary>
        Public Sub EndGetHcpcsDescription(ByVal asyncResult As System.IAsyncResult, ByRef sShort As String, ByRef sLong As String)
            Dim results() As Object = Me.EndInvoke(asyncResult)
            sShort = CType(results(0),String)
            sLong = CType(results(1),String)
        End Sub
        
        ''' <summary>
        ''' Carries the same header attribute as GetHcpcsDescription, so AuthHeaderValue is sent
        ''' here as well. The order of the two attributes does not matter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://samplecoders.example/CodeLookupWS/GetICD9Description", RequestNamespace:="http://samplecoders.example/CodeLookupWS", ResponseNamespace:="http://samplecoders.example/CodeLookupWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue")>  _
        Public Sub GetICD9Description(ByVal sTable As String, ByVal sCode As String, ByRef sDesc As String)
            ' The single result is the description.
            Dim results() As Object = Me.Invoke("GetICD9Description", New Object() {sTable, sCode, sDesc})
            ' sTable and sCode are inputs only and are left unchanged. Only sDesc is written from
            ' the reply.
            sDesc = CType(results(0),String)
        End Sub
        
        Public Function BeginGetICD9Description(ByVal sTable As String, ByVal sCode As String, ByVal sDesc As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' sDesc is only sent here. The description is read back in EndGetICD9Description.
            Return Me.BeginInvoke("GetICD9Description", New Object() {sTable, sCode, sDesc}, callback, asyncState)
        End Function
        
        Public Sub EndGetICD9Description(ByVal asyncResult As System.IAsyncResult, ByRef sDesc As String)
            ' Like the HCPCS End call, this blocks until the reply arrives and rethrows any error
            ' from the call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            sDesc = CType(results(0),String)
        End Sub
    End Class
    
    ''' <summary>
    ''' The public fields of this class are serialized as child elements named sUserName and
    ''' sPassword in the service namespace, so renaming a field changes what is sent.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://samplecoders.example/CodeLookupWS"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://samplecoders.example/CodeLookupWS", IsNullable:=false)>  _
    Public Class AuthHeader
        Inherits System.Web.Services.Protocols.SoapHeader
        
        Public sUserName As String
        
        Public sPassword As String
    End Class
End Namespace
