''' <summary>
''' Builds a short diary-style story from the form's inputs and shows it on the same page.
''' cmdWrite_Click reads the five text boxes, the emotion radio list and the fruit dropdown. It
''' HTML-encodes each user value, joins them with fixed phrases and today's date, and puts the
''' markup into lblResult. cmdClear_Click blanks the text boxes and the result. Page_Load does
''' nothing, so all work happens in the two button handlers on postback.
''' </summary>
Public Class MadLib
    Inherits System.Web.UI.Page

#Region " Web Form Designer Generated Code "

    'This call is required by the ASP.NET Web Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: This method call is required by the Web Form Designer
        'Do not modify it using the code editor.
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Put user code to initialize the page here
    End Sub

    ''' <summary>
    ''' Only the text boxes and result label are reset; the emotion and fruit selections keep their
    ''' current choice.
    ''' </summary>
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click

        txtName.Text = ""
        txtDate.Text = ""
        txtVerb.Text = ""
        txtNumber.Text = ""
        txtOccupation.Text = ""
        lblResult.Text = ""

    End Sub

    Private Sub cmdWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWrite.Click

        Dim strResult As String

        ' User text is encoded but the "<br>" is not, so the label renders it as a line break.
        ' DateTime.Today carries a midnight time, and ToString formats it in the current culture.
        strResult = "Diary of " & Server.HtmlEncode(txtName.Text) & " for " & DateTime.Today.ToString & "<br>"
        strResult = strResult & "On " & Server.HtmlEncode(txtDate.Text) & " I started to program in Visual Basic.NET. "
        ' If no emotion is selected, SelectedItem is Nothing and an empty emotion is used.
        Dim strEmotion As String = ""
        If Not rlstEmotion.SelectedItem Is Nothing Then strEmotion = rlstEmotion.SelectedItem.Text
        strResult = strResult & "I'm " & Server.HtmlEncode(strEmotion) & "! "
        strResult = strResult & "I think I'm going to go out and " & Server.HtmlEncode(txtVerb.Text)
        strResult = strResult & " my new " & Server.HtmlEncode(txtNumber.Text)
        ' A DropDownList with items reports its first item as selected when none was chosen, so
        ' the fruit is read without the emotion's Nothing check.
        strResult = strResult & " PicoHertz " & Server.HtmlEncode(cboFruit.SelectedItem.Text)
        strResult = strResult & " and become a " & Server.HtmlEncode(txtOccupation.Text) & "."

        lblResult.Text = strResult

    End Sub

    ''' <summary>
    ''' Each field binds by name to a server control in the markup, and WithEvents lets the Handles
    ''' clauses above attach to it.
    ''' </summary>
    Protected WithEvents imgHead As System.Web.UI.WebControls.Image
    Protected WithEvents lblName As System.Web.UI.WebControls.Label
    Protected WithEvents txtName As System.Web.UI.WebControls.TextBox
    Protected WithEvents lblDate As System.Web.UI.WebControls.Label
    Protected WithEvents lblFruit As System.Web.UI.WebControls.Label
    Protected WithEvents cboFruit As System.Web.UI.WebControls.DropDownList
    Protected WithEvents lblNumber As System.Web.UI.WebControls.Label
    Protected WithEvents lblOccupation As System.Web.UI.WebControls.Label
    Protected WithEvents txtNumber As System.Web.UI.WebControls.TextBox
    Protected WithEvents lblEmotion As System.Web.UI.WebControls.Label
    Protected WithEvents lblResult As System.Web.UI.WebControls.Label
    Protected WithEvents rlstEmotion As System.Web.UI.WebControls.RadioButtonList
    Protected WithEvents lblVerb As System.Web.UI.WebControls.Label
    Protected WithEvents txtVerb As System.Web.UI.WebControls.TextBox
    Protected WithEvents txtOccupation As System.Web.UI.WebControls.TextBox
    Protected WithEvents txtDate As System.Web.UI.WebControls.TextBox
    Protected WithEvents cmdClear As System.Web.UI.WebControls.Button
    Protected WithEvents cmdWrite As System.Web.UI.WebControls.Button

End Class
