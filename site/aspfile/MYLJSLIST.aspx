<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.MYLJSLIST" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>毕业生查询</title></head>
<body>
<form id="Form1" runat="server">
<h3>毕业生查询</h3>
<p>届别 <asp:TextBox ID="TextBox1" runat="server" Columns="6" />
年级 <asp:DropDownList ID="DropDownList1" runat="server" />
班级 <asp:DropDownList ID="DropDownList2" runat="server" />
<asp:Button ID="Button1" runat="server" Text="显示" />
<asp:LinkButton ID="LinkButton1" runat="server" Text="返回主菜单" /></p>
<h4><asp:Label ID="Label1" runat="server" /></h4>
<asp:DataGrid ID="DataGrid1" runat="server" />
</form>
</body>
</html>
