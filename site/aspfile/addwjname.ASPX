<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.addwjname" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu1" Src="Webmenu1.ascx" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu2" Src="Webmenu2.ascx" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>上传教学资源</title></head>
<body>
<form id="Form1" runat="server" enctype="multipart/form-data">
<uc1:Webmenu1 ID="Webmenu1" runat="server" />
<p>文件标题 <asp:TextBox ID="TextBox1" runat="server" /></p>
<p>文件作者 <asp:TextBox ID="TextBox2" runat="server" /></p>
<p>年级 <asp:DropDownList ID="DropDownList1" runat="server">
  <asp:ListItem>初一</asp:ListItem>
  <asp:ListItem>初二</asp:ListItem>
  <asp:ListItem>初三</asp:ListItem>
  <asp:ListItem>高一</asp:ListItem>
  <asp:ListItem>高二</asp:ListItem>
  <asp:ListItem>高三</asp:ListItem>
</asp:DropDownList>
科目 <asp:DropDownList ID="DropDownList2" runat="server">
  <asp:ListItem>语文</asp:ListItem>
  <asp:ListItem>数学</asp:ListItem>
  <asp:ListItem>英语</asp:ListItem>
  <asp:ListItem>政治</asp:ListItem>
  <asp:ListItem>物理</asp:ListItem>
  <asp:ListItem>化学</asp:ListItem>
  <asp:ListItem>历史</asp:ListItem>
  <asp:ListItem>地理</asp:ListItem>
  <asp:ListItem>生物</asp:ListItem>
  <asp:ListItem>体育</asp:ListItem>
  <asp:ListItem>电脑</asp:ListItem>
  <asp:ListItem>音乐</asp:ListItem>
  <asp:ListItem>美术</asp:ListItem>
  <asp:ListItem>劳技</asp:ListItem>
  <asp:ListItem>自然</asp:ListItem>
</asp:DropDownList></p>
<p>内容提要<br /><asp:TextBox ID="TextBox3" runat="server" TextMode="MultiLine" Rows="8" Columns="60" /></p>
<p>文件 <input id="File1" type="file" runat="server" /></p>
<p><asp:Button ID="Button1" runat="server" Text="上传" /></p>
<uc1:Webmenu2 ID="Webmenu21" runat="server" />
</form>
<script type="text/javascript"><asp:Literal ID="ltlAlert" runat="server" EnableViewState="false" /></script>
</body>
</html>
