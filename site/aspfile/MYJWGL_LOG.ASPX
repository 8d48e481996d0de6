<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.myJWGL_LOG" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu1" Src="Webmenu1.ascx" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu2" Src="Webmenu2.ascx" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>系统管理</title></head>
<body>
<form id="Form1" runat="server" enctype="multipart/form-data">
<uc1:Webmenu1 ID="Webmenu1" runat="server" />
<h3><asp:Label ID="Label3" runat="server" Text="系统管理: 用户权限" /></h3>
<p><asp:LinkButton ID="LinkButton1" runat="server" Text="学校领导资料" />
| <asp:LinkButton ID="LinkButton2" runat="server" Text="友情链接" />
| <asp:LinkButton ID="LinkButton3" runat="server" Text="学校基本情况" /></p>
<p><asp:Label ID="Label9" runat="server" Text="用户呢称" /> <asp:TextBox ID="TextBox1" runat="server" />
<asp:Label ID="Label5" runat="server" Text="用户姓名" /> <asp:TextBox ID="TextBox2" runat="server" /></p>
<asp:RadioButtonList ID="RadioButtonList1" runat="server" RepeatDirection="Horizontal" AutoPostBack="true">
  <asp:ListItem Value="0" Selected="True">普通用户</asp:ListItem>
  <asp:ListItem Value="1">下载资源权限</asp:ListItem>
  <asp:ListItem Value="2">系统管理员</asp:ListItem>
</asp:RadioButtonList>
<asp:Panel ID="Panel2" runat="server">
<asp:RadioButtonList ID="RadioButtonList2" runat="server" RepeatDirection="Horizontal">
  <asp:ListItem Value="0" Selected="True">未审核</asp:ListItem>
  <asp:ListItem Value="9999">已审核</asp:ListItem>
</asp:RadioButtonList>
</asp:Panel>
<p><asp:Button ID="EDIT_PI" runat="server" Text="编辑" />
<asp:Button ID="SAVE_PI" runat="server" Text="保存" Enabled="False" />
<asp:Button ID="CLEA_PI" runat="server" Text="取消" Enabled="False" />
<asp:Button ID="DEL_PI" runat="server" Text="删除" />
<asp:Label ID="Label1" runat="server" /></p>
<asp:DataGrid ID="DataGrid1" runat="server" AutoGenerateColumns="false" AllowPaging="true" PageSize="15">
  <Columns>
    <asp:ButtonColumn CommandName="Select" Text="选择" />
    <asp:BoundColumn DataField="用户呢称" HeaderText="用户呢称" />
    <asp:BoundColumn DataField="用户姓名" HeaderText="用户姓名" />
    <asp:BoundColumn DataField="用户单位" HeaderText="用户单位" />
    <asp:BoundColumn DataField="用户权限" HeaderText="用户权限" />
    <asp:BoundColumn DataField="系统管理" HeaderText="系统管理" />
    <asp:TemplateColumn HeaderText="用户注册">
      <ItemTemplate><asp:Label ID="OBJLABEL6" runat="server" Text='<%# Eval("用户注册") %>' /></ItemTemplate>
    </asp:TemplateColumn>
  </Columns>
  <SelectedItemStyle BackColor="Khaki" />
</asp:DataGrid>
<p>首页动画 (FLASH): <input type="file" id="OBJFILEPOST" runat="server" /> <asp:LinkButton ID="LinkButton4" runat="server" Text="上传" /></p>
<uc1:Webmenu2 ID="Webmenu21" runat="server" />
</form>
<script type="text/javascript"><asp:Literal ID="ltlAlert" runat="server" EnableViewState="false" /></script>
</body>
</html>
