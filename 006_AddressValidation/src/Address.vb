Imports System.Text.RegularExpressions

''' <summary>
''' Street, city and state must be non-blank and the postal code must fit the country; a failing
''' field keeps focus and shows a marker.
''' </summary>
Public Class Address

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub AddressValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStreet.Validated, txtZip.Validated, txtState.Validated, txtCountry.Validated, txtCity.Validated
        MessageBox.Show("Validated Event Fired for: " + CType(sender, Control).Name)
    End Sub

    Private Sub AddressValidating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtStreet.Validating, txtZip.Validating, txtState.Validating, txtCountry.Validating, txtCity.Validating
        MessageBox.Show("Validating Event Fired for: " + CType(sender, Control).Name)
    End Sub

    ''' <summary>
    ''' Country "Canada" in any case needs A1A1A1 with upper-case letters; any other country, blank
    ''' included, needs 12345 or 12345-6789. Spaces are dropped first, so "A1B 2C3" is checked as
    ''' "A1B2C3".
    ''' </summary>
    Private Sub txtZip_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtZip.Validating
        'validate against a Canadian postal code or an American zip code

        Dim ctl As Control = CType(sender, Control)
        Dim isValid As Boolean = False
        Dim pattern As String
        Dim value As String = ctl.Text.Trim().Replace(" ", "")

        If txtCountry.Text.Trim.ToUpper = "CANADA" Then
            If value.Length = 6 Then
                pattern = "[ABCEGHJKLMNPRSTVXY]\d[A-Z]\d[A-Z]\d"
            End If
        Else
            If value.Length = 10 Then
                pattern = "\d\d\d\d\d-\d\d\d\d"
            ElseIf value.Length = 5 Then
                pattern = "\d\d\d\d\d"
            End If
        End If
        ' An unset pattern equals "" here, so any other length fails; the fixed lengths let each
        ' unanchored pattern cover the whole value.
        If pattern <> "" Then
            If Regex.IsMatch(value, pattern) Then
                isValid = True
            End If
        End If
        If Not isValid Then
            ' Cancel the event so the text must be corrected by the user.
            e.Cancel = True

            ' Set the ErrorProvider error with the text to display.
            errAddress.SetError(ctl, "Invalid Postal Code")
        End If
    End Sub

    ''' <summary>
    ''' Runs only if no Validating handler cancelled, so the marker clears only on a pass.
    ''' </summary>
    Private Sub GenericValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStreet.Validated, txtZip.Validated, txtState.Validated, txtCountry.Validated, txtCity.Validated
        ' If all conditions have been met, clear the ErrorProvider of errors.
        Dim ctl As Control = CType(sender, Control)
        errAddress.SetError(ctl, "")
    End Sub

    Private Sub GenericNotEmpty(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtStreet.Validating, txtState.Validating, txtCity.Validating
        Dim ctl As Control = CType(sender, Control)

        If ctl.Text.Trim = "" Then
            ' Cancel the event so the text must be corrected by the user.
            e.Cancel = True

            ' Set the ErrorProvider error with the text to display.
            errAddress.SetError(ctl, "Must not be empty")
        End If
    End Sub

End Class
