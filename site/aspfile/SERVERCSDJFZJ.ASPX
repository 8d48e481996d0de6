<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.SERVERCSDJFZJ" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>计划总结</title></head>
<body>
<form id="Form1" runat="server">
<h3>教师计划与总结</h3>
<asp:DataGrid ID="DataGrid1" runat="server" AutoGenerateColumns="false">
  <Columns>
    <asp:ButtonColumn DataTextField="姓名" HeaderText="姓名" CommandName="Select" />
    <asp:BoundColumn DataField="学年度" HeaderText="学年度" />
    <asp:BoundColumn DataField="学期" HeaderText="学期" />
    <asp:BoundColumn DataField="类型" HeaderText="类型" />
    <asp:BoundColumn DataField="科目" HeaderText="科目" />
    <asp:BoundColumn DataField="发布日期" HeaderText="发布日期" />
    <asp:BoundColumn DataField="ID" HeaderText="ID" />
  </Columns>
</asp:DataGrid>
<p><asp:LinkButton ID="LinkButton1" runat="server" Text="返回主菜单" /></p>
</form>
</body>
</html>
