<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.USERLOG" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu1" Src="Webmenu1.ascx" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu2" Src="Webmenu2.ascx" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>用户登陆</title></head>
<body>
<form id="Form1" runat="server">
<uc1:Webmenu1 ID="Webmenu1" runat="server" />
<h3>用户登陆</h3>
<p>帐户 <asp:TextBox ID="TextBox1" runat="server" Columns="12" /><br />
密码 <asp:TextBox ID="TextBox2" runat="server" Columns="12" TextMode="Password" /><br />
验证码 <asp:TextBox ID="TextBox3" runat="server" Columns="4" /> <asp:Button ID="Button3" runat="server" /><br />
<asp:Button ID="Button1" runat="server" Text="登陆" /></p>
<uc1:Webmenu2 ID="Webmenu21" runat="server" />
</form>
<script type="text/javascript"><asp:Literal ID="ltlAlert" runat="server" EnableViewState="false" /></script>
</body>
</html>
