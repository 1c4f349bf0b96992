Imports System.Web
Imports System.Web.SessionState

''' <summary>
''' ASP.NET binds the Application_ handlers below by their names, so a renamed handler stops firing
''' without any error.
''' </summary>
Public Class [Global]
    Inherits System.Web.HttpApplication

#Region " Component Designer Generated Code "

    'Required by the Component Designer 
    Private components As System.ComponentModel.Container

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

'NOTE: The following procedure is required by the Component Designer
'It can be modified using the Component Designer.  Do not modify it
'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub

#End Region

    Sub Application_BeginRequest(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires at the beginning of each request
    End Sub

    Sub Application_AuthenticateRequest(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires upon attempting to authenticate the user
    End Sub

    ''' <summary>
    ''' This handler is empty and does not clear the error, so ASP.NET's default error handling
    ''' still runs.
    ''' </summary>
    Sub Application_Error(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires when an error occurs
    End Sub

End Class
