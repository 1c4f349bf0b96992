<%@ Page AutoEventWireup="false" Inherits="NWClient.WebForm1" %>
<html>
<head><title>Northwind products</title></head>
<body>
    <form id="WebForm1" runat="server">
        <p><asp:Label id="lblCategories" runat="server" Text="Categories:" />
            <asp:DropDownList id="cboCategory" runat="server" AutoPostBack="True" /></p>
        <asp:DataGrid id="dbgProducts" runat="server" />
        <asp:Panel id="pnlNewCategory" runat="server">
            <p><asp:Label id="lblNewCategory" runat="server" Text="New category" /></p>
            <p><asp:Label id="lblName" runat="server" Text="Name:" />
                <asp:TextBox id="txtName" runat="server" /></p>
            <p><asp:Label id="lblDescription" runat="server" Text="Description:" />
                <asp:TextBox id="txtDescription" runat="server" /></p>
            <p><asp:Button id="cmdAdd" runat="server" Text="Add" /></p>
            <p><asp:Label id="lblResult" runat="server" /></p>
        </asp:Panel>
    </form>
</body>
</html>
