<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.listdataQSnewview" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>学生成绩表</title></head>
<body>
<form id="Form1" runat="server">
<h3><asp:Label ID="Label1" runat="server" /></h3>
<p><asp:RadioButtonList ID="RadioButtonList1" runat="server" RepeatDirection="Horizontal" RepeatLayout="Flow" AutoPostBack="True">
  <asp:ListItem>姓名</asp:ListItem><asp:ListItem Selected="True">总分</asp:ListItem><asp:ListItem>标准分</asp:ListItem></asp:RadioButtonList>
<asp:Label ID="Label2" runat="server" Text="每页行数" /> <asp:TextBox ID="TextBox1" runat="server" Columns="4" />
<asp:Label ID="Label3" runat="server" /></p>
<p><asp:LinkButton ID="Linkbutton2" runat="server" Text="导出Excel" />
<asp:LinkButton ID="LinkButton1" runat="server" Text="打印" />
<asp:LinkButton ID="LinkButton6" runat="server" Text="打印成绩单" />
<asp:LinkButton ID="LinkButton5" runat="server" Text="返回" /></p>
<asp:DataGrid ID="DataGrid1" runat="server" AllowPaging="True">
  <PagerStyle Mode="NumericPages" />
</asp:DataGrid>
<asp:DataGrid ID="DataGrid2" runat="server" />
</form>
</body>
</html>
