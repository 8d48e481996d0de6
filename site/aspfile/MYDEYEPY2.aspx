<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.MYDEYEPY2" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>学生奖励与处分录入</title></head>
<body>
<form id="Form1" runat="server">
<h3><asp:Label ID="Label3" runat="server" /></h3>
<p><asp:LinkButton ID="LinkButton1" runat="server" Text="返回" />
<asp:LinkButton ID="LinkButton2" runat="server" Text="返回主菜单" /></p>
<p>学生 <asp:DropDownList ID="DropDownList1" runat="server" />
<asp:RadioButtonList ID="RadioButtonList1" runat="server" RepeatDirection="Horizontal" RepeatLayout="Flow">
  <asp:ListItem Value="1" Selected="True">奖励</asp:ListItem><asp:ListItem Value="0">处分</asp:ListItem></asp:RadioButtonList>
日期 <asp:TextBox ID="TextBox1" runat="server" Columns="10" /></p>
<p>记录 <asp:TextBox ID="TextBox2" runat="server" Columns="50" />
<asp:Button ID="Button1" runat="server" Text="新增" /></p>
<asp:DataGrid ID="DataGrid1" runat="server" />
</form>
<script type="text/javascript"><asp:Literal ID="ltlAlert" runat="server" EnableViewState="false" /></script>
</body>
</html>
