<%@ Page AutoEventWireup="false" Inherits="Madlib.MadLib" %>
<html>
<head><title>MadLib</title></head>
<body>
    <form id="MadLib" runat="server">
        <p><asp:Image id="imgHead" runat="server" ImageUrl="head.png" AlternateText="MadLib" /></p>
        <p><asp:Label id="lblName" runat="server" Text="Your name:" /> <asp:TextBox id="txtName" runat="server" /></p>
        <p><asp:Label id="lblDate" runat="server" Text="A date:" /> <asp:TextBox id="txtDate" runat="server" /></p>
        <p><asp:Label id="lblEmotion" runat="server" Text="How you feel:" />
            <asp:RadioButtonList id="rlstEmotion" runat="server">
                <asp:ListItem>happy</asp:ListItem>
                <asp:ListItem>excited</asp:ListItem>
                <asp:ListItem>confused</asp:ListItem>
                <asp:ListItem>sad</asp:ListItem>
            </asp:RadioButtonList></p>
        <p><asp:Label id="lblVerb" runat="server" Text="A verb:" /> <asp:TextBox id="txtVerb" runat="server" /></p>
        <p><asp:Label id="lblNumber" runat="server" Text="A number:" /> <asp:TextBox id="txtNumber" runat="server" /></p>
        <p><asp:Label id="lblFruit" runat="server" Text="A fruit:" />
            <asp:DropDownList id="cboFruit" runat="server">
                <asp:ListItem>Apple</asp:ListItem>
                <asp:ListItem>Banana</asp:ListItem>
                <asp:ListItem>Cherry</asp:ListItem>
                <asp:ListItem>Orange</asp:ListItem>
            </asp:DropDownList></p>
        <p><asp:Label id="lblOccupation" runat="server" Text="An occupation:" /> <asp:TextBox id="txtOccupation" runat="server" /></p>
        <p><asp:Button id="cmdWrite" runat="server" Text="Write" /> <asp:Button id="cmdClear" runat="server" Text="Clear" /></p>
        <p><asp:Label id="lblResult" runat="server" /></p>
    </form>
</body>
</html>
