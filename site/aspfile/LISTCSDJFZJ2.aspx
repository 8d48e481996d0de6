<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.LISTCSDJFZJ" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>计划总结</title></head>
<body>
<form id="Form1" runat="server">
<h3><asp:Label ID="Label1" runat="server" /></h3>
<p><asp:Label ID="Label2" runat="server" /></p>
<div><asp:Label ID="Label3" runat="server" /></div>
<p><asp:Label ID="Label4" runat="server" Text="附件:" /> <asp:LinkButton ID="LinkButton1" runat="server" /></p>
<p><asp:LinkButton ID="Linkbutton2" runat="server" Text="返回" /></p>
</form>
</body>
</html>
