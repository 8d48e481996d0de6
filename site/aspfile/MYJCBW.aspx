<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.MYJCBW" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>任课安排</title></head>
<body>
<form id="Form1" runat="server">
<h3>任课安排</h3>
<p>学年度 <asp:DropDownList ID="DropDownList3" runat="server" AutoPostBack="True" />
年级 <asp:DropDownList ID="DropDownList1" runat="server" />
班级 <asp:DropDownList ID="DropDownList2" runat="server" />
科目 <asp:DropDownList ID="DropDownList4" runat="server" />
任课教师 <asp:TextBox ID="TextBox1" runat="server" Columns="8" MaxLength="8" /></p>
<p><asp:Button ID="Button1" runat="server" Text="增加" />
<asp:LinkButton ID="LinkButton1" runat="server" Text="返回主菜单" />
<asp:Label ID="Label4" runat="server" /></p>
<asp:DataGrid ID="DataGrid1" runat="server" />
</form>
</body>
</html>
