Imports System.IO
Imports TestSettings

''' <summary>011: the form restores its size, place and caption from the .cfg file, and saves them on closing.</summary>
Public Class TestSettingsTests

    <Fact>
    Public Sub ChangedCaptionSizeAndPlaceAreSavedOnClosingAndRestoredAtTheNextStart()
        ' The file Settings names: the program's folder and name (in process, the tests').
        Dim file = AppDomain.CurrentDomain.BaseDirectory & AppDomain.CurrentDomain.FriendlyName & ".cfg"
        IO.File.Delete(file)
        Dim ui As New Ui()
        ui.When("Test Settings", Sub(f) CType(f, frmTest).cmdChange.PerformClick())
        ui.When("TestSettings",
            Sub(box)
                Assert.Equal("Something", box.Controls.OfType(Of TextBox)().Single().Text)
                box.Controls.OfType(Of TextBox)().Single().Text = "Kept caption"
                Ui.Press(box, "OK")
            End Sub)
        ui.When("Kept caption",
            Sub(f)
                f.SetBounds(40, 50, 320, 240)
                f.Close()
            End Sub)
        ui.Run(AddressOf frmTest.Main)
        Dim saved = XDocument.Load(file).Root
        Assert.Equal("Kept caption", saved.Element("caption").Value)
        Assert.Equal("320", saved.Element("width").Value)

        Dim restored As Rectangle
        ui = New Ui()
        ui.When("Kept caption",
            Sub(f)
                restored = f.Bounds
                f.Close()
            End Sub)
        ui.Run(AddressOf frmTest.Main)
        Assert.Equal(New Rectangle(40, 50, 320, 240), restored)
    End Sub
End Class
