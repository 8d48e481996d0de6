<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.WebForm11" %>
<%@ Register TagPrefix="FTB" Namespace="FreeTextBoxControls" Assembly="FreeTextBox" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>学校基本情况</title></head>
<body>
<form id="Form1" runat="server" enctype="multipart/form-data">
<h3><asp:Label ID="Label1" runat="server" Text="学校基本情况" /></h3>
<table>
<tr><td><asp:Label ID="Label2" runat="server" Text="学校代码" /></td><td><asp:TextBox ID="TextBox1" runat="server" /></td></tr>
<tr><td><asp:Label ID="Label3" runat="server" Text="学校名称" /></td><td><asp:TextBox ID="TextBox2" runat="server" Columns="40" /></td></tr>
<tr><td><asp:Label ID="Label4" runat="server" Text="学校性质" /></td><td><asp:TextBox ID="TextBox3" runat="server" /></td></tr>
<tr><td><asp:Label ID="Label5" runat="server" Text="学校等级" /></td><td><asp:TextBox ID="TextBox4" runat="server" /></td></tr>
<tr><td><asp:Label ID="Label6" runat="server" Text="学校地址" /></td><td><asp:TextBox ID="TextBox5" runat="server" Columns="40" /></td></tr>
<tr><td><asp:Label ID="Label7" runat="server" Text="学校网址" /></td><td><asp:TextBox ID="TextBox6" runat="server" Columns="40" /></td></tr>
<tr><td><asp:Label ID="Label8" runat="server" Text="电子邮箱" /></td><td><asp:TextBox ID="TextBox7" runat="server" Columns="40" /></td></tr>
<tr><td><asp:Label ID="Label18" runat="server" Text="简介标题" /></td><td><asp:TextBox ID="Textbox11" runat="server" Columns="40" /></td></tr>
<tr><td><asp:Label ID="Label9" runat="server" Text="发布部门" /></td><td><asp:TextBox ID="Textbox9" runat="server" /></td></tr>
<tr><td><asp:Label ID="Label15" runat="server" Text="作者" /></td><td><asp:TextBox ID="Textbox10" runat="server" /></td></tr>
<tr><td><asp:Label ID="Label10" runat="server" Text="学校简介" /></td><td><FTB:FreeTextBox ID="FreeTextBox1" runat="server" Rows="10" Columns="60" /></td></tr>
<tr><td><asp:Label ID="Label11" runat="server" Text="校徽/图片" /></td><td><input type="file" id="File1" runat="server" /><br /><asp:Image ID="Image1" runat="server" Height="80" /></td></tr>
</table>
<p><asp:Label ID="Label13" runat="server" /><asp:Label ID="Label14" runat="server" /><asp:Label ID="Label16" runat="server" /><asp:Label ID="Label17" runat="server" /><asp:Label ID="Label19" runat="server" /><asp:Label ID="Label20" runat="server" />
<asp:Button ID="Button1" runat="server" Text="新增" /> <asp:Button ID="Button2" runat="server" Text="编辑保存" />
<asp:LinkButton ID="LinkButton1" runat="server" Text="返回主页" /> <asp:Label ID="Label12" runat="server" /></p>
</form>
<script type="text/javascript"><asp:Literal ID="ltlAlert" runat="server" EnableViewState="false" /></script>
</body>
</html>
