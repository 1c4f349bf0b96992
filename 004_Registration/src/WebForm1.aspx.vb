''' <summary>
''' Shows a welcome message once the registration form passes validation. Init calls
''' InitializeComponent, Load clears the summary on every request, and on a postback the click
''' handler runs after Load, so the message appears only for a valid submission.
''' </summary>
Public Class RegistrationPage
    Inherits System.Web.UI.Page

    Private Sub InitializeComponent()

    End Sub
    Protected WithEvents lblSummary As System.Web.UI.WebControls.Label
    Protected WithEvents cmdRegister As System.Web.UI.WebControls.Button
    Protected WithEvents cmpPassword As System.Web.UI.WebControls.CompareValidator
    Protected WithEvents txtPassword2 As System.Web.UI.WebControls.TextBox
    Protected WithEvents txtName As System.Web.UI.WebControls.TextBox
    Protected WithEvents reqPassword As System.Web.UI.WebControls.RequiredFieldValidator
    Protected WithEvents txtPassword1 As System.Web.UI.WebControls.TextBox
    Protected WithEvents lblPassword As System.Web.UI.WebControls.Label
    Protected WithEvents reqAlias As System.Web.UI.WebControls.RequiredFieldValidator
    Protected WithEvents lblName As System.Web.UI.WebControls.Label
    Protected WithEvents txtAlias As System.Web.UI.WebControls.TextBox
    Protected WithEvents lblAlias As System.Web.UI.WebControls.Label
    Protected WithEvents reqName As System.Web.UI.WebControls.RequiredFieldValidator
    ''' <summary>
    ''' Points at the page itself so the Handles clauses below can subscribe to its Init and Load
    ''' events.
    ''' </summary>
    Private WithEvents WebForm1 As System.Web.UI.Page

    Public Sub New()
        WebForm1 = Me
    End Sub

    Public Sub cmdRegister_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRegister.Click
        ' If any validator fails, the summary stays blank as Load left it.
        If Not Page.IsValid Then Exit Sub

        ' HtmlEncode stops markup typed as the alias from rendering as HTML.
        lblSummary.Text = "Welcome, " & Server.HtmlEncode(txtAlias.Text)
    End Sub

    Protected Sub WebForm1_Load(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles WebForm1.Load
        lblSummary.Text = ""
    End Sub

    Protected Sub WebForm1_Init(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles WebForm1.Init
        InitializeComponent()
    End Sub

End Class
