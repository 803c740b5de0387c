<%@ Page Language="C#" AutoEventWireup="false" Inherits="calculator.WebForm1" %>
<html>
<body>
<form id="Form1" method="post" runat="server">
<asp:Label id="Label1" runat="server" Text="계산기" /><br />
<asp:TextBox id="txtValue1" runat="server" />
<asp:TextBox id="txtValue2" runat="server" /><br />
<asp:Button id="btnAdd" runat="server" Text="+" />
<asp:Button id="btnSubtract" runat="server" Text="-" />
<asp:Button id="btnMultiply" runat="server" Text="*" />
<asp:Button id="btnDivide" runat="server" Text="/" /><br />
<asp:TextBox id="txtResult" runat="server" />
</form>
</body>
</html>
