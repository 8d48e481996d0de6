<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.addbwwj" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu1" Src="Webmenu1.ascx" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu2" Src="Webmenu2.ascx" %>
<%@ Register TagPrefix="FTB" Namespace="FreeTextBoxControls" Assembly="FreeTextBox" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>上传文件</title></head>
<body>
<form id="Form1" runat="server" enctype="multipart/form-data">
<uc1:Webmenu1 ID="Webmenu1" runat="server" />
<p><asp:Label ID="Label1" runat="server" Text="上传文件" /></p>
<asp:RadioButtonList ID="RadioButtonList1" runat="server" AutoPostBack="true" RepeatDirection="Horizontal">
  <asp:ListItem Selected="True">图片新闻</asp:ListItem>
  <asp:ListItem>校园新闻</asp:ListItem>
  <asp:ListItem>教育教学制度</asp:ListItem>
  <asp:ListItem>德育工作</asp:ListItem>
  <asp:ListItem>教学工作</asp:ListItem>
  <asp:ListItem>总务工作</asp:ListItem>
  <asp:ListItem>党工团工作</asp:ListItem>
  <asp:ListItem>获奖情况</asp:ListItem>
</asp:RadioButtonList>
<p><asp:Label ID="Label2" runat="server" Text="文件标题" /> <asp:TextBox ID="TextBox1" runat="server" /> <asp:Label ID="Label8" runat="server" Text="(25字以内)" /></p>
<p><asp:Label ID="Label3" runat="server" Text="作者姓名" /> <asp:TextBox ID="TextBox2" runat="server" /> <asp:Label ID="Label7" runat="server" Text="(25字以内)" /></p>
<p><asp:Label ID="Label4" runat="server" Text="发布部门" /> <asp:TextBox ID="TextBox4" runat="server" /> <asp:Label ID="Label9" runat="server" Text="(25字以内)" /></p>
<p><asp:Label ID="Label13" runat="server" Text="内容提要" /></p>
<FTB:FreeTextBox ID="FreeTextBox1" runat="server" />
<p><asp:Label ID="Label6" runat="server" Text="附件" /> <input id="File1" type="file" runat="server" /> <asp:Label ID="Label5" runat="server" /></p>
<asp:Label ID="Label10" runat="server" /><asp:Image ID="Image1" runat="server" Visible="false" />
<div id="Div1" runat="server"></div>
<asp:Panel ID="Panel1" runat="server">图片新闻的附件请选择图片文件(JPG/GIF/PNG)。</asp:Panel>
<p><asp:Button ID="Button2" runat="server" Text="上传" /></p>
<uc1:Webmenu2 ID="Webmenu21" runat="server" />
</form>
<script type="text/javascript"><asp:Literal ID="ltlAlert" runat="server" EnableViewState="false" /></script>
</body>
</html>
