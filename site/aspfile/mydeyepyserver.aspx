<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.mydeyepyserver" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>学生奖励与处分查询</title></head>
<body>
<form id="Form1" runat="server">
<h3><asp:Label ID="Label1" runat="server" Text="学生奖励与处分查询" /></h3>
<p><asp:Label ID="Label2" runat="server" Text="学年度" /> <asp:DropDownList ID="DropDownList3" runat="server" />
<asp:Label ID="Label3" runat="server" Text="学期" /> <asp:DropDownList ID="DropDownList4" runat="server">
  <asp:ListItem>第一学期</asp:ListItem><asp:ListItem>第二学期</asp:ListItem></asp:DropDownList>
<asp:Label ID="Label4" runat="server" Text="年级" /> <asp:DropDownList ID="DropDownList1" runat="server" />
<asp:Label ID="Label5" runat="server" Text="班级" /> <asp:DropDownList ID="DropDownList2" runat="server" />
<asp:Label ID="Label6" runat="server" Text="类别" /> <asp:DropDownList ID="DropDownList5" runat="server">
  <asp:ListItem Value="T">奖励</asp:ListItem><asp:ListItem Value="F">处分</asp:ListItem></asp:DropDownList></p>
<p><asp:Button ID="Button5" runat="server" Text="查询" />
<asp:Button ID="Button3" runat="server" Text="打印" />
<asp:Button ID="Button4" runat="server" Text="返回主菜单" /></p>
<asp:DataGrid ID="DataGrid1" runat="server" />
</form>
</body>
</html>
