<%@ Page CodeBehind="WebForm1.aspx.vb" AutoEventWireup="false" Inherits="online_shop.WebForm1" %>
<!DOCTYPE html>
<html>
<head><meta charset="utf-8" /><title>Webáruház</title></head>
<body>
    <form id="form1" runat="server">
        <p>Modell:</p>
        <asp:RadioButtonList ID="RadioButtonList1" runat="server">
            <asp:ListItem>A modell (30000 Ft)</asp:ListItem>
            <asp:ListItem>B modell (45000 Ft)</asp:ListItem>
            <asp:ListItem>C modell (60000 Ft)</asp:ListItem>
        </asp:RadioButtonList>
        <p>Kiegészítők:<br />
            <asp:CheckBox ID="CheckBox1" runat="server" Text="Távirányító (3000 Ft)" /><br />
            <asp:CheckBox ID="CheckBox2" runat="server" Text="Ébresztő (2000 Ft)" /><br />
            <asp:CheckBox ID="CheckBox3" runat="server" Text="Felirat (1000 Ft)" /></p>
        <p>Darabszám: <asp:TextBox ID="TextBox1" runat="server" />
            <asp:Button ID="Button1" runat="server" Text="Számol" /></p>
        <p>Végösszeg: <asp:Label ID="Label1" runat="server" />
            <asp:Label ID="Label2" runat="server" Text="Ft" Visible="False" /></p>
    </form>
</body>
</html>
