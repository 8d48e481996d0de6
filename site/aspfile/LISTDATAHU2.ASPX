<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.LISTDATAHU2" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>学生查询</title></head>
<body>
<form id="Form1" runat="server">
<h3><asp:Label ID="Label1" runat="server" /></h3>
<p><asp:LinkButton ID="LinkButton1" runat="server" Text="学籍" />
<asp:LinkButton ID="LinkButton2" runat="server" Text="历年考试成绩" />
<asp:LinkButton ID="LinkButton3" runat="server" Text="获奖处分" />
<asp:LinkButton ID="LinkButton4" runat="server" Text="德育及评语" />
<asp:LinkButton ID="LinkButton5" runat="server" Text="退出" /></p>
<asp:DataGrid ID="DataGrid1" runat="server" />
</form>
</body>
</html>
