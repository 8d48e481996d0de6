<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.myJWGL_LOG2" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu1" Src="Webmenu1.ascx" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu2" Src="Webmenu2.ascx" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>友情链接</title></head>
<body>
<form id="Form1" runat="server">
<uc1:Webmenu1 ID="Webmenu1" runat="server" />
<h3><asp:Label ID="Label3" runat="server" Text="友情链接" /></h3>
<p><asp:Label ID="Label9" runat="server" Text="友情单位" /> <asp:TextBox ID="TextBox1" runat="server" />
<asp:Label ID="Label5" runat="server" Text="链接地址" /> <asp:TextBox ID="TextBox2" runat="server" Columns="40" /></p>
<p><asp:Button ID="ADD_PI" runat="server" Text="新增" />
<asp:Button ID="EDIT_PI" runat="server" Text="编辑" />
<asp:Button ID="SAVE_PI" runat="server" Text="保存" Enabled="False" />
<asp:Button ID="CLEA_PI" runat="server" Text="取消" Enabled="False" />
<asp:Button ID="DEL_PI" runat="server" Text="删除" />
<asp:Label ID="Label1" runat="server" /></p>
<asp:DataGrid ID="DataGrid1" runat="server" AutoGenerateColumns="false">
  <Columns>
    <asp:ButtonColumn CommandName="Select" Text="选择" />
    <asp:BoundColumn DataField="友情单位" HeaderText="友情单位" />
    <asp:BoundColumn DataField="链接地址" HeaderText="链接地址" />
    <asp:BoundColumn DataField="ID" HeaderText="ID" />
  </Columns>
  <SelectedItemStyle BackColor="Khaki" />
</asp:DataGrid>
<uc1:Webmenu2 ID="Webmenu21" runat="server" />
</form>
<script type="text/javascript"><asp:Literal ID="ltlAlert" runat="server" EnableViewState="false" /></script>
</body>
</html>
