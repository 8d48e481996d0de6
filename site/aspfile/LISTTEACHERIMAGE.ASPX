<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.LISTTEACHERIMG" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu1" Src="Webmenu1.ascx" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu2" Src="Webmenu2.ascx" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>教师风采</title></head>
<body>
<form id="Form1" runat="server">
<uc1:Webmenu1 ID="Webmenu1" runat="server" />
<h3><asp:Label ID="Label1" runat="server" /></h3>
<p><asp:Image ID="Image1" runat="server" /></p>
<p><asp:Label ID="Label4" runat="server" Text="备注:" /> <asp:Label ID="Label3" runat="server" /></p>
<p><asp:LinkButton ID="LinkButton1" runat="server" Text="下载相片" /></p>
<uc1:Webmenu2 ID="Webmenu21" runat="server" />
</form>
</body>
</html>
