<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.IMGWJserverimage" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu1" Src="Webmenu1.ascx" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu2" Src="Webmenu2.ascx" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>图片浏览</title></head>
<body>
<form id="Form1" runat="server">
<uc1:Webmenu1 ID="Webmenu1" runat="server" />
<h3><asp:Label ID="Label1" runat="server" /></h3>
<asp:CheckBox ID="CheckBox1" runat="server" Text="编辑" />
<p><asp:LinkButton ID="LinkButton1" runat="server" Text="首页" />
<asp:LinkButton ID="LinkButton2" runat="server" Text="上一页" />
<asp:LinkButton ID="LinkButton3" runat="server" Text="下一页" />
<asp:LinkButton ID="LinkButton4" runat="server" Text="末页" />
<asp:Label ID="Label3" runat="server" /></p>
<asp:DataList ID="DataList1" runat="server" RepeatColumns="4" RepeatDirection="Horizontal">
  <ItemTemplate>
    <asp:ImageButton ID="ImageButton1" runat="server" CommandName="Select" Width="160" Height="120" ImageUrl='<%# Eval("相片路径") %>' /><br />
    <asp:LinkButton ID="LinkButton5" runat="server" CommandName="Select" Text='<%# Eval("文件标题") %>' /><br />
    <asp:Label ID="Label2" runat="server" Text='<%# Eval("相片内容") %>' />
    <asp:Label ID="Label4" runat="server" Visible="false" Text='<%# Eval("ID") %>' />
  </ItemTemplate>
</asp:DataList>
<uc1:Webmenu2 ID="Webmenu21" runat="server" />
</form>
</body>
</html>
