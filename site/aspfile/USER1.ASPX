<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.user" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu1" Src="Webmenu1.ascx" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu2" Src="Webmenu2.ascx" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>用户注册</title></head>
<body>
<form id="Form1" runat="server">
<uc1:Webmenu1 ID="Webmenu1" runat="server" />
<h3><asp:Label ID="Label3" runat="server" Text="用户注册" /></h3>
<table>
<tr><td><asp:Label ID="Label1" runat="server" Text="用户呢称" /></td><td><asp:TextBox ID="TextBox1" runat="server" /> <asp:LinkButton ID="LinkButton1" runat="server" Text="检查帐号是否可用" /> <asp:Label ID="Label11" runat="server" Text="* 字母、数字或 *&amp;%$#!_" /></td></tr>
<tr><td><asp:Label ID="Label2" runat="server" Text="用户密码" /></td><td><asp:TextBox ID="TextBox2" runat="server" TextMode="Password" /> <asp:Label ID="Label12" runat="server" Text="*" /></td></tr>
<tr><td><asp:Label ID="Label10" runat="server" Text="确认密码" /></td><td><asp:TextBox ID="TextBox3" runat="server" TextMode="Password" /> <asp:CompareValidator ID="CompareValidator1" runat="server" ControlToValidate="TextBox3" ControlToCompare="TextBox2" ErrorMessage="两次密码不一致" /></td></tr>
<tr><td><asp:Label ID="Label4" runat="server" Text="用户姓名" /></td><td><asp:TextBox ID="TextBox4" runat="server" /> <asp:Label ID="Label13" runat="server" Text="*" /></td></tr>
<tr><td><asp:Label ID="Label5" runat="server" Text="用户电话" /></td><td><asp:TextBox ID="TextBox5" runat="server" /></td></tr>
<tr><td><asp:Label ID="Label6" runat="server" Text="用户单位" /></td><td><asp:TextBox ID="TextBox6" runat="server" /> <asp:Label ID="Label14" runat="server" Text="*" /></td></tr>
<tr><td><asp:Label ID="Label7" runat="server" Text="通讯地址" /></td><td><asp:TextBox ID="TextBox7" runat="server" Columns="40" /></td></tr>
<tr><td><asp:Label ID="Label8" runat="server" Text="电子邮箱" /></td><td><asp:TextBox ID="TextBox8" runat="server" Columns="40" /> <asp:RegularExpressionValidator ID="RegularExpressionValidator2" runat="server" ControlToValidate="TextBox8" ValidationExpression="\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*" ErrorMessage="电子邮箱格式不对" /></td></tr>
</table>
<p><asp:Button ID="Button1" runat="server" Text="注册" /> <asp:Label ID="Label9" runat="server" Text="带 * 的必须填写" /></p>
<uc1:Webmenu2 ID="Webmenu21" runat="server" />
</form>
<script type="text/javascript"><asp:Literal ID="ltlAlert" runat="server" EnableViewState="false" /></script>
</body>
</html>
