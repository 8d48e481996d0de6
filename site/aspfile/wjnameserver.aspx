<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.wjnameserver" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu1" Src="Webmenu1.ascx" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu2" Src="Webmenu2.ascx" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>教学资源</title></head>
<body>
<form id="Form1" runat="server">
<uc1:Webmenu1 ID="Webmenu1" runat="server" />
<h3><asp:Label ID="Label1" runat="server" /></h3>
<p><asp:LinkButton ID="DELEDATA" runat="server" Text="删除选定" />
<asp:CheckBox ID="CheckBox1" runat="server" Text="编辑" />
<asp:Label ID="Label2" runat="server" Text="选中后" />
<asp:Label ID="Label5" runat="server" Text=":" />
<asp:LinkButton ID="Linkbutton2" runat="server" Text="下载选定" /></p>
<p><asp:DropDownList ID="DropDownList1" runat="server">
  <asp:ListItem>初一</asp:ListItem>
  <asp:ListItem>初二</asp:ListItem>
  <asp:ListItem>初三</asp:ListItem>
  <asp:ListItem>高一</asp:ListItem>
  <asp:ListItem>高二</asp:ListItem>
  <asp:ListItem>高三</asp:ListItem>
</asp:DropDownList>
<asp:DropDownList ID="DropDownList2" runat="server">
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
</asp:DropDownList>
<asp:TextBox ID="TextBox1" runat="server" />
<asp:DropDownList ID="DropDownList3" runat="server">
  <asp:ListItem>标题</asp:ListItem>
  <asp:ListItem>年级</asp:ListItem>
  <asp:ListItem>科目</asp:ListItem>
  <asp:ListItem>年级与科目</asp:ListItem>
  <asp:ListItem>年级与标题</asp:ListItem>
  <asp:ListItem>科目与标题</asp:ListItem>
  <asp:ListItem>年级与科目与标题</asp:ListItem>
  <asp:ListItem>作者姓名</asp:ListItem>
  <asp:ListItem>点击次数</asp:ListItem>
</asp:DropDownList>
<asp:LinkButton ID="LinkButton1" runat="server" Text="查询" /></p>
<asp:DataGrid ID="DataGrid1" runat="server" AutoGenerateColumns="false" AllowPaging="true" PageSize="20">
  <Columns>
    <asp:TemplateColumn><ItemTemplate><asp:CheckBox ID="CHKSELECT" runat="server" /></ItemTemplate></asp:TemplateColumn>
    <asp:ButtonColumn DataTextField="文件标题" HeaderText="文件标题" CommandName="Select" />
    <asp:BoundColumn DataField="科目" HeaderText="科目" />
    <asp:BoundColumn DataField="年级" HeaderText="年级" />
    <asp:BoundColumn DataField="文件作者" HeaderText="文件作者" />
    <asp:BoundColumn DataField="发布日期" HeaderText="发布日期" />
    <asp:BoundColumn DataField="点击次数" HeaderText="点击次数" />
    <asp:BoundColumn DataField="ID" HeaderText="ID" />
  </Columns>
</asp:DataGrid>
<uc1:Webmenu2 ID="Webmenu21" runat="server" />
</form>
<script type="text/javascript"><asp:Literal ID="ltlAlert" runat="server" EnableViewState="false" /></script>
</body>
</html>
