Imports System.ComponentModel
Imports System.Web

Public Class [Global]
    Inherits System.Web.HttpApplication

    ''' <summary>
    ''' Set in InitializeComponent, which New calls, so it is never Nothing once the application
    ''' object exists.
    ''' </summary>
    Private components As System.ComponentModel.Container

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' ASP.NET binds these handlers by name, so renaming one stops it firing.
    ''' </summary>
    Sub Application_BeginRequest(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires at the beginning of each request
    End Sub

    Sub Application_AuthenticateRequest(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires upon attempting to authenticate the user
    End Sub

    Sub Application_Error(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires when an error occurs
    End Sub

#Region " Web Form Designer Generated Code "

    'Required by the Web Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub

#End Region

End Class
