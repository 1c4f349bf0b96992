Imports MathClient.localhost
Public Class frmTest
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    <STAThread()> _
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New frmTest())
    End Sub

    ''' <summary>
    ''' Both texts convert implicitly to Integer, so non-numeric input throws before sending. The
    ''' call blocks the form until the reply.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click

        ' Create the Web service object.
        Dim objMath As New Service1

        ' Call the method. 
        lblResult.Text = objMath.Add(txtX.Text, txtY.Text)

    End Sub
End Class
