' Acts as a client proxy for a SOAP web service with three operations: listing category names,
' getting a category's products as a DataSet, and adding a category. Each operation has a blocking
' method plus a Begin/End pair. Each method passes the operation name and an argument array to the
' base class, which sends the request and returns the decoded response as an object array. The
' first element of that array is then cast to the declared return type. A Begin call must later be
' finished by the matching End call with the IAsyncResult it returned.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    ''' <summary>
    ''' Names the SOAP binding and XML namespace of the service. The action names in the method
    ''' attributes below use the same namespace.
    ''' </summary>
    <System.Web.Services.WebServiceBindingAttribute(Name:="ProductManagerSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class ProductManager
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        <System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Public Sub New()
            MyBase.New
            ' Every new instance starts with this fixed service address. Callers can set Url to
            ' another address before calling.
            Me.Url = "http://localhost/northwind/Products.asmx"
        End Sub
        
        ''' <summary>
        ''' Document/literal wrapped style puts each argument inside a request element named after
        ''' the operation. The action string here must match what the server expects.
        ''' </summary>
        <System.Diagnostics.DebuggerStepThroughAttribute(),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCategories", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCategories() As <System.Xml.Serialization.XmlArrayItemAttribute("string", IsNullable:=true)> String()
            ' Takes no parameters, so an empty array is sent. Item 0 of the result is the string
            ' array, whose entries may be null, as the XmlArrayItem attribute allows.
            Dim results() As Object = Me.Invoke("GetCategories", New Object(-1) {})
            Return CType(results(0),String())
        End Function
        
        <System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Public Function BeginGetCategories(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The asyncState object is kept on the returned IAsyncResult so the callback can find
            ' its context.
            Return Me.BeginInvoke("GetCategories", New Object(-1) {}, callback, asyncState)
        End Function
        
        <System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Public Function EndGetCategories(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlArrayItemAttribute("string", IsNullable:=true)> String()
            ' EndInvoke blocks until the reply arrives and raises any error from the call here,
            ' not in Begin.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String())
        End Function
        
        <System.Diagnostics.DebuggerStepThroughAttribute(),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetProducts", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProducts(ByVal categoryName As String) As System.Data.DataSet
            ' Arguments are matched to the parameters by position, so this array must keep the
            ' signature's order.
            Dim results() As Object = Me.Invoke("GetProducts", New Object() {categoryName})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Public Function BeginGetProducts(ByVal categoryName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetProducts", New Object() {categoryName}, callback, asyncState)
        End Function
        
        <System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Public Function EndGetProducts(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Diagnostics.DebuggerStepThroughAttribute(),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertCategory", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertCategory(ByVal categoryName As String, ByVal description As String) As Boolean
            ' Name comes before description, in the same order as the method's parameters.
            Dim results() As Object = Me.Invoke("InsertCategory", New Object() {categoryName, description})
            Return CType(results(0),Boolean)
        End Function
        
        <System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Public Function BeginInsertCategory(ByVal categoryName As String, ByVal description As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("InsertCategory", New Object() {categoryName, description}, callback, asyncState)
        End Function
        
        <System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Public Function EndInsertCategory(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The decoded reply holds a Boolean in item 0, which CType unboxes.
            Return CType(results(0),Boolean)
        End Function
    End Class
End Namespace
