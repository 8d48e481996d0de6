<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.WJBMserver" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu1" Src="Webmenu1.ascx" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu2" Src="Webmenu2.ascx" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>文件列表</title></head>
<body>
<form id="Form1" runat="server">
<uc1:Webmenu1 ID="Webmenu1" runat="server" />
<h3><asp:Label ID="Label1" runat="server" /></h3>
<asp:CheckBox ID="CheckBox1" runat="server" Text="编辑" />
<asp:DataGrid ID="DataGrid1" runat="server" AutoGenerateColumns="false">
  <Columns>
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
</body>
</html>
