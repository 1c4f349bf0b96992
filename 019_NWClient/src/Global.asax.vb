Imports System.Web
Imports System.Web.SessionState

''' <summary>
''' ASP.NET wires the Application_ handlers below by name, not through Handles clauses.
''' </summary>
Public Class [Global]
    Inherits System.Web.HttpApplication

#Region " Web Form Designer Generated Code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Required by the Web Form Designer
    Private components As System.ComponentModel.Container

    'NOTE: The following procedure is required by the Web Form Designer
    'It can be modified using the Web Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub

#End Region

    Sub Application_BeginRequest(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires at the beginning of each request
    End Sub

    Sub Application_AuthenticateRequest(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires upon attempting to authenticate the use
    End Sub

    ''' <summary>
    ''' Exceptions thrown by pages, including failed service calls, reach this empty handler, so the
    ''' default error handling still applies.
    ''' </summary>
    Sub Application_Error(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires when an error occurs
    End Sub

End Class
