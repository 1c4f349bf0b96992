/*
 * Starts the program through Form1.Main under Ui, which answers each window, found by its title,
 * with the action listed for it, in the order the windows are expected. The checks read message
 * texts and the main form's visibility.
 */
using System.Windows.Forms;
using Forms1Tests;
using LoginDialog;
using Xunit;

/// <summary>015: the logon dialog at start lets demouser/password on to the main form, and closes the program on any other answer.</summary>
public class LoginDialogTests
{
    /// <summary>
    /// Fills both boxes of the LogonDialog, then clicks OK when button is "OK" and Cancel for any
    /// other value.
    /// </summary>
    static System.Action<Form> Logon(string user, string password, string button) => f =>
    {
        var d = (LogonDialog)f;
        d.txtUserid.Text = user;
        d.txtPassword.Text = password;
        (button == "OK" ? d.btnOK : d.btnCancel).PerformClick();
    };

    /// <summary>
    /// Checks a message box's text, then closes it with OK so the program can go on.
    /// </summary>
    static System.Action<Form> Expect(string message) => box =>
    {
        Assert.Equal(message, Ui.Message(box));
        Ui.Press(box, "OK");
    };

    [Fact]
    public void DemouserWithPasswordKeepsTheMainForm()
    {
        var shown = false;
        new Ui()
            .When("Logon", Logon("demouser", "password", "OK"))
            .When("Form1", f => { shown = f.Visible; f.Close(); })
            .Run(Form1.Main);
        // shown holds the main form's Visible as it was when the form came up, read before the
        // form was closed.
        Assert.True(shown);
    }

    [Fact]
    public void BlankUserIdOrPasswordIsRefusedAndCancelCloses()
    {
        // A single space counts as a blank UserID. After each error the logon dialog comes back,
        // and Cancel there ends the program with its own message.
        new Ui()
            .When("Logon", Logon(" ", "password", "OK"))
            .When("Error", Expect("UserID cannot be blank, please enter a proper UserID."))
            .When("Logon", Logon("demouser", "", "OK"))
            .When("Error", Expect("Password cannot be blank, please enter a proper Password."))
            .When("Logon", Logon("demouser", "", "Cancel"))
            .When("Logon Failed", Expect("Logon Attempt Cancelled"))
            .Run(Form1.Main);
    }

    [Fact]
    public void WrongUserIdOrPasswordShowsItsMessageAndCloses()
    {
        new Ui()
            .When("Logon", Logon("someone", "password", "OK"))
            .When("Logon Failed", Expect("Invalid User ID!"))
            .Run(Form1.Main);
        // A second run is needed because the first failed logon closes the program; "Password"
        // differs from "password" only in case and is still refused.
        new Ui()
            .When("Logon", Logon("demouser", "Password", "OK"))
            .When("Logon Failed", Expect("Invalid Password!"))
            .Run(Form1.Main);
    }
}
