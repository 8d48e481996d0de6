<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.LYDAWJSERVER" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu1" Src="Webmenu1.ascx" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu2" Src="Webmenu2.ascx" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>学校领导</title></head>
<body>
<form id="Form1" runat="server">
<uc1:Webmenu1 ID="Webmenu1" runat="server" />
<h3><asp:Label ID="Label1" runat="server" Text="学校领导" /></h3>
<p><asp:LinkButton ID="deleselect" runat="server" Text="删除选定" />
<asp:CheckBox ID="CheckBox1" runat="server" Text="编辑" /></p>
<p><asp:Label ID="Label2" runat="server" Text="查询:" /> <asp:TextBox ID="TextBox1" runat="server" />
<asp:Label ID="Label3" runat="server" Text="按" />
<asp:DropDownList ID="DropDownList1" runat="server">
  <asp:ListItem Value="文件标题">姓名</asp:ListItem>
  <asp:ListItem>发文部门</asp:ListItem>
  <asp:ListItem>点击次数</asp:ListItem>
  <asp:ListItem>现任领导</asp:ListItem>
  <asp:ListItem>往届领导</asp:ListItem>
</asp:DropDownList>
<asp:LinkButton ID="LinkButton1" runat="server" Text="查询" /></p>
<asp:DataGrid ID="DataGrid1" runat="server" AutoGenerateColumns="false">
  <Columns>
    <asp:TemplateColumn><ItemTemplate><asp:CheckBox ID="CHKSELECT" runat="server" /></ItemTemplate></asp:TemplateColumn>
    <asp:ButtonColumn DataTextField="文件标题" HeaderText="姓名" CommandName="Select" />
    <asp:BoundColumn DataField="文件部门" HeaderText="部门" />
    <asp:BoundColumn DataField="任职期限" HeaderText="任职期限" />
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
