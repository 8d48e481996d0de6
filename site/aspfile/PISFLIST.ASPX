<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.PISFLIST" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>学生评语条</title></head>
<body>
<form id="Form1" runat="server">
<h3><asp:Label ID="Label1" runat="server" /></h3>
<p>每页条数 <asp:TextBox ID="TextBox1" runat="server" Columns="4" Text="10" />
<asp:Button ID="Button1" runat="server" Text="打印" />
<asp:LinkButton ID="LinkButton1" runat="server" Text="返回" />
<asp:LinkButton ID="LinkButton2" runat="server" Text="返回主菜单" /></p>
<asp:DataGrid ID="DataGrid1" runat="server" />
</form>
</body>
</html>
