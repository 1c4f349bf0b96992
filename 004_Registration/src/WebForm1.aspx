<%@ Page AutoEventWireup="false" Inherits="Registration.RegistrationPage" %>
<html>
<head><title>Registration</title></head>
<body>
    <form id="WebForm1" runat="server">
        <p><asp:Label id="lblName" runat="server" Text="Name:" />
            <asp:TextBox id="txtName" runat="server" />
            <asp:RequiredFieldValidator id="reqName" runat="server" ControlToValidate="txtName" ErrorMessage="Enter your name." /></p>
        <p><asp:Label id="lblAlias" runat="server" Text="Alias:" />
            <asp:TextBox id="txtAlias" runat="server" />
            <asp:RequiredFieldValidator id="reqAlias" runat="server" ControlToValidate="txtAlias" ErrorMessage="Enter an alias." /></p>
        <p><asp:Label id="lblPassword" runat="server" Text="Password, twice:" />
            <asp:TextBox id="txtPassword1" runat="server" TextMode="Password" />
            <asp:TextBox id="txtPassword2" runat="server" TextMode="Password" />
            <asp:RequiredFieldValidator id="reqPassword" runat="server" ControlToValidate="txtPassword1" ErrorMessage="Enter a password." />
            <asp:CompareValidator id="cmpPassword" runat="server" ControlToValidate="txtPassword1" ControlToCompare="txtPassword2" ErrorMessage="The passwords do not match." /></p>
        <p><asp:Button id="cmdRegister" runat="server" Text="Register" /></p>
        <p><asp:Label id="lblSummary" runat="server" /></p>
    </form>
</body>
</html>
