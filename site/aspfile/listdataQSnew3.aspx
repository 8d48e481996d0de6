<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.listdataQSnew3" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>各班各科成绩统计</title></head>
<body>
<form id="Form1" runat="server">
<h3><asp:Label ID="Label1" runat="server" /></h3>
<asp:Panel ID="Panel1" runat="server">
<p><asp:Label ID="Label5" runat="server" Text="综合分权重(%):" />
<asp:Label ID="Label2" runat="server" Text="平均分" /> <asp:TextBox ID="TextBox1" runat="server" Columns="3" Text="25" />
<asp:Label ID="Label3" runat="server" Text="合格率" /> <asp:TextBox ID="TextBox2" runat="server" Columns="3" Text="25" />
<asp:Label ID="Label4" runat="server" Text="优秀率" /> <asp:TextBox ID="TextBox3" runat="server" Columns="3" Text="25" />
<asp:Label ID="Label6" runat="server" Text="学困率" /> <asp:TextBox ID="TextBox4" runat="server" Columns="3" Text="25" />
<asp:CheckBox ID="CheckBox1" runat="server" Text="只统计本年级" Checked="True" /></p>
</asp:Panel>
<p><asp:LinkButton ID="LinkButton2" runat="server" Text="统计" />
<asp:LinkButton ID="Linkbutton1" runat="server" Text="导出Excel" />
<asp:LinkButton ID="Linkbutton3" runat="server" Text="打印" />
<asp:LinkButton ID="LinkButton5" runat="server" Text="返回" /></p>
<asp:DataGrid ID="DataGrid1" runat="server" />
</form>
</body>
</html>
