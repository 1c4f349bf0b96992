Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    <STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New Form1)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Address As New Address
        ' Only an OK result shows the notice; Cancel or closing the dialog returns silently.
        If Address.ShowDialog = DialogResult.OK Then
            MessageBox.Show("Clicked OK")
        End If
    End Sub
End Class
