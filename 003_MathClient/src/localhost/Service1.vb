' Acts as a SOAP client proxy for a remote Add operation over HTTP, callable synchronously through
' Add or asynchronously through BeginAdd followed by EndAdd. Each call packs X and Y into an
' argument array in parameter order and reads the sum from the first element of the returned
' array.
Option Strict On
Option Explicit

Imports System
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel

Namespace localhost
    
    <System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/")>  _
    Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        <System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Public Sub New()
            MyBase.New
            ' Callers can reassign Url after construction to reach a different endpoint.
            Me.Url = "http://localhost/MathService/Service1.asmx"
        End Sub
        
        <System.Diagnostics.DebuggerStepThroughAttribute(),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Add", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Add(ByVal X As Integer, ByVal Y As Integer) As Integer
            ' The name passed to Invoke must match this method's name, because the framework finds
            ' the SOAP attributes above it by that name.
            Dim results() As Object = Me.Invoke("Add", New Object() {X, Y})
            Return CType(results(0),Integer)
        End Function
        
        <System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Public Function BeginAdd(ByVal X As Integer, ByVal Y As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Add", New Object() {X, Y}, callback, asyncState)
        End Function
        
        <System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Public Function EndAdd(ByVal asyncResult As System.IAsyncResult) As Integer
            ' asyncResult must be the value BeginAdd returned; EndInvoke blocks until that call
            ' completes.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
    End Class
End Namespace
