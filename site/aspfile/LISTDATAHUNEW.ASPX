<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.LISTDATAHU1" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>学生学籍表</title></head>
<body>
<form id="Form1" runat="server">
<h3><asp:Label ID="Label1" runat="server" /></h3>
<p><asp:Button ID="Button1" runat="server" Text="返回" /></p>
<asp:DataGrid ID="DataGrid1" runat="server" AllowPaging="True">
  <PagerStyle Mode="NumericPages" />
</asp:DataGrid>
</form>
</body>
</html>
