''' <summary>
''' Lists a category's products in a grid and adds new categories, all by calling the SOAP service
''' proxy. On the first request the drop-down is filled from the service's category list, and the
''' selection handler is then called directly so the grid is never empty on arrival. After that,
''' choosing a category posts back to the same handler, and the add button sends the two text boxes
''' to the service. Each handler makes its own proxy, so the controls are the only state they share.
''' </summary>
Public Class WebForm1
    Inherits System.Web.UI.Page
    Protected WithEvents dbgProducts As System.Web.UI.WebControls.DataGrid

    Protected WithEvents cboCategory As System.Web.UI.WebControls.DropDownList
    Protected WithEvents pnlNewCategory As System.Web.UI.WebControls.Panel
    Protected WithEvents lblDescription As System.Web.UI.WebControls.Label
    Protected WithEvents lblCategories As System.Web.UI.WebControls.Label

    Protected WithEvents txtDescription As System.Web.UI.WebControls.TextBox

    Protected WithEvents lblNewCategory As System.Web.UI.WebControls.Label
    Protected WithEvents lblName As System.Web.UI.WebControls.Label
    Protected WithEvents txtName As System.Web.UI.WebControls.TextBox
    Protected WithEvents lblResult As System.Web.UI.WebControls.Label
    Protected WithEvents cmdAdd As System.Web.UI.WebControls.Button

#Region " Web Form Designer Generated Code "

    'This call is required by the Web Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: This method call is required by the Web Form Designer
        'Do not modify it using the code editor.
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs only on the first request. On postbacks the drop-down keeps its items from view
        ' state, so rebinding here would replace the list and lose the user's choice.
        If Me.IsPostBack = False Then
            Dim productManager As New localhost.ProductManager()

            Dim categories As String() = productManager.GetCategories()

            Me.cboCategory.DataSource = categories
            Me.cboCategory.DataBind()

            ' No change event fires on the first request. This direct call, with empty arguments,
            ' fills the grid for the item selected after binding, which is the first category.
            cboCategory_SelectedIndexChanged(Me, Nothing)
        End If
    End Sub

    Private Sub cboCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.SelectedIndexChanged
        Dim productManager As New localhost.ProductManager()


        'Call WebService and retrieve the corresponding product information  
        Dim data As DataSet

        ' The list is bound to plain strings, so the item's display text is the category name the
        ' service expects.
        data = productManager.GetProducts(Me.cboCategory.SelectedItem.Text)


        ' Only the first table of the returned DataSet is shown, through its default view.
        Me.dbgProducts.DataSource = data.Tables(0).DefaultView
        Me.dbgProducts.DataBind()
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Dim productManager As New localhost.ProductManager()

        ' The service's Boolean alone picks the message. The name is HTML-encoded before it is
        ' echoed, because a Label writes its text as raw markup.
        If productManager.InsertCategory(Me.txtName.Text, Me.txtDescription.Text) Then
            Me.lblResult.Text = "New category added: " & Server.HtmlEncode(Me.txtName.Text)
        Else
            Me.lblResult.Text = "Failed to add new category"
        End If
    End Sub


End Class
