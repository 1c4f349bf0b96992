''' <summary>
''' Windows Forms window, run from its own Main, that shows which of four radio buttons is checked
''' when the test button is clicked.
''' </summary>
Public Class RadioButtons

    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New RadioButtons)
    End Sub
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub RadioButtons_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest.Click
        Dim result As String
        ' The first checked button in this order is reported; with none checked, result stays
        ' Nothing and the box shows no text.
        If RadioButton1.Checked Then
            result = "RadioButton1"
        ElseIf RadioButton2.Checked Then
            result = "RadioButton2"
        ElseIf RadioButton3.Checked Then
            result = "RadioButton3"
        ElseIf RadioButton4.Checked Then
            result = "RadioButton4"
        End If
        MessageBox.Show(result, "Selected Radio Button")
    End Sub
End Class
