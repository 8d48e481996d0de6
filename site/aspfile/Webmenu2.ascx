<%@ Control Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.Webmenu2" %>
<hr />
<div><asp:Label ID="Label1" runat="server" /><br /><asp:Label ID="Label2" runat="server" /></div>
