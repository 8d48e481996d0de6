<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.WEBKIM" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>科目设置</title></head>
<body>
<form id="Form1" runat="server">
<h3>科目设置</h3>
<table><tr><td valign="top">科目<br />
<asp:ListBox ID="ListBox1" runat="server" AutoPostBack="True" Rows="12" /></td>
<td valign="top">科目名称 <asp:TextBox ID="TextBox1" runat="server" Columns="12" /><br />
优分 <asp:TextBox ID="TextBox2" runat="server" Columns="4" />
良分 <asp:TextBox ID="TextBox3" runat="server" Columns="4" />
合格分 <asp:TextBox ID="TextBox4" runat="server" Columns="4" />
差分 <asp:TextBox ID="TextBox5" runat="server" Columns="4" /><br />
<asp:Button ID="Button1" runat="server" Text="增加" />
<asp:Button ID="Button2" runat="server" Text="删除" OnClientClick="return confirm('是否删除选定的科目?');" /><br />
<asp:Label ID="Label4" runat="server" /><br />
<asp:LinkButton ID="LinkButton1" runat="server" Text="返回主菜单" /></td></tr></table>
</form>
</body>
</html>
