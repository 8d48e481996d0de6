<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.listdataQSnew2" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>班级成绩对比</title></head>
<body>
<form id="Form1" runat="server">
<h3><asp:Label ID="Label1" runat="server" /></h3>
<asp:Panel ID="Panel1" runat="server">
<p><asp:Label ID="Label5" runat="server" Text="综合分权重(%):" />
<asp:Label ID="Label2" runat="server" Text="平均分" /> <asp:TextBox ID="TextBox1" runat="server" Columns="3" Text="25" />
<asp:Label ID="Label3" runat="server" Text="合格率" /> <asp:TextBox ID="TextBox2" runat="server" Columns="3" Text="25" />
<asp:Label ID="Label4" runat="server" Text="优秀率" /> <asp:TextBox ID="TextBox3" runat="server" Columns="3" Text="25" />
<asp:Label ID="Label6" runat="server" Text="学困率" /> <asp:TextBox ID="TextBox4" runat="server" Columns="3" Text="25" /></p>
<p>分数段:
<asp:TextBox ID="sc1" runat="server" Columns="3" Text="100" AutoPostBack="True" />
<asp:TextBox ID="sc2" runat="server" Columns="3" Text="90" />
<asp:TextBox ID="sc3" runat="server" Columns="3" Text="80" />
<asp:TextBox ID="sc4" runat="server" Columns="3" Text="70" />
<asp:TextBox ID="sc5" runat="server" Columns="3" Text="60" />
<asp:TextBox ID="sc6" runat="server" Columns="3" Text="50" />
<asp:TextBox ID="sc7" runat="server" Columns="3" Text="40" />
<asp:TextBox ID="sc8" runat="server" Columns="3" Text="30" />
<asp:TextBox ID="sc9" runat="server" Columns="3" Text="20" />
<asp:TextBox ID="sc10" runat="server" Columns="3" Text="10" />
<asp:TextBox ID="sc11" runat="server" Columns="3" Text="0" />
</p>
</asp:Panel>
<p><asp:LinkButton ID="LinkButton2" runat="server" Text="统计" />
<asp:LinkButton ID="Linkbutton1" runat="server" Text="导出Excel" />
<asp:LinkButton ID="Linkbutton3" runat="server" Text="打印" />
<asp:LinkButton ID="LinkButton5" runat="server" Text="返回" /></p>
<asp:DataGrid ID="DataGrid1" runat="server" />
</form>
</body>
</html>
