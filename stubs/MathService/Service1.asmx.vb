' Stand-in for the MathService web service that 003 MathClient calls (its proxy is
' 003_MathClient/src/localhost/Service1.vb): the service is not in the project. Served by sites.sh
' at http://localhost/MathService/Service1.asmx, SOAP namespace http://tempuri.org/.
Imports System.Web.Services

<WebService(Namespace:="http://tempuri.org/")>
Public Class Service1
    Inherits WebService

    <WebMethod()>
    Public Function Add(ByVal X As Integer, ByVal Y As Integer) As Integer
        Return X + Y
    End Function

End Class
