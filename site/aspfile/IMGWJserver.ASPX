<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.IMGWJSERVER" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu1" Src="Webmenu1.ascx" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu2" Src="Webmenu2.ascx" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>图片新闻</title></head>
<body>
<form id="Form1" runat="server">
<uc1:Webmenu1 ID="Webmenu1" runat="server" />
<h3><asp:Label ID="Label1" runat="server" Text="图片新闻" /></h3>
<p><a runat="server" href="~/aspfile/IMGWJserverimage.ASPX">图片浏览</a>
<asp:LinkButton ID="deleselect" runat="server" Text="删除选定" />
<asp:CheckBox ID="CheckBox1" runat="server" Text="编辑" />
<asp:LinkButton ID="Linkbutton2" runat="server" Text="下载选定" /></p>
<p><asp:Label ID="Label2" runat="server" Text="查询:" /> <asp:TextBox ID="TextBox1" runat="server" />
<asp:Label ID="Label3" runat="server" Text="按" />
<asp:DropDownList ID="DropDownList1" runat="server">
  <asp:ListItem>文件标题</asp:ListItem>
  <asp:ListItem>发文部门</asp:ListItem>
  <asp:ListItem>点击次数</asp:ListItem>
</asp:DropDownList>
<asp:LinkButton ID="LinkButton1" runat="server" Text="查询" /></p>
<asp:DataGrid ID="DataGrid1" runat="server" AutoGenerateColumns="false" AllowPaging="true" PageSize="20">
  <Columns>
    <asp:TemplateColumn><ItemTemplate><asp:CheckBox ID="CHKSELECT" runat="server" /></ItemTemplate></asp:TemplateColumn>
    <asp:ButtonColumn DataTextField="文件标题" HeaderText="文件标题" CommandName="Select" />
    <asp:BoundColumn DataField="文件部门" HeaderText="发文部门" />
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
