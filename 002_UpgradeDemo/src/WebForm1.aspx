<%@ Page AutoEventWireup="false" Inherits="UpgradeDemo.Login" %>
<html>
<body>
<form runat="server">
<asp:Label id="LoginPrompt" runat="server" /><br />
<asp:Label id="UserNamePrompt" runat="server" /> <asp:TextBox id="Username" runat="server" /><br />
<asp:Label id="PasswordPrompt" runat="server" /> <asp:TextBox id="Password" TextMode="Password" runat="server" /><br />
<asp:Label id="LanguagePrompt" runat="server" />
<asp:DropDownList id="LanguageID" AutoPostBack="true" runat="server">
<asp:ListItem Value="en-US">English</asp:ListItem>
<asp:ListItem Value="de-DE">Deutsch</asp:ListItem>
<asp:ListItem Value="fr-FR">Français</asp:ListItem>
</asp:DropDownList><br />
<asp:Button id="OKButton" runat="server" /> <asp:Button id="CancelButton" runat="server" />
</form>
</body>
</html>
