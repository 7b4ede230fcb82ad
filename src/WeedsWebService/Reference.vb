Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WeedsWebService
    
    ''' <summary>
    ''' Client for the weeds SOAP service, with the blocking form of the operations this program
    ''' calls. Like the names client, each reaches the base class through Invoke, which reads the
    ''' SOAP action, the namespaces and the literal wrapped style from the method's
    ''' SoapDocumentMethod attribute.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WeedsPublicWebServiceSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class WeedsPublicWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' The endpoint comes from application settings.
            Me.Url = Global.WeedsWebServiceSample.My.MySettings.Default.WeedsWebServiceSample_WeedsWebService_WeedsPublicWebService
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SelectAllRecordsCount", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SelectAllRecordsCount() As Integer
            ' The number of weed records the service holds.
            Dim results() As Object = Me.Invoke("SelectAllRecordsCount", New Object(-1) {})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SelectAllRecords", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SelectAllRecords(ByVal pageNumber As Integer) As System.Xml.XmlNode
            ' One page of weed records, counted from 1, as raw XML. Past the last page the
            ' document holds no records.
            Dim results() As Object = Me.Invoke("SelectAllRecords", New Object() {pageNumber})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ListWeedTraits", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListWeedTraits(ByVal lsids() As String) As System.Xml.XmlNode
            ' The traits of each weed named by an LSID of the array, as raw XML.
            Dim results() As Object = Me.Invoke("ListWeedTraits", New Object() {lsids})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
    End Class
    
End Namespace
