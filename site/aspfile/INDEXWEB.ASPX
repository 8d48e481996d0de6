<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.indexweb" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu1" Src="Webmenu1.ascx" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu2" Src="Webmenu2.ascx" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>教务管理登陆</title></head>
<body>
<form id="Form1" runat="server">
<uc1:Webmenu1 ID="Webmenu1" runat="server" />
<h3><asp:Label ID="Label1" runat="server" Text="教务管理登陆" /></h3>
<table><tr><td valign="top">
<p><b><asp:Label ID="Label10" runat="server" Text="教职工" /></b></p>
<p><asp:Label ID="Label2" runat="server" Text="用户名" /> <asp:DropDownList ID="DropDownList1" runat="server" /></p>
<p><asp:Label ID="Label3" runat="server" Text="密码" /> <asp:TextBox ID="TextBox2" runat="server" TextMode="Password" Columns="12" /></p>
<p><asp:Label ID="Label14" runat="server" Text="验证码" /> <asp:TextBox ID="TextBox9" runat="server" Columns="4" /> <asp:Button ID="Button5" runat="server" /></p>
<p><asp:Button ID="Button1" runat="server" Text="登陆" /></p>
</td><td valign="top">
<p><b><asp:Label ID="Label11" runat="server" Text="学生" /></b></p>
<asp:RadioButtonList ID="RadioButtonList1" runat="server" RepeatDirection="Horizontal">
  <asp:ListItem Selected="True">在校生</asp:ListItem>
  <asp:ListItem>毕业生</asp:ListItem>
</asp:RadioButtonList>
<p><asp:Label ID="Label12" runat="server" Text="姓名" /> <asp:TextBox ID="TextBox1" runat="server" Columns="12" /></p>
<p><asp:Label ID="Label16" runat="server" Text="年级" /> <asp:DropDownList ID="DropDownList2" runat="server" />
<asp:Label ID="Label17" runat="server" Text="班级" /> <asp:DropDownList ID="DropDownList3" runat="server" /></p>
<p><asp:Label ID="Label13" runat="server" Text="密码" /> <asp:TextBox ID="TextBox8" runat="server" TextMode="Password" Columns="12" /></p>
<p><asp:Label ID="Label18" runat="server" Text="届别 (毕业生)" /> <asp:TextBox ID="TextBox10" runat="server" Columns="6" /></p>
<p><asp:Label ID="Label15" runat="server" Text="验证码" /> <asp:TextBox ID="TextBox11" runat="server" Columns="4" /> <asp:Button ID="Button6" runat="server" /></p>
<p><asp:Button ID="Button4" runat="server" Text="登陆" /></p>
</td></tr></table>
<uc1:Webmenu2 ID="Webmenu21" runat="server" />
</form>
<script type="text/javascript"><asp:Literal ID="ltlAlert" runat="server" EnableViewState="false" /></script>
</body>
</html>
