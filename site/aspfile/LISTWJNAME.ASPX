<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.LISTwjname" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu1" Src="Webmenu1.ascx" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu2" Src="Webmenu2.ascx" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>教学资源</title></head>
<body>
<form id="Form1" runat="server">
<uc1:Webmenu1 ID="Webmenu1" runat="server" />
<h3><asp:Label ID="Label1" runat="server" Text="教学资源" /></h3>
<p><asp:Label ID="Label2" runat="server" Text="文件标题:" /> <asp:Label ID="Label7" runat="server" /></p>
<p><asp:Label ID="Label4" runat="server" Text="年级:" /> <asp:Label ID="Label9" runat="server" />
<asp:Label ID="Label15" runat="server" Text="发布日期:" /> <asp:Label ID="Label16" runat="server" /></p>
<p><asp:Label ID="Label5" runat="server" Text="科目:" /> <asp:Label ID="Label10" runat="server" />
<asp:Label ID="Label14" runat="server" Text="文件格式:" /> <asp:Label ID="Label11" runat="server" /></p>
<p><asp:Label ID="Label3" runat="server" Text="文件作者:" /> <asp:Label ID="Label8" runat="server" /></p>
<p><asp:Label ID="Label13" runat="server" Text="内容提要:" /><br />
<asp:TextBox ID="TextBox1" runat="server" TextMode="MultiLine" ReadOnly="true" Rows="8" Columns="60" /></p>
<p><asp:LinkButton ID="LinkButton1" runat="server" Text="下载" /></p>
<uc1:Webmenu2 ID="Webmenu21" runat="server" />
</form>
</body>
</html>
