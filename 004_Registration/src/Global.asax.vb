''' <summary>
''' Global is a reserved word in Visual Basic, so the class name needs brackets. The event hooks
''' below are empty and add nothing to the base HttpApplication.
''' </summary>
Public Class [Global]
    Inherits System.Web.HttpApplication

    Public Sub New()
        MyBase.New()
    End Sub

    Sub Application_Start(ByVal Sender As Object, ByVal e As EventArgs)
        ' Fires when the application is started
    End Sub

    Sub Session_Start(ByVal Sender As Object, ByVal e As EventArgs)
        ' Fires when the session is started
    End Sub

    Sub Application_BeginRequest(ByVal Sender As Object, ByVal e As EventArgs)
        ' Fires at the beginning of each request
    End Sub

    Sub Application_EndRequest(ByVal Sender As Object, ByVal e As EventArgs)
        ' Fires at the end of each request
    End Sub

    Sub Session_End(ByVal Sender As Object, ByVal e As EventArgs)
        ' Fires when the session ends
    End Sub

    Sub Application_End(ByVal Sender As Object, ByVal e As EventArgs)
        ' Fires when the application ends
    End Sub

End Class
