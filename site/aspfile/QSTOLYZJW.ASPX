<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.QSTOLYZJW" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>成绩年度统计</title></head>
<body>
<form id="Form1" runat="server">
<h3>成绩年度统计</h3>
<p>学年度 <asp:DropDownList ID="DropDownList1" runat="server" />
<asp:DropDownList ID="DropDownList2" runat="server">
  <asp:ListItem>第一学期</asp:ListItem><asp:ListItem>第二学期</asp:ListItem></asp:DropDownList>
<asp:Button ID="Button1" runat="server" Text="统计各年级期末成绩" /></p>
<p><asp:Label ID="Label1" runat="server" /></p>
<p><asp:LinkButton ID="LinkButton1" runat="server" Text="返回主菜单" /></p>
</form>
</body>
</html>
