<%@ Page Language="C#" AutoEventWireup="false" Inherits="FocusStyleVB.WebForm1" %>
<!DOCTYPE html>
<html>
<head><title>WebForm1</title></head>
<body>
  <form id="Form1" runat="server">
    <asp:Label ID="Label1" runat="server" Text="Focus style" /><br />
    <asp:Label ID="Label2" runat="server" Text="Name" />
    <asp:TextBox ID="TextBox1" runat="server" /><br />
    <asp:Label ID="Label3" runat="server" Text="E-mail" />
    <asp:TextBox ID="TextBox2" runat="server" /><br />
    <asp:Label ID="Label4" runat="server" Text="Comment" />
    <asp:TextBox ID="TextBox3" runat="server" TextMode="MultiLine" /><br />
    <asp:Label ID="Label6" runat="server" Text="Colour" />
    <asp:ListBox ID="ListBox1" runat="server">
      <asp:ListItem>Red</asp:ListItem>
      <asp:ListItem>Green</asp:ListItem>
      <asp:ListItem>Blue</asp:ListItem>
    </asp:ListBox><br />
    <asp:Label ID="Label7" runat="server" Text="Size" />
    <asp:DropDownList ID="DropDownList1" runat="server">
      <asp:ListItem>Small</asp:ListItem>
      <asp:ListItem>Medium</asp:ListItem>
      <asp:ListItem>Large</asp:ListItem>
    </asp:DropDownList><br />
    <asp:Button ID="Button1" runat="server" Text="Submit" />
    <asp:Button ID="Button2" runat="server" Text="Cancel" />
  </form>
</body>
</html>
