<%@ Control Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.Webindex2" %>
<hr />
<div><asp:Label ID="Label1" runat="server" /><br />
<asp:LinkButton ID="LinkButton1" runat="server" Text="系统管理" />
| <asp:Linkbutton ID="Linkbutton4" runat="server" Text="注册" />
| <asp:Linkbutton ID="Linkbutton2" runat="server" Text="关闭窗口" /><br />
<asp:Label ID="Label2" runat="server" /></div>
<script type="text/javascript"><asp:Literal ID="ltlAlert" runat="server" EnableViewState="false" /></script>
