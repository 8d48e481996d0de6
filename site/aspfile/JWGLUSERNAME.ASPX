<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.JWGLUSERNAME" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>修改密码</title></head>
<body>
<form id="Form1" runat="server">
<h3>修改密码</h3>
<p>用户名 <asp:Label ID="Label1" runat="server" /></p>
<p>原密码 <asp:TextBox ID="TextBox1" runat="server" TextMode="Password" Columns="12" /></p>
<p>新密码 <asp:TextBox ID="TextBox2" runat="server" TextMode="Password" Columns="12" MaxLength="10" /></p>
<p><asp:Button ID="Button1" runat="server" Text="修改" />
<asp:LinkButton ID="LinkButton1" runat="server" Text="返回主菜单" /></p>
<p><asp:Label ID="Label4" runat="server" /></p>
</form>
</body>
</html>
