<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.JWGLADDJUS" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>软件注册</title></head>
<body>
<form id="Form1" runat="server">
<h3><asp:Label ID="Label1" runat="server" Text="软件注册" /></h3>
<p><asp:Label ID="Label6" runat="server" Text="请把服务器端机器码告诉软件作者, 以取得注册码。" /></p>
<p><asp:Label ID="Label5" runat="server" /><asp:Label ID="Label2" runat="server" /></p>
<p><asp:Label ID="Label3" runat="server" Text="注册码" /> <asp:TextBox ID="TextBox1" runat="server" />
<asp:Button ID="Button1" runat="server" Text="注册" /> <asp:Button ID="Button2" runat="server" Text="返回主页" /></p>
<p><asp:Label ID="Label4" runat="server" /></p>
</form>
</body>
</html>
