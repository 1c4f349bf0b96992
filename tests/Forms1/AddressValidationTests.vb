Imports AddressValidation

''' <summary>006: Form1's button opens the Address dialog, whose fields validate as focus leaves them.</summary>
Public Class AddressValidationTests
    Private ReadOnly shown As New List(Of String)

    ''' <summary>
    ''' Starts the program, opens the dialog with Form1's button, acts on it, answers the message boxes
    ''' that follow (the dialog tells of each Validating and Validated event), then closes Form1.
    ''' </summary>
    Private Sub OnDialog(act As Action(Of Address), boxes As Integer)
        Dim ui As New Ui()
        ' The first step clicks Form1's button to open the Address dialog. The second step runs
        ' once that dialog is the newest visible window, and hands it to the test's actions.
        ui.When("Form1", Sub(f) CType(f, Form1).Button1.PerformClick())
        ui.When("Address", Sub(f) act(CType(f, Address)))
        ' Each expected message box gets one step matched by the empty title. The count must equal
        ' the number of boxes the dialog shows, because Ui.Run fails when a queued step never ran.
        For i = 1 To boxes
            ui.When("",
                Sub(box)
                    shown.Add(Ui.Message(box))
                    Ui.Press(box, "OK")
                End Sub)
        Next
        ' Form1 is closed only after the dialog and its boxes are gone, which lets the program's
        ' Main return so Ui.Run can finish.
        ui.When("Form1", Sub(f) f.Close())
        ui.Run(AddressOf Form1.Main)
    End Sub

    <Fact>
    Public Sub ValidAddressAndOkShowClickedOk()
        OnDialog(
            Sub(a)
                a.txtStreet.Text = "24 Sussex Drive"
                a.txtCity.Text = "Ottawa"
                a.txtState.Text = "ON"
                a.txtCountry.Text = "canada"
                a.txtZip.Text = "K1M 1M4"
                ' Moving focus from txtStreet to txtZip validates txtStreet, giving two boxes.
                ' Moving on to btnOK validates txtZip, giving two more. The OK click adds the
                ' fifth.
                Assert.True(a.txtZip.Focus())
                Assert.True(a.btnOK.Focus())
                a.btnOK.PerformClick()
            End Sub, 5)
        ' Only txtStreet and txtZip appear because only they ever held focus. The other fields
        ' were filled through Text alone.
        Assert.Equal({"Validating Event Fired for: txtStreet", "Validated Event Fired for: txtStreet",
                      "Validating Event Fired for: txtZip", "Validated Event Fired for: txtZip", "Clicked OK"}, shown)
    End Sub

    <Fact>
    Public Sub EmptyFieldOrZipThatDoesNotFitTheCountryKeepsFocusWithItsMarkerAndCancelClosesSilently()
        ' Kept so the dialog's DialogResult can be checked after the program has ended.
        Dim dialog As Address = Nothing
        OnDialog(
            Sub(a)
                dialog = a
                a.txtStreet.Text = " "
                ' A street of one space fails validation. Focus stays on txtStreet, its error
                ' marker is set, and only a Validating box is shown.
                Assert.False(a.txtCity.Focus())
                Assert.Same(a.txtStreet, a.ActiveControl)
                Assert.Equal("Must not be empty", a.errAddress.GetError(a.txtStreet))
                a.txtStreet.Text = "1 Main Street"
                a.txtCountry.Text = "Canada"
                a.txtZip.Text = "12345"
                ' The street is now valid, so leaving it shows both events and clears its marker.
                Assert.True(a.txtZip.Focus())
                Assert.Equal("", a.errAddress.GetError(a.txtStreet))
                ' "12345" does not fit Canada's postal format, so focus cannot leave txtZip. This
                ' shows one Validating box and sets the marker.
                Assert.False(a.txtCity.Focus())
                Assert.Equal("Invalid Postal Code", a.errAddress.GetError(a.txtZip))
                a.txtCountry.Text = "USA"
                a.txtZip.Text = "12345-6789"
                ' Under USA, "12345-6789" fits, so focus reaches txtCity with both boxes and the
                ' zip marker cleared.
                Assert.True(a.txtCity.Focus())
                Assert.Equal("", a.errAddress.GetError(a.txtZip))
                ' The empty city is never validated: Cancel adds no box, so there are six in all,
                ' and the result is Cancel.
                a.txtCity.Text = ""
                a.btnCancel.PerformClick()
            End Sub, 6)
        Assert.Equal(DialogResult.Cancel, dialog.DialogResult)
        Assert.Equal({"Validating Event Fired for: txtStreet",
                      "Validating Event Fired for: txtStreet", "Validated Event Fired for: txtStreet",
                      "Validating Event Fired for: txtZip",
                      "Validating Event Fired for: txtZip", "Validated Event Fired for: txtZip"}, shown)
    End Sub
End Class
