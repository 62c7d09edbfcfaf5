' Client proxy for a remote code lookup SOAP service with two operations, an HCPCS description
' lookup and a table-based ICD9 lookup, each offered as a blocking call and as a Begin/End
' asynchronous pair. Every call goes through the inherited Invoke, BeginInvoke or EndInvoke, which
' serialize the arguments as document/literal wrapped messages and return the output values as an
' object array. Both blocking lookups carry AuthHeaderValue as a SOAP header, so callers set it
' before calling. Each Begin call must be finished by the matching End call with the IAsyncResult
' it returned.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="CodeLookupSoap", [Namespace]:="http://codelookup.example/CodeLookupWS")>  _
    Public Class CodeLookup
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The SoapHeaderAttribute strings name this field, so renaming it breaks header binding;
        ''' assign it before any lookup.
        ''' </summary>
        Public AuthHeaderValue As AuthHeader
        
        Public Sub New()
            MyBase.New
            ' Default endpoint only; callers can reassign Url before invoking.
            Me.Url = "http://localhost/CodeLookupWS/CodeLookupWs.asmx"
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://codelookup.example/CodeLookupWS/GetHcpcsDescription", RequestNamespace:="http://codelookup.example/CodeLookupWS", ResponseNamespace:="http://codelookup.example/CodeLookupWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub GetHcpcsDescription(ByVal sCode As String, ByRef sShort As String, ByRef sLong As String)
            ' The inbound ByRef values are sent too, but results holds only outputs in declared
            ' order: index 0 is the short text, index 1 the long text.
            Dim results() As Object = Me.Invoke("GetHcpcsDescription", New Object() {sCode, sShort, sLong})
            sShort = CType(results(0),String)
            sLong = CType(results(1),String)
        End Sub
        
        Public Function BeginGetHcpcsDescription(ByVal sCode As String, ByVal sShort As String, ByVal sLong As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Outputs are not available here; they arrive only through EndGetHcpcsDescription.
            Return Me.BeginInvoke("GetHcpcsDescription", New Object() {sCode, sShort, sLong}, callback, asyncState)
        End Function
        
        Public Sub EndGetHcpcsDescription(ByVal asyncResult As System.IAsyncResult, ByRef sShort As String, ByRef sLong As String)
            ' EndInvoke waits for completion and rethrows any SOAP fault or transport error from
            ' the call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            sShort = CType(results(0),String)
            sLong = CType(results(1),String)
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://codelookup.example/CodeLookupWS/GetICD9Description", RequestNamespace:="http://codelookup.example/CodeLookupWS", ResponseNamespace:="http://codelookup.example/CodeLookupWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub GetICD9Description(ByVal sTable As String, ByVal sCode As String, ByRef sDesc As String)
            ' Only sDesc comes back, so the array has a single output at index 0.
            Dim results() As Object = Me.Invoke("GetICD9Description", New Object() {sTable, sCode, sDesc})
            sDesc = CType(results(0),String)
        End Sub
        
        Public Function BeginGetICD9Description(ByVal sTable As String, ByVal sCode As String, ByVal sDesc As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetICD9Description", New Object() {sTable, sCode, sDesc}, callback, asyncState)
        End Function
        
        Public Sub EndGetICD9Description(ByVal asyncResult As System.IAsyncResult, ByRef sDesc As String)
            Dim results() As Object = Me.EndInvoke(asyncResult)
            sDesc = CType(results(0),String)
        End Sub
    End Class
    
    <System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://codelookup.example/CodeLookupWS", IsNullable:=false),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://codelookup.example/CodeLookupWS")>  _
    Public Class AuthHeader
        Inherits System.Web.Services.Protocols.SoapHeader
        
        ''' <summary>
        ''' Serialized as a child element of the header with this exact name, so renaming changes
        ''' the wire format.
        ''' </summary>
        Public sUserName As String
        
        Public sPassword As String
    End Class
    
End Namespace
