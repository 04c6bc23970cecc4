<%@ Page CodeBehind="WebForm1.aspx.vb" AutoEventWireup="false" Inherits="ListBox_01.WebForm1" %>
<!DOCTYPE html>
<html>
<head><meta charset="utf-8" /><title>Lista</title></head>
<body>
	<form id="Form1" method="post" runat="server">
		<p><asp:Label id="Label1" runat="server" Text="Elem:" />
			<asp:TextBox id="TextBox1" runat="server" Width="300px" />
			<asp:Button id="Button2" runat="server" Text="Hozzáad" />
			<asp:Button id="Button1" runat="server" Text="Töröl" /></p>
		<p><asp:Label id="Label2" runat="server" Text="A lista elemei:" /><br />
			<asp:ListBox id="ListBox1" runat="server" AutoPostBack="True" Rows="6" Width="300px" /></p>
		<p><asp:Label id="Label3" runat="server" Text="Válassz gyümölcsöket:" /><br />
			<asp:ListBox id="ListBox2" runat="server" SelectionMode="Multiple" Rows="4" Width="300px">
				<asp:ListItem>alma</asp:ListItem>
				<asp:ListItem>körte</asp:ListItem>
				<asp:ListItem>szilva</asp:ListItem>
				<asp:ListItem>barack</asp:ListItem>
			</asp:ListBox>
			<asp:Button id="Button3" runat="server" Text="Mit választottam?" /></p>
		<p><asp:Label id="Label4" runat="server" Text="Választásaid:" />
			<asp:TextBox id="TextBox2" runat="server" Width="400px" /></p>
	</form>
</body>
</html>
