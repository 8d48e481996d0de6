<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.HUIMAGE" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>班级相片</title></head>
<body>
<form id="Form1" runat="server">
<h3>班级相片</h3>
<p><asp:LinkButton ID="LinkButton1" runat="server" Text="首页" />
<asp:LinkButton ID="LinkButton2" runat="server" Text="上一页" />
<asp:LinkButton ID="LinkButton3" runat="server" Text="下一页" />
<asp:LinkButton ID="LinkButton4" runat="server" Text="末页" />
<asp:Label ID="Label3" runat="server" />
<asp:LinkButton ID="LinkButton5" runat="server" Text="返回" />
<asp:LinkButton ID="LinkButton6" runat="server" Text="返回主菜单" /></p>
<asp:DataList ID="DataList1" runat="server" RepeatColumns="4" RepeatDirection="Horizontal">
  <ItemTemplate>
    <asp:Image ID="Image1" runat="server" Width="120" Height="160" ImageUrl='<%# Eval("相片路径") %>' /><br />
    <asp:Label ID="Label2" runat="server" Text='<%# Eval("姓名") %>' />
  </ItemTemplate>
</asp:DataList>
</form>
</body>
</html>
