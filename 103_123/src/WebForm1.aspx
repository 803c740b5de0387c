<%@ Page Language="C#" AutoEventWireup="false" Inherits="예제_12_3.WebForm1" %>
<html>
<body>
<form id="Form1" method="post" runat="server">
<asp:Label id="Label2" runat="server" Text="계산기" /><br />
<asp:Label id="Label_val" runat="server" /> <asp:Label id="Label_oper" runat="server" /><br />
<asp:Label id="Label4" runat="server" Text="값:" /> <asp:Label id="Label_total" runat="server" /><br />
<asp:Button id="Button1" runat="server" Text="1" />
<asp:Button id="Button2" runat="server" Text="2" />
<asp:Button id="Button3" runat="server" Text="3" />
<asp:Button id="Button4" runat="server" Text="4" />
<asp:Button id="Button5" runat="server" Text="5" />
<asp:Button id="Button6" runat="server" Text="6" />
<asp:Button id="Button7" runat="server" Text="7" />
<asp:Button id="Button8" runat="server" Text="8" />
<asp:Button id="Button9" runat="server" Text="9" />
<asp:Button id="Button10" runat="server" Text="0" />
<asp:Button id="Button11" runat="server" Text="=" />
<asp:Button id="Button12" runat="server" Text="+" />
<asp:Button id="Button13" runat="server" Text="-" />
<asp:Button id="Button14" runat="server" Text="*" />
<asp:Button id="Button15" runat="server" Text="/" />
<asp:Button id="Button16" runat="server" Text="C" />
<br />
<asp:Label id="Label_cmd" runat="server" />
</form>
</body>
</html>
